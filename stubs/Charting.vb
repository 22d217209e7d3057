' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException. It keeps every value the program sets, holds the points it computes,
' works out axis ranges from the data and draws each chart area as a box with its titles, labels
' and grid lines at the axis intervals, each enabled series as a line or markers, the enabled
' legends, and a series' tooltip for the point under the mouse. It is not a full chart renderer.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        FastPoint = 1
        Bubble = 2
        Line = 3
        Spline = 4
        StepLine = 5
        FastLine = 6
        Bar = 7
        StackedBar = 8
        StackedBar100 = 9
        Column = 10
        StackedColumn = 11
        StackedColumn100 = 12
        Area = 13
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
        Triangle
        Cross
        Star4
        Star5
        Star6
        Star10
    End Enum

    Public Enum AxisType
        Primary
        Secondary
    End Enum

    Public Enum AxisEnabled
        Auto
        [True]
        [False]
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        None = 0
        IncreaseFont = 1
        DecreaseFont = 2
        OffsetLabels = 4
        LabelsAngleStep30 = 8
        LabelsAngleStep45 = 16
        LabelsAngleStep90 = 32
        WordWrap = 64
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum

    Public Enum LegendItemOrder
        Auto
        ReversedSeriesOrder
        SameAsSeriesOrder
    End Enum

    ''' <summary>Base of the elements that the collections find by name.</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A list of chart elements reached by index or by name.</summary>
    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Friend Owner As Chart
        Private ReadOnly prefix As String

        Friend Sub New(owner As Chart, prefix As String)
            Me.Owner = owner
            Me.prefix = prefix
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found As T = FindByName(name)
                If found Is Nothing Then Throw New ArgumentException("No element named '" & name & "'.")
                Return found
            End Get
        End Property

        Public Function FindByName(name As String) As T
            Return Me.FirstOrDefault(Function(x) x.Name = name)
        End Function

        Public Overloads Function IndexOf(name As String) As Integer
            Dim found As T = FindByName(name)
            Return If(found Is Nothing, -1, IndexOf(found))
        End Function

        Public Function IsUniqueName(name As String) As Boolean
            Return FindByName(name) Is Nothing
        End Function

        Public Function NextUniqueName() As String
            Dim n As Integer = 1
            Do While Not IsUniqueName(prefix & n)
                n += 1
            Loop
            Return prefix & n
        End Function

        Public Overloads Function Add(name As String) As T
            Dim element As New T With {.Name = name}
            Add(element)
            Return element
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If item.Name = "" Then item.Name = NextUniqueName()
            If Not IsUniqueName(item.Name) Then Throw New ArgumentException("A chart element named '" & item.Name & "' already exists.")
            MyBase.InsertItem(index, item)
            Attach(item)
            Owner?.Changed()
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            Attach(item)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Owner?.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Changed()
        End Sub

        Private Sub Attach(item As T)
            Dim s = TryCast(item, Series)
            If s IsNot Nothing Then s.Chart = Owner
            Dim a = TryCast(item, ChartArea)
            If a IsNot Nothing Then a.Chart = Owner
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "Series")
        End Sub
    End Class

    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "ChartArea")
        End Sub
    End Class

    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
        Friend Sub New(owner As Chart)
            MyBase.New(owner, "Legend")
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property Alignment As StringAlignment
        Public Property DockedToChartArea As String = ""
        Public Property Docking As Docking
        Public Property IsDockedInsideChartArea As Boolean = True
        Public Property LegendStyle As LegendStyle
        Public Property LegendItemOrder As LegendItemOrder
        Public Property Font As Font
        Public Property BackColor As Color
        Public Property IsTextAutoFit As Boolean = True
        Public Property BorderColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property InterlacedRowsColor As Color
        Public Property ItemColumnSpacing As Integer
        Public Property MaximumAutoSize As Single
        Public Property ShadowColor As Color
        Public Property Position As New ElementPosition
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property Color As Color = Color.Empty
        Public Property AxisLabel As String = ""

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Friend Owner As Series

        Friend Sub New(owner As Series)
            Me.Owner = owner
        End Sub

        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Add(New DataPoint With {.XValue = ToDouble(xValue), .YValues = yValue.Select(AddressOf ToDouble).ToArray()})
            Return Count - 1
        End Function

        ''' <summary>Replaces the points with one point for each X value and its Y values.</summary>
        Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues As IEnumerable())
            Clear()
            Dim xs = xValue.Cast(Of Object)().ToList()
            Dim ys = yValues.Select(Function(column) column.Cast(Of Object)().ToList()).ToList()
            For i As Integer = 0 To xs.Count - 1
                Dim index As Integer = i
                Add(New DataPoint With {.XValue = ToDouble(xs(i)),
                    .YValues = ys.Select(Function(column) If(index < column.Count, ToDouble(column(index)), 0)).ToArray()})
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Owner?.Chart?.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner?.Chart?.Changed()
        End Sub

        Friend Shared Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            Return Convert.ToDouble(value)
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Friend Property Chart As Chart
        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartArea As String = ""
        ''' <summary>
        ''' The default here is Line, whereas a real Series starts as Column.
        ''' </summary>
        Public Property ChartType As SeriesChartType = SeriesChartType.Line
        Private enabled_ As Boolean = True
        Public Property Enabled As Boolean
            Get
                Return enabled_
            End Get
            Set(value As Boolean)
                enabled_ = value
                Chart?.Changed()
            End Set
        End Property
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property BorderWidth As Integer = 1
        Public Property ShadowColor As Color
        Public Property ShadowOffset As Integer
        Public Property CustomProperties As String = ""
        Public Property Font As Font
        Public Property Legend As String = ""
        Public Property LegendText As String = ""
        Public Property IsVisibleInLegend As Boolean = True
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property MarkerColor As Color = Color.Empty
        Public Property MarkerSize As Integer = 5
        Public Property MarkerStep As Integer = 1
        Public Property MarkerStyle As MarkerStyle
        Public Property ToolTip As String = ""
        Public Property XAxisType As AxisType
        Public Property YAxisType As AxisType
        Public Property XValueMember As String = ""
        Public Property YValueMembers As String = ""
        Public Property LabelFormat As String = ""

        ''' <summary>True for the bar types, whose X axis runs up the chart.</summary>
        Friend ReadOnly Property IsHorizontal As Boolean
            Get
                Return ChartType = SeriesChartType.Bar OrElse ChartType = SeriesChartType.StackedBar OrElse ChartType = SeriesChartType.StackedBar100
            End Get
        End Property
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property Interval As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineWidth As Integer = 1
    End Class

    Public Class TickMark
        Inherits Grid
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property Interval As Double
        Public Property IsEndLabelVisible As Boolean = True
    End Class

    Public Class CustomLabel
        Inherits ChartNamedElement

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The markStyle argument is ignored here, while the real class keeps it as the label's
        ''' mark style. Custom labels are stored but never drawn, so an axis shows only its
        ''' automatic labels, unlike the real chart.
        ''' </summary>
        Public Sub New(fromPosition As Double, toPosition As Double, text As String, rowIndex As Integer, markStyle As Object)
            Me.FromPosition = fromPosition
            Me.ToPosition = toPosition
            Me.Text = text
            Me.RowIndex = rowIndex
        End Sub

        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String = ""
        Public Property RowIndex As Integer
        Public Property ForeColor As Color = Color.Black
        Public Property Axis As Axis
    End Class

    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)

        Private ReadOnly owner As Axis

        Friend Sub New(owner As Axis)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As CustomLabel)
            item.Axis = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>
    ''' Only holds colours here: no cursor line or selection is drawn or tracked, unlike the real
    ''' cursor.
    ''' </summary>
    Public Class Cursor
        Public Property LineColor As Color = Color.Red
        Public Property LineWidth As Integer = 1
    End Class

    Public Class ElementPosition
        Public Sub New()
        End Sub

        Public Sub New(x As Single, y As Single, width As Single, height As Single)
            Auto = False
            Me.X = x
            Me.Y = y
            Me.Width = width
            Me.Height = height
        End Sub

        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    ''' <summary>The part of an axis on show: the whole range, or the range a zoom picked.</summary>
    Public Class AxisScaleView
        Private ReadOnly axis As Axis
        Private viewMin As Double = Double.NaN
        Private viewMax As Double = Double.NaN

        Friend Sub New(axis As Axis)
            Me.axis = axis
        End Sub

        Public ReadOnly Property IsZoomed As Boolean
            Get
                Return Not Double.IsNaN(viewMin)
            End Get
        End Property

        Public ReadOnly Property ViewMinimum As Double
            Get
                Return If(IsZoomed, viewMin, axis.Minimum)
            End Get
        End Property

        Public ReadOnly Property ViewMaximum As Double
            Get
                Return If(IsZoomed, viewMax, axis.Maximum)
            End Get
        End Property

        Public Sub Zoom(viewStart As Double, viewEnd As Double)
            viewMin = Math.Min(viewStart, viewEnd)
            viewMax = Math.Max(viewStart, viewEnd)
            axis.Area?.Chart?.Changed()
        End Sub

        ''' <summary>
        ''' No zoom history is kept, so any call returns straight to the full range and
        ''' numberOfViews is ignored. The real view undoes zooms one by one, or the given number of
        ''' them.
        ''' </summary>
        Public Sub ZoomReset(Optional numberOfViews As Integer = 0)
            viewMin = Double.NaN
            viewMax = Double.NaN
            axis.Area?.Chart?.Changed()
        End Sub
    End Class

    Public Class Axis
        Private min As Double = Double.NaN
        Private max As Double = Double.NaN
        Private interval_ As Double

        Friend Area As ChartArea
        Friend ReadOnly IsX As Boolean

        Friend Sub New(area As ChartArea, isX As Boolean)
            Me.Area = area
            Me.IsX = isX
            ScaleView = New AxisScaleView(Me)
            CustomLabels = New CustomLabelsCollection(Me)
        End Sub

        Public ReadOnly Property ScaleView As AxisScaleView
        Public ReadOnly Property CustomLabels As CustomLabelsCollection
        Public Property MajorGrid As New Grid
        Public Property MinorGrid As New Grid With {.Enabled = False}
        Public Property MajorTickMark As New TickMark
        Public Property MinorTickMark As New TickMark With {.Enabled = False}
        Public Property LabelStyle As New LabelStyle
        Public Property Title As String = ""
        Public Property TitleFont As Font = New Font("Microsoft Sans Serif", 8)
        Public Property TitleForeColor As Color = Color.Black
        Public Property IsReversed As Boolean
        Public Property IsStartedFromZero As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property Enabled As AxisEnabled

        ''' <summary>The value set, or else the lower end of the data rounded down to the interval.</summary>
        Public Property Minimum As Double
            Get
                Return If(Double.IsNaN(min), AutoRange().Item1, min)
            End Get
            Set(value As Double)
                min = value
                Area?.Chart?.Changed()
            End Set
        End Property

        ''' <summary>The value set, or else the upper end of the data rounded up to the interval.</summary>
        Public Property Maximum As Double
            Get
                Return If(Double.IsNaN(max), AutoRange().Item2, max)
            End Get
            Set(value As Double)
                max = value
                Area?.Chart?.Changed()
            End Set
        End Property

        ''' <summary>The value set; 0 lets the axis pick about five steps over its range.</summary>
        Public Property Interval As Double
            Get
                If interval_ > 0 Then Return interval_
                Return NiceStep(Maximum - Minimum)
            End Get
            Set(value As Double)
                interval_ = value
                Area?.Chart?.Changed()
            End Set
        End Property

        ''' <summary>The interval the labels and grid follow: the value set, or about five steps over the view.</summary>
        Friend ReadOnly Property ViewInterval As Double
            Get
                Return If(interval_ > 0, interval_, NiceStep(ScaleView.ViewMaximum - ScaleView.ViewMinimum))
            End Get
        End Property

        Private Shared Function NiceStep(range As Double) As Double
            If Not range > 0 OrElse Double.IsInfinity(range) Then Return 1
            Dim raw As Double = range / 5
            Dim power As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            For Each factor In {1, 2, 5, 10}
                If raw <= factor * power Then Return factor * power
            Next
            Return 10 * power
        End Function

        ''' <summary>The data's own range on this axis, widened to whole steps.</summary>
        Private Function AutoRange() As Tuple(Of Double, Double)
            Dim values As New List(Of Double)
            If Area IsNot Nothing AndAlso Area.Chart IsNot Nothing Then
                Area.Chart.BindIfPending()
                For Each s In Area.Chart.SeriesOf(Area)
                    For Each p In s.Points
                        ' Only the first Y value counts, so stacked bars are ranged by each
                        ' point's own value rather than by their running totals as in the real
                        ' chart. Totals past the maximum are clipped at the plot box.
                        Dim v As Double = If(IsX, p.XValue, p.YValues(0))
                        ' Unlike the real axis, values from 1e300 up are left out of the range.
                        ' DrawSeries drops the same points, so they neither stretch the axis nor
                        ' get drawn.
                        If v < Declarations_Hidden Then values.Add(v)
                    Next
                Next
            End If
            If values.Count = 0 Then Return Tuple.Create(If(Double.IsNaN(min), 0.0, min), If(Double.IsNaN(max), 100.0, max))
            Dim low As Double = values.Min(), high As Double = values.Max()
            If IsStartedFromZero AndAlso low > 0 Then low = 0
            If IsStartedFromZero AndAlso high < 0 Then high = 0
            If Not Double.IsNaN(min) Then low = min
            If Not Double.IsNaN(max) Then high = max
            If high <= low Then high = low + 1
            Dim stepSize As Double = If(interval_ > 0, interval_, NiceStep(high - low))
            If Double.IsNaN(min) Then low = Math.Floor(low / stepSize) * stepSize
            If Double.IsNaN(max) Then high = Math.Ceiling(high / stepSize) * stepSize
            Return Tuple.Create(low, high)
        End Function

        ''' <summary>Values at or above this are the program's way of hiding a point.</summary>
        Private Const Declarations_Hidden As Double = 1.0E+300

        ''' <summary>The pixel of a value on the last drawn plot box, through the current view.</summary>
        Public Function ValueToPixelPosition(axisValue As Double) As Double
            Dim box As RectangleF = Area.PlotBox
            Dim low As Double = ScaleView.ViewMinimum, high As Double = ScaleView.ViewMaximum
            Dim share As Double = If(high = low, 0, (axisValue - low) / (high - low))
            If IsReversed Then share = 1 - share
            If IsVertical Then Return box.Bottom - share * box.Height
            Return box.Left + share * box.Width
        End Function

        ''' <summary>The value at a pixel of the last drawn plot box.</summary>
        Public Function PixelPositionToValue(position As Double) As Double
            Dim box As RectangleF = Area.PlotBox
            Dim share As Double = If(IsVertical, (box.Bottom - position) / box.Height, (position - box.Left) / box.Width)
            If IsReversed Then share = 1 - share
            Return ScaleView.ViewMinimum + share * (ScaleView.ViewMaximum - ScaleView.ViewMinimum)
        End Function

        ''' <summary>The Y axis runs up the chart, unless the area holds bars, which swap the axes.</summary>
        Friend ReadOnly Property IsVertical As Boolean
            Get
                Return IsX = Area.IsHorizontal
            End Get
        End Property
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public Sub New()
            AxisX = New Axis(Me, True)
            AxisY = New Axis(Me, False)
        End Sub

        Public Sub New(name As String)
            Me.New()
            Me.Name = name
        End Sub

        Friend Property Chart As Chart
        ''' <summary>Where the plot box was last drawn, in the chart's pixels.</summary>
        Friend Property PlotBox As RectangleF = New RectangleF(0, 0, 100, 100)

        Public ReadOnly Property AxisX As Axis
        Public ReadOnly Property AxisY As Axis
        Public Property CursorX As New Cursor
        Public Property CursorY As New Cursor
        Public Property InnerPlotPosition As New ElementPosition
        Public Property BackColor As Color = Color.White
        Public Property BorderColor As Color = Color.Black
        Public Property Visible As Boolean = True

        ''' <summary>
        ''' This only runs a pending bind. Ranges here are worked out again on every read of Minimum
        ''' and Maximum instead of being fixed by this call.
        ''' </summary>
        Public Sub RecalculateAxesScale()
            Chart?.BindIfPending()
        End Sub

        Friend ReadOnly Property IsHorizontal As Boolean
            Get
                Return Chart IsNot Nothing AndAlso Chart.SeriesOf(Me).Any(Function(s) s.IsHorizontal)
            End Get
        End Property
    End Class

    Public Class ChartGraphics
        Friend Sub New(graphics As Graphics)
            Me.Graphics = graphics
        End Sub
        Public ReadOnly Property Graphics As Graphics
    End Class

    Public Class ChartPaintEventArgs
        Inherits EventArgs
        Friend Sub New(chart As Chart, graphics As Graphics)
            Me.Chart = chart
            ChartGraphics = New ChartGraphics(graphics)
        End Sub
        Public ReadOnly Property Chart As Chart
        Public ReadOnly Property ChartGraphics As ChartGraphics
        ''' <summary>
        ''' Always the chart here, because PostPaint fires once per paint. The real chart raises it
        ''' for each element (the chart, each area, each series) with that element set here.
        ''' </summary>
        Public ReadOnly Property ChartElement As Object
            Get
                Return Chart
            End Get
        End Property
    End Class

    ''' <summary>Copies a chart's series, with their look and points, through a stream of text.</summary>
    Public Class ChartSerializer
        Private ReadOnly chart As Chart

        Friend Sub New(chart As Chart)
            Me.chart = chart
        End Sub

        ''' <summary>
        ''' Writes tab-separated text, not the real serializer's XML, and only the series. Each
        ''' series gets one S line of the listed properties, followed by one P line per point
        ''' holding X and the first Y in round-trip form. Areas, legends and axes are not saved.
        ''' </summary>
        Public Sub Save(stream As IO.Stream)
            chart.BindIfPending()
            Dim writer As New IO.StreamWriter(stream)
            For Each s In chart.Series
                writer.WriteLine(String.Join(vbTab, "S", s.Name, CInt(s.ChartType), s.Color.ToArgb(), s.BorderWidth, CInt(s.BorderDashStyle),
                    CInt(s.MarkerStyle), s.MarkerSize, s.MarkerStep, s.MarkerColor.ToArgb(), s.LegendText, s.IsVisibleInLegend, s.Enabled, s.ChartArea))
                For Each p In s.Points
                    writer.WriteLine(String.Join(vbTab, "P", p.XValue.ToString("R"), p.YValues(0).ToString("R")))
                Next
            Next
            writer.Flush()
        End Sub

        ''' <summary>
        ''' Reads only what Save writes and replaces only the series. A series whose area no longer
        ''' exists is moved to the first area. The real serializer reads XML and restores whatever
        ''' chart content it is set to.
        ''' </summary>
        Public Sub Load(stream As IO.Stream)
            If stream.CanSeek Then stream.Position = 0
            chart.Series.Clear()
            Dim reader As New IO.StreamReader(stream)
            Dim current As Series = Nothing
            Do While reader.Peek() >= 0
                Dim f As String() = reader.ReadLine().Split(CChar(vbTab))
                If f(0) = "S" Then
                    current = New Series(f(1)) With {.ChartType = CInt(f(2)), .Color = Color.FromArgb(CInt(f(3))), .BorderWidth = CInt(f(4)),
                        .BorderDashStyle = CInt(f(5)), .MarkerStyle = CInt(f(6)), .MarkerSize = CInt(f(7)), .MarkerStep = CInt(f(8)),
                        .MarkerColor = Color.FromArgb(CInt(f(9))), .LegendText = f(10), .IsVisibleInLegend = CBool(f(11)), .Enabled = CBool(f(12)), .ChartArea = f(13)}
                    If chart.ChartAreas.FindByName(current.ChartArea) Is Nothing Then current.ChartArea = ""
                    chart.Series.Add(current)
                Else
                    current.Points.AddXY(Double.Parse(f(1)), Double.Parse(f(2)))
                End If
            Loop
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private dataSource_ As Object
        Private bindPending As Boolean
        Private painting As Boolean
        Private ReadOnly hoverTip As New ToolTip
        Private hoverText As String = ""
        ''' <summary>Where each point of a series with a tooltip was last drawn.</summary>
        Private ReadOnly drawn As New List(Of Tuple(Of PointF, Series, DataPoint))

        Public Sub New()
            ChartAreas = New ChartAreaCollection(Me)
            Series = New SeriesCollection(Me)
            Legends = New LegendCollection(Me)
            Serializer = New ChartSerializer(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public ReadOnly Property ChartAreas As ChartAreaCollection
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Legends As LegendCollection
        Public ReadOnly Property Serializer As ChartSerializer
        Public Property BorderlineColor As Color

        Public Event Customize As EventHandler
        Public Event PostPaint As EventHandler(Of ChartPaintEventArgs)

        ''' <summary>A table whose columns the series name in XValueMember and YValueMembers.</summary>
        Public Property DataSource As Object
            Get
                Return dataSource_
            End Get
            Set(value As Object)
                dataSource_ = value
                bindPending = value IsNot Nothing
                Changed()
            End Set
        End Property

        ''' <summary>Fills each series that names its members with one point per table row.</summary>
        Public Sub DataBind()
            bindPending = False
            Dim table As DataTable = TryCast(dataSource_, DataTable)
            If table Is Nothing Then
                Dim view = TryCast(dataSource_, DataView)
                If view IsNot Nothing Then table = view.ToTable()
            End If
            If table Is Nothing Then Exit Sub
            For Each s In Series
                If s.XValueMember = "" OrElse s.YValueMembers = "" Then Continue For
                Dim yNames = s.YValueMembers.Split(","c).Select(Function(n) n.Trim()).ToArray()
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    s.Points.AddXY(row(s.XValueMember), yNames.Select(Function(n) row(n)).ToArray())
                Next
            Next
        End Sub

        Friend Sub BindIfPending()
            If bindPending Then DataBind()
        End Sub

        ''' <summary>Asks for a repaint, but not for what Customize sets while the chart is drawn.</summary>
        Friend Sub Changed()
            If Not painting Then Invalidate()
        End Sub

        Friend Function SeriesOf(area As ChartArea) As IEnumerable(Of Series)
            Dim firstName As String = If(ChartAreas.Count > 0, ChartAreas(0).Name, "")
            Return Series.Where(Function(s) s.Enabled AndAlso If(s.ChartArea = "", firstName, s.ChartArea) = area.Name)
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            painting = True
            Try
                BindIfPending()
                RaiseEvent Customize(Me, EventArgs.Empty)
            Finally
                painting = False
            End Try
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            drawn.Clear()
            Dim areas = ChartAreas.Where(Function(a) a.Visible).ToList()
            For i As Integer = 0 To areas.Count - 1
                ' Visible areas split the height into equal bands, and DrawArea uses fixed
                ' margins. InnerPlotPosition is ignored, unlike the real chart's layout.
                Dim slot As New RectangleF(0, CSng(i * Height / areas.Count), Width, CSng(Height / areas.Count))
                DrawArea(g, areas(i), slot)
            Next
            For Each legend In Legends.Where(Function(l) l.Enabled)
                DrawLegend(g, legend)
            Next
            RaiseEvent PostPaint(Me, New ChartPaintEventArgs(Me, g))
        End Sub

        ''' <summary>Shows the tooltip of the series point under the mouse, its #VALX and #VALY filled in.</summary>
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim near = drawn.Where(Function(d) Math.Abs(d.Item1.X - e.X) <= 5 AndAlso Math.Abs(d.Item1.Y - e.Y) <= 5).
                OrderBy(Function(d) Math.Abs(d.Item1.X - e.X) + Math.Abs(d.Item1.Y - e.Y)).FirstOrDefault()
            ' Only #VALX and #VALY, each with an optional {format}, are replaced. Other keywords
            ' the real chart fills in, such as #SERIESNAME, stay as literal text.
            Dim text As String = If(near Is Nothing, "", Regex.Replace(near.Item2.ToolTip, "#VAL([XY])(?:\{([^}]*)\})?",
                Function(m) If(m.Groups(1).Value = "X", near.Item3.XValue, near.Item3.YValues(0)).ToString(m.Groups(2).Value)))
            If text = hoverText Then Exit Sub
            hoverText = text
            If text = "" Then hoverTip.Hide(Me) Else hoverTip.Show(text, Me, e.X + 12, e.Y + 12)
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            hoverText = ""
            hoverTip.Hide(Me)
        End Sub

        Private Sub DrawArea(g As Graphics, area As ChartArea, slot As RectangleF)
            Dim box As New RectangleF(slot.X + 55, slot.Y + 35, Math.Max(10, slot.Width - 70), Math.Max(10, slot.Height - 75))
            area.PlotBox = box
            Using back As New SolidBrush(area.BackColor)
                g.FillRectangle(back, box)
            End Using
            For Each axis In {area.AxisX, area.AxisY}
                If Not axis.MajorGrid.Enabled Then Continue For
                Using pen As New Pen(axis.MajorGrid.LineColor, axis.MajorGrid.LineWidth)
                    For Each value In Steps(axis, If(axis.MajorGrid.Interval > 0, axis.MajorGrid.Interval, axis.ViewInterval))
                        Dim pixel = CSng(axis.ValueToPixelPosition(value))
                        If axis.IsVertical Then g.DrawLine(pen, box.Left, pixel, box.Right, pixel) Else g.DrawLine(pen, pixel, box.Top, pixel, box.Bottom)
                    Next
                End Using
            Next
            g.DrawRectangle(Pens.Black, box.X, box.Y, box.Width, box.Height)
            DrawAxisText(g, area.AxisX, box)
            DrawAxisText(g, area.AxisY, box)
            Dim state = g.Save()
            g.SetClip(box)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim stackBase As New Dictionary(Of Integer, Double)
            For Each s In SeriesOf(area).ToList()
                DrawSeries(g, area, s, stackBase)
            Next
            g.Restore(state)
        End Sub

        ''' <summary>The values at every step from the axis minimum that lie in the view.</summary>
        Private Shared Function Steps(axis As Axis, stepSize As Double) As IEnumerable(Of Double)
            Dim low As Double = axis.ScaleView.ViewMinimum, high As Double = axis.ScaleView.ViewMaximum
            If Not stepSize > 0 OrElse Not (high - low) / stepSize <= 500 Then Return {}
            Dim first As Double = Math.Ceiling((low - axis.Minimum) / stepSize - 0.000001)
            Dim last As Double = Math.Floor((high - axis.Minimum) / stepSize + 0.000001)
            Return Enumerable.Range(0, CInt(Math.Max(0, last - first + 1))).Select(Function(k) Math.Round(axis.Minimum + (first + k) * stepSize, 9))
        End Function

        ''' <summary>A label at each label interval (one that would overlap the last is left out), and the title.</summary>
        Private Sub DrawAxisText(g As Graphics, axis As Axis, box As RectangleF)
            Dim font As Font = axis.TitleFont
            Dim format As String = If(axis.LabelStyle.Format = "", "0.##", axis.LabelStyle.Format)
            Dim lastEdge As Single = Single.NaN
            Using brush As New SolidBrush(axis.LabelStyle.ForeColor), titleBrush As New SolidBrush(axis.TitleForeColor)
                For Each value In Steps(axis, If(axis.LabelStyle.Interval > 0, axis.LabelStyle.Interval, axis.ViewInterval))
                    Dim label As String = value.ToString(format)
                    Dim size As SizeF = g.MeasureString(label, font)
                    Dim pixel = CSng(axis.ValueToPixelPosition(value))
                    If Not Single.IsNaN(lastEdge) AndAlso Math.Abs(pixel - lastEdge) < If(axis.IsVertical, size.Height, size.Width + 4) Then Continue For
                    lastEdge = pixel
                    If axis.IsVertical Then
                        g.DrawString(label, font, brush, box.Left - 3 - size.Width, pixel - size.Height / 2)
                    Else
                        g.DrawString(label, font, brush, pixel - size.Width / 2, box.Bottom + 2)
                    End If
                Next
                If axis.IsVertical Then
                    Dim state = g.Save()
                    g.TranslateTransform(box.Left - 52, box.Top + box.Height / 2)
                    g.RotateTransform(-90)
                    g.DrawString(axis.Title, font, titleBrush, -g.MeasureString(axis.Title, font).Width / 2, 0)
                    g.Restore(state)
                Else
                    g.DrawString(axis.Title, font, titleBrush, box.Left, box.Bottom + 18)
                End If
            End Using
        End Sub

        ''' <summary>One entry for each enabled series shown in the legend: its line, marker and text.</summary>
        Private Sub DrawLegend(g As Graphics, legend As Legend)
            Dim p As ElementPosition = legend.Position
            ' Docking, Alignment, LegendStyle and DockedToChartArea are stored but never used. An
            ' auto-positioned legend fills the bottom 15% of the control, whereas a real legend
            ' docks at the right by default.
            Dim box As RectangleF = If(p.Auto, New RectangleF(0, Height * 0.85F, Width, Height * 0.15F),
                New RectangleF(p.X * Width / 100, p.Y * Height / 100, p.Width * Width / 100, p.Height * Height / 100))
            If Not legend.BackColor.IsEmpty Then
                Using back As New SolidBrush(legend.BackColor)
                    g.FillRectangle(back, box)
                End Using
            End If
            Dim font As Font = If(legend.Font, Me.Font)
            Dim entries = Series.Where(Function(s) s.Enabled AndAlso s.IsVisibleInLegend).ToList()
            If legend.LegendItemOrder = LegendItemOrder.ReversedSeriesOrder Then entries.Reverse()
            Dim names = entries.Select(Function(s) If(s.LegendText = "", s.Name, s.LegendText)).ToList()
            Dim rowHeight As Single = font.GetHeight(g) + 2
            Dim rows As Integer = Math.Max(1, CInt(Math.Floor(box.Height / rowHeight)))
            Dim columnWidth As Single = names.Select(Function(n) g.MeasureString(n, font).Width).DefaultIfEmpty(0).Max() + 30 + legend.ItemColumnSpacing
            For i As Integer = 0 To entries.Count - 1
                Dim x As Single = box.X + (i \ rows) * columnWidth, y As Single = box.Y + (i Mod rows) * rowHeight + rowHeight / 2
                Dim colour As Color = If(entries(i).Color.IsEmpty, Color.SteelBlue, entries(i).Color)
                Using pen As New Pen(colour, Math.Max(1, entries(i).BorderWidth))
                    g.DrawLine(pen, x + 2, y, x + 24, y)
                End Using
                If entries(i).MarkerStyle <> MarkerStyle.None Then DrawMarker(g, entries(i), colour, New PointF(x + 13, y))
                g.DrawString(names(i), font, Brushes.Black, x + 28, y - rowHeight / 2)
            Next
        End Sub

        Private Shared Sub DrawMarker(g As Graphics, s As Series, colour As Color, c As PointF)
            Dim size As Single = Math.Max(2, s.MarkerSize)
            Dim mark As New RectangleF(c.X - size / 2, c.Y - size / 2, size, size)
            Using fill As New SolidBrush(If(s.MarkerColor.IsEmpty, colour, s.MarkerColor))
                ' Circles are drawn as circles, but every other marker style is drawn as a filled
                ' square here.
                If s.MarkerStyle = MarkerStyle.Circle Then g.FillEllipse(fill, mark) Else g.FillRectangle(fill, mark)
            End Using
        End Sub

        Private Sub DrawSeries(g As Graphics, area As ChartArea, s As Series, stackBase As Dictionary(Of Integer, Double))
            Dim colour As Color = If(s.Color.IsEmpty, Color.SteelBlue, s.Color)
            If s.IsHorizontal AndAlso Not s.BorderColor.IsEmpty AndAlso colour = Color.White Then colour = s.BorderColor
            Dim toPixel = Function(x As Double, y As Double) As PointF
                              Dim px = CSng(area.AxisX.ValueToPixelPosition(x)), py = CSng(area.AxisY.ValueToPixelPosition(y))
                              Return If(area.IsHorizontal, New PointF(py, px), New PointF(px, py))
                          End Function
            Using pen As New Pen(colour, Math.Max(1, s.BorderWidth))
                ' Only Dash and Dot change the pen. DashDot and DashDotDot are drawn solid here,
                ' unlike the real chart.
                If s.BorderDashStyle = ChartDashStyle.Dash Then pen.DashStyle = DashStyle.Dash
                If s.BorderDashStyle = ChartDashStyle.Dot Then pen.DashStyle = DashStyle.Dot
                Dim points = s.Points.Where(Function(p) p.YValues(0) < 1.0E+300 AndAlso p.XValue < 1.0E+300).ToList()
                If s.IsHorizontal Then
                    ' A bar runs from its base (zero, or the top of the bars stacked below it) to its value.
                    For i As Integer = 0 To points.Count - 1
                        Dim start As Double = 0
                        If s.ChartType <> SeriesChartType.Bar Then stackBase.TryGetValue(i, start)
                        Dim finish As Double = start + points(i).YValues(0)
                        If s.ChartType <> SeriesChartType.Bar Then stackBase(i) = finish
                        ' Each bar is drawn as a single line of the series' border width, not as
                        ' the filled rectangle the real chart draws.
                        Using barPen As New Pen(If(points(i).Color.IsEmpty, colour, points(i).Color), pen.Width)
                            g.DrawLine(barPen, toPixel(points(i).XValue, start), toPixel(points(i).XValue, finish))
                        End Using
                        If s.ToolTip <> "" Then drawn.Add(Tuple.Create(toPixel(points(i).XValue, finish), s, points(i)))
                    Next
                Else
                    ' Every type other than the bar types and Point is drawn as one straight
                    ' polyline through the points. So Column, Area, Spline and StepLine do not
                    ' look as they would in the real chart.
                    If s.ChartType <> SeriesChartType.Point AndAlso points.Count > 1 Then g.DrawLines(pen, points.Select(Function(p) toPixel(p.XValue, p.YValues(0))).ToArray())
                    If s.ToolTip <> "" Then drawn.AddRange(points.Select(Function(p) Tuple.Create(toPixel(p.XValue, p.YValues(0)), s, p)).Where(Function(d) area.PlotBox.Contains(d.Item1)))
                End If
                If s.MarkerStyle <> MarkerStyle.None OrElse s.ChartType = SeriesChartType.Point Then
                    For i As Integer = 0 To points.Count - 1 Step Math.Max(1, s.MarkerStep)
                        DrawMarker(g, s, colour, toPixel(points(i).XValue, points(i).YValues(0)))
                    Next
                End If
            End Using
        End Sub
    End Class

End Namespace
