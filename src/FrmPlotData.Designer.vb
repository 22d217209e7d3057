<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPlotData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPlotData))
        Dim ChartArea18 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend17 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series37 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series38 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series39 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series40 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea19 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend18 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series41 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series42 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series43 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(20.0R, 0.0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(8.0R, 0.0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0.0R, 0.0R)
        Dim Series44 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series45 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series46 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea20 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend19 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series47 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series48 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series49 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series50 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea21 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend20 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series51 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series52 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series53 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series54 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea22 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend21 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series55 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series56 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series57 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series58 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblGroundSurfValue = New System.Windows.Forms.Label()
        Me.LblGroundSurf = New System.Windows.Forms.Label()
        Me.LblChannelScourValue = New System.Windows.Forms.Label()
        Me.LblWaterTableValue = New System.Windows.Forms.Label()
        Me.LblWaterTable = New System.Windows.Forms.Label()
        Me.LblBridgeScour = New System.Windows.Forms.Label()
        Me.BtnInput = New System.Windows.Forms.Button()
        Me.Text6 = New System.Windows.Forms.TextBox()
        Me.Text7 = New System.Windows.Forms.TextBox()
        Me.Text8 = New System.Windows.Forms.TextBox()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.cboClassification = New System.Windows.Forms.ComboBox()
        Me.btnToggle = New System.Windows.Forms.Button()
        Me.btnZoom = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnProjectInfo = New System.Windows.Forms.Button()
        Me.txtZhang = New System.Windows.Forms.TextBox()
        Me.LblSilt = New System.Windows.Forms.Label()
        Me.LblSand = New System.Windows.Forms.Label()
        Me.LblClay = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(1450, 364)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(255, 128)
        Me.Label4.TabIndex = 279
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.Visible = False
        '
        'LblGroundSurfValue
        '
        Me.LblGroundSurfValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroundSurfValue.ForeColor = System.Drawing.Color.Black
        Me.LblGroundSurfValue.Location = New System.Drawing.Point(291, 820)
        Me.LblGroundSurfValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGroundSurfValue.Name = "LblGroundSurfValue"
        Me.LblGroundSurfValue.Size = New System.Drawing.Size(75, 49)
        Me.LblGroundSurfValue.TabIndex = 278
        Me.LblGroundSurfValue.Text = "10 Elevation (ft.)"
        Me.LblGroundSurfValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblGroundSurf
        '
        Me.LblGroundSurf.AutoSize = True
        Me.LblGroundSurf.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LblGroundSurf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblGroundSurf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroundSurf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGroundSurf.Location = New System.Drawing.Point(0, 819)
        Me.LblGroundSurf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGroundSurf.Name = "LblGroundSurf"
        Me.LblGroundSurf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblGroundSurf.Size = New System.Drawing.Size(276, 17)
        Me.LblGroundSurf.TabIndex = 277
        Me.LblGroundSurf.Text = "Ground Surface Elevation (black dot line):"
        '
        'LblChannelScourValue
        '
        Me.LblChannelScourValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChannelScourValue.ForeColor = System.Drawing.Color.Brown
        Me.LblChannelScourValue.Location = New System.Drawing.Point(979, 819)
        Me.LblChannelScourValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblChannelScourValue.Name = "LblChannelScourValue"
        Me.LblChannelScourValue.Size = New System.Drawing.Size(75, 50)
        Me.LblChannelScourValue.TabIndex = 276
        Me.LblChannelScourValue.Text = "Label4"
        Me.LblChannelScourValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblWaterTableValue
        '
        Me.LblWaterTableValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaterTableValue.ForeColor = System.Drawing.Color.Blue
        Me.LblWaterTableValue.Location = New System.Drawing.Point(622, 819)
        Me.LblWaterTableValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblWaterTableValue.Name = "LblWaterTableValue"
        Me.LblWaterTableValue.Size = New System.Drawing.Size(75, 50)
        Me.LblWaterTableValue.TabIndex = 275
        Me.LblWaterTableValue.Text = "Label4"
        Me.LblWaterTableValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblWaterTable
        '
        Me.LblWaterTable.AutoSize = True
        Me.LblWaterTable.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LblWaterTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaterTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWaterTable.Location = New System.Drawing.Point(362, 818)
        Me.LblWaterTable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblWaterTable.Name = "LblWaterTable"
        Me.LblWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWaterTable.Size = New System.Drawing.Size(243, 17)
        Me.LblWaterTable.TabIndex = 274
        Me.LblWaterTable.Text = "Water Table Elevation (blue dot line):"
        '
        'LblBridgeScour
        '
        Me.LblBridgeScour.AutoSize = True
        Me.LblBridgeScour.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.LblBridgeScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblBridgeScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBridgeScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBridgeScour.Location = New System.Drawing.Point(691, 816)
        Me.LblBridgeScour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBridgeScour.Name = "LblBridgeScour"
        Me.LblBridgeScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBridgeScour.Size = New System.Drawing.Size(276, 17)
        Me.LblBridgeScour.TabIndex = 273
        Me.LblBridgeScour.Text = "Channel Scour Elevation (brown dot line):"
        '
        'BtnInput
        '
        Me.BtnInput.Location = New System.Drawing.Point(4, 4)
        Me.BtnInput.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnInput.Name = "BtnInput"
        Me.BtnInput.Size = New System.Drawing.Size(164, 38)
        Me.BtnInput.TabIndex = 270
        Me.BtnInput.Text = "Back to Data Input"
        Me.BtnInput.UseVisualStyleBackColor = True
        '
        'Text6
        '
        Me.Text6.AcceptsReturn = True
        Me.Text6.BackColor = System.Drawing.Color.LightGray
        Me.Text6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(1299, 814)
        Me.Text6.Margin = New System.Windows.Forms.Padding(4)
        Me.Text6.MaxLength = 0
        Me.Text6.Multiline = True
        Me.Text6.Name = "Text6"
        Me.Text6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text6.Size = New System.Drawing.Size(219, 55)
        Me.Text6.TabIndex = 257
        Me.Text6.TabStop = False
        Me.Text6.Text = "1.  Sensitive Fine Grained" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.  Clay- Organic Soil" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.  Clay to Silty Clay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Text7
        '
        Me.Text7.AcceptsReturn = True
        Me.Text7.BackColor = System.Drawing.Color.LightGray
        Me.Text7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(1299, 869)
        Me.Text7.Margin = New System.Windows.Forms.Padding(4)
        Me.Text7.MaxLength = 0
        Me.Text7.Multiline = True
        Me.Text7.Name = "Text7"
        Me.Text7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text7.Size = New System.Drawing.Size(212, 55)
        Me.Text7.TabIndex = 258
        Me.Text7.TabStop = False
        Me.Text7.Text = "4.  Clayey Silt to Silty Clay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5.  Silty Sand to Sandy Silt" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6.  Clean Sands to Silty Sands" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Text8
        '
        Me.Text8.AcceptsReturn = True
        Me.Text8.BackColor = System.Drawing.Color.LightGray
        Me.Text8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(1299, 925)
        Me.Text8.Margin = New System.Windows.Forms.Padding(4)
        Me.Text8.MaxLength = 0
        Me.Text8.Multiline = True
        Me.Text8.Name = "Text8"
        Me.Text8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text8.Size = New System.Drawing.Size(219, 55)
        Me.Text8.TabIndex = 259
        Me.Text8.TabStop = False
        Me.Text8.Text = "7. Dense Sand to Gravelly Sand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8. Stiff Sand to Clayey Sand" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9. Stiff Fine-Grained" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.Transparent
        Me.Line9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line9.Location = New System.Drawing.Point(1518, 965)
        Me.Line9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(34, 12)
        Me.Line9.TabIndex = 260
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.Transparent
        Me.Line8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line8.Location = New System.Drawing.Point(1518, 946)
        Me.Line8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(34, 12)
        Me.Line8.TabIndex = 261
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line7.Location = New System.Drawing.Point(1518, 928)
        Me.Line7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(34, 12)
        Me.Line7.TabIndex = 262
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line6.Location = New System.Drawing.Point(1518, 909)
        Me.Line6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(34, 12)
        Me.Line6.TabIndex = 263
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line5.Location = New System.Drawing.Point(1518, 890)
        Me.Line5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(34, 12)
        Me.Line5.TabIndex = 264
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line4.Location = New System.Drawing.Point(1518, 871)
        Me.Line4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(34, 12)
        Me.Line4.TabIndex = 265
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line1.Location = New System.Drawing.Point(1518, 819)
        Me.Line1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(34, 12)
        Me.Line1.TabIndex = 266
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line2.Location = New System.Drawing.Point(1518, 838)
        Me.Line2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(34, 12)
        Me.Line2.TabIndex = 267
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line3.Location = New System.Drawing.Point(1518, 856)
        Me.Line3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(34, 12)
        Me.Line3.TabIndex = 268
        '
        'Chart5
        '
        Me.Chart5.BackColor = System.Drawing.Color.LightGray
        ChartArea18.AxisX.Interval = 5.0R
        ChartArea18.AxisX.IsReversed = True
        ChartArea18.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea18.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea18.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea18.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea18.AxisX.MajorGrid.Enabled = False
        ChartArea18.AxisX.Minimum = 0.0R
        ChartArea18.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea18.AxisY.MajorGrid.Enabled = False
        ChartArea18.BackColor = System.Drawing.Color.White
        ChartArea18.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea18.CursorX.LineWidth = 0
        ChartArea18.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea18.CursorY.LineWidth = 0
        ChartArea18.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea18)
        Legend17.Alignment = System.Drawing.StringAlignment.Center
        Legend17.DockedToChartArea = "ChartArea1"
        Legend17.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend17.Enabled = False
        Legend17.IsDockedInsideChartArea = False
        Legend17.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend17.Name = "Legend2"
        Me.Chart5.Legends.Add(Legend17)
        Me.Chart5.Location = New System.Drawing.Point(1271, 55)
        Me.Chart5.Margin = New System.Windows.Forms.Padding(4)
        Me.Chart5.Name = "Chart5"
        Series37.ChartArea = "ChartArea1"
        Series37.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series37.Color = System.Drawing.Color.Fuchsia
        Series37.CustomProperties = "DrawSideBySide=False, PixelPointWidth=3"
        Series37.Font = New System.Drawing.Font("Arial", 10.0!)
        Series37.Legend = "Legend2"
        Series37.MarkerBorderColor = System.Drawing.Color.Transparent
        Series37.MarkerBorderWidth = 0
        Series37.MarkerSize = 2
        Series37.Name = "Soil"
        Series38.BorderColor = System.Drawing.Color.Black
        Series38.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series38.BorderWidth = 2
        Series38.ChartArea = "ChartArea1"
        Series38.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series38.Color = System.Drawing.Color.White
        Series38.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series38.Legend = "Legend2"
        Series38.Name = "GroundSurface"
        Series38.ShadowColor = System.Drawing.Color.Transparent
        Series39.BorderColor = System.Drawing.Color.Blue
        Series39.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series39.BorderWidth = 2
        Series39.ChartArea = "ChartArea1"
        Series39.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series39.Color = System.Drawing.Color.White
        Series39.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series39.Legend = "Legend2"
        Series39.Name = "Water"
        Series39.ShadowColor = System.Drawing.Color.Transparent
        Series40.BorderColor = System.Drawing.Color.Brown
        Series40.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series40.BorderWidth = 2
        Series40.ChartArea = "ChartArea1"
        Series40.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series40.Color = System.Drawing.Color.White
        Series40.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series40.Legend = "Legend2"
        Series40.Name = "BridgeScour"
        Series40.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart5.Series.Add(Series37)
        Me.Chart5.Series.Add(Series38)
        Me.Chart5.Series.Add(Series39)
        Me.Chart5.Series.Add(Series40)
        Me.Chart5.Size = New System.Drawing.Size(312, 756)
        Me.Chart5.TabIndex = 255
        Me.Chart5.Text = "Chart5"
        '
        'Chart4
        '
        Me.Chart4.BackColor = System.Drawing.Color.LightGray
        ChartArea19.AxisX.Interval = 5.0R
        ChartArea19.AxisX.IsReversed = True
        ChartArea19.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea19.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea19.AxisX.MajorGrid.Enabled = False
        ChartArea19.AxisX.Maximum = 50.0R
        ChartArea19.AxisX.Minimum = 0.0R
        ChartArea19.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea19.AxisY.MajorGrid.Enabled = False
        ChartArea19.BackColor = System.Drawing.Color.White
        ChartArea19.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea19.CursorX.LineWidth = 0
        ChartArea19.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea19.CursorY.LineWidth = 0
        ChartArea19.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea19)
        Legend18.Alignment = System.Drawing.StringAlignment.Center
        Legend18.DockedToChartArea = "ChartArea1"
        Legend18.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend18.Enabled = False
        Legend18.IsDockedInsideChartArea = False
        Legend18.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend18.Name = "Legend2"
        Me.Chart4.Legends.Add(Legend18)
        Me.Chart4.Location = New System.Drawing.Point(1001, 55)
        Me.Chart4.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart4.Name = "Chart4"
        Series41.ChartArea = "ChartArea1"
        Series41.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series41.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Series41.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series41.Font = New System.Drawing.Font("Arial", 10.0!)
        Series41.Legend = "Legend2"
        Series41.MarkerBorderColor = System.Drawing.Color.Transparent
        Series41.MarkerBorderWidth = 0
        Series41.Name = "Sand"
        Series41.ShadowColor = System.Drawing.Color.Transparent
        Series42.ChartArea = "ChartArea1"
        Series42.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series42.Color = System.Drawing.Color.Gray
        Series42.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series42.Font = New System.Drawing.Font("Arial", 10.0!)
        Series42.Legend = "Legend2"
        Series42.Name = "Silt"
        Series42.ShadowColor = System.Drawing.Color.Transparent
        Series43.ChartArea = "ChartArea1"
        Series43.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series43.Color = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Series43.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series43.Font = New System.Drawing.Font("Arial", 10.0!)
        Series43.Legend = "Legend2"
        Series43.Name = "Clay"
        Series43.Points.Add(DataPoint1)
        Series43.Points.Add(DataPoint2)
        Series43.Points.Add(DataPoint3)
        Series43.ShadowColor = System.Drawing.Color.Transparent
        Series44.BorderColor = System.Drawing.Color.Black
        Series44.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series44.BorderWidth = 2
        Series44.ChartArea = "ChartArea1"
        Series44.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series44.Color = System.Drawing.Color.Black
        Series44.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series44.Legend = "Legend2"
        Series44.Name = "GroundSurface"
        Series44.ShadowColor = System.Drawing.Color.White
        Series44.ShadowOffset = 2
        Series45.BorderColor = System.Drawing.Color.Blue
        Series45.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series45.BorderWidth = 2
        Series45.ChartArea = "ChartArea1"
        Series45.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series45.Color = System.Drawing.Color.White
        Series45.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series45.Legend = "Legend2"
        Series45.Name = "Water"
        Series45.ShadowColor = System.Drawing.Color.White
        Series46.BorderColor = System.Drawing.Color.Brown
        Series46.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series46.BorderWidth = 2
        Series46.ChartArea = "ChartArea1"
        Series46.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series46.Color = System.Drawing.Color.White
        Series46.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series46.Legend = "Legend2"
        Series46.Name = "BridgeScour"
        Series46.ShadowColor = System.Drawing.Color.White
        Me.Chart4.Series.Add(Series41)
        Me.Chart4.Series.Add(Series42)
        Me.Chart4.Series.Add(Series43)
        Me.Chart4.Series.Add(Series44)
        Me.Chart4.Series.Add(Series45)
        Me.Chart4.Series.Add(Series46)
        Me.Chart4.Size = New System.Drawing.Size(312, 756)
        Me.Chart4.TabIndex = 254
        Me.Chart4.Text = "Chart4"
        '
        'Chart3
        '
        Me.Chart3.BackColor = System.Drawing.Color.LightGray
        Me.Chart3.BorderlineColor = System.Drawing.Color.LightGray
        ChartArea20.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea20.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea20.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea20.AxisX.LabelStyle.Format = "#.#"
        ChartArea20.AxisX.LabelStyle.Interval = 0.0R
        ChartArea20.AxisX.MajorGrid.Interval = 0.0R
        ChartArea20.AxisY.IsReversed = True
        ChartArea20.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea20.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea20.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea20.CursorX.LineWidth = 0
        ChartArea20.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea20.CursorY.LineWidth = 0
        ChartArea20.Name = "ChartArea1"
        Me.Chart3.ChartAreas.Add(ChartArea20)
        Legend19.Enabled = False
        Legend19.Name = "Legend1"
        Me.Chart3.Legends.Add(Legend19)
        Me.Chart3.Location = New System.Drawing.Point(660, 55)
        Me.Chart3.Margin = New System.Windows.Forms.Padding(4)
        Me.Chart3.Name = "Chart3"
        Series47.ChartArea = "ChartArea1"
        Series47.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series47.Color = System.Drawing.Color.Red
        Series47.Font = New System.Drawing.Font("Arial", 10.0!)
        Series47.LabelFormat = "#VALX{N2}"
        Series47.Legend = "Legend1"
        Series47.Name = "Ratio"
        Series48.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series48.BorderWidth = 2
        Series48.ChartArea = "ChartArea1"
        Series48.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series48.Color = System.Drawing.Color.Brown
        Series48.Legend = "Legend1"
        Series48.Name = "Scour"
        Series48.ShadowColor = System.Drawing.Color.Transparent
        Series49.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series49.BorderWidth = 2
        Series49.ChartArea = "ChartArea1"
        Series49.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series49.Color = System.Drawing.Color.Blue
        Series49.Legend = "Legend1"
        Series49.Name = "Water Table"
        Series49.ShadowColor = System.Drawing.Color.Transparent
        Series50.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series50.BorderWidth = 2
        Series50.ChartArea = "ChartArea1"
        Series50.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series50.Color = System.Drawing.Color.Black
        Series50.Legend = "Legend1"
        Series50.Name = "Ground Surface"
        Series50.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart3.Series.Add(Series47)
        Me.Chart3.Series.Add(Series48)
        Me.Chart3.Series.Add(Series49)
        Me.Chart3.Series.Add(Series50)
        Me.Chart3.Size = New System.Drawing.Size(375, 756)
        Me.Chart3.TabIndex = 253
        Me.Chart3.Text = "Chart4"
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.LightGray
        Me.Chart2.BorderlineColor = System.Drawing.Color.LightGray
        ChartArea21.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea21.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea21.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea21.AxisY.IsReversed = True
        ChartArea21.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea21.AxisY.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea21.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea21.CursorX.LineWidth = 0
        ChartArea21.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea21.CursorY.LineWidth = 0
        ChartArea21.Name = "ChartArea1"
        Me.Chart2.ChartAreas.Add(ChartArea21)
        Legend20.Enabled = False
        Legend20.Name = "Legend1"
        Me.Chart2.Legends.Add(Legend20)
        Me.Chart2.Location = New System.Drawing.Point(332, 55)
        Me.Chart2.Margin = New System.Windows.Forms.Padding(4)
        Me.Chart2.Name = "Chart2"
        Series51.ChartArea = "ChartArea1"
        Series51.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series51.Color = System.Drawing.Color.Green
        Series51.Font = New System.Drawing.Font("Arial", 10.0!)
        Series51.Legend = "Legend1"
        Series51.Name = "Side Resistance"
        Series52.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series52.BorderWidth = 2
        Series52.ChartArea = "ChartArea1"
        Series52.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series52.Color = System.Drawing.Color.Brown
        Series52.Legend = "Legend1"
        Series52.Name = "Scour"
        Series52.ShadowColor = System.Drawing.Color.Transparent
        Series53.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series53.BorderWidth = 2
        Series53.ChartArea = "ChartArea1"
        Series53.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series53.Color = System.Drawing.Color.Blue
        Series53.Legend = "Legend1"
        Series53.Name = "Water table"
        Series53.ShadowColor = System.Drawing.Color.Transparent
        Series54.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series54.BorderWidth = 2
        Series54.ChartArea = "ChartArea1"
        Series54.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series54.Color = System.Drawing.Color.Black
        Series54.Legend = "Legend1"
        Series54.Name = "Ground Surface"
        Series54.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart2.Series.Add(Series51)
        Me.Chart2.Series.Add(Series52)
        Me.Chart2.Series.Add(Series53)
        Me.Chart2.Series.Add(Series54)
        Me.Chart2.Size = New System.Drawing.Size(375, 756)
        Me.Chart2.TabIndex = 252
        Me.Chart2.Text = "Chart2"
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.LightGray
        Me.Chart1.BorderlineColor = System.Drawing.Color.LightGray
        ChartArea22.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea22.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea22.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea22.AxisY.IsReversed = True
        ChartArea22.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea22.CursorX.LineColor = System.Drawing.Color.White
        ChartArea22.CursorX.LineWidth = 0
        ChartArea22.CursorY.LineColor = System.Drawing.Color.White
        ChartArea22.CursorY.LineWidth = 0
        ChartArea22.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea22)
        Legend21.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend21.Enabled = False
        Legend21.IsDockedInsideChartArea = False
        Legend21.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend21)
        Me.Chart1.Location = New System.Drawing.Point(5, 55)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(4)
        Me.Chart1.Name = "Chart1"
        Series55.ChartArea = "ChartArea1"
        Series55.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series55.Color = System.Drawing.Color.Navy
        Series55.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series55.Legend = "Legend1"
        Series55.Name = "Tip Resistance"
        Series55.ShadowColor = System.Drawing.Color.Transparent
        Series56.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series56.BorderWidth = 2
        Series56.ChartArea = "ChartArea1"
        Series56.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series56.Color = System.Drawing.Color.Brown
        Series56.Legend = "Legend1"
        Series56.Name = "Scour"
        Series56.ShadowColor = System.Drawing.Color.Transparent
        Series57.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series57.BorderWidth = 2
        Series57.ChartArea = "ChartArea1"
        Series57.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series57.Color = System.Drawing.Color.Blue
        Series57.Legend = "Legend1"
        Series57.Name = "Water Table"
        Series57.ShadowColor = System.Drawing.Color.Transparent
        Series58.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series58.BorderWidth = 2
        Series58.ChartArea = "ChartArea1"
        Series58.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series58.Color = System.Drawing.Color.Black
        Series58.Legend = "Legend1"
        Series58.Name = "Ground Surface"
        Series58.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart1.Series.Add(Series55)
        Me.Chart1.Series.Add(Series56)
        Me.Chart1.Series.Add(Series57)
        Me.Chart1.Series.Add(Series58)
        Me.Chart1.Size = New System.Drawing.Size(375, 756)
        Me.Chart1.TabIndex = 251
        Me.Chart1.Text = "Chart1"
        '
        'cboClassification
        '
        Me.cboClassification.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cboClassification.FormattingEnabled = True
        Me.cboClassification.Location = New System.Drawing.Point(1204, 15)
        Me.cboClassification.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.Size = New System.Drawing.Size(362, 24)
        Me.cboClassification.TabIndex = 250
        Me.cboClassification.Text = "Select Soil Classification to move to Design Pile screen"
        Me.cboClassification.Visible = False
        '
        'btnToggle
        '
        Me.btnToggle.Location = New System.Drawing.Point(855, 4)
        Me.btnToggle.Margin = New System.Windows.Forms.Padding(4)
        Me.btnToggle.Name = "btnToggle"
        Me.btnToggle.Size = New System.Drawing.Size(164, 38)
        Me.btnToggle.TabIndex = 249
        Me.btnToggle.Text = "Toggle Depth/Elevation"
        Me.btnToggle.UseVisualStyleBackColor = True
        '
        'btnZoom
        '
        Me.btnZoom.Location = New System.Drawing.Point(671, 4)
        Me.btnZoom.Margin = New System.Windows.Forms.Padding(4)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(164, 38)
        Me.btnZoom.TabIndex = 248
        Me.btnZoom.Text = "Zoom All"
        Me.btnZoom.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(340, 4)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(323, 40)
        Me.Label2.TabIndex = 247
        Me.Label2.Text = "Right click in each line chart to zoom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hover over graph line to s" &
    "ee values"
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Location = New System.Drawing.Point(1599, 5)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 40)
        Me.Button1.TabIndex = 246
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnProjectInfo
        '
        Me.btnProjectInfo.Location = New System.Drawing.Point(175, 4)
        Me.btnProjectInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnProjectInfo.Name = "btnProjectInfo"
        Me.btnProjectInfo.Size = New System.Drawing.Size(164, 38)
        Me.btnProjectInfo.TabIndex = 282
        Me.btnProjectInfo.Text = "Project Information"
        Me.btnProjectInfo.UseVisualStyleBackColor = True
        '
        'txtZhang
        '
        Me.txtZhang.AcceptsReturn = True
        Me.txtZhang.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.txtZhang.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZhang.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZhang.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZhang.ForeColor = System.Drawing.Color.Black
        Me.txtZhang.Location = New System.Drawing.Point(1051, 841)
        Me.txtZhang.Margin = New System.Windows.Forms.Padding(4)
        Me.txtZhang.MaxLength = 0
        Me.txtZhang.Multiline = True
        Me.txtZhang.Name = "txtZhang"
        Me.txtZhang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZhang.Size = New System.Drawing.Size(240, 24)
        Me.txtZhang.TabIndex = 283
        Me.txtZhang.TabStop = False
        Me.txtZhang.Text = "Sandy           Slity           Clayey"
        '
        'LblSilt
        '
        Me.LblSilt.BackColor = System.Drawing.Color.Gray
        Me.LblSilt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSilt.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.LblSilt.Location = New System.Drawing.Point(1171, 845)
        Me.LblSilt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSilt.Name = "LblSilt"
        Me.LblSilt.Size = New System.Drawing.Size(34, 12)
        Me.LblSilt.TabIndex = 284
        '
        'LblSand
        '
        Me.LblSand.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSand.Location = New System.Drawing.Point(1100, 845)
        Me.LblSand.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSand.Name = "LblSand"
        Me.LblSand.Size = New System.Drawing.Size(33, 11)
        Me.LblSand.TabIndex = 285
        '
        'LblClay
        '
        Me.LblClay.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblClay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblClay.Location = New System.Drawing.Point(1257, 846)
        Me.LblClay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblClay.Name = "LblClay"
        Me.LblClay.Size = New System.Drawing.Size(34, 12)
        Me.LblClay.TabIndex = 286
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(1286, 6)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(164, 38)
        Me.btnNext.TabIndex = 287
        Me.btnNext.Text = "Proceed to Pile Design"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1087, 821)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 16)
        Me.Label1.TabIndex = 288
        Me.Label1.Text = "Probability of Soil Behavior"
        '
        'FrmPlotData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.ClientSize = New System.Drawing.Size(1735, 1016)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblSilt)
        Me.Controls.Add(Me.LblSand)
        Me.Controls.Add(Me.LblClay)
        Me.Controls.Add(Me.btnProjectInfo)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.LblGroundSurf)
        Me.Controls.Add(Me.LblWaterTable)
        Me.Controls.Add(Me.LblBridgeScour)
        Me.Controls.Add(Me.BtnInput)
        Me.Controls.Add(Me.Text6)
        Me.Controls.Add(Me.Text7)
        Me.Controls.Add(Me.Text8)
        Me.Controls.Add(Me.Line9)
        Me.Controls.Add(Me.Line8)
        Me.Controls.Add(Me.Line7)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.cboClassification)
        Me.Controls.Add(Me.btnToggle)
        Me.Controls.Add(Me.btnZoom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart3)
        Me.Controls.Add(Me.Chart4)
        Me.Controls.Add(Me.Chart5)
        Me.Controls.Add(Me.txtZhang)
        Me.Controls.Add(Me.LblGroundSurfValue)
        Me.Controls.Add(Me.LblWaterTableValue)
        Me.Controls.Add(Me.LblChannelScourValue)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmPlotData"
        Me.Text = "LPD-CPT: Plot CPT Data"
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblGroundSurfValue As System.Windows.Forms.Label
    Public WithEvents LblGroundSurf As Label
    Friend WithEvents LblChannelScourValue As Label
    Friend WithEvents LblWaterTableValue As Label
    Public WithEvents LblWaterTable As Label
    Public WithEvents LblBridgeScour As Label
    Friend WithEvents BtnInput As Button
    Public WithEvents Text6 As TextBox
    Public WithEvents Text7 As TextBox
    Public WithEvents Text8 As TextBox
    Public WithEvents Line9 As Label
    Public WithEvents Line8 As Label
    Public WithEvents Line7 As Label
    Public WithEvents Line6 As Label
    Public WithEvents Line5 As Label
    Public WithEvents Line4 As Label
    Public WithEvents Line1 As Label
    Public WithEvents Line2 As Label
    Public WithEvents Line3 As Label
    Friend WithEvents Chart5 As DataVisualization.Charting.Chart
    Friend WithEvents Chart4 As DataVisualization.Charting.Chart
    Friend WithEvents Chart3 As DataVisualization.Charting.Chart
    Friend WithEvents Chart2 As DataVisualization.Charting.Chart
    Friend WithEvents Chart1 As DataVisualization.Charting.Chart
    Friend WithEvents cboClassification As ComboBox
    Friend WithEvents btnToggle As Button
    Friend WithEvents btnZoom As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents btnProjectInfo As Button
    Public WithEvents txtZhang As TextBox
    Public WithEvents LblSilt As Label
    Public WithEvents LblSand As Label
    Public WithEvents LblClay As Label
    Friend WithEvents btnNext As Button
    Friend WithEvents Label1 As Label
End Class
