''' <summary>
''' Tip is total tip stress times area; side friction uses friction ratios picked by soil type and
''' summed down the embedded length.
''' </summary>
Class ERTC3

    Public Shared ERTC3_Tip(NumOfIncr) As Single
    Public Shared ERTC3_Sleeve(NumOfIncr) As Single
    Public Shared ERTC3_Ult(NumOfIncr) As Single
    ''' <summary>
    ''' These values are shared across calls, so one increment can see another's leftover values.
    ''' </summary>
    Public Shared Qavg As Single
    Public Shared Qmax As Single
    Public Shared QTavg(NumOfIncr) As Single
    Public Shared ClayValue, SandValue, SiltValue As Double
    Public Shared Q_ksf, Q_MPa, ClayFriction, SandFriction As Double
    Public Shared FSand(NumOfIncr) As Single
    Public Shared FClay(NumOfIncr) As Single
    Public Shared FSandSilt(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single

    Shared Sub Analysis()

        ReDim ERTC3_Tip(NumOfIncr)       'ERTC3 Pile Tip Resistance (kN)
        ReDim ERTC3_Sleeve(NumOfIncr)    'ERTC3 Pile Sleeve Resistance (kN)
        ReDim ERTC3_Ult(NumOfIncr)       'ERTC3 Pile Ultimate Resistance (kN)
        ReDim QTavg(NumOfIncr)
        ReDim FSand(NumOfIncr)
        ReDim FClay(NumOfIncr)
        ReDim FSandSilt(NumOfIncr)
        ReDim Qs(NumOfIncr)

        ' Batch runs keep the pile geometry already set; only interactive runs read it from the
        ' design form.
        If CallFromBatch = True Then
            PileTopElev = D.Min
            PileTipElev = D.Max
        Else
            Perimeter = FrmDesignPile.Perimeter
            Area = FrmDesignPile.Area
            EqDiam = FrmDesignPile.EqDiam
            Diam = FrmDesignPile.Diam
            PileType = FrmDesignPile.PileType
            PileTopElev = D.Min
            PileTipElev = D.Max
        End If

        If AutoLayers = False Then
            ReDim QTavg(NumOfIncr)
            ReDim FSand(NumOfIncr)
            ReDim FClay(NumOfIncr)
            ReDim FSandSilt(NumOfIncr)
            Call Avg_Layers()
        End If

        Dim i As Integer

        Dim sumERTCSleeve As Single = 0

        ' Runs to NumOfIncr, unlike DeRuiter; Sleeve_ERTC3 guards the N + 1 read.
        For i = 1 To NumOfIncr            'For the entire profile

            If D(i) > PileTopElev And D(i) <= PileTipElev Then      'For the embedded length...

                'First, calculate the Tip_ERTC3 Resistance...
                Call Tip_ERTC3(i)


                'Next, calculate the Sleeve_ERTC3 resistance...
                Call Sleeve_ERTC3(i)

                'Calculate the cumulative Sleeve Resistance...
                sumERTCSleeve += Qs(i)
                ' Running total, so each value is shaft friction from the pile top down to this
                ' depth.
                ERTC3_Sleeve(i) = sumERTCSleeve

            End If

            'Finally, calculate the ERTC3_Ult Resistance...
            ERTC3_Ult(i) = ERTC3_Tip(i) + ERTC3_Sleeve(i)
        Next

    End Sub

    Shared Sub Avg_Layers()

        Dim lyr, i As Integer
        Dim QTtotal, LyrQTavg, SandTotal, SandAvg, ClayTotal, ClayAvg, SiltTotal, SiltAvg As Single
        Dim Lyrthk As Single
        Dim counter As Integer

        For lyr = 1 To NumOfLayers        'For each Soil Layer...

            QTtotal = 0
            SandTotal = 0
            ClayTotal = 0
            SiltTotal = 0
            counter = 1

            For i = 1 To NumOfIncr - 1            'For the entire profile

                If D(i) > TopElev(lyr) And D(i) <= BotElev(lyr) Then      'For each Soil Layer...

                    QTtotal += (QTip(i) + QTip(i + 1)) * Incr / 2
                    SandTotal += gp_sm(i) / 100
                    ClayTotal += cl_ch(i) / 100
                    SiltTotal += sc_ml(i) / 100
                    counter += 1

                End If
            Next

            Lyrthk = BotElev(lyr) - TopElev(lyr)            'Thickness of Lyr

            LyrQTavg = QTtotal / Lyrthk        'Avg. Total Cone Resistance within the Soil Layer (kPa)
            SandAvg = SandTotal / (counter - 1)
            ClayAvg = ClayTotal / (counter - 1)
            SiltAvg = SiltTotal / (counter - 1)


            For i = 1 To NumOfIncr

                If D(i) > TopElev(lyr) And D(i) <= BotElev(lyr) Then      'For each Soil Layer...

                    QTavg(i) = LyrQTavg
                    FSand(i) = SandAvg      'Percentage of Sand
                    FClay(i) = ClayAvg      'Percentage of Clay
                    FSandSilt(i) = SiltAvg      'Percentage of Silt

                End If
            Next
        Next

    End Sub

    Shared Sub Tip_ERTC3(ByVal N As Integer)

        'The Tip_ERTC3 bearing capacity (Qp) = Q-total for the pile tip.

        Dim QTotTip As Single = Schmert.QTotTip(N)

        ERTC3_Tip(N) = QTotTip * Area        '(kN)


    End Sub

    Shared Sub Sleeve_ERTC3(ByVal N As Object)

        If AutoLayers = True Then
            ' At the last increment qc is not averaged with a next reading. The soil fractions
            ' come from the increment itself, the last one included.
            If N + 1 > NumOfIncr Then
                Qavg = (QTip(N) + QTip(N)) / 2
            Else
                Qavg = (QTip(N) + QTip(N + 1)) / 2
            End If
            SandValue = gp_sm(N) / 100
            ClayValue = cl_ch(N) / 100
            SiltValue = sc_ml(N) / 100
        Else
            Qavg = QTavg(N)
            SandValue = FSand(N)
            ClayValue = FClay(N)
            SiltValue = FSandSilt(N)
        End If

        Dim Sand_fs, Clay_fs As Single

        ' Each band's bound is strict: Qavg of exactly 25 gets 0.025.
        If Qavg > 25 Then
            Clay_fs = 0.015                     'Average friction ratio resistance
        ElseIf Qavg > 15 Then
            Clay_fs = 0.025                     'Average friction ratio resistance
        ElseIf Qavg > 10 Then
            Clay_fs = 0.035                     'Average friction ratio resistance
        ElseIf Qavg > 5 Then
            Clay_fs = 0.045                     'Average friction ratio resistance
        Else
            Clay_fs = 0.055                     'Average friction ratio resistance
        End If

        Dim Silt_sf As Single = 0.01            'Average friction ratio resistance (0.9 To 2.9 tsf)

        'The next step in the procedure is to compute intermediate correlation values Z and Z1

        Dim DTfactor As Single = 0.031215
        ' dBotemp works out to 0.75 * DTfactor * DT: DT of 10 gives about 0.234, so Qz is about
        ' 22.4.
        Dim DTfactor_Top As Single = 1.75 * DTfactor
        Dim dToptemp As Single = DTfactor_Top * DT(N)
        Dim dBotemp As Single = dToptemp - DTfactor * DT(N)

        Dim Qz As Single = 95.76 * dBotemp
        Dim Qz1 As Single = 95.76 * Qavg


        ' Clamped to 0..1, but a NaN from a negative log argument passes through Max and Min
        ' unchanged.
        Dim Z1 As Single = Math.Max(Math.Min((1 / 2.41) * Math.Log(Qz1 / (157 * Qz ^ 0.55)), 1), 0)

        Dim k As Single = 1.06      'Overconsolidation ratio of the soil (if the layers are not divided)
        ' Only a lower bound of 0; the square root and log give NaN for non-positive arguments.
        Dim Z As Single = Math.Max(0.4 * Math.Log(Qavg / (22 * Math.Sqrt(dBotemp * k))), 0)  'Z values calculated by average cone resistance

        'Using Figure 5.71, look up the Average Friction ratio resistance value (Fs,on/qT,on)
        Dim Z_avg As Single = (Z1 + Z) / 2  'Average of Z and Z1

        ' Higher Z_avg gives a lower sand friction ratio.
        If Z_avg > 0.9 Then
            Sand_fs = 0.003                     'Average friction ratio resistance
        ElseIf Z_avg > 0.7 Then
            Sand_fs = 0.0045                    'Average friction ratio resistance
        ElseIf Z_avg > 0.5 Then
            Sand_fs = 0.006                     'Average friction ratio resistance
        Else
            Sand_fs = 0.008                     'Average friction ratio resistance
        End If

        Dim fst As Double

        ' Clay is checked first, so a clay fraction above 80% wins even if sand is also high;
        ' otherwise the three ratios are weighted by fraction.
        If ClayValue > 0.8 Then
            fst = Clay_fs * Qavg
        ElseIf SandValue > 0.8 Then
            fst = Sand_fs * Qavg
        Else
            fst = (ClayValue * Clay_fs + SiltValue * Silt_sf + SandValue * Sand_fs) * Qavg
        End If

        ' No unit branch here, unlike DeRuiter: fst 50, Perimeter 1.2 and Incr 0.1 give 6 per
        ' increment.
        Qs(N) = fst * Perimeter * Incr

    End Sub

End Class
