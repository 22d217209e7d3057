''' <summary>
''' Applies Schmertmann's method; all state is Shared and Analysis resizes it on each call.
''' </summary>
Friend Class Schmert

    'Dimension the asked variables
    Public Shared Schmert_Tip(NumOfIncr) As Single
    Public Shared Schmert_Sleeve(NumOfIncr) As Single
    Public Shared Schmert_Ult(NumOfIncr) As Single

    'used internally on our functions
    Public Shared FSavg(NumOfIncr) As Single
    Public Shared FSand(NumOfIncr) As Single
    Public Shared FClay(NumOfIncr) As Single
    Public Shared QTotTip(NumOfIncr) As Single
    Public Shared Qs(NumOfIncr) As Single
    Public Shared ClayFriction As Double
    Public Shared SandFriction As Double
    Public Shared Sub Analysis()


        'This soubrutine calculates Schmertmann's ultimate capacity

        'Array Initialization
        ReDim Schmert_Tip(NumOfIncr), Schmert_Sleeve(NumOfIncr), Schmert_Ult(NumOfIncr), FSavg(NumOfIncr), FSand(NumOfIncr), FClay(NumOfIncr)
        ' The ReDim zeroes the results, so depths outside the pile span keep zero capacity.
        ReDim QTotTip(NumOfIncr), Qs(NumOfIncr)


        If CallFromBatch Then


            'Set pile top elevation
            PileTopElev = D.Min()
            'Set pile tip elevation 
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

        'If the user has requested average FS value by layer
        'calculate average FS of each layer and save it for each NumOfIncr
        If Not AutoLayers Then
            ReDim FSavg(NumOfIncr), FSand(NumOfIncr), FClay(NumOfIncr)
            Avg_Layers()
        End If


        'Main analysis loop
        Dim TotQs As Single = 0

        ' Schmert_Sleeve(N) accumulates Qs down to N, so Schmert_Ult(N) is the capacity of a pile
        ' whose tip is at N.
        For Incrt As Integer = 1 To NumOfIncr
            'NumOfIncr represen all load increments

            'if where the pile start. The pile always starts work at the surface
            If (D(Incrt) > PileTopElev And D(Incrt) <= PileTipElev) Then
                'Call tip suroutine
                Tip_Schmert(Incrt)

                Sleeve_Schmert(Incrt)

                'Sum sleeve capacity increment by increment
                TotQs += Qs(Incrt)
                'Accumulate sleeve capacities
                Schmert_Sleeve(Incrt) = TotQs

            End If

            'Total ultimate capacity of the pile sum of tip & sleeve
            Schmert_Ult(Incrt) = Schmert_Tip(Incrt) + Schmert_Sleeve(Incrt)
        Next Incrt 'Load domains in


    End Sub

    ''' <summary>
    ''' Integrates FS rather than QTip, and the clay fraction here includes sc_ml as well as cl_ch.
    ''' </summary>
    Public Shared Sub Avg_Layers()

        'This rutine finds the average local FS and the soil fractions for each layer

        'Local variables
        Dim I, N As Short
        Dim Cont As Single 'Counter for integration by layer
        Dim AvgQ As Single 'Variable used to calculate the global avg_FSa
        Dim LFSand As Single 'Variable used to calculate the global avg_FSand
        Dim LFClay As Single 'Variable used to calculate the global avg_FClay
        ' I, N and Qcont are Short, so NumOfIncr above 32767 overflows them.
        Dim Qcont As Short 'Counter for integration by layer
        Dim Lthickness As Single 'Thickness of the layer being irated

        'loop for each layer
        For I = 1 To NumOfLayers

            'Initialize variables
            Cont = 0
            LFSand = 0
            LFClay = 0
            Qcont = 1

            'Loop for each NumOfIncr
            For N = 1 To NumOfIncr - 1
                ' take the tip and sleeve data only for the layer being process
                If D(N) > TopElev(I) And D(N) <= BotElev(I) Then
                    'Calculate FS average
                    Cont += ((FS(N) + FS(N + 1)) * Incr) / 2
                    ' Trapezoid step: FS 1.0 and 1.2 with Incr 0.2 add 0.22.
                    LFSand += (gp_sm(N) / 100)
                    LFClay += ((sc_ml(N) + cl_ch(N)) / 100)
                    'Count the domains that are inside the limits of the NumOfLayers
                    Qcont += 1
                End If
            Next N

            ' find the layer thickness
            Lthickness = BotElev(I) - TopElev(I)

            ' avg for every layer
            AvgQ = Cont / Lthickness
            ' A layer with no readings gives 0/0 here.
            LFSand = LFSand / (Qcont - 1)
            LFClay = LFClay / (Qcont - 1)

            ' Loop for every NumOfIncr
            For N = 1 To NumOfIncr
                ' be sure that the data selected belongs to the layer being process
                If D(N) > TopElev(I) And D(N) <= BotElev(I) Then
                    'assign the avg value for all the layer
                    FSavg(N) = AvgQ
                    FSand(N) = LFSand
                    FClay(N) = LFClay
                End If
            Next N
        Next I 'Continue with the NEXT layer
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '' Thisprocedurecalculates QT using the integration method proposed by Schmertmann                      ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Shared Sub Tip_Schmert(ByVal N As Integer)

        'Local variables
        Dim I, J, K As Short
        Dim Tface As Single ' Variable used to determine pile tip face
        Dim Bface As Single ' Variable used to determine pile tip face
        Dim Up_D As Integer ' Number of steps above the pile tip to evaluate
        Dim Up_Div, Div_Max As Integer  ' Number of subdivisions of the  thickness
        Dim Up_QT() As Single ' Variable that stores the tip values around the pile tip
        Dim Up_Sum As Single, Up_Min As Single
        Dim Low_QT() As Single ' Variable that stores the average values of each step
        Dim Lo_Promedio As Single, Total As Single, Lo_Sum As Single

        'Initialization
        Up_D = 11 'Conservative UP_D

        'Number of interval we can find inside the user-defined tip thichness
        Div_Max = Int(4 * EqDiam / Incr + 1) 'This value depends on the diameter

        ' Up_QT must hold every DT reading in the deepest pass, 3.7 EqDiam; more than Div_Max of
        ' them raises IndexOutOfRangeException. EqDiam 1 with Incr 0.2 gives 21 slots.
        ReDim Up_QT(Div_Max)
        ' Low_QT keeps one average per pass, for J from 1 to Up_D.
        ReDim Low_QT(Up_D)

        ' Tface is the upper bound of each pass, and the readings at D(N) itself are excluded.
        Tface = D(N) ' the tip thickness


        '-----------------------------------------------------------------------------
        ' Station 1. This finds the minimun valeu above the tip pile
        '-----------------------------------------------------------------------------
        For J = 1 To Up_D
            ' Up_Div starts at 1, so Up_Div - 1 counts the readings in this pass.
            Up_Div = 1
            Up_Sum = 0
            ' Each pass reaches deeper than D(N): 0.7 EqDiam for J = 1 and 3.7 EqDiam for J = 11.
            Bface = D(N) + (0.4 + 0.3 * J) * EqDiam
            For I = 1 To NumTot

                'Detect the minimum valeu above the pile tip
                If DT(I) > Tface And DT(I) <= Bface Then

                    Up_Sum = Up_Sum + QTipT(I)
                    Up_QT(Up_Div) = QTipT(I)

                    Up_Div = Up_Div + 1

                End If
            Next I


            ' After these loops each Up_QT(I) is the minimum of itself and every later reading;
            ' for example 5, 3, 4 becomes 3, 3, 4.
            For K = 1 To Up_Div - 1

                Up_Min = Up_QT(K)


                For I = 1 To K
                    ' DETECT the minimum relative value
                    If Up_QT(I) > Up_Min Then

                        Up_QT(I) = Up_Min

                    End If
                Next I
            Next K

            Lo_Sum = 0

            ' Each pass keeps the mean of the plain average and the minimum-path average; 5, 3, 4
            ' gives (12 + 10) / 6 = 3.67. An empty pass gives NaN.
            For K = 1 To Up_Div - 1
                Lo_Sum = Lo_Sum + Up_QT(K)

            Next K


            ' Saves up to UP_D values
            Low_QT(J) = (Up_Sum + Lo_Sum) / (2 * (Up_Div - 1))

        Next J


        ' Find the minimum value of the up to 10D
        Total = 10000

        ' A NaN from an empty pass fails the < test and is skipped; if every pass is empty, Total
        ' stays 10000.
        For J = 1 To Up_D

            If Low_QT(J) < Total Then

                Total = Low_QT(J)


            End If
        Next J


        '-----------------------------------------------------------------------------
        ' Station 2. This finds the up 8D of the valeu above the tip pile
        '-----------------------------------------------------------------------------
        Tface = D(N) - 8 * EqDiam
        ' This window uses D and QTip rather than DT and QTipT, and includes D(N) itself.
        Bface = D(N)
        Up_Div = 1

        ' Up_QT is resized to fit the 8 EqDiam window.
        Div_Max = Int(8 * EqDiam / Incr + 1) 'This value depends on the diameter
        ReDim Up_QT(Div_Max)
        For I = 1 To NumOfIncr
            'detects the minimum value above the tup
            If D(I) > Tface And D(I) <= Bface Then
                Up_QT(Up_Div) = QTip(I)
                Up_Div += 1

            End If
        Next I


        ' Applies the same minimum-path rule to the readings above the tip.
        For K = 1 To Up_Div - 1
            Up_Min = Up_QT(K)


            For I = 1 To K
                ' Compares all values below the lowest value
                If Up_QT(I) > Up_Min Then

                    Up_QT(I) = Up_Min

                End If
            Next I

        Next K

        Lo_Sum = 0

        For K = 1 To Up_Div - 1
            Lo_Sum = Lo_Sum + Up_QT(K)

        Next K
        ' Only the minimum-path average is used above the tip; with no readings this is 0/0.
        Lo_Promedio = Lo_Sum / (Up_Div - 1)

        ' For example, Total 3.67 and Lo_Promedio 2 give 2.83.
        QTotTip(N) = (Total + Lo_Promedio) / 2

        'This checks we are using consistent values
        If Units = 1 Then

            ' Units = 1 is set by MVolts_English; in that case the cap is 150, otherwise it is 15.
            If QTotTip(N) > 150 Then

                QTotTip(N) = 150

            End If

            ' Transform QTotTip to  tons
            Schmert_Tip(N) = QTotTip(N) * Area

        Else

            'This checks we are using consistent values
            If QTotTip(N) > 15 Then

                ' Tip values are multiplied by 1000 * 0.102 = 102 before Area; 10 becomes 1020
                ' times Area.
                QTotTip(N) = 15

            End If

            ' Transform QTotTip to  kN
            Schmert_Tip(N) = QTotTip(N) * 1000 * 0.102 * Area

        End If
    End Sub

    ' Calculate Schmert friction. It finds the average FS over the load increment and weights it
    ' by the clay and sand adhesion factors
    Public Shared Sub Sleeve_Schmert(ByVal N As Integer)

        'This soubrutine calculates the sleeve ultimate capacity

        'Local variables
        Dim AvgFSa As Single
        Dim AvgFSand As Single
        Dim AvgFClay As Single
        Dim DB As Single
        Dim AvgAlpha_Clay As Single
        Dim AvgAlpha_Sand As Single


        If Not AutoLayers Then ' if the use requested Average FSa value by layer use the saved results
            'otherwise. calculate average local FS only for NumOfIncr of the layer in process

            AvgFSa = FSavg(N)
            AvgFSand = FSand(N)
            AvgFClay = FClay(N)

        ElseIf (N + 1 > NumOfIncr) Then

            ' The last increment has no N + 1, so only FS(N) is used.
            AvgFSa = (FS(N) + FS(N)) / 2
            AvgFSand = gp_sm(N) / 100
            AvgFClay = (sc_ml(N) + cl_ch(N)) / 100

        Else

            ' The clay share here includes sc_ml as well as cl_ch.
            AvgFSa = (FS(N) + FS(N + 1)) / 2
            AvgFSand = gp_sm(N) / 100
            AvgFClay = (sc_ml(N) + cl_ch(N)) / 100

        End If

        'PPST 200 COMPRESION SOIL ONLY, I assume a value that make sense 
        If AvgFClay > 0.8 Then
            ' A clay share above 0.8 is treated as pure clay.
            AvgFSand = 0
            AvgFClay = 1
        End If

        ' DB is embedment in diameters from PileTopElev; 20 below it with EqDiam 1 gives 20.
        DB = (D(N) - PileTopElev) / EqDiam

        'Determines the values of Alpha_CLAY and Alpha_SAND
        Schmert_Clay(AvgFSa, AvgAlpha_Clay)

        ' Schmert_Clay sets Alpha only when PileType is 9; otherwise AvgAlpha_Clay stays 0, a
        ' fresh local, and clay adds nothing.
        Schmert_Sand(DB, AvgAlpha_Sand)

        'Calculate friction = local sleeve friction *friction ratio fraction
        Qs(N) = (AvgFClay * AvgAlpha_Clay + AvgFSand * AvgAlpha_Sand) * AvgFSa

        'This checks we are using consistent values
        If Units = 1 Then
            ' The cap is 1.2 when Units = 1 and 0.12 otherwise, the same 10 to 1 ratio as the tip
            ' caps.
            If Qs(N) > 1.2 Then
                Qs(N) = 1.2
            End If
            'Multiply by perimeter and incremental distance
            Qs(N) = Qs(N) * Perimeter * Incr
        Else
            'This checks we are using consistent values
            If Qs(N) > 0.12 Then
                Qs(N) = 0.12
            End If
            'Multiply by perimeter and incremental distance
            Qs(N) = Qs(N) * 1000 * 0.102 * Perimeter * Incr
        End If

    End Sub
    ''' <summary>
    ''' FSa is ByVal, so the unit conversion below does not change the caller's AvgFSa; the
    ''' breakpoints apply to the converted value.
    ''' </summary>
    Public Shared Sub Schmert_Clay(ByVal FSa As Single, ByRef Alpha As Single)

        ' CALCULATES Alpha factor according the Report:November 1981,Final Report 80-36-171,
        ' "A design Methodo For Pile Foundations Based on the CPT.

        ' Capacity analysis on open-end pipe piles, Atlanta, Georgia.

        ' This routine can be modified to match clay condition for local soil conditions. In 1971, Schmertmann found that the relationship
        ' between adhesion and sleeve friction remained approximately constant at about 30% for clays with FS between 1 to 2% and
        ' approximately at 13% for clays with sleeve friction greater than 1%.

        If Units = 1 Then
            'this makes it consistent with figures in manual
            FSa = FSa * 0.976486
        Else
            'from MPa to kg/cm2
            FSa = FSa * 10.2
        End If


        ' FOR CLAY , based on original curves he Proposed. he suggest ONLY fot tubes D=1 in adn L=50 a value of 0.45%
        ' For other Diameters and Lengths:

        ' BUT at the end of the report he defined new relationships. These are the OTHER EQUATIONS

        'Note the ORIGINAL equations are based on tsf and he considers thid curves for ALL PILES. but linear fashion for
        'pipes between 1 and 2 sleeve

        'CLAY CURVE (PILE TYPE 9) 'Equation From Figure 1 Report:November 1981Final Report 80-36-171Turner Collie BRaden
        'Note there are some errors in the fitting this curve. but seems the adh. alpha is a constant for FSa between 1.08 and 1.96.
        If PileType = 9 Then
            ' Piecewise fit; for example FSa 0.5 gives about 0.754.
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
                ' The last segment gives about 0.400 at 1.96, so this constant joins it.
                Alpha = 0.4
            End If
        End If


    End Sub

    ''' <summary>
    ''' DB is ByRef but is only read.
    ''' </summary>
    Public Shared Sub Schmert_Sand(ByRef DB As Single, ByRef Alpha As Single)
        '
        '
        '   Calculates Beta Factor acccording Report:November 1981''Final Report 80-36-171,"
        ' A Design Methodo For Pile Foundations Based on the CPT.Capacity analysis on open-end pipe piles, Atlanta, Georgia")
        '
        ' This routine can be modified to match local sand conditions. In 1971, Schmert, recommended an adhesion factor of 0.20 for cohesionless soil

        'From figure 1.16 in 1978 study. IT IS IMPORTANT that we define this figure is for 65 FT LONG by 0.65 mm diameter tip.
        'we suggest to use a conservative value from the curve, however, we do not go below a value of 0.81
        'Beta is in reality a value less than 1, but I am told this is due to stress diffusions from the tip

        'I will leave and use the curve from figure 1-16 instead of BETA value.

        If DB <= 0.42 Then
            Alpha = 1.56
        ElseIf DB >= 40 Then
            Alpha = 0.81
        Else
            ' DB 20 gives about 0.845; at 40 the cubic gives about 0.80, next to the 0.81 floor.
            Alpha = 1.98282 - 0.118081 * DB + 0.00390845 * DB * DB - 0.00004243 * DB * DB * DB
        End If

    End Sub

End Class
