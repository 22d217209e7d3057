Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms
Imports MelvoLor.SoilClassificationBoth
Public Class FrmPlotData
    ''' <summary>
    ''' The loops in Load count with i, so a file with more than 32,767 readings overflows it.
    ''' </summary>
    Dim i, j As Short
    Public Shared chartarraydepth(1) As Single
    Public Shared chartarraytip(1) As Single
    Public Shared chartarraysleeve(1) As Single
    Public Shared ratio(1) As Single
    ''' <summary>
    ''' Filled once in Load. btnZoom_Click filters it by depth or elevation, so its column names
    ''' must match the strings used there.
    ''' </summary>
    Dim table As New DataTable
    ''' <summary>
    ''' Copies the readings, clamps tip and sleeve, works out the friction ratio and elevation, and
    ''' fills the zoom table. It then draws every chart and closes the input forms.
    ''' </summary>
    Public Sub FrmPlotConeData_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        YToggle = 1
        ' ReDim takes an upper bound, so each array holds NumOfLines + 1 readings, indexed 0 to
        ' NumOfLines.
        ReDim chartarraydepth(FrmOpen.NumOfLines)
        ReDim chartarraysleeve(FrmOpen.NumOfLines)
        ReDim chartarraytip(FrmOpen.NumOfLines)
        ReDim ratio(FrmOpen.NumOfLines)
        ReDim Elevation(FrmOpen.NumOfLines)

        ' CREATE THE COLUMNS OF  DataTable
        table.Columns.Add("depth", GetType(Single))
        table.Columns.Add("tip", GetType(Single))
        table.Columns.Add("sleeve", GetType(Single))
        table.Columns.Add("ratio", GetType(Single))
        table.Columns.Add("Elev", GetType(Single))
        For i = 0 To FrmOpen.NumOfLines
            chartarraydepth(i) = Depth(i)
            chartarraytip(i) = TipReading(i)
            chartarraysleeve(i) = SleeveReading(i)
        Next

        For i = 0 To FrmOpen.NumOfLines
            ' -99999 means no project elevation. The Elevation entries then keep the zero they got
            ' from ReDim.
            If ProjElevation = -99999 Then
            Else
                Elevation(i) = ProjElevation - Depth(i)

            End If
            ' A tip of zero or less becomes 1, so the ratio below never divides by zero. The table
            ' rows are built after this, so zooming works on the clamped values.
            If chartarraytip(i) <= 0 Then
                chartarraytip(i) = 1
            End If
            If chartarraysleeve(i) < 0 Then
                chartarraysleeve(i) = 0
            End If
            ' Friction ratio in percent, e.g. sleeve 0.5 and tip 25 give 0.5 * 100 / 25 = 2. It is
            ' capped at 20 to match Chart3's fixed 0 to 20 axis.
            ratio(i) = (chartarraysleeve(i) * 100) / chartarraytip(i)
            If ratio(i) > 20 Then
                ratio(i) = 20
            End If
        Next

        For i = 0 To FrmOpen.NumOfLines
            table.Rows.Add(chartarraydepth(i), chartarraytip(i), chartarraysleeve(i), ratio(i), Elevation(i))
        Next


        Me.Text = "CPT Data -  File:  " & InFileName
        Me.Text = "Project Number: " & ProjNumber & "                                                                       Project Title: " & ProjTitle
        ' Units = 1 selects 0.328 as the step, otherwise 0.1.
        If Units = 1 Then 'metric
            Incr = 0.328
        Else
            Incr = 0.1
        End If
        ' Int(last depth / Incr) counts increments down to the last reading. For example, a last
        ' depth of 0.25 with Incr 0.1 gives 2 and raises the message. This only warns: loading
        ' continues.
        If Int(chartarraydepth(FrmOpen.NumOfLines) / Incr) <= 2 Then
            MsgBox("File does not have enough lines of data to proceed through data refinement. A data file should have at least 12 lines of data.", MsgBoxStyle.Critical, "Error")
        End If
        ' end of data checking process

        CalculateSoilClass()
        PlotData()

        Line1.BackColor = Color.Black           'soil behavior type 1
        Line2.BackColor = Color.Sienna          'soil behavior type 2
        Line3.BackColor = ColorTranslator.FromOle(RGB(32, 64, 96))         'soil behavior type 3
        Line4.BackColor = ColorTranslator.FromOle(RGB(0, 128, 128))        'soil behavior type 4
        Line5.BackColor = Color.DarkSeaGreen        'soil behavior type 5
        Line6.BackColor = ColorTranslator.FromOle(RGB(210, 166, 121))
        Line7.BackColor = Color.DarkOrange        'soil behavior type 7
        Line8.BackColor = Color.Blue      'soil behavior type 8
        Line9.BackColor = Color.Yellow         'soil behavior type 9

        ' The first pass draws by depth. This second pass leaves the screen open by elevation, and
        ' btnToggle flips between the two.
        YToggle = -1
        PlotData()
        ' Everything this form needs from FrmOpen was copied into the shared arrays above.
        ' PlotData never reads FrmOpen.
        FrmConeFactors.Close()
        FrmOpen.Close()
        FrmConeFactors.Dispose()
        FrmOpen.Dispose()

    End Sub
    ''' <summary>
    ''' Redraws all five charts for the current YToggle. Depth axes are reversed so depth grows
    ''' downward. Elevation axes are not, so higher ground sits at the top.
    ''' </summary>
    Public Sub PlotData()

        'Check YToggle for which y value to use

        If YToggle = 1 Then
            Chart1.Series(0).Points.DataBindXY(chartarraytip, {chartarraydepth})
            Chart1.Series(0).ToolTip = "Tip = #VALX{N2}" & vbCrLf & "Depth = #VALY{N2}"
            Chart1.ChartAreas(0).AxisY.Minimum = 0
            Chart1.ChartAreas(0).AxisY.Title = " Depth (ft.)"
            Chart1.ChartAreas(0).AxisY.LabelStyle.Format = "#.#" 'a single digit after decimal point
            ' Clears the fixed maximum that an elevation pass sets, so the depth axis scales
            ' automatically again after a toggle.
            Chart1.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart1.ChartAreas(0).RecalculateAxesScale() 'The Y X will be reset to the default
            Chart1.ChartAreas(0).AxisY.IsReversed = True
            Chart1.ChartAreas(0).AxisY.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart1.Series(0).Points.DataBindXY(chartarraytip, {Elevation})
            Chart1.ChartAreas(0).AxisY.Minimum = Math.Round(Elevation.Min, 0)
            Chart1.ChartAreas(0).AxisY.Maximum = Math.Round(Elevation.Max, 0)
            Chart1.Series(0).ToolTip = "Tip = #VALX{N2}" & vbCrLf & "Elev = #VALY{N2}"
            Chart1.ChartAreas(0).AxisY.Title = " Elevation (ft.)"
            Chart1.ChartAreas(0).AxisY.IsReversed = False
            Chart1.ChartAreas(0).AxisY.IsStartedFromZero = False
        End If
        Chart1.ChartAreas(0).AxisX.Minimum = 0
        ' Tips between 0 and 1 survive the clamp in Load, so this keeps the axis at least one unit
        ' wide.
        If chartarraytip.Max < 1 Then
            Chart1.ChartAreas(0).AxisX.Maximum = 1
        Else
            'following ajdustments are made to avoid chart cutoff. 
            Chart1.ChartAreas(0).AxisX.Maximum = chartarraytip.Max + 0.1
        End If
        Chart1.ChartAreas(0).AxisX.Minimum = 0

        Chart1.ChartAreas(0).AxisX.Interval = 100
        Chart1.ChartAreas(0).AxisX.LabelStyle.Format = "#"
        Chart1.ChartAreas(0).AxisX.Title = " Tip Resistance (ton/ft" & CStr((Chr(178))) & ") "
        Chart1.Series(0).Points(0).AxisLabel = "0"
        Chart1.ChartAreas(0).AxisY.MajorTickMark.Interval = 2 'Added 3/9/2015
        ' Provides the right-click zoom whose ScaleView btnZoom_Click reads.
        MSChartExtension.EnableZoomAndPanControls(Chart1)

        '____________________________Now for Chart2_Side Resistance_____________________________________
        If YToggle = 1 Then
            Chart2.Series(0).Points.DataBindXY(chartarraysleeve, {chartarraydepth})
            Chart2.Series(0).ToolTip = "Sleeve = #VALX{N2}" & vbCrLf & "Depth = #VALY{N2}"
            Chart2.ChartAreas(0).AxisY.Minimum = 0
            Chart2.ChartAreas(0).AxisY.Title = " Depth (ft.)"
            Chart2.ChartAreas(0).AxisY.LabelStyle.Format = "#.#" 'a single digit after decimal point
            Chart2.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart2.ChartAreas(0).RecalculateAxesScale() 'The Y X will be reset to the default
            Chart2.ChartAreas(0).AxisY.IsReversed = True
            Chart2.ChartAreas(0).AxisY.IsStartedFromZero = True

        ElseIf YToggle = -1 Then
            Chart2.Series(0).Points.DataBindXY(chartarraysleeve, {Elevation})
            Chart2.Series(0).ToolTip = "Sleeve = #VALX{N2}" & vbCrLf & "Elev = #VALY{N2}"
            Chart2.ChartAreas(0).AxisY.Minimum = Math.Round(Elevation.Min, 0)
            Chart2.ChartAreas(0).AxisY.Maximum = Math.Round(Elevation.Max, 0)
            Chart2.ChartAreas(0).AxisY.Title = " Elevation (ft.)"
            Chart2.ChartAreas(0).AxisY.LabelStyle.Format = "#"
            Chart2.ChartAreas(0).AxisY.IsReversed = False
            Chart2.ChartAreas(0).AxisY.IsStartedFromZero = False
        End If
        Chart2.ChartAreas(0).AxisX.Minimum = 0
        Chart2.BackColor = Color.LightGray
        ' Sleeve values are clamped to at least 0 in Load, so this maximum is at least 0.1.
        Chart2.ChartAreas(0).AxisX.Maximum = chartarraysleeve.Max + 0.1
        Chart2.ChartAreas(0).AxisX.Interval = 1
        Chart2.ChartAreas(0).AxisX.Title = " Sleeve Resistance (ton/ft" & CStr((Chr(178))) & ") "
        Chart2.ChartAreas(0).AxisX.LabelStyle.Format = "#.#"
        Chart2.Series(0).Points(0).AxisLabel = "0"
        MSChartExtension.EnableZoomAndPanControls(Chart2)

        '______________________________Now for Chart3_Side/Tip Ratio_________________________________
        If YToggle = 1 Then
            Chart3.Series(0).Points.DataBindXY(ratio, {chartarraydepth})
            Chart3.Series(0).ToolTip = "Ratio = #VALX{N2}" & vbCrLf & "Depth = #VALY{N2}"
            Chart3.ChartAreas(0).AxisY.Minimum = 0
            Chart3.ChartAreas(0).AxisY.Title = " Depth (ft.)"
            Chart3.ChartAreas(0).AxisY.LabelStyle.Format = "#.#" 'a single digit after decimal point
            Chart3.ChartAreas(0).AxisY.Maximum = Double.NaN
            Chart3.ChartAreas(0).RecalculateAxesScale() 'The Y X will be reset to the default
            Chart3.ChartAreas(0).AxisY.IsReversed = True
            Chart3.ChartAreas(0).AxisY.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart3.Series(0).Points.DataBindXY(ratio, {Elevation})
            Chart3.Series(0).ToolTip = "Ratio = #VALX{N2}" & vbCrLf & "Elev = #VALY{N2}"
            Chart3.ChartAreas(0).AxisY.Minimum = Math.Round(Elevation.Min, 0)
            Chart3.ChartAreas(0).AxisY.Maximum = Math.Round(Elevation.Max, 0)
            Chart3.ChartAreas(0).AxisY.Title = " Elevation (ft.)"
            Chart3.ChartAreas(0).AxisY.LabelStyle.Format = "#"
            Chart3.ChartAreas(0).AxisY.IsReversed = False
            Chart3.ChartAreas(0).AxisY.IsStartedFromZero = False
        End If

        Chart3.ChartAreas(0).AxisX.Minimum = 0
        Chart3.ChartAreas(0).AxisX.Maximum = 20
        Chart3.ChartAreas(0).AxisX.Title = " Side/Tip Ratio (%) "
        MSChartExtension.EnableZoomAndPanControls(Chart3)

        '______________________________Now for Chart4_Zhang and Tumay Classification_________________________________
        If YToggle = 1 Then
            ' Charts 4 and 5 are bar charts, which draw horizontal bars. Depth or elevation
            ' therefore sits on their X axis, and every level setting for them uses AxisX.
            Chart4.Series("Sand").Points.DataBindXY(D, {gp_sm})
            Chart4.Series("Silt").Points.DataBindXY(D, {sc_ml})
            Chart4.Series("Clay").Points.DataBindXY(D, {cl_ch})
            Chart4.ChartAreas(0).AxisX.Minimum = 0
            ' Chart1's depth axis is automatic after its Maximum was set to NaN, so it is
            ' recalculated here before Chart4 copies its maximum and interval. This keeps the
            ' classification bars lined up with the tip chart.
            Chart1.ChartAreas(0).RecalculateAxesScale() 'The Y X will be reset to the default
            Chart4.ChartAreas(0).AxisX.Maximum = Chart1.ChartAreas(0).AxisY.Maximum
            Chart4.ChartAreas(0).AxisX.Interval = Chart1.ChartAreas(0).AxisY.Interval
            Chart4.Series("Sand").ToolTip = "Sand = #VALY{N2}" & vbCrLf & "Depth = #VALX{N2}"
            Chart4.Series("Silt").ToolTip = "Silt = #VALY{N2}" & vbCrLf & "Depth = #VALX{N2}"
            Chart4.Series("Clay").ToolTip = "Clay = #VALY{N2}" & vbCrLf & "Depth = #VALX{N2}"
            Chart4.ChartAreas(0).AxisX.IsReversed = True
            Chart4.ChartAreas(0).AxisX.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart4.Series("Sand").Points.DataBindXY(Elev, {gp_sm})
            Chart4.Series("Silt").Points.DataBindXY(Elev, {sc_ml})
            Chart4.Series("Clay").Points.DataBindXY(Elev, {cl_ch})
            Chart4.ChartAreas(0).AxisX.LabelStyle.Format = "#"
            Chart4.ChartAreas(0).AxisX.Minimum = Math.Round(Elevation.Min, 0)
            Chart4.ChartAreas(0).AxisX.Maximum = Math.Round(Elevation.Max, 0)
            Chart4.Series("Sand").ToolTip = "Sand = #VALY{N2}" & vbCrLf & "Elev = #VALX{N2}"
            Chart4.Series("Silt").ToolTip = "Silt = #VALY{N2}" & vbCrLf & "Elev = #VALX{N2}"
            Chart4.Series("Clay").ToolTip = "Clay = #VALY{N2}" & vbCrLf & "Elev = #VALX{N2}"
            Chart4.ChartAreas(0).AxisX.IsReversed = False
            Chart4.ChartAreas(0).AxisX.IsStartedFromZero = False
        End If
        ' The three stacked series are drawn as shares of 100, so this axis is fixed at 0 to 100.
        Chart4.ChartAreas(0).AxisY.Maximum = 100
        Chart4.ChartAreas(0).AxisY.Interval = 20
        Chart4.ChartAreas(0).AxisY.Title = "Soil Types - Zhang & Tumay 1999"

        '______________________________Now for Chart5_Robertson 2010 Classification_________________________________
        If YToggle = 1 Then
            Chart5.Series("Soil").Points.DataBindXY(D, {Robertson2010})
            Chart5.ChartAreas(0).AxisX.LabelStyle.Format = "#.#"
            Chart5.ChartAreas(0).AxisX.Minimum = 0
            Chart1.ChartAreas(0).RecalculateAxesScale() 'The Y X will be reset to the default
            Chart5.ChartAreas(0).AxisX.Maximum = Chart1.ChartAreas(0).AxisY.Maximum
            Chart5.ChartAreas(0).AxisX.Interval = Chart1.ChartAreas(0).AxisY.Interval
            Chart5.Series("Soil").ToolTip = "Type = #VALY{N2}" & vbCrLf & "Depth = #VALX{N2}"
            Chart5.ChartAreas(0).AxisX.IsReversed = True
            Chart5.ChartAreas(0).AxisX.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart5.Series("Soil").Points.DataBindXY(Elev, {Robertson2010})
            Chart5.ChartAreas(0).AxisX.LabelStyle.Format = "#"
            Chart5.ChartAreas(0).AxisX.Minimum = Math.Round(Elevation.Min, 0)
            Chart5.ChartAreas(0).AxisX.Maximum = Math.Round(Elevation.Max, 0)
            Chart5.Series("Soil").ToolTip = "Type = #VALY{N2}" & vbCrLf & "Elev = #VALX{N2}"
            Chart5.ChartAreas(0).AxisX.IsReversed = False
            Chart5.ChartAreas(0).AxisX.IsStartedFromZero = False
        End If

        Chart5.ChartAreas(0).AxisY.Interval = 1
        ' Robertson types run from 1 to 9, one label per type.
        Chart5.ChartAreas(0).AxisY.Maximum = 9
        Chart5.ChartAreas(0).AxisY.LabelStyle.Format = "#.#"
        Chart5.ChartAreas(0).AxisY.Title = "Soil Types - Robertson 2010"

        'sets the color of probability points in Chart 5
        For Each DP As DataVisualization.Charting.DataPoint In Chart5.Series(0).Points
            ' These colours must stay in step with the Line1 to Line9 legend swatches set in Load.
            ' A value outside 1 to 9 keeps the series colour from the designer.
            If DP.YValues(0) = 1 Then
                DP.Color = Color.Black         'soil behavior type 1
            ElseIf DP.YValues(0) = 2 Then
                DP.Color = Color.Sienna          'soil behavior type 2
            ElseIf DP.YValues(0) = 3 Then
                DP.Color = ColorTranslator.FromOle(RGB(32, 64, 96))         'soil behavior type 3
            ElseIf DP.YValues(0) = 4 Then
                DP.Color = ColorTranslator.FromOle(RGB(0, 128, 128))        'soil behavior type 4
            ElseIf DP.YValues(0) = 5 Then
                DP.Color = Color.DarkSeaGreen        'soil behavior type 5
            ElseIf DP.YValues(0) = 6 Then
                DP.Color = ColorTranslator.FromOle(RGB(210, 166, 121))
            ElseIf DP.YValues(0) = 7 Then
                DP.Color = Color.DarkOrange        'soil behavior type 7
            ElseIf DP.YValues(0) = 8 Then
                DP.Color = Color.Blue      'soil behavior type 8
            ElseIf DP.YValues(0) = 9 Then
                DP.Color = Color.Yellow         'soil behavior type 9
            End If
        Next

        'This was added to plot a BarLine (InFileName) type series on all the charts 
        'and add label to show the location of GroundSurface, WaterTable, and ChannelScour on the side resistance chart.

        ReDim fakewtdepth(D.Count - 1)
        ReDim fakebrdepth(D.Count - 1)
        ReDim fakegsdepth(D.Count - 1)
        ReDim fakebar(D.Count - 1)
        Dim watertable, gslinedepth, brdepth As Single
        ' In elevation mode the project levels are used as given. In depth mode they are turned
        ' into depths below ProjElevation, e.g. ProjElevation 100 and water table 92 give a depth
        ' of 8.
        If YToggle = -1 Then
            fakegsdepth(0) = ProjGroundSurfElev
            fakewtdepth(0) = ProjWaterTable
            fakebrdepth(0) = ProjChannelScourElev
            fakebar(0) = 100
            gslinedepth = ProjGroundSurfElev
            watertable = ProjWaterTable
            brdepth = ProjChannelScourElev
        Else
            fakegsdepth(0) = ProjElevation - ProjGroundSurfElev
            fakewtdepth(0) = ProjElevation - ProjWaterTable
            fakebrdepth(0) = ProjElevation - ProjChannelScourElev
            fakebar(0) = 100
            gslinedepth = ProjElevation - ProjGroundSurfElev
            watertable = ProjElevation - ProjWaterTable
            brdepth = ProjElevation - ProjChannelScourElev
        End If

        'bar chart on primary chart (Tip)
        Chart1.Series(1).Points.Clear()
        ' Draws the level as a line across the whole X range. It reads the axis limits set above,
        ' so it has to run after them.
        Chart1.Series(1).Points.AddXY(Chart1.ChartAreas(0).AxisX.Minimum, brdepth)
        Chart1.Series(1).Points.AddXY(Chart1.ChartAreas(0).AxisX.Maximum, brdepth)

        Chart2.Series(1).Points.Clear()
        'bar chart on secondary chart (sleeve)
        Chart2.Series(1).Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, brdepth)
        Chart2.Series(1).Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, brdepth)

        Chart3.Series(1).Points.Clear()
        Chart3.Series(1).Points.AddXY(Chart3.ChartAreas(0).AxisX.Minimum, brdepth)
        Chart3.Series(1).Points.AddXY(Chart3.ChartAreas(0).AxisX.Maximum, brdepth)

        Chart4.Series(5).Points.DataBindXY(fakebrdepth, {fakebar}) 'chart does not like to be separated
        Chart5.Series(3).Points.Clear()
        ' Chart5 is a bar chart, so the level goes in X. The bar length comes from Chart3's 0 and
        ' 20 limits, which is longer than Chart5's value axis maximum of 9.
        Chart5.Series(3).Points.AddXY(brdepth, Chart3.ChartAreas(0).AxisX.Minimum)
        Chart5.Series(3).Points.AddXY(brdepth, Chart3.ChartAreas(0).AxisX.Maximum)

        LblBridgeScour.Visible = True
        LblChannelScourValue.Visible = True

        ' Chart1's Y title names the current mode, e.g. " 12   Elevation (ft.)".
        LblChannelScourValue.Text = " " & brdepth & "   " & Chart1.ChartAreas(0).AxisY.Title

        '*************************************************************************************************
        Chart1.Series(2).Points.Clear()
        Chart1.Series(2).Points.AddXY(Chart1.ChartAreas(0).AxisX.Minimum, watertable)
        Chart1.Series(2).Points.AddXY(Chart1.ChartAreas(0).AxisX.Maximum, watertable)

        Chart2.Series(2).Points.Clear()
        Chart2.Series(2).Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, watertable)
        Chart2.Series(2).Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, watertable)

        Chart3.Series(2).Points.Clear()
        Chart3.Series(2).Points.AddXY(Chart3.ChartAreas(0).AxisX.Minimum, watertable)
        Chart3.Series(2).Points.AddXY(Chart3.ChartAreas(0).AxisX.Maximum, watertable)


        Chart4.Series(4).Points.DataBindXY(fakewtdepth, {fakebar}) 'chart does not like to be separated
        Chart5.Series(2).Points.Clear()
        Chart5.Series(2).Points.AddXY(watertable, Chart3.ChartAreas(0).AxisX.Minimum)
        Chart5.Series(2).Points.AddXY(watertable, Chart3.ChartAreas(0).AxisX.Maximum)

        LblWaterTable.Visible = True
        LblWaterTableValue.Visible = True

        LblWaterTableValue.Text = " " & watertable & "   " & Chart1.ChartAreas(0).AxisY.Title

        '*************************************************************************************************
        Chart1.Series(3).Points.Clear()
        Chart1.Series(3).Points.AddXY(Chart1.ChartAreas(0).AxisX.Minimum, gslinedepth)
        Chart1.Series(3).Points.AddXY(Chart1.ChartAreas(0).AxisX.Maximum, gslinedepth)

        Chart2.Series(3).Points.Clear()
        Chart2.Series(3).Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, gslinedepth)
        Chart2.Series(3).Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, gslinedepth)

        Chart3.Series(3).Points.Clear()
        Chart3.Series(3).Points.AddXY(Chart3.ChartAreas(0).AxisX.Minimum, gslinedepth)
        Chart3.Series(3).Points.AddXY(Chart3.ChartAreas(0).AxisX.Maximum, gslinedepth)

        Chart4.Series(3).Points.DataBindXY(fakegsdepth, {fakebar}) 'chart does not like to be separated
        Chart5.Series(1).Points.Clear()
        Chart5.Series(1).Points.AddXY(gslinedepth, Chart3.ChartAreas(0).AxisX.Minimum)
        Chart5.Series(1).Points.AddXY(gslinedepth, Chart3.ChartAreas(0).AxisX.Maximum)

        LblGroundSurf.Visible = True
        LblGroundSurfValue.Visible = True

        LblGroundSurfValue.Text = " " & gslinedepth & "   " & Chart1.ChartAreas(0).AxisY.Title
    End Sub
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        ' Ends the whole program, not just this screen.
        Application.Exit()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'show hidden frmconefactors
        FrmOpen.Show()
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' YToggle flips between 1 and -1. Any other value would make PlotData skip both branches.
    ''' </summary>
    Private Sub btnToggle_Click(sender As Object, e As EventArgs) Handles btnToggle.Click
        'sets toggle between depth and elevation
        YToggle = -1 * YToggle
        PlotData()

    End Sub
    ''' <summary>
    ''' This is a two-state button keyed on its own Text. "Zoom Out" resets every chart. Otherwise
    ''' the Y window of the first zoomed chart, checked in the order Chart1, Chart2, Chart3, is
    ''' copied to the others. The X range of each other chart is then fitted to the readings inside
    ''' that window.
    ''' </summary>
    Private Sub btnZoom_Click(sender As Object, e As EventArgs) Handles btnZoom.Click
        'This function will perform three tasks
        '1) resets the chart to orginal state
        '2) will zoom each chart out using same parameters of chart 1 (tip resistance chart)
        '3) will use the zoomed parameters to reduce the data table, but only the tip, sleeve, and ratio columns

        Dim table2 As New DataTable
        Dim minval, maxval, xminval, xmaxval As Double
        Dim minint, maxint As Integer
        Dim strAxis As String = "" 'holds the current axis value to plot
        If YToggle = 1 Then
            strAxis = "depth"
        ElseIf YToggle = -1 Then
            strAxis = "elev"
        End If
        If btnZoom.Text = "Zoom Out" Then 'reset button to zoom to original size
            Chart1.ChartAreas(0).AxisX.ScaleView.ZoomReset()
            Chart1.ChartAreas(0).AxisX.Interval = 50 'in case it was zoomed to a 2 after each zoom
            Chart2.ChartAreas(0).AxisX.ScaleView.ZoomReset()
            Chart2.ChartAreas(0).AxisX.Interval = 1 'in case it was zoomed to a 2 after each zoom
            Chart3.ChartAreas(0).AxisX.ScaleView.ZoomReset()
            ' An interval of 0 lets the chart pick its own interval again.
            Chart3.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            'chart 1 Y updates others
            Chart1.ChartAreas(0).AxisY.ScaleView.ZoomReset()
            Chart2.ChartAreas(0).AxisY.ScaleView.ZoomReset()
            Chart3.ChartAreas(0).AxisY.ScaleView.ZoomReset()
            btnZoom.Text = "Zoom All"
            Exit Sub
        End If
        If Chart1.ChartAreas(0).AxisY.ScaleView.IsZoomed Then
            'chart1 is already zoomed, and this is a second zoom
            'reads current zoom in chart1, then applies to other charts
            minval = Chart1.ChartAreas(0).AxisY.ScaleView.ViewMinimum
            maxval = Chart1.ChartAreas(0).AxisY.ScaleView.ViewMaximum
            Chart2.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            Dim foundRows() As DataRow ' this will hold rows matching from the datatable
            ' For example, minval 10 and maxval 20 in depth mode give "depth >=10AND depth <=20".
            foundRows = table.Select(strAxis & " >=" & minval & "AND " & strAxis & " <=" & maxval) 'Search the datatable
            ' When no reading falls inside the window, table2 takes a copy of every reading.
            If (foundRows.Length <> 0) Then
                table2 = foundRows.CopyToDataTable() 'if found, copy the rows to new table, ensure it is not empty
            Else
                table2 = table.Copy()
            End If
            'sleeve
            xminval = table2.Compute("Min(sleeve)", "").ToString()
            xmaxval = table2.Compute("Max(sleeve)", "").ToString()
            Chart2.ChartAreas(0).AxisX.ScaleView.Zoom(xminval, xmaxval)
            Chart2.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            'ratio
            Chart3.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            ' This widens the ratio range out to whole numbers, e.g. ratios from 2.3 to 5.7 give 2
            ' and 6. This branch zooms Chart3 from 0 rather than from minint.
            minint = Int(table2.Compute("Min(ratio)", "").ToString())
            maxint = Int(table2.Compute("Max(ratio)", "").ToString()) + 1
            Chart3.ChartAreas(0).AxisX.ScaleView.Zoom(0, maxint)
            Chart3.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            btnZoom.Text = "Zoom Out"
            Exit Sub
        End If
        If Chart2.ChartAreas(0).AxisY.ScaleView.IsZoomed Then
            minval = Chart2.ChartAreas(0).AxisY.ScaleView.ViewMinimum
            maxval = Chart2.ChartAreas(0).AxisY.ScaleView.ViewMaximum
            Chart1.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            Dim foundRows() As DataRow ' this will hold rows matching from the datatable
            foundRows = table.Select(strAxis & " >=" & minval & "AND " & strAxis & " <=" & maxval) 'Search the datatable
            If foundRows.Length <> 0 Then
                table2 = foundRows.CopyToDataTable() 'if found, copy the rows to new table, ensure it is not empty
            Else
                table2 = table.Copy()
            End If
            'tip
            xminval = table2.Compute("Min(tip)", "").ToString()
            xmaxval = table2.Compute("Max(tip)", "").ToString()
            Chart1.ChartAreas(0).AxisX.ScaleView.Zoom(xminval, xmaxval)
            Chart1.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            'ratio
            Chart3.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            minint = Int(table2.Compute("Min(ratio)", "").ToString())
            maxint = Int(table2.Compute("Max(ratio)", "").ToString()) + 1
            Chart3.ChartAreas(0).AxisX.ScaleView.Zoom(minint, maxint)
            Chart3.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            btnZoom.Text = "Zoom Out"
            Exit Sub
        End If
        If Chart3.ChartAreas(0).AxisY.ScaleView.IsZoomed Then
            minval = Chart3.ChartAreas(0).AxisY.ScaleView.ViewMinimum
            maxval = Chart3.ChartAreas(0).AxisY.ScaleView.ViewMaximum
            Chart1.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            Dim foundRows() As DataRow ' this will hold rows matching from the datatable
            foundRows = table.Select(strAxis & " >=" & minval & "AND " & strAxis & " <=" & maxval) 'Search the datatable
            If foundRows.Length <> 0 Then
                table2 = foundRows.CopyToDataTable() 'if found, copy the rows to new table
            Else
                table2 = table.Copy()
            End If
            'Chart1
            xminval = table2.Compute("Min(tip)", "").ToString()
            xmaxval = table2.Compute("Max(tip)", "").ToString()
            Chart1.ChartAreas(0).AxisX.ScaleView.Zoom(xminval, xmaxval)
            Chart1.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            'Chart2
            Chart2.ChartAreas(0).AxisY.ScaleView.Zoom(minval, maxval)
            xminval = table2.Compute("Min(sleeve)", "").ToString()
            xmaxval = table2.Compute("Max(sleeve)", "").ToString()
            Chart2.ChartAreas(0).AxisX.ScaleView.Zoom(xminval, xmaxval)
            Chart2.ChartAreas(0).AxisX.Interval = "0" 'in case it was zoomed to a 2 after each zoom
            'ratio
            minint = Int(table2.Compute("Min(ratio)", "").ToString())
            maxint = Int(table2.Compute("Max(ratio)", "").ToString()) + 1
            Chart3.ChartAreas(0).AxisX.ScaleView.Zoom(0, maxint)
            Chart3.ChartAreas(0).AxisX.Interval = "2" 'in case it was zoomed to a 2 after each zoom
            btnZoom.Text = "Zoom Out"
            Exit Sub
        Else
            ' No chart is zoomed, so nothing is changed.
            MsgBox("Perform a 'Zoom' on one of the graphs before you 'Zoom All' .. ", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub BtnInput_Click(sender As Object, e As EventArgs) Handles BtnInput.Click
        FrmOpen.Visible = True
        Me.Close()
        Me.Dispose()


    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        SoilClass = 1
        FrmDesignPile.Show()
        Me.Close()
    End Sub
    Private Sub btnProjectInfo_Click(sender As Object, e As EventArgs) Handles btnProjectInfo.Click
        FrmProjectInformation.Show()
    End Sub
    Private Sub LblSand_Click(sender As Object, e As EventArgs) Handles LblSand.Click

    End Sub
    Private Sub LblClay_Click(sender As Object, e As EventArgs) Handles LblClay.Click

    End Sub
    Private Sub Chart2_Click(sender As Object, e As EventArgs) Handles Chart2.Click

    End Sub
    Private Sub cboClassification_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClassification.SelectedIndexChanged

    End Sub
End Class
