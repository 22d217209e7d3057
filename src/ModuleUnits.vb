Public Module ModuleUnits
    ''' <summary>
    ''' Scales every reading in place and sets Units = 1, so a second call rescales values that are
    ''' already in feet and scaled.
    ''' </summary>
    Public Sub MVolts_English(ByRef TFactor As Single, ByRef SFactor As Single, ByRef U1Factor As Single, ByRef U2Factor As Single)
        '****converts depth to feet and scales the readings by Schmertmann's calibration constant (0.09576 for tip, sleeve and pore pressure readings)
        Dim N As Short

        For N = 0 To FrmOpen.NumOfLines
            ' The loop runs to FrmOpen.NumOfLines, while the other conversions in this module run
            ' to NumOfIncr.
            Depth(N) = CSng(Depth(N) * 3.28084)

            TipReading(N) = CSng(TipReading(N) * TFactor / 0.09576)
            SleeveReading(N) = CSng(SleeveReading(N) * SFactor / 0.09576)
            u1(N) = CSng(u1(N) * U1Factor / 0.09576)
            u2(N) = CSng(u2(N) * U2Factor / 0.09576)

        Next N

        ' Units = 1 is the flag that Tip_Schmert, Sleeve_Schmert and Schmert_Clay test to choose
        ' the 150 and 1.2 caps and the 0.976486 factor.
        Units = 1

    End Sub

    Public Sub English_Metric()
        '****converts data from English to metric
        Dim N As Short



        For N = 1 To NumOfIncr
            D(N) = D(N) * 0.3048 'meters
            QTip(N) = QTip(N) * 0.976486 '0.976486 kg/cm2 = 1 tsf
            FS(N) = FS(N) * 0.976486
        Next N
        
    End Sub

    Public Sub SI_Metric()
        '****converts SI to metric
        Dim N As Short



        For N = 1 To NumOfIncr
            ' Metric_Si divides by the same 10.2, so a round trip returns the starting values; for
            ' example 1 MPa becomes 10.2 kg/cm2.
            QTip(N) = QTip(N) * 10.2
            FS(N) = FS(N) * 10.2
        Next N
       
    End Sub

    Public Sub SI_English()
        '****converts SI to English
        Dim N As Short

        For N = 1 To NumOfIncr
            D(N) = D(N) / 0.3048
            ' 1 MPa becomes 10.44 tsf here.
            QTip(N) = QTip(N) * 10.44
            FS(N) = FS(N) * 10.44
        Next N

    End Sub


    Public Sub Metric_English()
        '****converts data from Metric to English

        Dim N As Short


        For N = 1 To NumOfIncr
            D(N) = D(N) / 0.3048 'feet
            QTip(N) = QTip(N) / 0.976486 '0.976486 kg/cm2 = 1 tsf
            FS(N) = FS(N) / 0.976486
        Next N
        
    End Sub

    Public Sub Metric_Si()
        '****converts data from Metric to SI

        Dim N As Short


        For N = 1 To NumOfIncr
            QTip(N) = QTip(N) / 10.2
            FS(N) = FS(N) / 10.2

        Next N
    End Sub
End Module
