''' <summary>
''' Estimates pile tip, shaft and total capacity at each depth increment from cone readings, and
''' stores the results in shared arrays indexed like D. Analysis sizes the arrays and, when
''' AutoLayers is off, calls Avg_Layers to build per-layer averages. It then calls Tip_LCPC and
''' Sleeve_LCPC for each increment inside the pile's embedded range. Tip_LCPC averages QTipT
''' readings within 1.5 diameters of the increment and scales them by soil fractions. Sleeve_LCPC
''' takes a limiting friction from the clay and sand curves and a divisor from the cone value. The
''' curve choice passes through the shared Curve field, so each Select call must come directly
''' before its matching Get call.
''' </summary>
Public Class LCPC
    Public Shared LCPC_Tip(NumOfIncr) As Single
    Public Shared LCPC_Sleeve(NumOfIncr) As Single
    Public Shared LCPC_Ult(NumOfIncr) As Single
    Public Shared QTotTip As Single
    Public Shared Qavg As Single
    Public Shared Qs_max As Single
    Public Shared QTavg(NumOfIncr) As Single
    Public Shared FSand(NumOfIncr) As Single
    Public Shared FClay(NumOfIncr) As Single
    Public Shared FSandSilt(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single
    Public Shared SandTip(NumOfIncr) As Single
    Public Shared ClayTip(NumOfIncr) As Single
    Public Shared ClayValue As Double
    Public Shared SandValue As Double
    Public Shared SSValue As Double
    Public Shared Q_ksf, Q_MPa As Double
    Public Shared Curve As Integer
    Public Shared ClayFriction As Double
    Public Shared SandFriction As Double
    Public Shared Sub Analysis()
        ' ReDim discards earlier values, so every array starts at zero and increments outside the
        ' pile range keep zero tip and sleeve values.
        ReDim LCPC_Tip(NumOfIncr)
        ReDim LCPC_Sleeve(NumOfIncr)
        ReDim LCPC_Ult(NumOfIncr)
        ReDim QTavg(NumOfIncr)
        ReDim FSand(NumOfIncr)
        ReDim FClay(NumOfIncr)
        ReDim FSandSilt(NumOfIncr)
        ReDim Qs(NumOfIncr)
        ReDim SandTip(NumOfIncr)
        ReDim ClayTip(NumOfIncr)
        ' In batch mode the pile geometry fields are not read from FrmDesignPile here, so they
        ' must already hold the values for this run.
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
        ' With AutoLayers off, Sleeve_LCPC reads QTavg and the fraction arrays instead of
        ' per-increment data, so they are filled here before the loop.
        If AutoLayers = False Then
            ReDim QTavg(NumOfIncr)
            ReDim FSand(NumOfIncr)
            ReDim FClay(NumOfIncr)
            ReDim FSandSilt(NumOfIncr)
            Avg_Layers()
        End If
        Dim i As Integer
        Dim tmpTotQskin As Single = 0
        ' Only increments with D in (PileTopElev, PileTipElev] are computed. LCPC_Sleeve holds the
        ' running sum of Qs, so each entry is the shaft capacity of a pile ending at that
        ' increment; for example, Qs of 2, 3 and 4 give 2, 5 and 9.
        For i = 1 To NumOfIncr
            If D(i) > PileTopElev And D(i) <= PileTipElev Then
                Tip_LCPC(i)
                Sleeve_LCPC(i)
                tmpTotQskin += Qs(i)
                LCPC_Sleeve(i) = tmpTotQskin
            End If
            ' LCPC_Ult is set for every increment; outside the range both parts are still zero
            ' from the ReDim, so it stays zero.
            LCPC_Ult(i) = LCPC_Tip(i) + LCPC_Sleeve(i)
        Next i
    End Sub
    ''' <summary>
    ''' For each layer, finds increments with TopElev(i) &lt; D &lt;= BotElev(i), integrates QTip
    ''' over them by the trapezoid rule, averages the soil percentages as fractions, and then writes
    ''' the same values to every increment in that layer.
    ''' </summary>
    Public Shared Sub Avg_Layers()
        Dim i, j As Integer
        For i = 1 To NumOfLayers
            Dim qt_sum, qt_avg, sand, clay, sandsilt, numofpts As Single
            ' zsum starts at 1, so zsum - 1 is the number of increments found in the layer.
            Dim zsum As Integer
            qt_sum = 0
            sand = 0
            clay = 0
            sandsilt = 0
            zsum = 1
            ' The QTip term stops one short of NumOfIncr because it also reads QTip(j + 1).
            For j = 1 To NumOfIncr
                If D(j) > TopElev(i) And D(j) <= BotElev(i) Then
                    ' Each step adds a trapezoid strip: with Incr 0.1 and QTip 2 then 4, the sum
                    ' grows by 0.3.
                    If j < NumOfIncr Then qt_sum = qt_sum + (QTip(j) + QTip(j + 1)) * Incr / 2
                    sand = sand + gp_sm(j) / 100
                    clay = clay + (sc_ml(j) + cl_ch(j)) / 100
                    ' sandsilt adds gp_sm and sc_ml, so it overlaps both sand and clay;
                    ' Sleeve_LCPC uses it to choose its divisor.
                    sandsilt = sandsilt + (gp_sm(j) + sc_ml(j)) / 100
                    zsum = zsum + 1
                End If
            Next j
            ' The integral is divided by layer thickness rather than by count, which gives a
            ' depth-weighted mean; for example, a sum of 6 over a 2-unit layer gives 3.
            numofpts = BotElev(i) - TopElev(i)
            qt_avg = qt_sum / numofpts
            sand = sand / (zsum - 1)
            clay = clay / (zsum - 1)
            sandsilt = sandsilt / (zsum - 1)
            For j = 1 To NumOfIncr
                If D(j) > TopElev(i) And D(j) <= BotElev(i) Then
                    QTavg(j) = qt_avg
                    FSand(j) = sand
                    FClay(j) = clay
                    FSandSilt(j) = sandsilt
                End If
            Next j
        Next i
    End Sub
    ''' <summary>
    ''' Uses a window from 1.5 diameters above D(N) to 1.5 diameters below it. Tip readings come
    ''' from the DT/QTipT series and soil fractions come from the increment arrays. Writes
    ''' LCPC_Tip(N) and the shared QTotTip.
    ''' </summary>
    Public Shared Sub Tip_LCPC(ByVal N As Integer)
        Dim ZT1, ZT2, AvgTip, n_1(), SumTip As Single
        Dim Ng As Integer
        Dim i, g, zsum As Integer
        ZT1 = D(N) - 1.5 * Diam
        ZT2 = D(N) + 1.5 * Diam
        ' Ng sizes the buffer for readings in the 3-diameter window: Diam 1 and Incr 0.5 give 7.
        Ng = Int(3 * Diam / Incr + 1)
        ReDim n_1(Ng)
        i = 1
        SumTip = 0
        For g = 1 To NumTot
            If DT(g) > ZT1 And DT(g) <= ZT2 Then
                n_1(i) = QTipT(g)
                SumTip = SumTip + n_1(i)
                i = i + 1
            End If
        Next g
        Dim AvgAllTip, Min15Tip, Max15Tip As Single
        ' Readings outside 0.7 to 1.3 times the plain window average are dropped and the rest are
        ' averaged again; with an average of 10, only values in (7, 13] stay. If none stay, the
        ' plain average is used.
        AvgAllTip = SumTip / (i - 1)
        Min15Tip = 0.7 * AvgAllTip
        Max15Tip = 1.3 * AvgAllTip
        SumTip = 0
        zsum = 1
        For g = 1 To i - 1
            If n_1(g) > Min15Tip And n_1(g) <= Max15Tip Then
                SumTip = SumTip + n_1(g)
                zsum = zsum + 1
            End If
        Next g
        If zsum > 1 Then
            AvgTip = SumTip / (zsum - 1)
        Else
            AvgTip = AvgAllTip
        End If

        SandTip(N) = 0.0
        ClayTip(N) = 0.0
        i = 1
        ' i is reused here as a counter starting at 1, so i - 1 is the number of increments in the
        ' same window.
        For g = 1 To NumOfIncr
            If D(g) > ZT1 And D(g) <= ZT2 Then
                SandTip(N) = SandTip(N) + (gp_sm(g) / 100)
                ClayTip(N) = ClayTip(N) + (sc_ml(g) + cl_ch(g)) / 100
                i = i + 1
            End If
        Next g
        SandTip(N) = SandTip(N) / (i - 1)
        ClayTip(N) = ClayTip(N) / (i - 1)
        ' More than 80 percent clay is treated as pure clay, which makes the factor below 0.6.
        ' Otherwise it blends 0.375 per unit of sand and 0.6 per unit of clay; sand 0.4 and clay
        ' 0.5 give 0.15 + 0.3 = 0.45.
        If ClayTip(N) > 0.8 Then
            ClayTip(N) = 1.0
            SandTip(N) = 0.0
        End If
        AvgTip = AvgTip * (0.375 * SandTip(N) + 0.6 * ClayTip(N))
        ' The capacity is the factored tip value times Area; when Units is not 1, an extra factor
        ' of 1000 × 0.102 is applied.
        If Units = 1 Then
            QTotTip = (AvgTip * Area)
        Else
            QTotTip = (AvgTip * 1000 * 0.102 * Area)
        End If
        LCPC_Tip(N) = QTotTip
    End Sub
    ''' <summary>
    ''' Computes the shaft resistance of increment N as Qs(N). The cone value is divided by a
    ''' soil-dependent divisor and capped by a clay/sand weighted friction limit. The result is then
    ''' multiplied by Perimeter and Incr.
    ''' </summary>
    Public Shared Sub Sleeve_LCPC(ByVal N As Integer)
        If AutoLayers = True Then
            ' At the last increment qc is not averaged with a next reading. The soil fractions
            ' come from the increment itself, the last one included.
            If (N + 1) > NumOfIncr Then
                Qavg = (QTip(N) + QTip(N)) / 2
            Else
                Qavg = (QTip(N) + QTip(N + 1)) / 2
            End If
            SandValue = gp_sm(N) / 100
            ClayValue = (sc_ml(N) + cl_ch(N)) / 100
            SSValue = (gp_sm(N) + sc_ml(N)) / 100
        Else
            Qavg = QTavg(N)
            SandValue = FSand(N)
            ClayValue = FClay(N)
            SSValue = FSandSilt(N)
        End If

        ' This is the same 80 percent clay cutoff as in Tip_LCPC; SSValue is left unchanged.
        If ClayValue > 0.8 Then
            SandValue = 0.0
            ClayValue = 1.0
        End If

        ' Q_ksf drives the curve choice, while Q_MPa drives the friction formulas and the divisor.
        ' When Units is not 1, Qavg is used directly as Q_MPa.
        If Units = 1 Then
            Q_ksf = Qavg * 2.0
            Q_MPa = Qavg * 95.76 / 1000
        Else
            Q_ksf = Qavg * 1000 * 0.02089
            Q_MPa = Qavg
        End If

        ' Each Select call overwrites the shared Curve, so the clay pair must finish before the
        ' sand pair runs.
        SelectClayCurve(Q_ksf)
        GetClayFriction(Q_MPa)

        SelectSandCurve(Q_ksf)
        GetSandFriction(Q_MPa)

        ' The limit weights each friction by its soil fraction; for example, clay friction 0.03
        ' with clay 1.0 and sand 0 gives 0.03.
        Qs_max = ClayFriction * ClayValue + SandFriction * SandValue

        ' ALM is the divisor. Sandy-silty soil (SSValue at least 0.5) uses 60, 100 or 150, split
        ' at Q_MPa 5 and 12. Other soil uses 30, 40 or 60, split at 1 and 5. For example, SSValue
        ' 0.6 and Q_MPa 8 give ALM 100 and Qs 0.08 before the cap.
        Dim ALM As Integer
        If SSValue >= 0.5 Then
            If Q_MPa < 5.0 Then
                ALM = 60
            ElseIf Q_MPa >= 5.0 And Q_MPa < 12.0 Then
                ALM = 100
            ElseIf Q_MPa >= 12.0 Then
                ALM = 150
            End If
        Else
            If Q_MPa < 1.0 Then
                ALM = 30
            ElseIf Q_MPa >= 1.0 And Q_MPa < 5.0 Then
                ALM = 40
            ElseIf Q_MPa >= 5.0 Then
                ALM = 60
            End If
        End If
        Qs(N) = Q_MPa / ALM

        ' The cap is applied before scaling, so it is compared in the same units as the friction
        ' curves; the scaled result is the force over one increment length Incr.
        If Qs(N) > Qs_max Then Qs(N) = Qs_max
        If Units = 1 Then
            Qs(N) = Qs(N) * 1000 * 0.01044 * Perimeter * Incr
        Else
            Qs(N) = Qs(N) * 1000 * 0.102 * Perimeter * Incr
        End If
    End Sub
    ''' <summary>
    ''' Chooses a clay curve from Q_ksf and PileType. Up to 14.6 it is always curve 1. Up to 25.1,
    ''' PileType 12 gets 2 and others 1. Above that, PileType 10 stays on 1, PileType 12 gets 3 and
    ''' others 2. For example, 20 with PileType 12 gives 2.
    ''' </summary>
    Public Shared Sub SelectClayCurve(ByVal Qc As Double)
        If Qc <= 14.6 Then
            Curve = 1
        ElseIf Qc > 14.6 And Qc <= 25.1 Then
            Curve = 1
            If PileType = 12 Then
                Curve = 2
            End If
        ElseIf Qc > 25.1 Then
            If PileType = 10 Then
                Curve = 1
            ElseIf PileType = 12 Then
                Curve = 3
            Else
                Curve = 2
            End If
        End If
    End Sub
    ''' <summary>
    ''' Evaluates a piecewise quadratic in Qc for the current Curve and holds a constant above 8. On
    ''' curve 1, Qc 0.5 gives 0.051 × 0.5 − 0.02193 × 0.25 ≈ 0.0200. A negative Qc misses every
    ''' range and takes the constant. A Curve outside 1 to 5 leaves ClayFriction unchanged.
    ''' </summary>
    Public Shared Sub GetClayFriction(ByVal Qc As Double)
        Select Case Curve
            Case 1
                If Qc >= 0 And Qc <= 1 Then
                    ClayFriction = 0.051 * Qc - 0.02193 * Qc * Qc
                ElseIf Qc <= 2 And Qc > 1 Then
                    ClayFriction = 0.01639 + 0.01709 * Qc - 0.004 * Qc * Qc
                ElseIf Qc <= 8 And Qc > 2 Then
                    ClayFriction = 0.0317628 + 0.0015085 * Qc - 0.0000864 * Qc * Qc
                Else
                    ClayFriction = 0.0383
                End If
            Case 2
                If Qc >= 0 And Qc <= 1 Then
                    ClayFriction = 0.0872384 * Qc - 0.0338664 * Qc * Qc
                ElseIf Qc > 1 And Qc <= 2.5 Then
                    ClayFriction = 0.0255194 + 0.0381869 * Qc - 0.00695358 * Qc * Qc
                ElseIf Qc > 2.5 And Qc <= 8 Then
                    ClayFriction = 0.0703827 + 0.00331835 * Qc - 0.0000908059 * Qc * Qc
                Else
                    ClayFriction = 0.09112
                End If
            Case 3
                If Qc >= 0 And Qc <= 1 Then
                    ClayFriction = 0.118333 * Qc - 0.02193 * Qc * Qc
                ElseIf Qc > 1 And Qc <= 3 Then
                    ClayFriction = 0.0442757 + 0.0377488 * Qc - 0.00570065 * Qc * Qc
                ElseIf Qc > 3 And Qc <= 8 Then
                    ClayFriction = 0.0896989 + 0.00683502 * Qc - 0.000339457 * Qc * Qc
                Else
                    ClayFriction = 0.12265636
                End If
            Case 4
                If Qc >= 0 And Qc <= 1 Then
                    ClayFriction = 0.123534 * Qc - 0.0502798 * Qc * Qc
                ElseIf Qc > 1 And Qc <= 3 Then
                    ClayFriction = 0.0417965 + 0.0385336 * Qc - 0.00501547 * Qc * Qc
                ElseIf Qc > 3 And Qc <= 8 Then
                    ClayFriction = 0.0792486 + 0.0134243 * Qc - 0.000769712 * Qc * Qc
                Else
                    ClayFriction = 0.1373814
                End If
            Case 5
                If Qc >= 0 And Qc <= 0.4 Then
                    ClayFriction = 0.24221 * Qc - 0.224428 * Qc * Qc
                ElseIf Qc > 0.4 And Qc <= 2.4 Then
                    ClayFriction = 0.0426396 + 0.0652982 * Qc - 0.00950431 * Qc * Qc
                ElseIf Qc > 2.4 And Qc <= 8 Then
                    ClayFriction = 0.10283 + 0.021063 * Qc - 0.00119263 * Qc * Qc
                Else
                    ClayFriction = 0.195
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Up to 73.1 it gives curve 1. Up to 156.6 it gives 1 for PileType 10 and 2 otherwise. Above
    ''' that it gives 4 for PileType 12 and 3 otherwise.
    ''' </summary>
    Public Shared Sub SelectSandCurve(ByVal Qc As Double)
        If Qc <= 73.1 Then
            Curve = 1
        ElseIf Qc > 73.1 And Qc <= 156.6 Then
            If PileType = 10 Then
                Curve = 1
            Else
                Curve = 2
            End If
        ElseIf Qc > 156.6 Then
            If PileType = 12 Then
                Curve = 4
            Else
                Curve = 3
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each curve is a piecewise quadratic with a constant above 40; on curve 1, Qc 2 gives about
    ''' 0.0215. On curve 4 the upper test is strict, so Qc exactly 40 takes the constant 0.1488.
    ''' </summary>
    Public Shared Sub GetSandFriction(ByVal Qc As Double)
        Select Case Curve
            Case 1
                If Qc >= 0 And Qc <= 3 Then
                    SandFriction = 0.00100239 + 0.0149353 * Qc - 0.00235171 * Qc * Qc
                ElseIf Qc > 3 And Qc <= 12 Then
                    SandFriction = 0.0164906 + 0.00325174 * Qc - 0.000129462 * Qc * Qc
                ElseIf Qc > 12 And Qc <= 40 Then
                    SandFriction = 0.035121 + 0.000128692 * Qc - 6.939689999999999E-07 * Qc * Qc
                Else
                    SandFriction = 0.0392
                End If
            Case 2
                If Qc >= 0 And Qc <= 3.5 Then
                    SandFriction = 0.000895312 + 0.0211038 * Qc - 0.0018026 * Qc * Qc
                ElseIf Qc > 3.5 And Qc <= 12 Then
                    SandFriction = 0.0303148 + 0.00716948 * Qc - 0.000232158 * Qc * Qc
                ElseIf Qc > 12 And Qc <= 40 Then
                    SandFriction = 0.0721833 + 0.00111949 * Qc - 1.6321000000000002E-05 * Qc * Qc
                Else
                    SandFriction = 0.0912
                End If
            Case 3
                If Qc >= 0 And Qc <= 3.5 Then
                    SandFriction = -0.000132688 + 0.0260721 * Qc - 0.0019514 * Qc * Qc
                ElseIf Qc > 3.5 And Qc <= 12 Then
                    SandFriction = 0.0309655 + 0.0122006 * Qc - 0.000446796 * Qc * Qc
                ElseIf Qc > 12 And Qc <= 40 Then
                    SandFriction = 0.102062 + 0.00115464 * Qc - 0.0000133808 * Qc * Qc
                Else
                    SandFriction = 0.127
                End If
            Case 4
                If Qc >= 0 And Qc <= 3.5 Then
                    SandFriction = -0.000540107 + 0.0256173 * Qc - 0.00178009 * Qc * Qc
                ElseIf Qc > 3.5 And Qc <= 12 Then
                    SandFriction = 0.0257257 + 0.0132125 * Qc - 0.0004183 * Qc * Qc
                ElseIf Qc > 12 And Qc < 40 Then
                    SandFriction = 0.0967161 + 0.00287366 * Qc - 0.0000398754 * Qc * Qc
                Else
                    SandFriction = 0.1488
                End If
        End Select
    End Sub
End Class
