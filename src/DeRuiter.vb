''' <summary>
''' Tip mixes the Schmertmann tip and a clay term by sand and clay fractions; side friction is
''' summed down the embedded length.
''' </summary>
Class DeRuiter

    Public Shared DeRuiter_Tip(NumOfIncr) As Single
    Public Shared DeRuiter_Sleeve(NumOfIncr) As Single
    Public Shared DeRuiter_Ult(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single
    Public Shared QTavg() As Single
    Public Shared FSavg() As Single
    Public Shared FSand() As Single
    Public Shared FClay() As Single
    Public Shared Dfrom As Single
    Public Shared DTill As Single

    Shared Sub Analysis()

        ReDim DeRuiter_Tip(NumOfIncr)       'DeRuiter Pile Tip Resistance (kN)
        ReDim DeRuiter_Sleeve(NumOfIncr)    'DeRuiter Pile Sleeve Resistance (kN)
        ReDim DeRuiter_Ult(NumOfIncr)       'DeRuiter Pile Ultimate Resistance (kN)
        ReDim Qs(NumOfIncr)                 'Sleeve friction (kN)

        Dim i As Integer
        Dim SleeveTotalFriction As Single = 0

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

        ' Layer averages are used only when layers are user-defined; otherwise each increment uses
        ' its own readings.
        If AutoLayers = False Then
            ReDim QTavg(NumOfIncr)
            ReDim FSavg(NumOfIncr)
            ReDim FSand(NumOfIncr)
            ReDim FClay(NumOfIncr)
            Call Avg_Layers()
        End If


        ' Stops one short of NumOfIncr because Sleeve_DeRuiter reads N + 1.
        For i = 1 To NumOfIncr - 1            'For the entire profile

            ' Outside the embedded length tip and sleeve stay zero, so Ult there is zero and the
            ' running sleeve total is not carried below the tip.
            If D(i) > PileTopElev And D(i) <= PileTipElev Then      'For the embedded length...

                'First, calculate the Tip_DeRuiter Resistance...
                Call Tip_DeRuiter(i)

                'Next, calculate the Sleeve_DeRuiter resistance...
                Call Sleeve_DeRuiter(i)
                ' Each sleeve value is the total shaft friction from the pile top down to this
                ' depth.
                SleeveTotalFriction += Qs(i)
                DeRuiter_Sleeve(i) = SleeveTotalFriction

            End If

            'Finally, calculate the DeRuiter_Ult Resistance...
            DeRuiter_Ult(i) = DeRuiter_Tip(i) + DeRuiter_Sleeve(i)
        Next

    End Sub

    Shared Sub Avg_Layers()

        Dim lyr, i As Integer
        Dim QTtotal, LyrQTavg, FStotal, LyrFSavg, GPtotal, GPavg, ClCHtotal, ClCHavg As Single
        Dim counter As Integer
        Dim Lyrthk As Single

        For lyr = 1 To NumOfLayers        'For each Soil Layer...

            QTtotal = 0
            FStotal = 0
            GPtotal = 0
            ClCHtotal = 0
            ' Starting at 1 makes counter - 1 the increment count; a layer with no increments
            ' gives 0/0, which is NaN.
            counter = 1

            For i = 1 To NumOfIncr - 1            'For the entire profile

                If D(i) > TopElev(lyr) And D(i) <= BotElev(lyr) Then      'For each Soil Layer...

                    ' Trapezoid area of qc over depth, later divided by thickness: qc 10 and 14
                    ' with Incr 0.1 adds 1.2.
                    QTtotal += (QTip(i) + QTip(i + 1)) * Incr / 2
                    FStotal += (FS(i) + FS(i + 1)) * Incr / 2
                    GPtotal += gp_sm(i) / 100
                    ClCHtotal += (sc_ml(i) + cl_ch(i)) / 100
                    counter += 1

                End If
            Next

            ' A zero thickness makes the layer averages infinite or NaN.
            Lyrthk = BotElev(lyr) - TopElev(lyr)            'Thickness of Lyr

            LyrQTavg = QTtotal / Lyrthk        'Avg. Total Cone Resistance within the Soil Layer (kPa)
            LyrFSavg = FStotal / Lyrthk        'Avg. Sleeve friction within the Soil Layer (kPa)
            GPavg = GPtotal / (counter - 1)
            ClCHavg = ClCHtotal / (counter - 1)


            For i = 1 To NumOfIncr

                If D(i) > TopElev(lyr) And D(i) <= BotElev(lyr) Then      'For each Soil Layer...

                    QTavg(i) = LyrQTavg
                    FSavg(i) = LyrFSavg
                    FSand(i) = GPavg        'Percentage of Sand
                    FClay(i) = ClCHavg      'Percentage of Clay

                End If
            Next
        Next

    End Sub

    Shared Sub Tip_DeRuiter(ByVal N As Integer)

        Dim i As Integer
        Dim TipSchmert_kPa, SandFriction_tsf As Single
        Dim TipSchmert_kPa_OverClay As Single
        Dim GPtotal, ClCHtotal As Single
        Dim GPavg, ClCHavg As Single
        Dim counter As Integer

        ' When checked, Schmert_Tip(N) is reused as already computed; otherwise it is computed
        ' here first.
        If FrmDesignPile.chbxSchmert.Checked = True Then

            TipSchmert_kPa = Schmert.Schmert_Tip(N)

        Else

            Call Schmert.Tip_Schmert(N)
            TipSchmert_kPa = Schmert.Schmert_Tip(N)

        End If

        ' Example: a 2000 kPa Schmertmann tip gives 100 here and 900 as the clay term.
        TipSchmert_kPa_OverClay = TipSchmert_kPa / 20       'Tip resistance over clay (1/20*Schmert tip, kPa)

        SandFriction_tsf = 9 * TipSchmert_kPa_OverClay      'Ultimate unit Sleeve_DeRuiter side friction (kPa) (Table 4.9)

        'Averaging friction (f) along pile...
        Dfrom = D(N) - 8 * EqDiam
        DTill = D(N) + 4 * EqDiam

        GPtotal = 0
        ClCHtotal = 0
        counter = 1

        For i = 1 To NumOfIncr            'For the entire profile

            If D(i) > Dfrom And D(i) <= DTill Then      'For the embedded length...

                GPtotal += gp_sm(i) / 100
                ClCHtotal += (sc_ml(i) + cl_ch(i)) / 100
                counter += 1

            End If
        Next

        GPavg = GPtotal / (counter - 1)
        ClCHavg = ClCHtotal / (counter - 1)

        ' Above 80% fines the soil is treated as pure clay.
        If ClCHavg > 0.8 Then
            GPavg = 0
            ClCHavg = 1
        End If

        ' Outside the pure-clay case GPavg + ClCHavg need not equal 1, so the weights are not
        ' normalised.
        DeRuiter_Tip(N) = TipSchmert_kPa * GPavg + SandFriction_tsf * ClCHavg

    End Sub

    Shared Sub Sleeve_DeRuiter(ByVal N As Integer)

        Dim qc, SleeveFs, GP, ClCH As Single

        If AutoLayers = True Then
            qc = (QTip(N) + QTip(N + 1)) / 2
            SleeveFs = (FS(N) + FS(N + 1)) / 2
            GP = gp_sm(N) / 100
            ClCH = (sc_ml(N) + cl_ch(N)) / 100
        Else
            qc = QTavg(N)
            SleeveFs = FSavg(N)
            GP = FSand(N)
            ClCH = FClay(N)
        End If

        If ClCH > 0.8 Then
            GP = 0
            ClCH = 1
        End If

        Dim SleeveSchmert As Single = qc / 20
        Dim SleeveSchmert_tsf As Single = SleeveSchmert * 0.5       'Ultimate unit Schmert side friction (tsf) (Figure 4.22)

        If Units = 1 Then
            If SleeveSchmert_tsf > 1.2 Then SleeveSchmert_tsf = 1.2
        Else
            If SleeveSchmert_tsf > 0.12 Then SleeveSchmert_tsf = 0.12
        End If

        Dim SandFriction_tsf As Single

        If Units = 1 Then
            SandFriction_tsf = qc / 300
            If SandFriction_tsf > 1.2 Then SandFriction_tsf = 1.2
        Else
            SandFriction_tsf = qc / 300
            If SandFriction_tsf > 0.12 Then SandFriction_tsf = 0.12
        End If

        ' Sand friction is never allowed above the measured sleeve friction.
        If SandFriction_tsf > SleeveFs Then SandFriction_tsf = SleeveFs

        Qs(N) = ClCH * SleeveSchmert_tsf + GP * SandFriction_tsf

        If Units = 1 Then
            ' Unit friction times perimeter times increment length: 50 kPa * 1.2 m * 0.1 m = 6 kN.
            Qs(N) = Qs(N) * Perimeter * Incr    'SI wants kN
        Else
            Qs(N) = Qs(N) * 1000 * 0.102 * Perimeter * Incr    '0.102 = conversion to tsf; multiplied by 1000 to be tsf/1000 (for the Incr = 1/1000)
        End If

    End Sub

End Class
