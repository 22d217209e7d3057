''' <summary>
''' Turns raw cone penetration readings from the plotting form's arrays into soil classes at fixed
''' depth increments. CalculateSoilClass runs the steps in order: it corrects the tip values in
''' place, sizes the shared increment arrays, averages readings into depth bins, then runs two
''' classifications over the binned tip and sleeve values. ProfileLayers writes percentage mixes of
''' three soil groups into gp_sm, sc_ml and cl_ch. Robertson2010_ProfileLayers writes a zone number
''' into Robertson2010. Sizing must come before averaging, since ReDim clears every increment array.
''' </summary>
Module SoilClassificationBoth

    ''' <summary>
    ''' Per-increment results indexed like D and QTip; Incr_Arrays resizes them to indexes 0 through
    ''' NumOfIncr, clearing earlier values.
    ''' </summary>
    Public Qn(), Isb(), Qn_zone1(), Qn_zone8or9(), Robertson2010() As Single
    Public Pa As Single   'Pa = Atmospheric Pressure as One Atmosphere used in Robertson2010


    Dim dtab As New DataTable
    Public Sub CalculateSoilClass()

        ' The tip correction edits the raw chart array before DataRefine averages it, and
        ' Incr_Arrays must size the increment arrays before DataRefine and both classifiers index
        ' them.
        TipCorrection()
        Incr_Arrays()
        DataRefine()
        ProfileLayers()
        '----------------------------------
        Robertson2010_ProfileLayers()   '  1 through 9

        ' After both classifiers, each increment is clamped again and RF is recomputed as a
        ' percent capped at 20; for example, FS 0.3 over QTip 10 gives 3.
        For c As Integer = 0 To QTip.Count - 1

            ' -99999 marks a missing project elevation, and Elev then keeps the zero left by
            ' ReDim.
            If ProjElevation <> -99999 Then
                Elev(c) = ProjElevation - D(c)
            End If
            If QTip(c) <= 0 Then
                QTip(c) = 1
            End If
            If FS(c) < 0 Then
                FS(c) = 0
            End If
            RF(c) = (FS(c) * 100) / QTip(c)
            If RF(c) > 20 Then
                RF(c) = 20
            End If
        Next

        ' Runs after classification, so Robertson2010(0) was already set from the earlier Isb(0).
        Isb(0) = 0

    End Sub
    Public Sub PlotData()

    End Sub


    Public Sub TipCorrection()

        '======================================================

        'Cone Correction Goes Here ----



        Dim FCT_Tip As Single
        Dim AreaRatio As Single = CSng(NetAreaRatio)

        For j As Integer = 0 To FrmOpen.NumOfLines
            ' And binds tighter than Or, so this branch runs for four columns only when
            ' StrPorePressure is "U2", and for five, six or seven columns regardless.
            If FrmOpen.NumOfCols = 4 And StrPorePressure = "U2" Or FrmOpen.NumOfCols = 5 Or FrmOpen.NumOfCols = 6 Or FrmOpen.NumOfCols = 7 Then


                ' Net area correction: adds (1 - NetAreaRatio) times u2 to the tip, in place.
                FrmPlotData.chartarraytip(j) = FrmPlotData.chartarraytip(j) + (1 - AreaRatio) * u2(j)

            Else
                ' Without pore pressure, a depth factor clamped to at least 1 scales softer tips;
                ' tip 5 at depth 50 gives 1 + 0.15*50/100 = 1.075, so 5.375. Tips above 50 keep
                ' factor 1. Because the array changes in place, a second run would apply the
                ' factor again.
                If FrmPlotData.chartarraytip(j) <= 10 Then
                    FCT_Tip = Math.Max(Math.Min(1 + 0.15 * FrmPlotData.chartarraydepth(j) / 100, 1.2), 1)
                ElseIf FrmPlotData.chartarraytip(j) > 10 And FrmPlotData.chartarraytip(j) <= 25 Then
                    FCT_Tip = Math.Max(Math.Min(0.95 + 0.15 * (20 + FrmPlotData.chartarraydepth(j)) / 120, 1.15), 1)

                ElseIf FrmPlotData.chartarraytip(j) > 25 And FrmPlotData.chartarraytip(j) <= 50 Then
                    FCT_Tip = Math.Max(Math.Min(0.97 + 0.1 * (20 + FrmPlotData.chartarraydepth(j)) / 120, 1.1), 1)
                Else
                    FCT_Tip = 1
                End If
                FrmPlotData.chartarraytip(j) = FCT_Tip * FrmPlotData.chartarraytip(j)
            End If
        Next

    End Sub
    Public Sub Incr_Arrays()

        If Units = 1 Then
            Incr = 0.328
        Else
            Incr = 0.1
        End If

        ' The last reading's depth over the increment, truncated; a final depth of 20.05 with Incr
        ' 0.1 gives 200, so the arrays span indexes 0 to 200.
        NumOfIncr = Int(FrmPlotData.chartarraydepth(FrmOpen.NumOfLines) / Incr)

        ReDim D(NumOfIncr)
        ReDim QTip(NumOfIncr)
        ReDim FS(NumOfIncr)
        ReDim RF(NumOfIncr)
        ReDim Elev(NumOfIncr)
        ReDim gp_sm(NumOfIncr)
        ReDim sc_ml(NumOfIncr)
        ReDim cl_ch(NumOfIncr)
        ReDim Elev(NumOfIncr)
        ReDim Qn(NumOfIncr)
        ReDim Isb(NumOfIncr)
        ReDim Qn_zone1(NumOfIncr)
        ReDim Qn_zone8or9(NumOfIncr)
        ReDim Robertson2010(NumOfIncr)
    End Sub
    Public Sub DataRefine()

        'Computes Average Value (Tip, Sleeve, Pore Pressure) over given increment interval
        '-------------------------
        Dim SumTip, SumFs, LowInt As Single
        Dim Nelem, j, k As Integer
        Dim HighInt As Single
        ' Bin k covers depths above (k-1)*Incr up to k*Incr, and D(k) is its midpoint: with Incr
        ' 0.1, k = 2 averages readings in (0.1, 0.2] and D(2) = 0.15.
        LowInt = Incr

        '---locating first point
        D(1) = Incr / 2
        For k = 2 To NumOfIncr
            SumTip = 0
            SumFs = 0
            Nelem = 0

            HighInt = LowInt + Incr
            For j = 1 To FrmOpen.NumOfLines
                If FrmPlotData.chartarraydepth(j) > LowInt And FrmPlotData.chartarraydepth(j) <= HighInt Then
                    SumTip = SumTip + FrmPlotData.chartarraytip(j)
                    SumFs = SumFs + FrmPlotData.chartarraysleeve(j)
                    Nelem = Nelem + 1
                End If
            Next
            D(k) = D(k - 1) + Incr
            If Nelem > 0 Then
                QTip(k) = SumTip / Nelem
                FS(k) = SumFs / Nelem
            Else
                ' An empty bin repeats the previous increment's values; an empty bin 2 inherits
                ' the zeros of index 1, which the later clamps raise to a tip of 1.
                QTip(k) = QTip(k - 1)
                FS(k) = FS(k - 1)
            End If
            LowInt = LowInt + Incr
        Next

        ' Readings at or above Incr's depth are never averaged, so index 1 copies index 2 and
        ' index 0 keeps zero from ReDim.
        QTip(1) = QTip(2)
        FS(1) = FS(2)


    End Sub

    Public Sub ProfileLayers()

        ' Values are converted before the chart formulas and converted back at the end, so the two
        ' calls must stay paired.
        If Units = 1 Then
            English_Metric()
        Else
            SI_Metric()
        End If

        'Compute soil profile layers from: Robertson et al. (1986)
        '---------------------------------------------------------------------------------
        Dim TipStress As Double
        Dim M1, M2, Isbt As Double
        Dim n, o, Qpq, Qfq, Q2 As Double

        For i As Integer = 0 To NumOfIncr

            If QTip(i) <= 0 Then
                QTip(i) = 1
            End If
            If FS(i) < 0 Then
                FS(i) = 0
            End If
            RF(i) = (FS(i) / QTip(i)) * 100

            ' Base 10 log of the tip; the clamp above keeps it defined, and a tip of 1 gives 0.
            TipStress = Math.Log(QTip(i)) / (Math.Log(10))

            M1 = (0.1539 * RF(i)) + (0.887 * TipStress) - 3.35
            M2 = (-0.2957 * RF(i)) + (0.4617 * TipStress) - 0.37
            n = -(0.269 * M1) + (0.759 * M2) - 2.96
            o = -(0.759 * M1) - (0.269 * M2) + 2.477

            Qpq = ((-11.345 * M1) + (3.795 * M2) + 15.202) * n
            Qfq = ((-3.795 * M1) + (-11.345 * M2) + 5.085) * o
            Q2 = n ^ 2 + o ^ 2


            ' Isbt is a single index built from RF and the log tip through M1, M2, n and o; it
            ' selects the three group fractions below.
            Isbt = -(Qpq / Q2) - (Qfq / Q2)

            ' Inside the range the fractions come from polynomial fits with floors; outside it,
            ' fixed mixes are used that each sum to 1.
            If Isbt >= -0.14 And Isbt <= 2.91 Then
                gp_sm(i) = 0.00132408 + (0.0741935 * Isbt) + (0.0900763 * (Isbt ^ 2))
                sc_ml(i) = 0.147853 + (0.896769 * Isbt) - (0.499014 * (Isbt ^ 2)) + (0.0611049 * (Isbt ^ 3))
                cl_ch(i) = 0.848617 - (0.841851 * Isbt) + (0.275413 * (Isbt ^ 2)) - (0.0296526 * (Isbt ^ 3))
                If gp_sm(i) < 0.0035 Then gp_sm(i) = 0.0035
                If sc_ml(i) < 0.0184 Then sc_ml(i) = 0.0184
                If cl_ch(i) < 0 Then cl_ch(i) = 0
            ElseIf Isbt < -0.14 Then
                gp_sm(i) = 0.0035
                sc_ml(i) = 0.0184
                cl_ch(i) = 0.9781
            ElseIf Isbt > 2.91 Then
                gp_sm(i) = 0.9771
                sc_ml(i) = 0.0229
                cl_ch(i) = 0
            End If

            'Normalized Soil Type                       

            Dim totalgp_sm As Double = gp_sm(i) + sc_ml(i) + cl_ch(i)
            ' Dividing by the total turns the three values into percentages summing to 100; the
            ' floors above keep the total positive.
            gp_sm(i) = 100 * gp_sm(i) / totalgp_sm
            sc_ml(i) = 100 * sc_ml(i) / totalgp_sm
            cl_ch(i) = 100 * cl_ch(i) / totalgp_sm
        Next
        For j As Integer = 0 To NumOfIncr
            Debug.WriteLine("gp_sm({0}) = {1}", j, gp_sm(j))
            Debug.WriteLine("sc_ml({0}) = {1}", j, sc_ml(j))
            Debug.WriteLine("cl_ch({0}) = {1}", j, cl_ch(j))
            Debug.WriteLine("QTip({0}) = {1}", j, QTip(j))
        Next


        If Units = 1 Then
            Metric_English()
        Else
            Metric_Si()
        End If

    End Sub
    ''' <summary>
    ''' Sizes only the five core increment arrays, the same way Incr_Arrays does; CalculateSoilClass
    ''' calls Incr_Arrays instead.
    ''' </summary>
    Public Sub IncrArrays()

        If Units = 1 Then
            Incr = 0.328
        Else 'Metric -- store every 10 cm in arrays
            Incr = 0.1
        End If

        NumOfIncr = Int(FrmPlotData.chartarraydepth(FrmOpen.NumOfLines) / Incr)

        ReDim D(NumOfIncr)
        ReDim QTip(NumOfIncr)
        ReDim FS(NumOfIncr)
        ReDim RF(NumOfIncr)
        ReDim Elev(NumOfIncr)
    End Sub

    Public Sub Robertson2010_ProfileLayers()

        '2010 Robertson Paper Updated classification chart
        'Qtn = net cone bearing at a depth z normalized with respect to OCV  Cpt+ 1
        'Basic soil behavior type index

        Pa = 1.06 'atmospheric pressure in same units as QSig_vo eff stress


        ' The clamps repeat those of ProfileLayers, but here RF is capped at 20 before it feeds
        ' Log10 and the boundary curves.
        For i As Integer = 0 To NumOfIncr

            If QTip(i) <= 0 Then
                QTip(i) = 1
            End If
            If FS(i) < 0 Then
                FS(i) = 0
            End If
            RF(i) = (FS(i) / QTip(i)) * 100

            If RF(i) > 20 Then
                RF(i) = 20
            End If

            ' With Pa at 1.06, a tip of 106 gives Qn 100.
            Qn(i) = QTip(i) / Pa
            ' Example: Qn 100 and RF 1 give Isb about 1.91, which is zone 6. FS of 0 makes
            ' Log10(RF) negative infinity and Isb infinite, so such a reading lands in zone 1 when
            ' Qn is below 12 and in zone 2 otherwise.
            Isb(i) = ((3.47 - Math.Log10(Qn(i))) ^ 2 + (Math.Log10(RF(i)) + 1.22) ^ 2) ^ 0.5
            ' The zone 1 boundary falls as RF rises; RF 1 gives 12*e^-1.4, about 2.96.
            Qn_zone1(i) = 12 * Math.Exp(-1.4 * RF(i))
            ' The zone 8 and 9 boundary: RF 3 gives 1/(0.01 - 0.0012 - 0.002), about 147, so a Qn
            ' of 200 there is zone 8.
            Qn_zone8or9(i) = 1 / ((0.005 * (RF(i) - 1)) - (0.0003 * (RF(i) - 1) ^ 2) - 0.002)

        Next

        ' Branch order sets priority, so the zone 1 and zone 8 or 9 chart tests win over the Isb
        ' bands. RF of exactly 4.5 skips both zone 8 and 9 tests and falls through to the bands.
        ' An Isb of exactly 1.31, 2.05, 2.6, 2.95 or 3.6 matches no branch and keeps the zero left
        ' by Incr_Arrays.
        For i As Integer = 0 To NumOfIncr
            'Soil Behavior Type Index (Ic)
            If Qn(i) < Qn_zone1(i) And RF(i) < 1.76 Then
                Robertson2010(i) = 1
            ElseIf Qn(i) > Qn_zone8or9(i) And RF(i) > 1.5 And RF(i) < 4.5 Then
                Robertson2010(i) = 8
            ElseIf Qn(i) > Qn_zone8or9(i) And RF(i) > 4.5 Then
                Robertson2010(i) = 9
            ElseIf Isb(i) < 1.31 Then
                Robertson2010(i) = 7
            ElseIf Isb(i) > 1.31 And Isb(i) < 2.05 Then
                Robertson2010(i) = 6
            ElseIf Isb(i) > 2.05 And Isb(i) < 2.6 Then
                Robertson2010(i) = 5
            ElseIf Isb(i) > 2.6 And Isb(i) < 2.95 Then
                Robertson2010(i) = 4
            ElseIf Isb(i) > 2.95 And Isb(i) < 3.6 Then
                Robertson2010(i) = 3
            ElseIf Isb(i) > 3.6 Then
                Robertson2010(i) = 2
            End If
        Next

    End Sub

End Module
