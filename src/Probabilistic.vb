''' <summary>
''' All state is Shared, so each Analysis call overwrites the previous results; arrays are used from
''' index 1 to NumOfIncr.
''' </summary>
Public Class Probabilistic

    ' Dimension the asked variables
    Public Shared Probabilistic_Tip(NumOfIncr) As Single
    Public Shared Probabilistic_Sleeve(NumOfIncr) As Single
    Public Shared Probabilistic_Ult(NumOfIncr) As Single

    Public Shared QTavg(NumOfIncr) As Single
    Public Shared FSavg(NumOfIncr) As Single
    Public Shared FSand(NumOfIncr) As Single
    Public Shared FClay(NumOfIncr) As Single
    Public Shared FSandSilt(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single
    Public Shared QTotTip As Single
    Public Shared SandTip(NumOfIncr) As Single
    Public Shared ClayTip(NumOfIncr) As Single
    Public Shared SiltTip(NumOfIncr) As Single
    Public Shared Qavg As Single
    Public Shared Qmax As Single

    ' To treat the Input values
    Public Shared ClayValue As Double
    Public Shared SandValue As Double
    Public Shared SiltValue As Double
    Public Shared Q_ksf As Double
    Public Shared Q_MPa As Double
    Public Shared Curve As Integer
    Public Shared ClayFriction As Double
    Public Shared SandFriction As Double

    Public Shared Sub Analysis()

        'This subrutine calculates NEW procedure's ultimate capacity

        'Array Initialization
        ReDim Probabilistic_Tip(NumOfIncr), Probabilistic_Sleeve(NumOfIncr), Probabilistic_Ult(NumOfIncr)
        ' The ReDim zeroes the results, so increments outside the pile span keep 0 tip, sleeve and
        ' ultimate capacity.
        ReDim QTavg(NumOfIncr), FSavg(NumOfIncr), FSand(NumOfIncr), FClay(NumOfIncr), FSandSilt(NumOfIncr), Qs(NumOfIncr), SandTip(NumOfIncr), ClayTip(NumOfIncr), SiltTip(NumOfIncr)


        If CallFromBatch Then


            ' The loop below tests D > PileTopElev strictly, so readings at the shallowest depth
            ' never get tip or sleeve capacity.
            PileTopElev = D.Min()
            PileTipElev = D.Max()

        Else
            'set pile Characteristics
            Perimeter = FrmDesignPile.Perimeter
            Area = FrmDesignPile.Area
            EqDiam = FrmDesignPile.EqDiam
            Diam = FrmDesignPile.Diam
            PileType = FrmDesignPile.PileType

            'Set pile top elevation
            PileTopElev = D.Min()
            'Set pile tip elevation 
            PileTipElev = D.Max()

        End If


        'If the user has requested average values by layer
        'calculate the averages of each layer and save them for each NumOfIncr
        If Not AutoLayers Then
            ReDim FSavg(NumOfIncr), FSand(NumOfIncr), FClay(NumOfIncr)
            ' This must run before the main loop, because Sleeve_Probabilistic reads the
            ' per-increment layer values when AutoLayers is off.
            Avg_Layers()
        End If

        'Main analysis loop
        Dim TotQs As Single = 0

        ' TotQs is a running sum, so Probabilistic_Sleeve(N) is the side capacity from the top
        ' down to N; for example Qs of 2 then 3 gives 2 then 5.
        For Incrt As Integer = 1 To NumOfIncr
            'NumOfIncr represents all load increments

            'if where the pile start. The pile always starts work at the surface
            If (D(Incrt) > PileTopElev And D(Incrt) <= PileTipElev) Then
                'Call tip suroutine
                Tip_Probabilistic(Incrt)

                Sleeve_Probabilistic(Incrt)

                'Sum sleeve capacity increment by increment
                TotQs += Qs(Incrt)
                'Acumulate sleeve capacities
                Probabilistic_Sleeve(Incrt) = TotQs

            End If

            'Total ultimate capacity of the pile sum of tip & sleeve
            Probabilistic_Ult(Incrt) = Probabilistic_Tip(Incrt) + Probabilistic_Sleeve(Incrt)
        Next Incrt 'Load domains in

    End Sub

    ''' <summary>
    ''' Averages over each layer by the trapezoid rule on QTip divided by the layer thickness; for
    ''' example QTip 10 and 20 with Incr 0.5 add 7.5.
    ''' </summary>
    Public Shared Sub Avg_Layers()

        'This routine finds the average QT and the average soil fractions for each layer
        Dim I As Integer
        Dim N As Integer
        Dim Cont As Single
        Dim AvgQ As Single
        Dim SandFr As Single
        Dim ClayFr As Single
        Dim SandSiltFr As Single
        Dim FsSum As Single
        Dim Qcont As Integer

        'loop for each layer
        For I = 1 To NumOfLayers

            'Initialize variables
            Cont = 0
            SandFr = 0
            ClayFr = 0
            SandSiltFr = 0
            FsSum = 0
            ' Qcont starts at 1, so Qcont - 1 is the number of readings in the layer; a layer with
            ' no readings gives 0/0, which is NaN in Single arithmetic.
            Qcont = 1

            'Loop for each NumOfIncr
            For N = 1 To (NumOfIncr - 1) Step 1
                ' take the tip and sleeve data only for the layer being process
                If D(N) > TopElev(I) And D(N) <= BotElev(I) Then
                    'Calculate QT average
                    Cont += ((QTip(N) + QTip(N + 1)) * Incr) / 2
                    ' The trapezoid reads QTip(N + 1), which is why this loop stops at NumOfIncr -
                    ' 1.
                    SandFr += gp_sm(N) / 100
                    ClayFr += cl_ch(N) / 100
                    SandSiltFr += sc_ml(N) / 100
                    FsSum += FS(N)
                    'Count the domains that are inside the limits of the layers
                    Qcont += 1
                End If
            Next N

            ' find the layer thickness
            Dim LayerThickness As Single = BotElev(I) - TopElev(I)

            ' avg for every layer
            AvgQ = Cont / LayerThickness
            SandFr = SandFr / (Qcont - 1)
            ClayFr = ClayFr / (Qcont - 1)
            SandSiltFr = SandSiltFr / (Qcont - 1)
            FsSum = FsSum / (Qcont - 1)

            ' Loop for every NumOfIncr
            For N = 1 To NumOfIncr Step 1
                ' be sure that the data selected belongs to the layer being process
                If D(N) > TopElev(I) And D(N) <= BotElev(I) Then
                    'assign the avg value for all the layer
                    QTavg(N) = AvgQ
                    FSand(N) = SandFr
                    FClay(N) = ClayFr
                    FSandSilt(N) = SandSiltFr
                    FSavg(N) = FsSum
                End If
            Next N
        Next I 'Continue with the NEXT layer

    End Sub


    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Thisprocedurecalculates QT using the integration method proposed by Schmertmann                      ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Sub Tip_Probabilistic(ByVal N As Integer)
        Dim I As Integer
        Dim Cont As Single
        Dim Avg As Single
        Dim T1, T2 As Single
        Dim DeltaDiameter As Single
        Dim Bottom_Conus, Top_Conus As Single
        Dim QTotal As Single
        Dim K As Single
        Dim Qcontr As Integer

        ' Defined the top and bottom of the Tip
        T1 = DT(N) - 8 * EqDiam
        ' The window runs from 8 EqDiam above to 4 EqDiam below the tip depth; for example DT 30
        ' with EqDiam 1 gives 22 to 34.
        T2 = DT(N) + 4 * EqDiam

        'Define the conus equivalent to the critical depth
        Cont = 0
        Avg = 0
        For I = 1 To NumTot
            If DT(I) > T1 And DT(I) <= DT(N) Then
                'Defines the thickness of the tip element
                DeltaDiameter = (DT(N) - DT(I)) / EqDiam
                'Make sure that the 8D value  is right and remove the non-valid values
                If DeltaDiameter < 1.13 Then ' changed from 1.15 to 1.13 because it is misplacement of the actual value
                    ' Within 1.13 diameters the weight is 1; beyond that it falls linearly as 1.2
                    ' - 0.15d, reaching 0 at 8 diameters.
                    K = 1
                Else
                    K = 1.2 - DeltaDiameter * 0.15
                End If

                'Integration of the equivalent conus
                Avg += QTipT(I) * K
                'Counter of how many elements are used in the integration
                Cont += K
            End If
        Next I

        'Find the average value per 8D
        Top_Conus = Avg / Cont

        'Define the conus equivalent to the critical depth
        Cont = 0
        ' DT(N) itself falls in both windows, because this test uses >= and the one above uses <=.
        Avg = 0
        For I = 1 To NumTot
            If DT(I) >= DT(N) And DT(I) <= T2 Then
                'Defines the thickness of the tip element
                DeltaDiameter = (DT(I) - DT(N)) / EqDiam

                'Make sure that the 4D value  is right and remove the non-valid values
                If DeltaDiameter < 1.26 Then
                    ' Within 1.26 diameters the weight is 1; the quadratic gives about 0.45 at
                    ' 1.26 and about 0.01 at 4 diameters.
                    K = 1
                Else
                    ' Cont sums these weights, so an empty window gives 0/0 in the division below.
                    K = -0.327 * (DeltaDiameter ^ 2) + 1.56 * DeltaDiameter - 1
                End If
                'Integration of the equivalent conus
                Avg += QTipT(I) * K
                'This counter is used later
                Cont += K
            End If
        Next I

        'Find the average value  per 4D
        'Intergral entre el 4D, pero le pone D(n)
        Bottom_Conus = Avg / Cont

        'This finds  the average Tip value after 12 D
        If Top_Conus <= Bottom_Conus Then
            ' The two averages are blended only when the average below is the larger one;
            ' otherwise only the average below is used.
            QTotal = (Top_Conus + Bottom_Conus) / 2
            'IF not, QTip is the mimimun of the  two ( 4 or 8
        Else
            QTotal = Bottom_Conus
        End If

        'Find the % of participation of each soil type
        SandTip(N) = 0
        ClayTip(N) = 0
        SiltTip(N) = 0
        ' This pass uses D and NumOfIncr rather than DT and NumTot, with both bounds inclusive.
        Qcontr = 1
        For I = 1 To NumOfIncr
            If D(I) >= T1 And D(I) <= T2 Then
                SandTip(N) += (gp_sm(I) / 100)
                ClayTip(N) += (cl_ch(I) / 100)
                SiltTip(N) += (sc_ml(I) / 100)
                Qcontr += 1
            End If
        Next I


        ' No reading in the window gives 0/0 here.
        SandTip(N) = SandTip(N) / (Qcontr - 1)
        ClayTip(N) = ClayTip(N) / (Qcontr - 1)
        SiltTip(N) = SiltTip(N) / (Qcontr - 1)
        'Find the % of participation of each different soil. lambda range from 0 to 1 because
        'Jhonston and Chan Concluded that lambda=0.5 for a clay and 0.33 for Sand. So, is reasonable to assume
        'the weigth of each soil, depending on the layer proportion
        Dim Lambda As Single = (0.3 * SandTip(N) + 0.4 * SiltTip(N) + 0.5 * ClayTip(N))

        ' Lambda is 0.3, 0.4 and 0.5 for pure sand, silt and clay; fractions of 0.6 sand and 0.4
        ' clay give 0.18 + 0.2 = 0.38.
        QTotal *= Lambda

        'In 1978 the maximum allowed was 150 ksf, and in 1970 it was 300ksf.
        Qmax = 150
        ' The 150 cap is applied the same way whatever Units holds.
        If QTotal > Qmax Then QTotal = Qmax

        ' Transform QTotal to  tons or kN
        Probabilistic_Tip(N) = QTotal * Area

    End Sub

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' This Sub routine calculates the total friction for clays an the sand in every comp.
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Sub Sleeve_Probabilistic(ByVal N As Integer)
        ' Calculate average sleeve value over load increment
        Dim AvgFSa As Single
        Dim AvgFSand As Single
        Dim AvgFClay As Single

        If Not AutoLayers Then
            AvgFSa = FSavg(N)
            AvgFSand = FSand(N)
            AvgFClay = FClay(N)

        ElseIf N + 1 > NumOfIncr Then
            ' The last increment has no N + 1, so only FS(N) is used.
            AvgFSa = (FS(N) + FS(N)) / 2
            AvgFSand = gp_sm(N) / 100
            AvgFClay = (sc_ml(N) + cl_ch(N)) / 100
        Else
            ' The side friction averages the two ends of the increment.
            AvgFSa = (FS(N) + FS(N + 1)) / 2
            ' The clay share here includes both sc_ml and cl_ch.
            AvgFSand = gp_sm(N) / 100
            AvgFClay = (sc_ml(N) + cl_ch(N)) / 100

        End If

        ' These locals hide the Shared SandFriction and ClayFriction fields, which this routine
        ' leaves unchanged; for example AvgFSa 0.5 gives 0.645 and 1.042.
        Dim SandFriction As Single = 1 / (0.74 + 1.62 * AvgFSa)
        Dim ClayFriction As Single = 1 / (0.61 + 0.7 * AvgFSa)

        ' Calculate friction according the soil type where the NumOfIncr is located
        Dim QsFriction As Single = SandFriction * AvgFSand + ClayFriction * AvgFClay

        'Calculate friction = local sleeve friction *friction ratio fraction
        Qs(N) = AvgFSa * QsFriction

        ' Multiply by perimeter and incremental distance
        Qs(N) = Qs(N) * Perimeter * Incr

    End Sub

End Class
