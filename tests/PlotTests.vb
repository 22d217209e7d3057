Imports System.Reflection
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>FrmPlotData: the plots, the depth/elevation toggle, zoom, project information and the way back.</summary>
Public Class PlotTests
    ''' <summary>
    ''' Checks values on every chart in the default elevation view.
    ''' </summary>
    <Fact>
    Public Sub PlotShowsTheReadingsClassesAndLevels()
        Ui.Run(Sub()
                   Dim plot = Flow.Plotted()
                   ' Points(199) is the 200th reading, and in elevation its Y value is negative.
                   Dim tip As DataPoint = plot.Chart1.Series(0).Points(199)
                   Assert.Equal({180.0, -40.0}, {tip.XValue, tip.YValues(0)})
                   ' Silt at 22 ft is corrected by 0.97 + 0.1 * (20 + 22) / 120; clay near the top by no more than 1.
                   Assert.Equal(35 * (0.97 + 0.1 * 42 / 120), plot.Chart1.Series(0).Points(109).XValue, 4)
                   Assert.Equal(12.0, plot.Chart1.Series(0).Points(0).XValue)
                   ' The expected value is 1.4 * 100 / 180, about 0.7778, compared to 4 decimals.
                   Assert.Equal(1.4 * 100 / 180, plot.Chart3.Series(0).Points(199).XValue, 4)
                   ' There is one point per increment plus one for the start, so NumOfIncr + 1
                   ' points.
                   Assert.Equal(NumOfIncr + 1, plot.Chart4.Series("Sand").Points.Count)
                   ' The sand, silt and clay values at point 100 must add up to 100 within 3
                   ' decimals.
                   Assert.Equal(100.0, plot.Chart4.Series("Sand").Points(100).YValues(0) + plot.Chart4.Series("Silt").Points(100).YValues(0) + plot.Chart4.Series("Clay").Points(100).YValues(0), 3)
                   Dim soil = plot.Chart5.Series("Soil").Points
                   ' The first soil point is left out of the 1 to 9 range check.
                   Assert.All(soil.Skip(1), Sub(p) Assert.InRange(p.YValues(0), 1, 9))
                   ' ToArgb compares the colour values rather than the Color objects, so a named
                   ' colour with the same RGB still passes.
                   Assert.Equal(Color.FromArgb(32, 64, 96).ToArgb(), soil.First(Function(p) p.YValues(0) = 3).Color.ToArgb())
                   ' Channel scour, water table and ground surface lines, in elevation.
                   Assert.Equal({-4.0, -2.0, 0.0}, {1, 2, 3}.Select(Function(i) plot.Chart1.Series(i).Points(0).YValues(0)).ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub ToggleSwitchesBetweenDepthAndElevation()
        Ui.Run(Sub()
                   Dim plot = Flow.Plotted()
                   Dim axis As Axis = plot.Chart1.ChartAreas(0).AxisY
                   ' The elevation view is the starting state, with the Y axis not reversed.
                   Assert.False(axis.IsReversed)
                   plot.btnToggle.PerformClick()
                   Assert.Equal(" Depth (ft.)", axis.Title)
                   Assert.True(axis.IsReversed)
                   ' The same reading moves from -40 to 40, and the first line moves from -4 to 4,
                   ' so depth is the negated elevation with the ground at 0.
                   Assert.Equal(40.0, plot.Chart1.Series(0).Points(199).YValues(0))
                   Assert.Equal(4.0, plot.Chart1.Series(1).Points(0).YValues(0))
                   ' After the toggle, the Chart4 X axis maximum must match Chart1's Y axis
                   ' maximum.
                   Assert.Equal(axis.Maximum, plot.Chart4.ChartAreas(0).AxisX.Maximum)
                   Assert.Contains("Depth =", plot.Chart5.Series("Soil").ToolTip)
                   ' A second toggle returns the title to elevation.
                   plot.btnToggle.PerformClick()
                   Assert.Equal(" Elevation (ft.)", axis.Title)
               End Sub)
    End Sub

    <Fact>
    Public Sub ZoomAllMakesTheOtherChartsFollowAndZoomOutResets()
        Ui.Run(Sub()
                   Dim plot = Flow.Plotted()
                   ' The user drags over the tip chart from elevation -2 down to -12.
                   Dim tip = plot.Chart1, area = tip.ChartAreas(0)
                   ' Refresh lays out the chart, so ValueToPixelPosition returns real pixel
                   ' positions.
                   tip.Refresh()
                   ' OnMouseDown and OnMouseUp are protected, so they are called through
                   ' reflection with a point built from data values, as Ui.MouseClick does for
                   ' clicks.
                   Dim drag = Sub(name As String, elevation As Double, tipValue As Double)
                                  Dim at As New MouseEventArgs(MouseButtons.Left, 1, CInt(area.AxisX.ValueToPixelPosition(tipValue)), CInt(area.AxisY.ValueToPixelPosition(elevation)), 0)
                                  GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tip, {at})
                              End Sub
                   drag("OnMouseDown", -2, 10)
                   drag("OnMouseUp", -12, 150)
                   ' The values are rounded because CInt turned the positions into whole pixels,
                   ' which shifts the view slightly.
                   Assert.Equal({-12.0, -2.0}, {area.AxisY.ScaleView.ViewMinimum, area.AxisY.ScaleView.ViewMaximum}.Select(Function(v) Math.Round(v)))
                   plot.btnZoom.PerformClick()
                   Dim sleeve As Axis = plot.Chart2.ChartAreas(0).AxisY
                   ' Zoom All copies Chart1's Y view exactly onto Chart2.
                   Assert.Equal({area.AxisY.ScaleView.ViewMinimum, area.AxisY.ScaleView.ViewMaximum}, {sleeve.ScaleView.ViewMinimum, sleeve.ScaleView.ViewMaximum})
                   Assert.Equal({0.55, 0.9}, {plot.Chart2.ChartAreas(0).AxisX.ScaleView.ViewMinimum, plot.Chart2.ChartAreas(0).AxisX.ScaleView.ViewMaximum})
                   Assert.Equal("Zoom Out", plot.btnZoom.Text)
                   ' The second click, now labelled Zoom Out, clears the zoom on both charts and
                   ' restores the label.
                   plot.btnZoom.PerformClick()
                   Assert.False(plot.Chart1.ChartAreas(0).AxisY.ScaleView.IsZoomed OrElse sleeve.ScaleView.IsZoomed)
                   Assert.Equal("Zoom All", plot.btnZoom.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Zoom All first reports that there is no zoom, then works from a zoom made on Chart2 rather
    ''' than on Chart1.
    ''' </summary>
    <Fact>
    Public Sub ZoomAllWithNoZoomSaysSo()
        Ui.Run(Sub()
                   Dim plot = Flow.Plotted()
                   plot.btnZoom.PerformClick()
                   Assert.Contains("Perform a 'Zoom'", Ui.Messages.Last())
                   ' A zoom below the readings makes the other charts follow over every reading.
                   plot.Chart2.ChartAreas(0).AxisY.ScaleView.Zoom(-60, -50)
                   plot.btnZoom.PerformClick()
                   Assert.Equal("Zoom Out", plot.btnZoom.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Ui.Shown returns the default FrmOpen that the program itself reads, so its text must be set
    ''' before Flow.Plotted builds the project information.
    ''' </summary>
    <Fact>
    Public Sub ProjectInformationShowsStepOne()
        Ui.Run(Sub()
                   Ui.Shown(Of FrmOpen).Show()
                   Ui.Shown(Of FrmOpen).TxtProject.Text = "H.012345"
                   Ui.Shown(Of FrmOpen).TxtOperator.Text = "J. Smith"
                   Flow.Plotted().btnProjectInfo.PerformClick()
                   Dim text As String = Ui.Shown(Of FrmProjectInformation).TxtProjectInfo.Text
                   Assert.Contains("Project Number: H.012345", text)
                   Assert.Contains("Operator: J. Smith", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackToDataInputKeepsTheProjectAndElevations()
        Ui.Run(Sub()
                   Ui.Shown(Of FrmOpen).Show()
                   Ui.Shown(Of FrmOpen).TxtTitle.Text = "Bridge 12"
                   Dim plot = Flow.Plotted()
                   ' BtnInput returns to that same default FrmOpen, which must be visible and
                   ' still hold the title and the elevations.
                   plot.BtnInput.PerformClick()
                   Dim form = Ui.Shown(Of FrmOpen)()
                   Assert.True(form.Visible)
                   ' The elevations 0, -2 and -4 match the ground, water table and channel scour
                   ' lines plotted in the first test.
                   Assert.Equal("Bridge 12|0|-2|-4|-5", String.Join("|", form.TxtTitle.Text, form.TxtElevation.Text, form.TxtWaterTable.Text, form.TxtChannelScourElev.Text, form.TxtLocalScour.Text))
               End Sub)
    End Sub
End Class
