Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Private WithEvents lblStep3 As Label
    Public WithEvents lblTipOptions As Label
    Public WithEvents TxtNobore As TextBox
    Public WithEvents TxtPrebore As TextBox
    Public WithEvents lblPrebore As Label
    Public WithEvents lblNobore As Label
#End Region

#Region "Variable Initializations"

    Public Sub FrmDesignPile_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load

        TxtElevation.Text = ProjElevation
        TxtWaterTable.Text = ProjWaterTable
        TxtGroundElev.Text = ProjGroundSurfElev
        TxtChannelScourElev.Text = ProjChannelScourElev
        TxtLocalScour.Text = ProjLocalScour
        TxtGroundWaterTable.Text = ProjWaterTable
        Me.Text = "Project Number: " & ProjNumber & "                                                                       " & "Project Title: " & ProjTitle

        skipevent = False

        'Initialization----------------------------------------------
        PileType = 9                                            '* Pile Type
        cmbPileShape.SelectedIndex = 0                          '* Pile Shape
        cmbPileSize.SelectedIndex = 0 '* Pile Size

        PileTopElev = D.Min                                   '* Elevation at pile top.
        PileTipElev = D.Max                                   '* Pile Tip Elevation
        '---------------------------------------------

    End Sub

    ''' <summary>
    ''' This method sets EqDiam, Perimeter and Area from Diam only for PileType 9 and shapes 0 or 1.
    ''' Any other case keeps the earlier values.
    ''' </summary>
    Sub PileGeometry()

        Select Case PileType

            Case 9

                'Dimension for rectangular pile.
                Select Case PileShape

                    ' Case 0 is a square of side Diam. EqDiam is the diameter of the circle with
                    ' the same area, using 22/7 for pi where the round case uses 3.14159265. For
                    ' Diam 0.3: area 0.09, EqDiam = sqrt(0.36*7/22) = 0.3385.
                    Case 0

                        'Calculating Equivalent Diameter: Diameter of equivalent circle.
                        EqDiam = (CSng(Math.Sqrt((4 * Diam * Diam * 7) / 22)))

                        'Calculating pile perimeter for small square pile.
                        Perimeter = 4 * Diam

                        'Calculating pile equivalent area for small square pile.
                        Area = Diam * Diam
                    Case 1
                        EqDiam = Diam
                        ' For Diam 0.5, the perimeter is 1.5708 and the area is 0.19635.
                        Perimeter = CSng(Diam * 3.14159265)
                        Area = CSng((3.14159265 * Diam * Diam) / 4)
                End Select

                'End select for pile type
        End Select

    End Sub

    'SHORT TERM LOADING ANALYSIS
    Sub CalculateCapacityMethods()

        'Assigning array size and calculating values for array of layer definition ie. DL, DT, gw, qc, fs
        LayerArrays()
        CallFromBatch = False
        'Calculating Axial Capacity

        LCPC.Analysis()

        Schmert.Analysis()

        DeRuiter.Analysis()

        Philipponnat.Analysis()

        Probabilistic.Analysis()

        ERTC3.Analysis()

        Modified_Schmertmann.Analysis()

        Combined.Analysis()


        ' ReDim without Preserve clears any earlier run's values. The arrays span 0 to NumOfIncr,
        ' but only 1 to NumOfIncr is filled.
        ReDim Avg_Tip(NumOfIncr), Avg_Sleeve(NumOfIncr), Avg_Ult(NumOfIncr)

        'Convert the Ground Level elevation to depth as this is the elevation from which the scour starts.
        D_casing = ProjElevation - ProjLocalScour
        D_scour2 = ProjElevation - ProjGroundSurfElev
        D3 = 1
        ' DT must be in increasing depth from index 1, and its deepest value must reach D_scour2.
        ' This loop has no bound of its own. D3 stops at the first increment at or below the
        ' ground surface.
        Do While DT(D3) < D_scour2
            D3 = D3 + 1
        Loop

        ' Starting at 0 makes Initial size the arrays for this sounding even when D3 is 1.
        For i As Integer = 0 To D3 - 1
            Nobore.Initial(i)
        Next i

        For i As Integer = D3 To NumOfIncr
            Nobore.Analysis(i)
        Next i


        D1 = 1
        Do While DT(D1) < D_casing
            D1 = D1 + 1
        Loop

        For i As Integer = 0 To D1 - 1
            ShortTermCasing.Initial(i)
        Next i
        For i As Integer = D1 To NumOfIncr
            ' Increments from D1 down get the casing analysis with D1 as the starting index. Those
            ' above it get Initial, so every index 1 to NumOfIncr is filled before averaging.
            ShortTermCasing.Analysis(i, D1)
        Next i


        ' DW is the water table depth below ProjElevation. An elevation of 100 with water at 95
        ' gives DW 5.
        DW = ProjElevation - ProjWaterTable
        'Convert the Ground Level elevation to depth as this is the elevation from which the scour starts.
        D_scour = ProjElevation - ProjChannelScourElev

        D2 = 1

        Do While DT(D2) < D_scour
            D2 = D2 + 1
        Loop

        'CAREFUL HERE!!!!
        Ds = D2
        ' Ds moves down from the channel scour increment to the first one with SandValue of 0.5 or
        ' more. It stops at the last increment, NumOfIncr, if none at or below D2 meets that value.
        Do While Ds < NumOfIncr AndAlso Philipponnat.SandValue(Ds) < 0.5
            Ds = Ds + 1
        Loop


        For i As Integer = 0 To D2 - 1
            LongTermScour.Initial(i)
        Next i

        For i As Integer = D2 To NumOfIncr
            LongTermScour.Analysis(i, D2)
        Next i

        ReDim Avg_Tip_Design(NumOfIncr), Avg_Sleeve_Design(NumOfIncr), Avg_Ult_Design(NumOfIncr), Avg_Tip_Prebore(NumOfIncr), Avg_Sleeve_Prebore(NumOfIncr), Avg_Ult_Prebore(NumOfIncr)
        ' The seven methods carry equal weight, and Combined is run but left out of these
        ' averages. For tips of 100, 120, 90, 110, 100, 95 and 85, Avg_Tip_Design is 700/7 = 100.
        For j As Integer = 1 To NumOfIncr

            'Calculating UNFACTORED Average Design Values…
            Avg_Tip_Design(j) = (LongTermScour.LCPC_Tip_lt(j) + LongTermScour.Schmert_Tip_lt(j) + LongTermScour.DeRuiter_Tip_lt(j) + LongTermScour.Probabilistic_Tip_lt(j) + LongTermScour.Philipponnat_Tip_lt(j) + LongTermScour.ERTC3_Tip_lt(j) + LongTermScour.Modify_Schmert_Tip_lt(j)) / 7
            Avg_Sleeve_Design(j) = (LongTermScour.LCPC_Sleeve_lt(j) + LongTermScour.Schmert_Sleeve_lt(j) + LongTermScour.DeRuiter_Sleeve_lt(j) + LongTermScour.Probabilistic_Sleeve_lt(j) + LongTermScour.Philipponnat_Sleeve_lt(j) + LongTermScour.ERTC3_Sleeve_lt(j) + LongTermScour.Modify_Schmert_Sleeve_lt(j)) / 7
            Avg_Ult_Design(j) = (LongTermScour.LCPC_Ult_lt(j) + LongTermScour.Schmert_Ult_lt(j) + LongTermScour.DeRuiter_Ult_lt(j) + LongTermScour.Probabilistic_Ult_lt(j) + LongTermScour.Philipponnat_Ult_lt(j) + LongTermScour.ERTC3_Ult_lt(j) + LongTermScour.Modify_Schmert_Ult_lt(j)) / 7


            'Calculating UNFACTORED Average Casing Values…
            Avg_Tip_Prebore(j) = (ShortTermCasing.LCPC_Tip_sc(j) + ShortTermCasing.Schmert_Tip_sc(j) + ShortTermCasing.DeRuiter_Tip_sc(j) + ShortTermCasing.Probabilistic_Tip_sc(j) + ShortTermCasing.Philipponnat_Tip_sc(j) + ShortTermCasing.ERTC3_Tip_sc(j) + ShortTermCasing.Modify_Schmert_Tip_sc(j)) / 7
            Avg_Sleeve_Prebore(j) = (ShortTermCasing.LCPC_Sleeve_sc(j) + ShortTermCasing.Schmert_Sleeve_sc(j) + ShortTermCasing.DeRuiter_Sleeve_sc(j) + ShortTermCasing.Probabilistic_Sleeve_sc(j) + ShortTermCasing.Philipponnat_Sleeve_sc(j) + ShortTermCasing.ERTC3_Sleeve_sc(j) + ShortTermCasing.Modify_Schmert_Sleeve_sc(j)) / 7
            Avg_Ult_Prebore(j) = (ShortTermCasing.LCPC_Ult_sc(j) + ShortTermCasing.Schmert_Ult_sc(j) + ShortTermCasing.DeRuiter_Ult_sc(j) + ShortTermCasing.Probabilistic_Ult_sc(j) + ShortTermCasing.Philipponnat_Ult_sc(j) + ShortTermCasing.ERTC3_Ult_sc(j) + ShortTermCasing.Modify_Schmert_Ult_sc(j)) / 7


        Next


        SelectedMethodsList()

        ' Save is shown only after every average has been filled.
        btnSave.Visible = True

    End Sub

#End Region

End Class
