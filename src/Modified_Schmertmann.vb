''' <summary>
''' Computes tip and side loads for each depth increment along a pile from cone data. Tip resistance
''' is averaged over windows measured in pile diameters below and above the increment. Side friction
''' is scaled by alpha factors that depend on sleeve friction, soil fractions and depth. Analysis
''' sets the pile geometry and, when AutoLayers is False, averages friction and fractions per layer
''' through Avg_Layers. It then calls Tip_Schmert and Sleeve_Schmert for each increment inside the
''' pile and keeps a running sleeve total; LongTermScour reads the resulting Qs, SandTip and load
''' arrays.
''' </summary>
Public Class Modified_Schmertmann
    Public Shared ModSchmert_Tip(NumOfIncr) As Single
    Public Shared ModSchmert_Sleeve(NumOfIncr) As Single
    Public Shared ModSchmert_Ult(NumOfIncr) As Single
    Public Shared ClayFriction, SandFriction As Double
    ''' <summary>
    ''' Layer averages of sleeve friction, sand fraction and silt-plus-clay fraction per increment.
    ''' Avg_Layers fills them and Sleeve_Schmert reads them when AutoLayers is False.
    ''' </summary>
    Public Shared FSavg(NumOfIncr), FSand(NumOfIncr), FClay(NumOfIncr) As Single
    Public Shared QTotTip(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single
    Public Shared SandTip(NumOfIncr) As Single
    Public Shared ClayTip(NumOfIncr) As Single
    Public Shared SiltTip(NumOfIncr) As Single

    Public Sub New()

    End Sub
    Public Shared Sub Analysis()
        ReDim ModSchmert_Tip(NumOfIncr)
        ReDim ModSchmert_Sleeve(NumOfIncr)
        ReDim ModSchmert_Ult(NumOfIncr)

        ReDim FSavg(NumOfIncr)
        ReDim FSand(NumOfIncr)
        ReDim FClay(NumOfIncr)
        ReDim QTotTip(NumOfIncr)
        ReDim Qs(NumOfIncr)
        ReDim SandTip(NumOfIncr)
        ReDim ClayTip(NumOfIncr)
        ReDim SiltTip(NumOfIncr)

        ' The smallest depth is taken as the pile top and the largest as the tip. Geometry is read
        ' from FrmDesignPile only outside batch runs.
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

            ReDim FSavg(NumOfIncr)
            ReDim FSand(NumOfIncr)
            ReDim FClay(NumOfIncr)

            Avg_Layers()

        End If

        Dim Sum As Single = 0
        ' Only increments below the pile top and down to the tip are computed; the others keep the
        ' zeroes from ReDim. Sum makes ModSchmert_Sleeve cumulative from the top down.
        For DepthCounter As Integer = 1 To NumOfIncr
            If D(DepthCounter) > PileTopElev And D(DepthCounter) <= PileTipElev Then
                Tip_Schmert(DepthCounter)
                Sleeve_Schmert(DepthCounter)
                Sum = Sum + Qs(DepthCounter)
                ModSchmert_Sleeve(DepthCounter) = Sum
            End If
            ModSchmert_Ult(DepthCounter) = ModSchmert_Tip(DepthCounter) + ModSchmert_Sleeve(DepthCounter)


        Next

    End Sub

    ''' <summary>
    ''' Side friction is integrated with the trapezoid rule and divided by thickness. With Incr =
    ''' 0.5 and FS = 1.0 across a 2-unit layer, four terms of 0.5 make 2, for an average of 1.0. A
    ''' layer with no increments leaves Counter at 1, so the fraction averages divide by zero.
    ''' </summary>
    Public Shared Sub Avg_Layers()
        Dim A, B, C As Short
        Dim Sum1, Sum2, Sum3, Avg1, Avg2, Avg3 As Single
        Dim Counter As Short
        Dim LayerThickness As Single

        For A = 1 To NumOfLayers
            Sum1 = 0
            Sum2 = 0
            Sum3 = 0
            Counter = 1

            ' Stops at NumOfIncr - 1 because each term reads FS(B + 1); the fill loop below still
            ' reaches the last increment.
            For B = 1 To NumOfIncr - 1
                If D(B) > TopElev(A) And D(B) <= BotElev(A) Then
                    Sum1 = Sum1 + (FS(B) + FS(B + 1)) * Incr / 2
                    Sum2 = Sum2 + gp_sm(B) / 100
                    Sum3 = Sum3 + (sc_ml(B) + cl_ch(B)) / 100
                    Counter = Counter + 1

                End If
            Next
            LayerThickness = BotElev(A) - TopElev(A)
            Avg1 = Sum1 / LayerThickness 'Tangential Bearing power was integrated over the layer's thickness. Since the layer thickness will usually not be an even depth increment, this was likely the most accurate method
            Avg2 = Sum2 / (Counter - 1)
            Avg3 = Sum3 / (Counter - 1)

            For C = 1 To NumOfIncr
                If D(C) > TopElev(A) And D(C) <= BotElev(A) Then
                    FSavg(C) = Avg1
                    FSand(C) = Avg2
                    FClay(C) = Avg3

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Windows below N read DT and QTipT up to NumTot, while the window above reads D and QTip. The
    ''' result is reduced by soil type, capped and multiplied by Area.
    ''' </summary>
    Public Shared Sub Tip_Schmert(ByVal N As Integer)


        Dim BotElev As Single = D(N)
        Dim TopElev As Single
        Dim I As Short
        Dim A As Short
        Dim NumOfPoints As Integer = 11
        Dim C As Short
        Dim NumDepths As Integer


        NumDepths = Int(4 * EqDiam / Incr + 1)

        Dim QQQ As Short
        Dim TotQt As Single
        Dim TempQ(NumDepths) As Single, TempSwap As Single
        Dim AvgQT As Single
        Dim QT(NumOfPoints) As Single


        BotElev = D(N)
        ' Eleven windows reach from 0.7 to 3.7 diameters deeper than N, and Q1 keeps the smallest
        ' window result.
        For C = 1 To NumOfPoints

            QQQ = 1
            TotQt = 0


            TopElev = D(N) + (0.4 + 0.3 * C) * EqDiam

            For I = 1 To NumTot
                If DT(I) > BotElev And DT(I) <= TopElev Then
                    TotQt = TotQt + QTipT(I)
                    TempQ(QQQ) = QTipT(I)
                    QQQ = QQQ + 1
                End If
            Next I

            ' Each entry becomes the smallest value at or after its position, so 5, 3, 4 becomes
            ' 3, 3, 4. AvgQT is then the sum of this minimum path.
            For A = 1 To QQQ - 1
                TempSwap = TempQ(A)
                For I = 1 To A
                    If TempQ(I) > TempSwap Then TempQ(I) = TempSwap
                Next I
            Next A


            AvgQT = 0
            For A = 1 To QQQ - 1
                AvgQT = AvgQT + TempQ(A)
            Next A

            ' This is the mean of the plain average and the minimum-path average; an empty window
            ' gives zero over zero.
            QT(C) = (TotQt + AvgQT) / (2 * (QQQ - 1))
        Next C

        ' 10000 is the starting bound, so it stays as Q1 if every window result is larger.
        Dim Q1 As Single = 10000
        For C = 1 To NumOfPoints
            If QT(C) < Q1 Then Q1 = QT(C)
        Next C
        ' The window above N spans 8 diameters, and its minimum-path mean is averaged with Q1.
        BotElev = D(N) - 8 * EqDiam 'Has to be 8 diameters
        TopElev = D(N)
        NumDepths = Int(8 * EqDiam / Incr + 1)
        Dim Q(NumDepths) As Single


        QQQ = 1
        For I = 1 To NumOfIncr
            If D(I) > BotElev And D(I) <= TopElev Then
                Q(QQQ) = QTip(I)
                QQQ = QQQ + 1
            End If
        Next I

        For A = 1 To QQQ - 1
            TempSwap = Q(A)
            For I = 1 To A
                If Q(I) > TempSwap Then Q(I) = TempSwap
            Next I
        Next A

        Dim TotQ, AvgQ, Q2 As Single
        TotQ = 0
        For A = 1 To QQQ - 1
            TotQ = TotQ + Q(A)
        Next A
        AvgQ = TotQ / (QQQ - 1)
        Q2 = (Q1 + AvgQ) / 2

        QTotTip(N) = Q2

        ' Soil fractions are averaged over three diameters on each side of N.
        BotElev = D(N) - 3 * EqDiam
        TopElev = D(N) + 3 * EqDiam
        SandTip(N) = 0
        ClayTip(N) = 0
        SiltTip(N) = 0


        QQQ = 1
        For I = 1 To NumOfIncr
            If D(I) > BotElev And D(I) <= TopElev Then
                SandTip(N) = SandTip(N) + gp_sm(I) / 100
                ClayTip(N) = ClayTip(N) + cl_ch(I) / 100
                SiltTip(N) = SiltTip(N) + sc_ml(I) / 100
                QQQ = QQQ + 1
            End If
        Next I

        SandTip(N) = SandTip(N) / (QQQ - 1)
        ClayTip(N) = ClayTip(N) / (QQQ - 1)
        SiltTip(N) = SiltTip(N) / (QQQ - 1)

        Dim ClayAdhF As Single

        ' Example: sand 0.6, silt 0.3 and clay 0.1 give 0.12 + 0.105 + 0.09 = 0.315 as the
        ' multiplier on Q2.
        ClayAdhF = 0.2 * SandTip(N) + 0.35 * SiltTip(N) + 0.9 * ClayTip(N)
        QTotTip(N) = QTotTip(N) * ClayAdhF

        ' Unit resistance is capped at 150 when Units is 1; otherwise it is capped at 15 and
        ' multiplied by 102 before Area.
        If Units = 1 Then
            If QTotTip(N) > 150 Then QTotTip(N) = 150
            ModSchmert_Tip(N) = QTotTip(N) * Area
        Else
            If QTotTip(N) > 15 Then QTotTip(N) = 15
            ModSchmert_Tip(N) = QTotTip(N) * 1000 * 0.102 * Area
        End If
    End Sub
    ''' <summary>
    ''' Computes the side load of increment N alone; Analysis does the accumulation.
    ''' </summary>
    Public Shared Sub Sleeve_Schmert(ByVal N As Integer)
        Dim FS1 As Single
        Dim SANDFratio As Single
        Dim SILTFES As Single
        Dim BearingCapacity_Cohesive As Single
        Dim BearingCapacity_Cohesionless As Single
        Dim DB As Single

        If AutoLayers Then
            ' The last increment has no N + 1, so only FS(N) is used. The soil fractions come
            ' from the increment itself, the last one included.
            If Not N + 1 > NumOfIncr Then
                FS1 = (FS(N) + FS(N + 1)) / 2
            Else
                FS1 = (FS(N) + FS(N)) / 2
            End If
            SANDFratio = gp_sm(N) / 100
            SILTFES = (sc_ml(N) + cl_ch(N)) / 100

        Else
            FS1 = FSavg(N)
            SANDFratio = FSand(N)
            SILTFES = FClay(N)
        End If
        ' DB is depth below the pile top in diameters. The cohesive alpha depends on FS1, the
        ' cohesionless one on DB.
        DB = (D(N) - PileTopElev) / EqDiam
        Schmert_Clay(FS1, BearingCapacity_Cohesive)
        Schmert_Sand(DB, BearingCapacity_Cohesionless)

        ' Above 0.8 silt-plus-clay the increment counts as wholly cohesive. Otherwise each alpha
        ' is weighted by its fraction, and any remaining fraction adds nothing.
        If SILTFES > 0.8 Then
            Qs(N) = BearingCapacity_Cohesive * FS1
        Else
            Qs(N) = (SILTFES * BearingCapacity_Cohesive + SANDFratio * BearingCapacity_Cohesionless) * FS1
        End If

        ' Unit friction is capped at 1.2 or 0.12 depending on Units, then multiplied by perimeter
        ' and Incr to give a load.
        If Units = 1 Then
            If Qs(N) > 1.2 Then Qs(N) = 1.2
            Qs(N) = Qs(N) * Perimeter * Incr
        Else
            If Qs(N) > 0.12 Then Qs(N) = 0.12
            Qs(N) = Qs(N) * 1000 * 0.102 * Perimeter * Incr
        End If

    End Sub

    ''' <summary>
    ''' FSa is ByVal, so the conversion changes only this copy. Alpha is set only for PileType 9;
    ''' otherwise it keeps its incoming value, which is zero for the fresh local in Sleeve_Schmert.
    ''' </summary>
    Public Shared Sub Schmert_Clay(ByVal FSa As Single, ByRef Alpha As Single)
        If Units = 1 Then
            FSa = FSa * 0.976486
        Else
            FSa = FSa * 10.2
        End If

        If PileType = 9 Then
            ' The segments are linear and fall as friction rises, ending near 0.4 at 1.96. For
            ' example, FSa = 0.5 gives -0.819377 * 0.5 + 1.16335 = 0.754.
            If FSa <= 0.31 Then
                Alpha = -1.08742 * FSa + 1.24226
            ElseIf FSa > 0.31 And FSa <= 0.625 Then
                Alpha = -0.819377 * FSa + 1.16335
            ElseIf FSa > 0.625 And FSa <= 0.81 Then
                Alpha = -0.59815 * FSa + 1.02785
            ElseIf FSa > 0.81 And FSa <= 1.05 Then
                Alpha = -0.361489 * FSa + 0.834651
            ElseIf FSa > 1.05 And FSa <= 1.96 Then
                Alpha = -0.065031 * FSa + 0.52768
            Else
                Alpha = 0.4
            End If

        End If
    End Sub

    ''' <summary>
    ''' Alpha is 1.56 up to DB = 0.42 and 0.81 from 40, with a cubic between. DB = 10 gives 1.98282
    ''' - 1.18081 + 0.39085 - 0.04243 = 1.150.
    ''' </summary>
    Public Shared Sub Schmert_Sand(ByRef DB As Single, ByRef Alpha As Single)

        If DB <= 0.42 Then
            Alpha = 1.56
        ElseIf DB >= 40 Then
            Alpha = 0.81
        Else
            Alpha = 1.98282 - 0.118081 * DB + 0.00390845 * DB * DB - 0.00004243 * DB * DB * DB
        End If

    End Sub

End Class
