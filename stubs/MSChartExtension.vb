' Stand-in for the MSChartExtension library (not served by any package registry): the two calls the
' program makes. Dragging the mouse over a chart zooms its axes to the range picked; a right click
' offers Zoom Out, which resets them.
Imports System.Runtime.CompilerServices

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Module MSChartExtension

        ''' <summary>Removes every point of the series.</summary>
        <Extension>
        Public Sub ClearPoints(series As Series)
            series.Points.Clear()
        End Sub

        ''' <summary>Lets the user zoom the chart's first area by dragging, and reset it from a right-click menu.</summary>
        <Extension>
        Public Sub EnableZoomAndPanControls(chart As Chart)
            ' The menu marks a chart whose controls are already on.
            If chart.ContextMenuStrip IsNot Nothing Then Exit Sub
            Dim start As Point, dragging As Boolean
            Dim menu As New ContextMenuStrip()
            menu.Items.Add("Zoom Out", Nothing, Sub(sender, e) ZoomOut(chart))
            chart.ContextMenuStrip = menu
            AddHandler chart.MouseDown, Sub(sender, e)
                                            If e.Button <> MouseButtons.Left Then Exit Sub
                                            start = New Point(e.X, e.Y)
                                            dragging = True
                                        End Sub
            AddHandler chart.MouseUp, Sub(sender, e)
                                          If Not dragging OrElse e.Button <> MouseButtons.Left Then Exit Sub
                                          Dim first As Point = start
                                          dragging = False
                                          If Math.Abs(e.X - first.X) < 4 OrElse Math.Abs(e.Y - first.Y) < 4 OrElse chart.ChartAreas.Count = 0 Then Exit Sub
                                          Dim area As ChartArea = chart.ChartAreas(0)
                                          For Each axis In {area.AxisX, area.AxisY}
                                              Dim a As Double = axis.PixelPositionToValue(If(axis.IsVertical, first.Y, first.X))
                                              Dim b As Double = axis.PixelPositionToValue(If(axis.IsVertical, e.Y, e.X))
                                              axis.ScaleView.Zoom(a, b)
                                          Next
                                      End Sub
        End Sub

        Private Sub ZoomOut(chart As Chart)
            For Each area In chart.ChartAreas
                area.AxisX.ScaleView.ZoomReset()
                area.AxisY.ScaleView.ZoomReset()
            Next
        End Sub

    End Module

End Namespace
