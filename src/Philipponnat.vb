Imports System.IO
Imports System.Data.OleDb
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ToolBar

Class Philipponnat

    Public Shared Philipponnat_Tip(NumOfIncr) As Single
    Public Shared Philipponnat_Sleeve(NumOfIncr) As Single
    Public Shared Philipponnat_Ult(NumOfIncr) As Single
    Public Shared Qavg, Qmax As Single
    Public Shared Qs(NumOfIncr) As Single
    ''variable per ricalcolo in funzione del terreno
    Public Shared QTavg(NumOfIncr) As Single
    Public Shared FSand(NumOfIncr) As Single
    Public Shared FClay(NumOfIncr) As Single
    Public Shared FSandSilt(NumOfIncr) As Single

    Public Shared ClayValue(NumOfIncr) As Double
    Public Shared SandValue(NumOfIncr) As Double
    Public Shared SiltValue(NumOfIncr) As Double

    Public Shared Q_ksf As Double
    Public Shared Q_MPa As Double          'Mpa
    Public Shared ClayFriction As Double   'kPa
    Public Shared SandFriction As Double  'kPa
    Public Shared SandTip(NumOfIncr) As Single
    Public Shared ClayTip(NumOfIncr) As Single
    Public Shared SiltTip(NumOfIncr) As Single

    Public Shared Sub Analysis()

        ReDim Philipponnat_Tip(NumOfIncr)        'these forces are custom for Philipponant method
        ReDim Philipponnat_Sleeve(NumOfIncr)
        ReDim Philipponnat_Ult(NumOfIncr)

        ''inizializzazione terreno
        ReDim QTavg(NumOfIncr)
        ReDim FSand(NumOfIncr)
        ReDim FClay(NumOfIncr)
        ReDim FSandSilt(NumOfIncr)

        ''inizializzazione per il calcolo
        ReDim ClayValue(NumOfIncr)
        ReDim SandValue(NumOfIncr)
        ReDim SiltValue(NumOfIncr)
        ReDim Qs(NumOfIncr)
        ReDim SandTip(NumOfIncr)
        ReDim ClayTip(NumOfIncr)
        ReDim SiltTip(NumOfIncr)

        ' In batch mode the pile geometry is left as already set; only the interactive path reads
        ' it from FrmDesignPile.
        If CallFromBatch = True Then
            PileTopElev = D.Min
            PileTipElev = D.Max
        Else
            Perimeter = FrmDesignPile.Perimeter
            Area = FrmDesignPile.Area
            EqDiam = FrmDesignPile.EqDiam
            Diam = FrmDesignPile.Diam
            PileType = FrmDesignPile.PileType

            '' Set pile parameters already defined in *.xls file
            PileTopElev = D.Min
            PileTipElev = D.Max
        End If

        ' Per-layer averages replace per-depth values; depths outside every layer stay zero.
        If AutoLayers = False Then
            ReDim QTavg(NumOfIncr)
            ReDim FSand(NumOfIncr)
            ReDim FClay(NumOfIncr)
            ReDim FSandSilt(NumOfIncr)
            Avg_Layers()
        End If

        Dim i%
        Dim QsAccum As Single
        QsAccum = 0

        For i = 1 To NumOfIncr
            ''' Calculating Philipponnat_Tip and Philipponant_Sleeve before finding unit friction for each depth '''
            If D(i) > PileTopElev And D(i) <= PileTipElev Then
                Call Tip_Philipponnat(i)
                Call Sleeve_Philipponnat(i)
                ' The running sum makes Philipponnat_Sleeve the friction accumulated from the pile
                ' top down to this depth.
                QsAccum = QsAccum + Qs(i)
                Philipponnat_Sleeve(i) = QsAccum
            End If
            ' Depths outside the pile keep zero tip and sleeve after the ReDim, so their ultimate
            ' capacity is zero.
            Philipponnat_Ult(i) = Philipponnat_Tip(i) + Philipponnat_Sleeve(i)
        Next i

    End Sub

    Public Shared Sub Avg_Layers()

        Dim i As Integer
        Dim ii As Integer
        Dim QSum As Single
        Dim Qavg As Single
        Dim sandSum As Single
        Dim claySum As Single
        Dim silthSum As Single
        Dim r As Integer
        Dim Qlayerheight As Single

        'calculate average tip resistance for each layer
        For i = 1 To NumOfLayers

            'set the total tip resistance in each soil layer to zero
            QSum = 0
            sandSum = 0
            claySum = 0
            silthSum = 0
            r = 1 'this counts the number of incrementions

            'add all of the tip resistances in a soil layer
            For ii = 1 To NumOfIncr - 1

                'check to see if the depth falls into the soil layer bounds
                If D(ii) > TopElev(i) And D(ii) <= BotElev(i) Then

                    'find the total soil stress in each soil layer
                    QSum = QSum + (QTip(ii) + QTip(ii + 1)) * Incr / 2        ''triangulo di base incr otteniamo un'area
                    sandSum = sandSum + gp_sm(ii) / 100
                    claySum = claySum + cl_ch(ii) / 100
                    silthSum = silthSum + sc_ml(ii) / 100
                    r = r + 1

                End If
            Next ii

            'Divide the total tip resistance by the layer height to get the average tip resistance in that layer
            Qlayerheight = BotElev(i) - TopElev(i)
            Qavg = QSum / Qlayerheight
            ' r starts at 1, so r - 1 is the number of depths found inside the layer.
            sandSum = sandSum / (r - 1)
            claySum = claySum / (r - 1)
            silthSum = silthSum / (r - 1)

            'Find the average tip resistance in each soil layer
            For ii = 1 To NumOfIncr
                If D(ii) > TopElev(i) And D(ii) <= BotElev(i) Then
                    QTavg(ii) = Qavg
                    FSand(ii) = sandSum
                    FClay(ii) = claySum
                    FSandSilt(ii) = silthSum
                End If
            Next ii
        Next i


    End Sub

    Public Shared Sub Tip_Philipponnat(N As Integer) '' Walking - calcolo del parametro QTIP relativo alla punta
        Dim ii As Integer
        Dim Ztop As Single
        Dim Zbot As Single
        Dim Qavg As Single
        Dim QavgTop As Single
        Dim QavgBot As Single
        Dim Qmax As Single
        Dim r As Integer
        Dim SumQ As Single

        ' Find the elevations used to average the tip resistance for determining
        '   the tip resistance for the pile

        ''Ztop Selezionamento in base al PilePointRad di 3d sopra la punta attuale
        Ztop = DT(N) - 3 * Diam
        Zbot = DT(N) + 3 * Diam
        'r is the number of values that fall within the averaging bounds
        'used to divide the Qavg to keep dimensions the same
        r = 1
        SumQ = 0
        ' Calculate the top average tip resistance and the bottom average tip resistance
        For ii = 1 To NumTot
            If DT(ii) >= Ztop And DT(ii) <= DT(N) Then     ''controllo che l'elevazione sia compresa tra Ztop e la punta attuale
                SumQ = SumQ + QTipT(ii)
                r = r + 1
            End If
        Next
        QavgTop = SumQ / (r - 1)                           ''calcolo media tra tip trovati

        r = 1
        SumQ = 0
        For ii = 1 To NumTot
            If DT(ii) >= DT(N) And DT(ii) <= Zbot Then     ''controllo che l'elevazione sia compresa tra la punta attuale e Zbot
                SumQ = SumQ + QTipT(ii)
                r = r + 1
            End If
        Next
        QavgBot = SumQ / (r - 1)                           ''calcolo media tra tip trovati

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        'Select whether to use the top or the bottom average tip resistance
        If QavgTop <= QavgBot Then
            Qavg = (QavgTop + QavgBot) / 2
        Else
            Qavg = QavgBot
        End If

        SandTip(N) = 0
        ClayTip(N) = 0
        SiltTip(N) = 0
        r = 1
        For ii = 1 To NumOfIncr
            If D(ii) > Ztop And D(ii) <= Zbot Then
                SandTip(N) = SandTip(N) + gp_sm(ii) / 100
                ClayTip(N) = ClayTip(N) + cl_ch(ii) / 100
                SiltTip(N) = SiltTip(N) + sc_ml(ii) / 100
                r = r + 1
            End If
        Next ii
        SandTip(N) = SandTip(N) / (r - 1)
        ClayTip(N) = ClayTip(N) / (r - 1)
        SiltTip(N) = SiltTip(N) / (r - 1)
        ' Clay is tested before sand, so a clay fraction above 0.8 always gives 0.5. Mixed soil
        ' example: sand 0.5, silt 0.3, clay 0.2 gives 0.435.
        If ClayTip(N) > 0.8 Then
            Qmax = 0.5
        ElseIf SandTip(N) > 0.8 Then
            Qmax = 0.4
        Else
            Qmax = 0.4 * SandTip(N) + 0.45 * SiltTip(N) + 0.5 * ClayTip(N)
        End If

        Qavg = Qavg * Qmax

        ' The reduced tip resistance times the pile area gives the tip force.
        Philipponnat_Tip(N) = Qavg * Area

    End Sub

    Public Shared Sub Sleeve_Philipponnat(N)
        Dim QmaxSoil As Single
        Dim QBarkley As Double
        Dim mpcp As Single
        Dim mz50 As Single

        Dim mUn As Single
        Dim muq1 As Single
        Dim mq1 As Single
        Dim mq2 As Single
        Dim mD1 As Single
        Dim mD2 As Single


        If AutoLayers = True Then
            ' SandValue, ClayValue and SiltValue are taken from the soil fractions at this increment,
            ' including the last one.
            If N + 1 > NumOfIncr Then               ''se ho superato l'ultima incrementazione di profondita
                ' Qavg and Qmax written here are the shared class fields, unlike the same-named
                ' locals in Avg_Layers and Tip_Philipponnat.
                Qavg = (QTip(N) + QTip(N)) / 2
            Else
                Qavg = (QTip(N) + QTip(N + 1)) / 2
            End If
            SandValue(N) = gp_sm(N) / 100
            ClayValue(N) = cl_ch(N) / 100
            SiltValue(N) = sc_ml(N) / 100

        Else
            Qavg = QTavg(N)
            SandValue(N) = FSand(N)
            ClayValue(N) = FClay(N)
            SiltValue(N) = FSandSilt(N)
        End If

        mz50 = 1.25
        mD2 = 0.031215
        mD1 = 1.75 * mD2

        mUn = mD1 * DT(N)

        muq1 = mUn - mD2 * DT(N)
        mq1 = 95.76 * muq1
        mq2 = 95.76 * Qavg

        ' The result is clamped to the range 0 to 1.
        mpcp = Math.Max(Math.Min(0.41493775933609955 * Math.Log(mq2 / (157 * mq1 ^ 0.55)), 1), 0)
        If mpcp <= 0.4 Then
            QmaxSoil = 100
        ElseIf mpcp > 0.4 And mpcp <= 0.7 Then
            ' Linear between 100 and 200, e.g. mpcp 0.55 gives 150.
            QmaxSoil = 100 + (mpcp - 0.4) / (0.7 - 0.4) * (200 - 100)
        ElseIf mpcp > 0.7 Then
            QmaxSoil = 200
        End If

        ''START TO CONTROL SOIL LAYERS
        If ClayValue(N) > 0.8 Then
            QBarkley = 50
        ElseIf SandValue(N) > 0.8 Then
            QBarkley = QmaxSoil
        Else
            QBarkley = QmaxSoil * SandValue(N) + 60 * SiltValue(N) + 50 * ClayValue(N)
        End If
        ''END TO CONTROL SOIL LAYERS

        Qs(N) = (Qavg * mz50) / QBarkley

        ' Caps the unit friction at 1.272 before it is turned into a force.
        Qmax = 1.272
        If Qs(N) > Qmax Then Qs(N) = Qmax

        ' Unit friction times perimeter times Incr is the shaft force of one increment.
        Qs(N) = Qs(N) * (Perimeter) * Incr



    End Sub

End Class
