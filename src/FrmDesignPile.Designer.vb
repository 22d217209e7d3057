Partial Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDesignPile))
        Dim ChartArea7 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend7 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series15 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataPoint1 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(20.0R, 0R)
        Dim DataPoint2 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(8.0R, 0R)
        Dim DataPoint3 As System.Windows.Forms.DataVisualization.Charting.DataPoint = New System.Windows.Forms.DataVisualization.Charting.DataPoint(0R, 0R)
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series6 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series7 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series8 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series9 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series11 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series12 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series13 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series15b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series17b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series18b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series19b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series20b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series22b As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series23 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series30 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series31 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series14a As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series16a As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series4a As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.txtPileLengthforCapacity = New System.Windows.Forms.TextBox()
        Me.TxtScourOverburden = New System.Windows.Forms.TextBox()
        Me.LblDesign = New System.Windows.Forms.Label()
        Me.TxtDesign = New System.Windows.Forms.TextBox()
        Me.txtPileLengthforScour = New System.Windows.Forms.TextBox()
        Me.LblPileLengthScour = New System.Windows.Forms.Label()
        Me.LblPileLengthCapacity = New System.Windows.Forms.Label()
        Me.LblScourOverburden = New System.Windows.Forms.Label()
        Me.TxtUltimate = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtNobore = New System.Windows.Forms.TextBox()
        Me.TxtPrebore = New System.Windows.Forms.TextBox()
        Me.lblPrebore = New System.Windows.Forms.Label()
        Me.lblNobore = New System.Windows.Forms.Label()
        Me.LblUltimate = New System.Windows.Forms.Label()
        Me.TxtTipElev = New System.Windows.Forms.TextBox()
        Me.LblTipElev = New System.Windows.Forms.Label()
        Me.TxtPenetrationDatum = New System.Windows.Forms.TextBox()
        Me.LblPenetrationDatum = New System.Windows.Forms.Label()
        Me.TxtGrade = New System.Windows.Forms.TextBox()
        Me.LblGrade = New System.Windows.Forms.Label()
        Me.TxtCutoff = New System.Windows.Forms.TextBox()
        Me.LblCutoff = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtMinScourPenetration = New System.Windows.Forms.TextBox()
        Me.TxtPileLoad = New System.Windows.Forms.TextBox()
        Me.TxtResistance = New System.Windows.Forms.TextBox()
        Me.TxtFactoredLoad = New System.Windows.Forms.TextBox()
        Me.TxtGroundElev = New System.Windows.Forms.TextBox()
        Me.TxtChannelScourElev = New System.Windows.Forms.TextBox()
        Me.TxtElevation = New System.Windows.Forms.TextBox()
        Me.TxtLocalScour = New System.Windows.Forms.TextBox()
        Me.TxtWaterTable = New System.Windows.Forms.TextBox()
        Me.TxtMinTipCap = New System.Windows.Forms.TextBox()
        Me.TxtMinTipScour = New System.Windows.Forms.TextBox()
        Me.TxtPileCutoff = New System.Windows.Forms.TextBox()
        Me.cmdPileDesign = New System.Windows.Forms.Button()
        Me.TxtChannelDeg = New System.Windows.Forms.TextBox()
        Me.LblMinTipCap = New System.Windows.Forms.Label()
        Me.TxtGroundWaterTable = New System.Windows.Forms.TextBox()
        Me.TxtPredictiveScour = New System.Windows.Forms.TextBox()
        Me.TxtCasing = New System.Windows.Forms.TextBox()
        Me.chbxCombined = New System.Windows.Forms.CheckBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Box1 = New System.Windows.Forms.TextBox()
        Me.cmbPileShape = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblWaterTable = New System.Windows.Forms.Label()
        Me.LblChannelScour = New System.Windows.Forms.Label()
        Me.LblGroundSurf = New System.Windows.Forms.Label()
        Me.LblElevation = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LblLocalScour = New System.Windows.Forms.Label()
        Me.txtZhang = New System.Windows.Forms.TextBox()
        Me.cmbPileType = New System.Windows.Forms.ComboBox()
        Me.LblSilt = New System.Windows.Forms.Label()
        Me.LblSand = New System.Windows.Forms.Label()
        Me.LblClay = New System.Windows.Forms.Label()
        Me.Chart5 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LblZhang = New System.Windows.Forms.Label()
        Me.cmbPileSize = New System.Windows.Forms.ComboBox()
        Me.LblPileType = New System.Windows.Forms.Label()
        Me.PanelZhang = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Chart4 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Chart2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnToggle = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnInput = New System.Windows.Forms.Button()
        Me.LblPileShape = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.Box2 = New System.Windows.Forms.TextBox()
        Me.chbxModSchmert = New System.Windows.Forms.CheckBox()
        Me.chbxdeRuiter = New System.Windows.Forms.CheckBox()
        Me.chbxSchmert = New System.Windows.Forms.CheckBox()
        Me.chbxLCPC = New System.Windows.Forms.CheckBox()
        Me.LblPileSize = New System.Windows.Forms.Label()
        Me.chbxPhilipponnat = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.lblUserDefined = New System.Windows.Forms.Label()
        Me.boxPileProperties = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelRobertson = New System.Windows.Forms.Panel()
        Me.Box3 = New System.Windows.Forms.TextBox()
        Me.Line9 = New System.Windows.Forms.Label()
        Me.Line8 = New System.Windows.Forms.Label()
        Me.Line7 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.LblMinScourPenetration = New System.Windows.Forms.Label()
        Me.LblPileLoad = New System.Windows.Forms.Label()
        Me.LblFactoredLoad = New System.Windows.Forms.Label()
        Me.LblResistance = New System.Windows.Forms.Label()
        Me.LblChannelDeg = New System.Windows.Forms.Label()
        Me.LblMinTipScour = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnGraphPileLoad = New System.Windows.Forms.Button()
        Me.lblGraphPileLoad = New System.Windows.Forms.Label()
        Me.LblPileCutoff = New System.Windows.Forms.Label()
        Me.lblCalculate = New System.Windows.Forms.Label()
        Me.lblCharts = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbxDesign = New System.Windows.Forms.ComboBox()
        Me.btnProjectInfo = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnGraphPileLength = New System.Windows.Forms.Button()
        Me.lblGraphPileLength = New System.Windows.Forms.Label()
        Me.cboClassification = New System.Windows.Forms.ComboBox()
        Me.lblSoil = New System.Windows.Forms.Label()
        Me.chbxProbabilistic = New System.Windows.Forms.CheckBox()
        Me.chbxERTC3 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblScour = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblCasing = New System.Windows.Forms.Label()
        Me.Chart8 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbxGraphing = New System.Windows.Forms.ComboBox()
        Me.btnSwitch = New System.Windows.Forms.Button()
        Me.lblDesignPileType = New System.Windows.Forms.Label()
        Me.lblDesignPileSize = New System.Windows.Forms.Label()
        Me.lblDesignPileShape = New System.Windows.Forms.Label()
        Me.PanelDesign = New System.Windows.Forms.Panel()
        Me.lblDesignGroundSurface = New System.Windows.Forms.Label()
        Me.lblDesignLocalScour = New System.Windows.Forms.Label()
        Me.lblDesignChannelScour = New System.Windows.Forms.Label()
        Me.lblDesignWaterTable = New System.Windows.Forms.Label()
        Me.lblDesignElevation = New System.Windows.Forms.Label()
        Me.btnBatch = New System.Windows.Forms.Button()
        Me.lblGraphingDisplay_Caution = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.pnlCases = New System.Windows.Forms.Panel()
        Me.lnklblClose = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblStep3 = New System.Windows.Forms.Label()
        Me.lblTipOptions = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnAxislabels = New System.Windows.Forms.Button()
        Me.lblDepth_DesignPanel = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelZhang.SuspendLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxPileProperties.SuspendLayout()
        Me.PanelRobertson.SuspendLayout()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDesign.SuspendLayout()
        Me.pnlCases.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPileLengthforCapacity
        '
        Me.txtPileLengthforCapacity.AcceptsReturn = True
        Me.txtPileLengthforCapacity.BackColor = System.Drawing.Color.White
        Me.txtPileLengthforCapacity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPileLengthforCapacity.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPileLengthforCapacity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPileLengthforCapacity.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPileLengthforCapacity.Location = New System.Drawing.Point(275, 52)
        Me.txtPileLengthforCapacity.MaxLength = 6
        Me.txtPileLengthforCapacity.Name = "txtPileLengthforCapacity"
        Me.txtPileLengthforCapacity.ReadOnly = True
        Me.txtPileLengthforCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPileLengthforCapacity.Size = New System.Drawing.Size(80, 25)
        Me.txtPileLengthforCapacity.TabIndex = 253
        Me.ToolTip1.SetToolTip(Me.txtPileLengthforCapacity, "Pile length needed to achieve the required pile load")
        '
        'TxtScourOverburden
        '
        Me.TxtScourOverburden.AcceptsReturn = True
        Me.TxtScourOverburden.BackColor = System.Drawing.Color.White
        Me.TxtScourOverburden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtScourOverburden.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtScourOverburden.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtScourOverburden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtScourOverburden.Location = New System.Drawing.Point(275, 22)
        Me.TxtScourOverburden.MaxLength = 6
        Me.TxtScourOverburden.Name = "TxtScourOverburden"
        Me.TxtScourOverburden.ReadOnly = True
        Me.TxtScourOverburden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtScourOverburden.Size = New System.Drawing.Size(80, 25)
        Me.TxtScourOverburden.TabIndex = 245
        Me.ToolTip1.SetToolTip(Me.TxtScourOverburden, "Amount of material removed (beginning at the datum) to account " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for scour or difference " &
        "in ground surface elevation")
        '
        'LblDesign
        '
        Me.LblDesign.AutoSize = True
        Me.LblDesign.BackColor = System.Drawing.Color.LightGray
        Me.LblDesign.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDesign.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDesign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblDesign.Location = New System.Drawing.Point(13, 122)
        Me.LblDesign.Name = "LblDesign"
        Me.LblDesign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblDesign.Size = New System.Drawing.Size(171, 18)
        Me.LblDesign.TabIndex = 251
        Me.LblDesign.Text = "Design Pile Length (ft.)"
        '
        'TxtDesign
        '
        Me.TxtDesign.AcceptsReturn = True
        Me.TxtDesign.BackColor = System.Drawing.Color.White
        Me.TxtDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDesign.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDesign.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesign.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDesign.Location = New System.Drawing.Point(275, 118)
        Me.TxtDesign.MaxLength = 6
        Me.TxtDesign.Name = "TxtDesign"
        Me.TxtDesign.ReadOnly = True
        Me.TxtDesign.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDesign.Size = New System.Drawing.Size(80, 25)
        Me.TxtDesign.TabIndex = 252
        Me.ToolTip1.SetToolTip(Me.TxtDesign, "Pile length needed for design")
        '
        'txtPileLengthforScour
        '
        Me.txtPileLengthforScour.AcceptsReturn = True
        Me.txtPileLengthforScour.BackColor = System.Drawing.Color.White
        Me.txtPileLengthforScour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPileLengthforScour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPileLengthforScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPileLengthforScour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPileLengthforScour.Location = New System.Drawing.Point(275, 83)
        Me.txtPileLengthforScour.MaxLength = 6
        Me.txtPileLengthforScour.Name = "txtPileLengthforScour"
        Me.txtPileLengthforScour.ReadOnly = True
        Me.txtPileLengthforScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPileLengthforScour.Size = New System.Drawing.Size(80, 25)
        Me.txtPileLengthforScour.TabIndex = 250
        Me.ToolTip1.SetToolTip(Me.txtPileLengthforScour, "Pile length needed to meet the minimum tip elevation for scour")
        '
        'LblPileLengthScour
        '
        Me.LblPileLengthScour.AutoSize = True
        Me.LblPileLengthScour.BackColor = System.Drawing.Color.LightGray
        Me.LblPileLengthScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPileLengthScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPileLengthScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileLengthScour.Location = New System.Drawing.Point(12, 92)
        Me.LblPileLengthScour.Name = "LblPileLengthScour"
        Me.LblPileLengthScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPileLengthScour.Size = New System.Drawing.Size(170, 17)
        Me.LblPileLengthScour.TabIndex = 249
        Me.LblPileLengthScour.Text = "Pile Length for Scour (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblPileLengthCapacity
        '
        Me.LblPileLengthCapacity.AutoSize = True
        Me.LblPileLengthCapacity.BackColor = System.Drawing.Color.LightGray
        Me.LblPileLengthCapacity.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPileLengthCapacity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPileLengthCapacity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileLengthCapacity.Location = New System.Drawing.Point(13, 60)
        Me.LblPileLengthCapacity.Name = "LblPileLengthCapacity"
        Me.LblPileLengthCapacity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPileLengthCapacity.Size = New System.Drawing.Size(188, 17)
        Me.LblPileLengthCapacity.TabIndex = 247
        Me.LblPileLengthCapacity.Text = "Pile Length for Capacity (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblScourOverburden
        '
        Me.LblScourOverburden.AutoSize = True
        Me.LblScourOverburden.BackColor = System.Drawing.Color.LightGray
        Me.LblScourOverburden.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblScourOverburden.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScourOverburden.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblScourOverburden.Location = New System.Drawing.Point(13, 28)
        Me.LblScourOverburden.Name = "LblScourOverburden"
        Me.LblScourOverburden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblScourOverburden.Size = New System.Drawing.Size(201, 17)
        Me.LblScourOverburden.TabIndex = 246
        Me.LblScourOverburden.Text = "Total Scour + Overburden (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtUltimate
        '
        Me.TxtUltimate.AcceptsReturn = True
        Me.TxtUltimate.BackColor = System.Drawing.Color.White
        Me.TxtUltimate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtUltimate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUltimate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUltimate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtUltimate.Location = New System.Drawing.Point(277, 110)
        Me.TxtUltimate.MaxLength = 6
        Me.TxtUltimate.Name = "TxtUltimate"
        Me.TxtUltimate.ReadOnly = True
        Me.TxtUltimate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUltimate.Size = New System.Drawing.Size(80, 25)
        Me.TxtUltimate.TabIndex = 256
        Me.ToolTip1.SetToolTip(Me.TxtUltimate, "Calculated ultimate pile resistance/capacity  based on the specified pile length")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtNobore)
        Me.GroupBox3.Controls.Add(Me.TxtPrebore)
        Me.GroupBox3.Controls.Add(Me.lblPrebore)
        Me.GroupBox3.Controls.Add(Me.lblNobore)
        Me.GroupBox3.Controls.Add(Me.TxtUltimate)
        Me.GroupBox3.Controls.Add(Me.LblUltimate)
        Me.GroupBox3.Controls.Add(Me.TxtTipElev)
        Me.GroupBox3.Controls.Add(Me.LblTipElev)
        Me.GroupBox3.Controls.Add(Me.TxtPenetrationDatum)
        Me.GroupBox3.Controls.Add(Me.LblPenetrationDatum)
        Me.GroupBox3.Controls.Add(Me.TxtGrade)
        Me.GroupBox3.Controls.Add(Me.LblGrade)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(12, 835)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(362, 225)
        Me.GroupBox3.TabIndex = 307
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Check Ultimate Pile Capacity vs. Length"
        '
        'TxtNobore
        '
        Me.TxtNobore.AcceptsReturn = True
        Me.TxtNobore.BackColor = System.Drawing.Color.White
        Me.TxtNobore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNobore.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNobore.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNobore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNobore.Location = New System.Drawing.Point(277, 183)
        Me.TxtNobore.MaxLength = 6
        Me.TxtNobore.Name = "TxtNobore"
        Me.TxtNobore.ReadOnly = True
        Me.TxtNobore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNobore.Size = New System.Drawing.Size(80, 25)
        Me.TxtNobore.TabIndex = 307
        Me.ToolTip1.SetToolTip(Me.TxtNobore, "Calculated ultimate pile resistance/capacity  based on the specified pile length")
        '
        'TxtPrebore
        '
        Me.TxtPrebore.AcceptsReturn = True
        Me.TxtPrebore.BackColor = System.Drawing.Color.White
        Me.TxtPrebore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPrebore.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPrebore.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrebore.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPrebore.Location = New System.Drawing.Point(277, 153)
        Me.TxtPrebore.MaxLength = 6
        Me.TxtPrebore.Name = "TxtPrebore"
        Me.TxtPrebore.ReadOnly = True
        Me.TxtPrebore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPrebore.Size = New System.Drawing.Size(80, 25)
        Me.TxtPrebore.TabIndex = 305
        Me.ToolTip1.SetToolTip(Me.TxtPrebore, "Calculated ultimate pile resistance/capacity  based on the specified pile length")
        '
        'lblPrebore
        '
        Me.lblPrebore.AutoSize = True
        Me.lblPrebore.BackColor = System.Drawing.Color.LightGray
        Me.lblPrebore.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrebore.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrebore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrebore.Location = New System.Drawing.Point(15, 157)
        Me.lblPrebore.Name = "lblPrebore"
        Me.lblPrebore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrebore.Size = New System.Drawing.Size(241, 17)
        Me.lblPrebore.TabIndex = 304
        Me.lblPrebore.Text = "Ultimate Pile Capacity Predrill (tons)"
        '
        'lblNobore
        '
        Me.lblNobore.AutoSize = True
        Me.lblNobore.BackColor = System.Drawing.Color.LightGray
        Me.lblNobore.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNobore.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNobore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNobore.Location = New System.Drawing.Point(17, 178)
        Me.lblNobore.Name = "lblNobore"
        Me.lblNobore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNobore.Size = New System.Drawing.Size(238, 34)
        Me.lblNobore.TabIndex = 306
        Me.lblNobore.Text = "Ultimate Pile Capacity W/O Predrill " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(tons)"
        Me.lblNobore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblUltimate
        '
        Me.LblUltimate.AutoSize = True
        Me.LblUltimate.BackColor = System.Drawing.Color.LightGray
        Me.LblUltimate.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUltimate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUltimate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUltimate.Location = New System.Drawing.Point(15, 118)
        Me.LblUltimate.Name = "LblUltimate"
        Me.LblUltimate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUltimate.Size = New System.Drawing.Size(206, 18)
        Me.LblUltimate.TabIndex = 255
        Me.LblUltimate.Text = "Ultimate Pile Capacity (tons)"
        '
        'TxtTipElev
        '
        Me.TxtTipElev.AcceptsReturn = True
        Me.TxtTipElev.BackColor = System.Drawing.Color.White
        Me.TxtTipElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTipElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTipElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipElev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTipElev.Location = New System.Drawing.Point(277, 78)
        Me.TxtTipElev.MaxLength = 6
        Me.TxtTipElev.Name = "TxtTipElev"
        Me.TxtTipElev.ReadOnly = True
        Me.TxtTipElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTipElev.Size = New System.Drawing.Size(80, 25)
        Me.TxtTipElev.TabIndex = 254
        Me.ToolTip1.SetToolTip(Me.TxtTipElev, "Calculated from Pile cutoff - Pile length from cutoff." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The tip eleva" &
        "tion of the pile being checked")
        '
        'LblTipElev
        '
        Me.LblTipElev.AutoSize = True
        Me.LblTipElev.BackColor = System.Drawing.Color.LightGray
        Me.LblTipElev.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTipElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTipElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTipElev.Location = New System.Drawing.Point(15, 87)
        Me.LblTipElev.Name = "LblTipElev"
        Me.LblTipElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTipElev.Size = New System.Drawing.Size(116, 17)
        Me.LblTipElev.TabIndex = 253
        Me.LblTipElev.Text = "Tip Elevation (ft.)"
        '
        'TxtPenetrationDatum
        '
        Me.TxtPenetrationDatum.AcceptsReturn = True
        Me.TxtPenetrationDatum.BackColor = System.Drawing.Color.White
        Me.TxtPenetrationDatum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPenetrationDatum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPenetrationDatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPenetrationDatum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPenetrationDatum.Location = New System.Drawing.Point(277, 48)
        Me.TxtPenetrationDatum.MaxLength = 6
        Me.TxtPenetrationDatum.Name = "TxtPenetrationDatum"
        Me.TxtPenetrationDatum.ReadOnly = True
        Me.TxtPenetrationDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPenetrationDatum.Size = New System.Drawing.Size(80, 25)
        Me.TxtPenetrationDatum.TabIndex = 252
        Me.ToolTip1.SetToolTip(Me.TxtPenetrationDatum, "Calculated from Pile length from cutoff - pile cutoff- datum elevation." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The  pe" &
        "netration below datum of the pile being checked")
        '
        'LblPenetrationDatum
        '
        Me.LblPenetrationDatum.AutoSize = True
        Me.LblPenetrationDatum.BackColor = System.Drawing.Color.LightGray
        Me.LblPenetrationDatum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPenetrationDatum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPenetrationDatum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPenetrationDatum.Location = New System.Drawing.Point(15, 57)
        Me.LblPenetrationDatum.Name = "LblPenetrationDatum"
        Me.LblPenetrationDatum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPenetrationDatum.Size = New System.Drawing.Size(196, 17)
        Me.LblPenetrationDatum.TabIndex = 251
        Me.LblPenetrationDatum.Text = "Pile Penetration (datum in ft.)"
        '
        'TxtGrade
        '
        Me.TxtGrade.AcceptsReturn = True
        Me.TxtGrade.BackColor = System.Drawing.Color.White
        Me.TxtGrade.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGrade.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtGrade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGrade.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtGrade.Location = New System.Drawing.Point(277, 18)
        Me.TxtGrade.MaxLength = 6
        Me.TxtGrade.Name = "TxtGrade"
        Me.TxtGrade.ReadOnly = True
        Me.TxtGrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGrade.Size = New System.Drawing.Size(80, 25)
        Me.TxtGrade.TabIndex = 250
        Me.ToolTip1.SetToolTip(Me.TxtGrade, "Calculated from Pile Length from Cutoff - Pile Cutoff - Ground Elevation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The penet" &
        "ration below channel bottom/ground of the pile being checked.")
        '
        'LblGrade
        '
        Me.LblGrade.AutoSize = True
        Me.LblGrade.BackColor = System.Drawing.Color.LightGray
        Me.LblGrade.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblGrade.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGrade.Location = New System.Drawing.Point(13, 25)
        Me.LblGrade.Name = "LblGrade"
        Me.LblGrade.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblGrade.Size = New System.Drawing.Size(192, 17)
        Me.LblGrade.TabIndex = 249
        Me.LblGrade.Text = "Pile Penetration (grade in ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtCutoff
        '
        Me.TxtCutoff.AcceptsReturn = True
        Me.TxtCutoff.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TxtCutoff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCutoff.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCutoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCutoff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCutoff.Location = New System.Drawing.Point(280, 738)
        Me.TxtCutoff.MaxLength = 6
        Me.TxtCutoff.Name = "TxtCutoff"
        Me.TxtCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCutoff.Size = New System.Drawing.Size(80, 25)
        Me.TxtCutoff.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.TxtCutoff, "Limit 6 numerical characters including decimal. Fill out only to check pile capac" &
        "ity for a specific pile length (from cutoff).")
        '
        'LblCutoff
        '
        Me.LblCutoff.AutoSize = True
        Me.LblCutoff.BackColor = System.Drawing.Color.LightGray
        Me.LblCutoff.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCutoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCutoff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCutoff.Location = New System.Drawing.Point(18, 743)
        Me.LblCutoff.Name = "LblCutoff"
        Me.LblCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCutoff.Size = New System.Drawing.Size(183, 17)
        Me.LblCutoff.TabIndex = 247
        Me.LblCutoff.Text = "Pile Length from Cutoff (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(17, 913)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(291, 19)
        Me.Label3.TabIndex = 309
        Me.Label3.Text = "Step 4: Calculate Selected Methods."
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'TxtMinScourPenetration
        '
        Me.TxtMinScourPenetration.AcceptsReturn = True
        Me.TxtMinScourPenetration.BackColor = System.Drawing.Color.White
        Me.TxtMinScourPenetration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMinScourPenetration.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMinScourPenetration.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMinScourPenetration.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMinScourPenetration.Location = New System.Drawing.Point(282, 427)
        Me.TxtMinScourPenetration.MaxLength = 6
        Me.TxtMinScourPenetration.Name = "TxtMinScourPenetration"
        Me.TxtMinScourPenetration.ReadOnly = True
        Me.TxtMinScourPenetration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMinScourPenetration.Size = New System.Drawing.Size(80, 25)
        Me.TxtMinScourPenetration.TabIndex = 304
        Me.ToolTip1.SetToolTip(Me.TxtMinScourPenetration, "Calculated based on Pile Size. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Minimum tip penetration required below scour elevation")
        '
        'TxtPileLoad
        '
        Me.TxtPileLoad.AcceptsReturn = True
        Me.TxtPileLoad.BackColor = System.Drawing.Color.White
        Me.TxtPileLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPileLoad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPileLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPileLoad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPileLoad.Location = New System.Drawing.Point(280, 397)
        Me.TxtPileLoad.MaxLength = 6
        Me.TxtPileLoad.Name = "TxtPileLoad"
        Me.TxtPileLoad.ReadOnly = True
        Me.TxtPileLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPileLoad.Size = New System.Drawing.Size(80, 25)
        Me.TxtPileLoad.TabIndex = 303
        Me.ToolTip1.SetToolTip(Me.TxtPileLoad, "Calculated from factored load divided by resistance factor." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Required ultimate loa" &
        "d on pile.")
        '
        'TxtResistance
        '
        Me.TxtResistance.AcceptsReturn = True
        Me.TxtResistance.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TxtResistance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtResistance.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtResistance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtResistance.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtResistance.Location = New System.Drawing.Point(282, 303)
        Me.TxtResistance.MaxLength = 4
        Me.TxtResistance.Name = "TxtResistance"
        Me.TxtResistance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtResistance.Size = New System.Drawing.Size(80, 25)
        Me.TxtResistance.TabIndex = 302
        Me.ToolTip1.SetToolTip(Me.TxtResistance, "Required.  Limit 6 numerical characters including decimal." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resistance factor used for th" &
        "e peldarixnical design.")
        '
        'TxtFactoredLoad
        '
        Me.TxtFactoredLoad.AcceptsReturn = True
        Me.TxtFactoredLoad.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TxtFactoredLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtFactoredLoad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFactoredLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactoredLoad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFactoredLoad.Location = New System.Drawing.Point(282, 272)
        Me.TxtFactoredLoad.MaxLength = 6
        Me.TxtFactoredLoad.Name = "TxtFactoredLoad"
        Me.TxtFactoredLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFactoredLoad.Size = New System.Drawing.Size(80, 25)
        Me.TxtFactoredLoad.TabIndex = 301
        Me.ToolTip1.SetToolTip(Me.TxtFactoredLoad, "Required.  Limit 6 numerical characters including decimal. Must be greater than ze" &
        "ro." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Value of the factored (strength) load.")
        '
        'TxtGroundElev
        '
        Me.TxtGroundElev.AcceptsReturn = True
        Me.TxtGroundElev.BackColor = System.Drawing.Color.White
        Me.TxtGroundElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGroundElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtGroundElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroundElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtGroundElev.Location = New System.Drawing.Point(238, 78)
        Me.TxtGroundElev.MaxLength = 6
        Me.TxtGroundElev.Name = "TxtGroundElev"
        Me.TxtGroundElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGroundElev.Size = New System.Drawing.Size(69, 25)
        Me.TxtGroundElev.TabIndex = 250
        Me.TxtGroundElev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtGroundElev, "Required field.  Limit 6 numerical characters including decimal. Must be less tha" &
        "n or equal to Datum and be less than 999.99. Value shown was entered at data loa" &
        "d.")
        '
        'TxtChannelScourElev
        '
        Me.TxtChannelScourElev.AcceptsReturn = True
        Me.TxtChannelScourElev.BackColor = System.Drawing.Color.White
        Me.TxtChannelScourElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChannelScourElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChannelScourElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChannelScourElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtChannelScourElev.Location = New System.Drawing.Point(238, 110)
        Me.TxtChannelScourElev.MaxLength = 6
        Me.TxtChannelScourElev.Name = "TxtChannelScourElev"
        Me.TxtChannelScourElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChannelScourElev.Size = New System.Drawing.Size(69, 25)
        Me.TxtChannelScourElev.TabIndex = 252
        Me.TxtChannelScourElev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtChannelScourElev, "Required field.  Limit 6 numerical characters including decimal. Must be less tha" &
        "n or equal to Datum and be less than 999.99. Value shown was entered at data loa" &
        "d.")
        '
        'TxtElevation
        '
        Me.TxtElevation.AcceptsReturn = True
        Me.TxtElevation.BackColor = System.Drawing.Color.White
        Me.TxtElevation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtElevation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtElevation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtElevation.Location = New System.Drawing.Point(238, 13)
        Me.TxtElevation.MaxLength = 6
        Me.TxtElevation.Name = "TxtElevation"
        Me.TxtElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtElevation.Size = New System.Drawing.Size(69, 25)
        Me.TxtElevation.TabIndex = 245
        Me.TxtElevation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtElevation, "Required field.  Limit 6 numerical characters including decimal. Must be less tha" &
        "n 999.99. Value shown was entered at data load.")
        '
        'TxtLocalScour
        '
        Me.TxtLocalScour.AcceptsReturn = True
        Me.TxtLocalScour.BackColor = System.Drawing.Color.White
        Me.TxtLocalScour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocalScour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLocalScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLocalScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtLocalScour.Location = New System.Drawing.Point(238, 142)
        Me.TxtLocalScour.MaxLength = 6
        Me.TxtLocalScour.Name = "TxtLocalScour"
        Me.TxtLocalScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLocalScour.Size = New System.Drawing.Size(69, 25)
        Me.TxtLocalScour.TabIndex = 278
        Me.TxtLocalScour.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtLocalScour, "Required field.  Limit 6 numerical characters including decimal. Must be less tha" &
        "n or equal to Datum and be less than 999.99. Value shown was entered at data loa" &
        "d.")
        '
        'TxtWaterTable
        '
        Me.TxtWaterTable.AcceptsReturn = True
        Me.TxtWaterTable.BackColor = System.Drawing.Color.White
        Me.TxtWaterTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWaterTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWaterTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TxtWaterTable.Location = New System.Drawing.Point(238, 48)
        Me.TxtWaterTable.MaxLength = 6
        Me.TxtWaterTable.Name = "TxtWaterTable"
        Me.TxtWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWaterTable.Size = New System.Drawing.Size(69, 25)
        Me.TxtWaterTable.TabIndex = 280
        Me.TxtWaterTable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtWaterTable, "Required field.  Limit 6 numerical characters including decimal. Must be less tha" &
        "n or equal to Datum and be less than 999.99. Value shown was entered at data loa" &
        "d.")
        '
        'TxtMinTipCap
        '
        Me.TxtMinTipCap.AcceptsReturn = True
        Me.TxtMinTipCap.BackColor = System.Drawing.Color.White
        Me.TxtMinTipCap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMinTipCap.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMinTipCap.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMinTipCap.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMinTipCap.Location = New System.Drawing.Point(280, 518)
        Me.TxtMinTipCap.MaxLength = 6
        Me.TxtMinTipCap.Name = "TxtMinTipCap"
        Me.TxtMinTipCap.ReadOnly = True
        Me.TxtMinTipCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMinTipCap.Size = New System.Drawing.Size(80, 25)
        Me.TxtMinTipCap.TabIndex = 338
        Me.ToolTip1.SetToolTip(Me.TxtMinTipCap, "Calculated from" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Value of tip elevation needed to achieve c" &
        "ompressive capacity")
        '
        'TxtMinTipScour
        '
        Me.TxtMinTipScour.AcceptsReturn = True
        Me.TxtMinTipScour.BackColor = System.Drawing.Color.White
        Me.TxtMinTipScour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtMinTipScour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtMinTipScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMinTipScour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtMinTipScour.Location = New System.Drawing.Point(280, 488)
        Me.TxtMinTipScour.MaxLength = 6
        Me.TxtMinTipScour.Name = "TxtMinTipScour"
        Me.TxtMinTipScour.ReadOnly = True
        Me.TxtMinTipScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtMinTipScour.Size = New System.Drawing.Size(80, 25)
        Me.TxtMinTipScour.TabIndex = 336
        Me.ToolTip1.SetToolTip(Me.TxtMinTipScour, "Calcuated from Bridge Scour minus Minimum Scour Penetration." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Values of the minimum " &
        "tip elevation for scour")
        '
        'TxtPileCutoff
        '
        Me.TxtPileCutoff.AcceptsReturn = True
        Me.TxtPileCutoff.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TxtPileCutoff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPileCutoff.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPileCutoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPileCutoff.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPileCutoff.Location = New System.Drawing.Point(280, 237)
        Me.TxtPileCutoff.MaxLength = 6
        Me.TxtPileCutoff.Name = "TxtPileCutoff"
        Me.TxtPileCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPileCutoff.Size = New System.Drawing.Size(80, 25)
        Me.TxtPileCutoff.TabIndex = 300
        Me.ToolTip1.SetToolTip(Me.TxtPileCutoff, "Required. Limit 6 numerical characters including decimal.")
        '
        'cmdPileDesign
        '
        Me.cmdPileDesign.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPileDesign.Enabled = False
        Me.cmdPileDesign.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPileDesign.Location = New System.Drawing.Point(40, 940)
        Me.cmdPileDesign.Name = "cmdPileDesign"
        Me.cmdPileDesign.Size = New System.Drawing.Size(227, 38)
        Me.cmdPileDesign.TabIndex = 287
        Me.cmdPileDesign.Text = "Calculate Capacity Curves"
        Me.ToolTip1.SetToolTip(Me.cmdPileDesign, "Button enabled when at least 1 capacity method is chosen")
        Me.cmdPileDesign.UseVisualStyleBackColor = False
        '
        'TxtChannelDeg
        '
        Me.TxtChannelDeg.AcceptsReturn = True
        Me.TxtChannelDeg.BackColor = System.Drawing.Color.White
        Me.TxtChannelDeg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChannelDeg.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChannelDeg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChannelDeg.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChannelDeg.Location = New System.Drawing.Point(280, 458)
        Me.TxtChannelDeg.MaxLength = 6
        Me.TxtChannelDeg.Name = "TxtChannelDeg"
        Me.TxtChannelDeg.ReadOnly = True
        Me.TxtChannelDeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChannelDeg.Size = New System.Drawing.Size(80, 25)
        Me.TxtChannelDeg.TabIndex = 339
        Me.ToolTip1.SetToolTip(Me.TxtChannelDeg, "Magnitude of channel degradation scour(includes reduction in vertical effective st" &
        "ress). " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This includes overburden to be removed to reach channel boto" &
        "m/ground surface.")
        '
        'LblMinTipCap
        '
        Me.LblMinTipCap.AutoSize = True
        Me.LblMinTipCap.BackColor = System.Drawing.Color.LightGray
        Me.LblMinTipCap.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMinTipCap.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinTipCap.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMinTipCap.Location = New System.Drawing.Point(18, 527)
        Me.LblMinTipCap.Name = "LblMinTipCap"
        Me.LblMinTipCap.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMinTipCap.Size = New System.Drawing.Size(247, 17)
        Me.LblMinTipCap.TabIndex = 337
        Me.LblMinTipCap.Text = "Minimum Tip Elevation (capacity) (ft.)"
        Me.ToolTip1.SetToolTip(Me.LblMinTipCap, "Calculated from")
        '
        'TxtGroundWaterTable
        '
        Me.TxtGroundWaterTable.AcceptsReturn = True
        Me.TxtGroundWaterTable.BackColor = System.Drawing.Color.White
        Me.TxtGroundWaterTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGroundWaterTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtGroundWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroundWaterTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtGroundWaterTable.Location = New System.Drawing.Point(262, 742)
        Me.TxtGroundWaterTable.MaxLength = 6
        Me.TxtGroundWaterTable.Name = "TxtGroundWaterTable"
        Me.TxtGroundWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGroundWaterTable.Size = New System.Drawing.Size(80, 25)
        Me.TxtGroundWaterTable.TabIndex = 444
        Me.ToolTip1.SetToolTip(Me.TxtGroundWaterTable, "Optional.  Shown is  previously entered." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limit 6 numerical characters inc" &
        "luding decimal.")
        Me.TxtGroundWaterTable.Visible = False
        '
        'TxtPredictiveScour
        '
        Me.TxtPredictiveScour.AcceptsReturn = True
        Me.TxtPredictiveScour.BackColor = System.Drawing.Color.White
        Me.TxtPredictiveScour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtPredictiveScour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPredictiveScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPredictiveScour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtPredictiveScour.Location = New System.Drawing.Point(262, 710)
        Me.TxtPredictiveScour.MaxLength = 6
        Me.TxtPredictiveScour.Name = "TxtPredictiveScour"
        Me.TxtPredictiveScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPredictiveScour.Size = New System.Drawing.Size(80, 25)
        Me.TxtPredictiveScour.TabIndex = 442
        Me.ToolTip1.SetToolTip(Me.TxtPredictiveScour, "Optional.  Shown is  previously entered." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Limit 6 numerical characters inc" &
        "luding decimal.")
        Me.TxtPredictiveScour.Visible = False
        '
        'TxtCasing
        '
        Me.TxtCasing.AcceptsReturn = True
        Me.TxtCasing.BackColor = System.Drawing.Color.White
        Me.TxtCasing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCasing.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCasing.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCasing.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCasing.Location = New System.Drawing.Point(262, 678)
        Me.TxtCasing.MaxLength = 6
        Me.TxtCasing.Name = "TxtCasing"
        Me.TxtCasing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCasing.Size = New System.Drawing.Size(80, 25)
        Me.TxtCasing.TabIndex = 440
        Me.ToolTip1.SetToolTip(Me.TxtCasing, "Optional. Shown is  previously entered as Ground Surface Elevation." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Limit 6 numer" &
        "ical characters including decimal.")
        Me.TxtCasing.Visible = False
        '
        'chbxCombined
        '
        Me.chbxCombined.AutoSize = True
        Me.chbxCombined.BackColor = System.Drawing.Color.Transparent
        Me.chbxCombined.Location = New System.Drawing.Point(15, 480)
        Me.chbxCombined.Name = "chbxCombined"
        Me.chbxCombined.Size = New System.Drawing.Size(98, 22)
        Me.chbxCombined.TabIndex = 557
        Me.chbxCombined.Text = "Combined"
        Me.ToolTip1.SetToolTip(Me.chbxCombined, resources.GetString("chbxCombined.ToolTip"))
        Me.chbxCombined.UseVisualStyleBackColor = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(18, 885)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(186, 18)
        Me.LinkLabel2.TabIndex = 552
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Choose Other Tip Options "
        Me.ToolTip1.SetToolTip(Me.LinkLabel2, "Must click Calculate Capacity Curves after editing.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(359, 19)
        Me.Label2.TabIndex = 308
        Me.Label2.Text = "Step 1: Choose/Enter required values in red."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPileLengthforCapacity)
        Me.GroupBox2.Controls.Add(Me.TxtScourOverburden)
        Me.GroupBox2.Controls.Add(Me.TxtDesign)
        Me.GroupBox2.Controls.Add(Me.LblDesign)
        Me.GroupBox2.Controls.Add(Me.txtPileLengthforScour)
        Me.GroupBox2.Controls.Add(Me.LblPileLengthScour)
        Me.GroupBox2.Controls.Add(Me.LblPileLengthCapacity)
        Me.GroupBox2.Controls.Add(Me.LblScourOverburden)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(7, 552)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(358, 152)
        Me.GroupBox2.TabIndex = 306
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lengths/Depths"
        '
        'Box1
        '
        Me.Box1.AcceptsReturn = True
        Me.Box1.BackColor = System.Drawing.Color.LightGray
        Me.Box1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Box1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Box1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box1.ForeColor = System.Drawing.Color.Black
        Me.Box1.Location = New System.Drawing.Point(7, 708)
        Me.Box1.MaxLength = 0
        Me.Box1.Multiline = True
        Me.Box1.Name = "Box1"
        Me.Box1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Box1.Size = New System.Drawing.Size(218, 55)
        Me.Box1.TabIndex = 245
        Me.Box1.TabStop = False
        Me.Box1.Text = "1.  Sensitive Fine Grained" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2.  Clay- Organic Soil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3.  Clay to Silty Cla" &
    "y" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Box1.Visible = False
        '
        'cmbPileShape
        '
        Me.cmbPileShape.BackColor = System.Drawing.Color.White
        Me.cmbPileShape.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPileShape.FormattingEnabled = True
        Me.cmbPileShape.Items.AddRange(New Object() {"Square", "Round"})
        Me.cmbPileShape.Location = New System.Drawing.Point(208, 48)
        Me.cmbPileShape.Name = "cmbPileShape"
        Me.cmbPileShape.Size = New System.Drawing.Size(202, 25)
        Me.cmbPileShape.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TxtWaterTable)
        Me.GroupBox1.Controls.Add(Me.LblWaterTable)
        Me.GroupBox1.Controls.Add(Me.TxtLocalScour)
        Me.GroupBox1.Controls.Add(Me.TxtElevation)
        Me.GroupBox1.Controls.Add(Me.TxtChannelScourElev)
        Me.GroupBox1.Controls.Add(Me.LblChannelScour)
        Me.GroupBox1.Controls.Add(Me.TxtGroundElev)
        Me.GroupBox1.Controls.Add(Me.LblGroundSurf)
        Me.GroupBox1.Controls.Add(Me.LblElevation)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.LblLocalScour)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(2, 250)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 198)
        Me.GroupBox1.TabIndex = 305
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Elevations And Scour (ft.)"
        '
        'LblWaterTable
        '
        Me.LblWaterTable.AutoSize = True
        Me.LblWaterTable.BackColor = System.Drawing.Color.LightGray
        Me.LblWaterTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaterTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWaterTable.Location = New System.Drawing.Point(3, 53)
        Me.LblWaterTable.Name = "LblWaterTable"
        Me.LblWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWaterTable.Size = New System.Drawing.Size(148, 17)
        Me.LblWaterTable.TabIndex = 279
        Me.LblWaterTable.Text = "Water Table Elevation" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblChannelScour
        '
        Me.LblChannelScour.AutoSize = True
        Me.LblChannelScour.BackColor = System.Drawing.Color.LightGray
        Me.LblChannelScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChannelScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChannelScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblChannelScour.Location = New System.Drawing.Point(5, 118)
        Me.LblChannelScour.Name = "LblChannelScour"
        Me.LblChannelScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChannelScour.Size = New System.Drawing.Size(168, 17)
        Me.LblChannelScour.TabIndex = 251
        Me.LblChannelScour.Text = "Channel Scour Elevation"
        '
        'LblGroundSurf
        '
        Me.LblGroundSurf.AutoSize = True
        Me.LblGroundSurf.BackColor = System.Drawing.Color.LightGray
        Me.LblGroundSurf.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblGroundSurf.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroundSurf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGroundSurf.Location = New System.Drawing.Point(3, 87)
        Me.LblGroundSurf.Name = "LblGroundSurf"
        Me.LblGroundSurf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblGroundSurf.Size = New System.Drawing.Size(174, 17)
        Me.LblGroundSurf.TabIndex = 249
        Me.LblGroundSurf.Text = "Ground Surface Elevation" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblElevation
        '
        Me.LblElevation.AutoSize = True
        Me.LblElevation.BackColor = System.Drawing.Color.LightGray
        Me.LblElevation.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblElevation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblElevation.Location = New System.Drawing.Point(5, 22)
        Me.LblElevation.Name = "LblElevation"
        Me.LblElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblElevation.Size = New System.Drawing.Size(115, 17)
        Me.LblElevation.TabIndex = 246
        Me.LblElevation.Text = "Datum Elevation" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Tomato
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(232, 12)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(80, 160)
        Me.Panel2.TabIndex = 560
        '
        'LblLocalScour
        '
        Me.LblLocalScour.AutoSize = True
        Me.LblLocalScour.BackColor = System.Drawing.Color.LightGray
        Me.LblLocalScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLocalScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocalScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLocalScour.Location = New System.Drawing.Point(2, 148)
        Me.LblLocalScour.Name = "LblLocalScour"
        Me.LblLocalScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLocalScour.Size = New System.Drawing.Size(207, 17)
        Me.LblLocalScour.TabIndex = 277
        Me.LblLocalScour.Text = "Local Scour \ Casing Elevation"
        '
        'txtZhang
        '
        Me.txtZhang.AcceptsReturn = True
        Me.txtZhang.BackColor = System.Drawing.Color.LightGray
        Me.txtZhang.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtZhang.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZhang.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZhang.ForeColor = System.Drawing.Color.Black
        Me.txtZhang.Location = New System.Drawing.Point(71, 756)
        Me.txtZhang.MaxLength = 0
        Me.txtZhang.Multiline = True
        Me.txtZhang.Name = "txtZhang"
        Me.txtZhang.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZhang.Size = New System.Drawing.Size(68, 55)
        Me.txtZhang.TabIndex = 236
        Me.txtZhang.TabStop = False
        Me.txtZhang.Text = "Sandy" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Slity" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clayey" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txtZhang.Visible = False
        '
        'cmbPileType
        '
        Me.cmbPileType.BackColor = System.Drawing.Color.White
        Me.cmbPileType.DisplayMember = "Driven Concrete Pile"
        Me.cmbPileType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPileType.FormattingEnabled = True
        Me.cmbPileType.Items.AddRange(New Object() {"Driven Concrete Pile"})
        Me.cmbPileType.Location = New System.Drawing.Point(208, 17)
        Me.cmbPileType.Name = "cmbPileType"
        Me.cmbPileType.Size = New System.Drawing.Size(202, 25)
        Me.cmbPileType.TabIndex = 2
        Me.cmbPileType.Text = "Driven Concrete Pile"
        '
        'LblSilt
        '
        Me.LblSilt.BackColor = System.Drawing.Color.Gray
        Me.LblSilt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSilt.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.LblSilt.Location = New System.Drawing.Point(145, 777)
        Me.LblSilt.Name = "LblSilt"
        Me.LblSilt.Size = New System.Drawing.Size(34, 12)
        Me.LblSilt.TabIndex = 237
        Me.LblSilt.Visible = False
        '
        'LblSand
        '
        Me.LblSand.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblSand.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblSand.Location = New System.Drawing.Point(145, 756)
        Me.LblSand.Name = "LblSand"
        Me.LblSand.Size = New System.Drawing.Size(34, 12)
        Me.LblSand.TabIndex = 238
        Me.LblSand.Visible = False
        '
        'LblClay
        '
        Me.LblClay.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LblClay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblClay.Location = New System.Drawing.Point(145, 795)
        Me.LblClay.Name = "LblClay"
        Me.LblClay.Size = New System.Drawing.Size(34, 12)
        Me.LblClay.TabIndex = 239
        Me.LblClay.Visible = False
        '
        'Chart5
        '
        ChartArea7.AxisX.Interval = 5.0R
        ChartArea7.AxisX.IsReversed = True
        ChartArea7.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea7.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea7.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.None
        ChartArea7.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea7.AxisX.MajorGrid.Enabled = False
        ChartArea7.AxisX.Minimum = 0R
        ChartArea7.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea7.AxisY.MajorGrid.Enabled = False
        ChartArea7.BackColor = System.Drawing.Color.White
        ChartArea7.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea7.CursorX.LineWidth = 0
        ChartArea7.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea7.CursorY.LineWidth = 0
        ChartArea7.Name = "ChartArea1"
        Me.Chart5.ChartAreas.Add(ChartArea7)
        Legend7.Alignment = System.Drawing.StringAlignment.Center
        Legend7.DockedToChartArea = "ChartArea1"
        Legend7.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend7.Enabled = False
        Legend7.IsDockedInsideChartArea = False
        Legend7.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend7.Name = "Legend2"
        Me.Chart5.Legends.Add(Legend7)
        Me.Chart5.Location = New System.Drawing.Point(7, 0)
        Me.Chart5.Name = "Chart5"
        Series15.ChartArea = "ChartArea1"
        Series15.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series15.Color = System.Drawing.Color.Fuchsia
        Series15.CustomProperties = "DrawSideBySide=False, PixelPointWidth=3"
        Series15.Font = New System.Drawing.Font("Arial", 10.0!)
        Series15.Legend = "Legend2"
        Series15.MarkerBorderColor = System.Drawing.Color.Transparent
        Series15.MarkerBorderWidth = 0
        Series15.MarkerSize = 2
        Series15.Name = "Soil"
        Series16.BorderColor = System.Drawing.Color.Brown
        Series16.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series16.BorderWidth = 2
        Series16.ChartArea = "ChartArea1"
        Series16.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series16.Color = System.Drawing.Color.White
        Series16.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series16.Legend = "Legend2"
        Series16.LegendText = "Channel Scour"
        Series16.Name = "Scour"
        Series16.ShadowColor = System.Drawing.Color.Transparent
        Series17.BorderColor = System.Drawing.Color.Blue
        Series17.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series17.BorderWidth = 2
        Series17.ChartArea = "ChartArea1"
        Series17.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series17.Color = System.Drawing.Color.White
        Series17.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series17.Legend = "Legend2"
        Series17.Name = "Water Table"
        Series17.ShadowColor = System.Drawing.Color.Transparent
        Series18.BorderColor = System.Drawing.Color.Black
        Series18.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series18.BorderWidth = 2
        Series18.ChartArea = "ChartArea1"
        Series18.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series18.Color = System.Drawing.Color.White
        Series18.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series18.Legend = "Legend2"
        Series18.Name = "Ground Surface"
        Series18.ShadowColor = System.Drawing.Color.Transparent
        Series19.BorderColor = System.Drawing.Color.PaleVioletRed
        Series19.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series19.BorderWidth = 2
        Series19.ChartArea = "ChartArea1"
        Series19.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series19.Color = System.Drawing.Color.White
        Series19.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series19.IsVisibleInLegend = False
        Series19.Legend = "Legend2"
        Series19.Name = "MinTip"
        Series19.ShadowColor = System.Drawing.Color.Transparent
        Series20.BorderColor = System.Drawing.Color.Purple
        Series20.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series20.BorderWidth = 2
        Series20.ChartArea = "ChartArea1"
        Series20.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series20.Color = System.Drawing.Color.White
        Series20.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series20.IsVisibleInLegend = False
        Series20.Legend = "Legend2"
        Series20.Name = "ReqPileLength"
        Series20.ShadowColor = System.Drawing.Color.Transparent
        Series21.BorderColor = System.Drawing.Color.Purple
        Series21.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series21.BorderWidth = 2
        Series21.ChartArea = "ChartArea1"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series21.Color = System.Drawing.Color.White
        Series21.CustomProperties = "PointWidth=2, PixelPointWidth=3"
        Series21.IsVisibleInLegend = False
        Series21.Legend = "Legend2"
        Series21.Name = "ReqPileLength2"
        Series21.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart5.Series.Add(Series15)
        Me.Chart5.Series.Add(Series16)
        Me.Chart5.Series.Add(Series17)
        Me.Chart5.Series.Add(Series18)
        Me.Chart5.Series.Add(Series19)
        Me.Chart5.Series.Add(Series20)
        Me.Chart5.Series.Add(Series21)
        Me.Chart5.Size = New System.Drawing.Size(250, 708)
        Me.Chart5.TabIndex = 234
        Me.Chart5.Text = "Chart5"
        Me.Chart5.Visible = False
        '
        'LblZhang
        '
        Me.LblZhang.AutoSize = True
        Me.LblZhang.BackColor = System.Drawing.Color.Transparent
        Me.LblZhang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZhang.Location = New System.Drawing.Point(52, 708)
        Me.LblZhang.Name = "LblZhang"
        Me.LblZhang.Size = New System.Drawing.Size(215, 23)
        Me.LblZhang.TabIndex = 235
        Me.LblZhang.Text = "Zhang and Tumay (1999)"
        Me.LblZhang.Visible = False
        '
        'cmbPileSize
        '
        Me.cmbPileSize.BackColor = System.Drawing.Color.White
        Me.cmbPileSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmbPileSize.FormattingEnabled = True
        Me.cmbPileSize.Location = New System.Drawing.Point(208, 82)
        Me.cmbPileSize.Name = "cmbPileSize"
        Me.cmbPileSize.Size = New System.Drawing.Size(202, 25)
        Me.cmbPileSize.TabIndex = 4
        '
        'LblPileType
        '
        Me.LblPileType.AutoSize = True
        Me.LblPileType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileType.Location = New System.Drawing.Point(13, 22)
        Me.LblPileType.Name = "LblPileType"
        Me.LblPileType.Size = New System.Drawing.Size(112, 17)
        Me.LblPileType.TabIndex = 5
        Me.LblPileType.Text = "Select Pile Type"
        '
        'PanelZhang
        '
        Me.PanelZhang.BackColor = System.Drawing.Color.Transparent
        Me.PanelZhang.Controls.Add(Me.Label13)
        Me.PanelZhang.Controls.Add(Me.txtZhang)
        Me.PanelZhang.Controls.Add(Me.LblSilt)
        Me.PanelZhang.Controls.Add(Me.LblSand)
        Me.PanelZhang.Controls.Add(Me.LblClay)
        Me.PanelZhang.Controls.Add(Me.LblZhang)
        Me.PanelZhang.Controls.Add(Me.Chart4)
        Me.PanelZhang.Location = New System.Drawing.Point(1015, 152)
        Me.PanelZhang.Name = "PanelZhang"
        Me.PanelZhang.Size = New System.Drawing.Size(270, 866)
        Me.PanelZhang.TabIndex = 294
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(41, 728)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(184, 18)
        Me.Label13.TabIndex = 245
        Me.Label13.Text = "Probability of Soil Behavior"
        '
        'Chart4
        '
        Me.Chart4.BackColor = System.Drawing.Color.LightGray
        ChartArea1.AxisX.Interval = 5.0R
        ChartArea1.AxisX.IsReversed = True
        ChartArea1.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea1.AxisX.LabelStyle.ForeColor = System.Drawing.Color.Transparent
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.Maximum = 50.0R
        ChartArea1.AxisX.Minimum = 0R
        ChartArea1.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.BackColor = System.Drawing.Color.White
        ChartArea1.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea1.CursorX.LineWidth = 0
        ChartArea1.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea1.CursorY.LineWidth = 0
        ChartArea1.Name = "ChartArea1"
        Me.Chart4.ChartAreas.Add(ChartArea1)
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.DockedToChartArea = "ChartArea1"
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.Enabled = False
        Legend1.IsDockedInsideChartArea = False
        Legend1.LegendStyle = System.Windows.Forms.DataVisualization.Charting.LegendStyle.Row
        Legend1.Name = "Legend2"
        Me.Chart4.Legends.Add(Legend1)
        Me.Chart4.Location = New System.Drawing.Point(7, 13)
        Me.Chart4.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart4.Name = "Chart4"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Series1.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series1.Font = New System.Drawing.Font("Arial", 10.0!)
        Series1.Legend = "Legend2"
        Series1.MarkerBorderColor = System.Drawing.Color.Transparent
        Series1.MarkerBorderWidth = 0
        Series1.Name = "Sand"
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series2.Color = System.Drawing.Color.Gray
        Series2.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series2.Font = New System.Drawing.Font("Arial", 10.0!)
        Series2.Legend = "Legend2"
        Series2.Name = "Silt"
        Series3.BorderWidth = 3
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.StackedBar100
        Series3.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Series3.CustomProperties = "DrawSideBySide=False, PixelPointWidth=6"
        Series3.Font = New System.Drawing.Font("Arial", 10.0!)
        Series3.Legend = "Legend2"
        Series3.Name = "Clay"
        Series3.Points.Add(DataPoint1)
        Series3.Points.Add(DataPoint2)
        Series3.Points.Add(DataPoint3)
        Series4.BorderColor = System.Drawing.Color.Brown
        Series4.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series4.BorderWidth = 2
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series4.Color = System.Drawing.Color.White
        Series4.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series4.Legend = "Legend2"
        Series4.LegendText = "Channel Scour"
        Series4.Name = "Scour"
        Series4.ShadowColor = System.Drawing.Color.White
        Series4.ShadowOffset = 2
        Series5.BorderColor = System.Drawing.Color.Blue
        Series5.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series5.BorderWidth = 2
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series5.Color = System.Drawing.Color.White
        Series5.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series5.Legend = "Legend2"
        Series5.Name = "Water Table"
        Series5.ShadowColor = System.Drawing.Color.White
        Series5.ShadowOffset = 2
        Series6.BorderColor = System.Drawing.Color.Black
        Series6.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series6.BorderWidth = 2
        Series6.ChartArea = "ChartArea1"
        Series6.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series6.Color = System.Drawing.Color.Black
        Series6.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series6.Legend = "Legend2"
        Series6.Name = "Ground Surface"
        Series6.ShadowColor = System.Drawing.Color.White
        Series6.ShadowOffset = 2
        Series7.BorderColor = System.Drawing.Color.PaleVioletRed
        Series7.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series7.BorderWidth = 2
        Series7.ChartArea = "ChartArea1"
        Series7.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series7.Color = System.Drawing.Color.White
        Series7.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series7.IsVisibleInLegend = False
        Series7.Legend = "Legend2"
        Series7.Name = "MinTip"
        Series7.ShadowColor = System.Drawing.Color.White
        Series7.ShadowOffset = 2
        Series8.BorderColor = System.Drawing.Color.Purple
        Series8.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series8.BorderWidth = 2
        Series8.ChartArea = "ChartArea1"
        Series8.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series8.Color = System.Drawing.Color.White
        Series8.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series8.IsVisibleInLegend = False
        Series8.Legend = "Legend2"
        Series8.Name = "ReqPileLength"
        Series8.ShadowColor = System.Drawing.Color.White
        Series8.ShadowOffset = 2
        Series9.BorderColor = System.Drawing.Color.Purple
        Series9.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series9.BorderWidth = 2
        Series9.ChartArea = "ChartArea1"
        Series9.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series9.Color = System.Drawing.Color.White
        Series9.CustomProperties = "PointWidth=2, PixelPointWidth=5"
        Series9.IsVisibleInLegend = False
        Series9.Legend = "Legend2"
        Series9.Name = "ReqPileLength2"
        Series9.ShadowColor = System.Drawing.Color.White
        Series9.ShadowOffset = 2
        Me.Chart4.Series.Add(Series1)
        Me.Chart4.Series.Add(Series2)
        Me.Chart4.Series.Add(Series3)
        Me.Chart4.Series.Add(Series4)
        Me.Chart4.Series.Add(Series5)
        Me.Chart4.Series.Add(Series6)
        Me.Chart4.Series.Add(Series7)
        Me.Chart4.Series.Add(Series8)
        Me.Chart4.Series.Add(Series9)
        Me.Chart4.Size = New System.Drawing.Size(257, 695)
        Me.Chart4.TabIndex = 244
        Me.Chart4.Text = "Chart4"
        Me.Chart4.Visible = False
        '
        'Chart2
        '
        Me.Chart2.BackColor = System.Drawing.Color.LightGray
        Me.Chart2.BorderlineColor = System.Drawing.Color.LightGray
        ChartArea2.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap
        ChartArea2.AxisX.LabelStyle.Format = "#.#"
        ChartArea2.AxisX.Minimum = 0R
        ChartArea2.AxisY.IsReversed = True
        ChartArea2.AxisY.IsStartedFromZero = False
        ChartArea2.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.WordWrap
        ChartArea2.AxisY.MinorGrid.LineColor = System.Drawing.Color.Gainsboro
        ChartArea2.AxisY.MinorTickMark.LineColor = System.Drawing.Color.DarkGray
        ChartArea2.AxisY.MinorTickMark.LineWidth = 2
        ChartArea2.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea2.CursorX.LineWidth = 0
        ChartArea2.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea2.CursorY.LineWidth = 0
        ChartArea2.Name = "ChartArea1"
        ChartArea3.BorderColor = System.Drawing.Color.Transparent
        ChartArea3.Name = "Clone"
        ChartArea3.Visible = False
        Me.Chart2.ChartAreas.Add(ChartArea2)
        Me.Chart2.ChartAreas.Add(ChartArea3)
        Legend2.Alignment = System.Drawing.StringAlignment.Center
        Legend2.BackColor = System.Drawing.Color.White
        Legend2.BorderColor = System.Drawing.Color.Transparent
        Legend2.BorderWidth = 0
        Legend2.DockedToChartArea = "ChartArea1"
        Legend2.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend2.Enabled = False
        Legend2.Font = New System.Drawing.Font("Arial", 8.0!)
        Legend2.InterlacedRowsColor = System.Drawing.Color.White
        Legend2.IsDockedInsideChartArea = False
        Legend2.IsTextAutoFit = False
        Legend2.ItemColumnSpacing = 20
        Legend2.MaximumAutoSize = 90.0!
        Legend2.Name = "Legend1"
        Legend2.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart2.Legends.Add(Legend2)
        Me.Chart2.Location = New System.Drawing.Point(450, 146)
        Me.Chart2.Name = "Chart2"
        Series11.BorderColor = System.Drawing.Color.Transparent
        Series11.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series11.BorderWidth = 2
        Series11.ChartArea = "ChartArea1"
        Series11.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series11.Color = System.Drawing.Color.Brown
        Series11.Legend = "Legend1"
        Series11.LegendText = "Channel Scour"
        Series11.Name = "Scour"
        Series11.ShadowColor = System.Drawing.Color.Transparent
        Series12.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series12.BorderWidth = 2
        Series12.ChartArea = "ChartArea1"
        Series12.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series12.Color = System.Drawing.Color.Blue
        Series12.Legend = "Legend1"
        Series12.Name = "Water Table"
        Series12.ShadowColor = System.Drawing.Color.Transparent
        Series13.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series13.BorderWidth = 2
        Series13.ChartArea = "ChartArea1"
        Series13.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series13.Color = System.Drawing.Color.Black
        Series13.Legend = "Legend1"
        Series13.Name = "Ground Surface"
        Series13.ShadowColor = System.Drawing.Color.Transparent
        Series14.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series14.BorderWidth = 2
        Series14.ChartArea = "ChartArea1"
        Series14.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14.Color = System.Drawing.Color.PaleVioletRed
        Series14.Legend = "Legend1"
        Series14.LegendText = "Min Tip Scour"
        Series14.Name = "MinTip"
        Series14.ShadowColor = System.Drawing.Color.Transparent
        Series15b.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series15b.BorderWidth = 3
        Series15b.ChartArea = "ChartArea1"
        Series15b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series15b.Color = System.Drawing.Color.DarkOrchid
        Series15b.Legend = "Legend1"
        Series15b.Name = "ReqPileLength"
        Series15b.ShadowColor = System.Drawing.Color.Transparent
        Series16b.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series16b.BorderWidth = 3
        Series16b.ChartArea = "ChartArea1"
        Series16b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16b.Color = System.Drawing.Color.DarkOrchid
        Series16b.IsVisibleInLegend = False
        Series16b.Legend = "Legend1"
        Series16b.Name = "ReqPileLength2"
        Series16b.ShadowColor = System.Drawing.Color.Transparent
        Series17b.BorderColor = System.Drawing.Color.Black
        Series17b.ChartArea = "ChartArea1"
        Series17b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series17b.Color = System.Drawing.Color.Black
        Series17b.IsVisibleInLegend = False
        Series17b.Legend = "Legend1"
        Series17b.Name = "Datum"
        Series17b.ShadowColor = System.Drawing.Color.Black
        Series18b.ChartArea = "ChartArea1"
        Series18b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series18b.Color = System.Drawing.Color.Black
        Series18b.IsVisibleInLegend = False
        Series18b.Legend = "Legend1"
        Series18b.Name = "Zero line"
        Series19b.ChartArea = "ChartArea1"
        Series19b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series19b.Legend = "Legend1"
        Series19b.MarkerColor = System.Drawing.Color.White
        Series19b.MarkerSize = 10
        Series19b.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Diamond
        Series19b.Name = "WithPD"
        Series20b.ChartArea = "ChartArea1"
        Series20b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Point
        Series20b.Legend = "Legend1"
        Series20b.MarkerColor = System.Drawing.Color.Black
        Series20b.MarkerSize = 10
        Series20b.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Diamond
        Series20b.Name = "WithoutPD"
        Me.Chart2.Series.Add(Series11)
        Me.Chart2.Series.Add(Series12)
        Me.Chart2.Series.Add(Series13)
        Me.Chart2.Series.Add(Series14)
        Me.Chart2.Series.Add(Series15b)
        Me.Chart2.Series.Add(Series16b)
        Me.Chart2.Series.Add(Series17b)
        Me.Chart2.Series.Add(Series18b)
        Me.Chart2.Series.Add(Series19b)
        Me.Chart2.Series.Add(Series20b)
        Me.Chart2.Size = New System.Drawing.Size(559, 697)
        Me.Chart2.TabIndex = 293
        Me.Chart2.Text = "Chart2"
        Me.Chart2.Visible = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Gainsboro
        Me.btnSave.Location = New System.Drawing.Point(928, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 53)
        Me.btnSave.TabIndex = 292
        Me.btnSave.Text = "Output Data"
        Me.btnSave.UseVisualStyleBackColor = False
        Me.btnSave.Visible = False
        '
        'btnToggle
        '
        Me.btnToggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToggle.Location = New System.Drawing.Point(470, 68)
        Me.btnToggle.Name = "btnToggle"
        Me.btnToggle.Size = New System.Drawing.Size(140, 52)
        Me.btnToggle.TabIndex = 291
        Me.btnToggle.Text = "Toggle Depth/Elevation"
        Me.btnToggle.UseVisualStyleBackColor = True
        Me.btnToggle.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(615, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(308, 60)
        Me.Label6.TabIndex = 290
        Me.Label6.Text = "Right click in graph to zoom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hover over graph line to see values" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Right clic" &
    "k to display/hide methods"
        Me.Label6.Visible = False
        '
        'btnInput
        '
        Me.btnInput.Location = New System.Drawing.Point(1122, 2)
        Me.btnInput.Name = "btnInput"
        Me.btnInput.Size = New System.Drawing.Size(87, 53)
        Me.btnInput.TabIndex = 289
        Me.btnInput.Text = "Back to Data Input"
        Me.btnInput.UseVisualStyleBackColor = True
        '
        'LblPileShape
        '
        Me.LblPileShape.AutoSize = True
        Me.LblPileShape.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileShape.Location = New System.Drawing.Point(13, 58)
        Me.LblPileShape.Name = "LblPileShape"
        Me.LblPileShape.Size = New System.Drawing.Size(123, 17)
        Me.LblPileShape.TabIndex = 6
        Me.LblPileShape.Text = "Select Pile Shape"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(1212, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(67, 53)
        Me.btnExit.TabIndex = 288
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'Box2
        '
        Me.Box2.AcceptsReturn = True
        Me.Box2.BackColor = System.Drawing.Color.LightGray
        Me.Box2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Box2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Box2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Box2.ForeColor = System.Drawing.Color.Black
        Me.Box2.Location = New System.Drawing.Point(7, 763)
        Me.Box2.MaxLength = 0
        Me.Box2.Multiline = True
        Me.Box2.Name = "Box2"
        Me.Box2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Box2.Size = New System.Drawing.Size(212, 55)
        Me.Box2.TabIndex = 246
        Me.Box2.TabStop = False
        Me.Box2.Text = "4.  Clayey Silt to Silty Clay" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5.  Silty Sand to Sandy Silt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6.  Clean Sa" &
    "nds to Silty Sands" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Box2.Visible = False
        '
        'chbxModSchmert
        '
        Me.chbxModSchmert.AutoSize = True
        Me.chbxModSchmert.Location = New System.Drawing.Point(210, 480)
        Me.chbxModSchmert.Name = "chbxModSchmert"
        Me.chbxModSchmert.Size = New System.Drawing.Size(183, 22)
        Me.chbxModSchmert.TabIndex = 285
        Me.chbxModSchmert.Text = "Modified Schmertmann"
        Me.chbxModSchmert.UseVisualStyleBackColor = True
        '
        'chbxdeRuiter
        '
        Me.chbxdeRuiter.AutoSize = True
        Me.chbxdeRuiter.Location = New System.Drawing.Point(15, 508)
        Me.chbxdeRuiter.Name = "chbxdeRuiter"
        Me.chbxdeRuiter.Size = New System.Drawing.Size(167, 22)
        Me.chbxdeRuiter.TabIndex = 284
        Me.chbxdeRuiter.Text = "deRuiter and Berigen"
        Me.chbxdeRuiter.UseVisualStyleBackColor = True
        '
        'chbxSchmert
        '
        Me.chbxSchmert.AutoSize = True
        Me.chbxSchmert.Location = New System.Drawing.Point(210, 562)
        Me.chbxSchmert.Name = "chbxSchmert"
        Me.chbxSchmert.Size = New System.Drawing.Size(123, 22)
        Me.chbxSchmert.TabIndex = 283
        Me.chbxSchmert.Text = "Schmertmann"
        Me.chbxSchmert.UseVisualStyleBackColor = True
        '
        'chbxLCPC
        '
        Me.chbxLCPC.AutoSize = True
        Me.chbxLCPC.Location = New System.Drawing.Point(15, 562)
        Me.chbxLCPC.Name = "chbxLCPC"
        Me.chbxLCPC.Size = New System.Drawing.Size(70, 22)
        Me.chbxLCPC.TabIndex = 282
        Me.chbxLCPC.Text = "LCPC"
        Me.chbxLCPC.UseVisualStyleBackColor = True
        '
        'LblPileSize
        '
        Me.LblPileSize.AutoSize = True
        Me.LblPileSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileSize.Location = New System.Drawing.Point(12, 92)
        Me.LblPileSize.Name = "LblPileSize"
        Me.LblPileSize.Size = New System.Drawing.Size(139, 17)
        Me.LblPileSize.TabIndex = 7
        Me.LblPileSize.Text = "Select Pile Size (in.)"
        '
        'chbxPhilipponnat
        '
        Me.chbxPhilipponnat.AutoSize = True
        Me.chbxPhilipponnat.Location = New System.Drawing.Point(212, 508)
        Me.chbxPhilipponnat.Name = "chbxPhilipponnat"
        Me.chbxPhilipponnat.Size = New System.Drawing.Size(110, 22)
        Me.chbxPhilipponnat.TabIndex = 281
        Me.chbxPhilipponnat.Text = "Philipponnat"
        Me.chbxPhilipponnat.UseVisualStyleBackColor = True
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NumericUpDown1.Location = New System.Drawing.Point(225, 218)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(150, 24)
        Me.NumericUpDown1.TabIndex = 280
        Me.NumericUpDown1.Visible = False
        '
        'lblUserDefined
        '
        Me.lblUserDefined.AutoSize = True
        Me.lblUserDefined.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserDefined.Location = New System.Drawing.Point(42, 222)
        Me.lblUserDefined.Name = "lblUserDefined"
        Me.lblUserDefined.Size = New System.Drawing.Size(166, 18)
        Me.lblUserDefined.TabIndex = 279
        Me.lblUserDefined.Text = "Enter Pile Size in inches"
        Me.lblUserDefined.Visible = False
        '
        'boxPileProperties
        '
        Me.boxPileProperties.Controls.Add(Me.LblPileSize)
        Me.boxPileProperties.Controls.Add(Me.LblPileShape)
        Me.boxPileProperties.Controls.Add(Me.LblPileType)
        Me.boxPileProperties.Controls.Add(Me.cmbPileSize)
        Me.boxPileProperties.Controls.Add(Me.cmbPileShape)
        Me.boxPileProperties.Controls.Add(Me.cmbPileType)
        Me.boxPileProperties.Controls.Add(Me.Panel1)
        Me.boxPileProperties.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxPileProperties.ForeColor = System.Drawing.Color.Blue
        Me.boxPileProperties.Location = New System.Drawing.Point(2, 98)
        Me.boxPileProperties.Name = "boxPileProperties"
        Me.boxPileProperties.Size = New System.Drawing.Size(422, 118)
        Me.boxPileProperties.TabIndex = 278
        Me.boxPileProperties.TabStop = False
        Me.boxPileProperties.Text = "General Input"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Tomato
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(202, 13)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(215, 100)
        Me.Panel1.TabIndex = 559
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(13, 455)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(358, 19)
        Me.Label1.TabIndex = 277
        Me.Label1.Text = "Step 2a: Select Design Method(s) (Required)"
        '
        'PanelRobertson
        '
        Me.PanelRobertson.BackColor = System.Drawing.Color.Transparent
        Me.PanelRobertson.Controls.Add(Me.Box1)
        Me.PanelRobertson.Controls.Add(Me.Box2)
        Me.PanelRobertson.Controls.Add(Me.Box3)
        Me.PanelRobertson.Controls.Add(Me.Line9)
        Me.PanelRobertson.Controls.Add(Me.Line8)
        Me.PanelRobertson.Controls.Add(Me.Chart5)
        Me.PanelRobertson.Controls.Add(Me.Line7)
        Me.PanelRobertson.Controls.Add(Me.Line6)
        Me.PanelRobertson.Controls.Add(Me.Line5)
        Me.PanelRobertson.Controls.Add(Me.Line4)
        Me.PanelRobertson.Controls.Add(Me.Line1)
        Me.PanelRobertson.Controls.Add(Me.Line2)
        Me.PanelRobertson.Controls.Add(Me.Line3)
        Me.PanelRobertson.Location = New System.Drawing.Point(1012, 293)
        Me.PanelRobertson.Name = "PanelRobertson"
        Me.PanelRobertson.Size = New System.Drawing.Size(273, 875)
        Me.PanelRobertson.TabIndex = 295
        Me.PanelRobertson.Visible = False
        '
        'Box3
        '
        Me.Box3.AcceptsReturn = True
        Me.Box3.BackColor = System.Drawing.Color.LightGray
        Me.Box3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Box3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Box3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Box3.ForeColor = System.Drawing.Color.Black
        Me.Box3.Location = New System.Drawing.Point(7, 818)
        Me.Box3.MaxLength = 0
        Me.Box3.Multiline = True
        Me.Box3.Name = "Box3"
        Me.Box3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Box3.Size = New System.Drawing.Size(218, 55)
        Me.Box3.TabIndex = 247
        Me.Box3.TabStop = False
        Me.Box3.Text = "7. Dense Sand to Gravelly Sand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8. Stiff Sand to Clayey Sand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "9. Stiff F" &
    "ine-Grained" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Box3.Visible = False
        '
        'Line9
        '
        Me.Line9.BackColor = System.Drawing.Color.Transparent
        Me.Line9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line9.Location = New System.Drawing.Point(225, 858)
        Me.Line9.Name = "Line9"
        Me.Line9.Size = New System.Drawing.Size(34, 12)
        Me.Line9.TabIndex = 248
        Me.Line9.Visible = False
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.Color.Transparent
        Me.Line8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line8.Location = New System.Drawing.Point(225, 840)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(34, 12)
        Me.Line8.TabIndex = 249
        Me.Line8.Visible = False
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line7.Location = New System.Drawing.Point(225, 822)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(34, 12)
        Me.Line7.TabIndex = 250
        Me.Line7.Visible = False
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line6.Location = New System.Drawing.Point(225, 802)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(34, 12)
        Me.Line6.TabIndex = 251
        Me.Line6.Visible = False
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line5.Location = New System.Drawing.Point(225, 783)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(34, 12)
        Me.Line5.TabIndex = 252
        Me.Line5.Visible = False
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line4.Location = New System.Drawing.Point(225, 765)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(34, 12)
        Me.Line4.TabIndex = 253
        Me.Line4.Visible = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line1.Location = New System.Drawing.Point(225, 712)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(34, 12)
        Me.Line1.TabIndex = 254
        Me.Line1.Visible = False
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line2.Location = New System.Drawing.Point(225, 732)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(34, 12)
        Me.Line2.TabIndex = 255
        Me.Line2.Visible = False
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Line3.Location = New System.Drawing.Point(225, 750)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(34, 12)
        Me.Line3.TabIndex = 256
        Me.Line3.Visible = False
        '
        'LblMinScourPenetration
        '
        Me.LblMinScourPenetration.AutoSize = True
        Me.LblMinScourPenetration.BackColor = System.Drawing.Color.LightGray
        Me.LblMinScourPenetration.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMinScourPenetration.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinScourPenetration.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMinScourPenetration.Location = New System.Drawing.Point(18, 433)
        Me.LblMinScourPenetration.Name = "LblMinScourPenetration"
        Me.LblMinScourPenetration.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMinScourPenetration.Size = New System.Drawing.Size(214, 17)
        Me.LblMinScourPenetration.TabIndex = 303
        Me.LblMinScourPenetration.Text = "Minimum Scour Penetration (ft.)" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblPileLoad
        '
        Me.LblPileLoad.AutoSize = True
        Me.LblPileLoad.BackColor = System.Drawing.Color.Transparent
        Me.LblPileLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPileLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPileLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileLoad.Location = New System.Drawing.Point(18, 402)
        Me.LblPileLoad.Name = "LblPileLoad"
        Me.LblPileLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPileLoad.Size = New System.Drawing.Size(244, 17)
        Me.LblPileLoad.TabIndex = 301
        Me.LblPileLoad.Text = "Required Nominal Resistance (tons)" & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblFactoredLoad
        '
        Me.LblFactoredLoad.AutoSize = True
        Me.LblFactoredLoad.BackColor = System.Drawing.Color.LightGray
        Me.LblFactoredLoad.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFactoredLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFactoredLoad.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblFactoredLoad.Location = New System.Drawing.Point(18, 278)
        Me.LblFactoredLoad.Name = "LblFactoredLoad"
        Me.LblFactoredLoad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFactoredLoad.Size = New System.Drawing.Size(144, 17)
        Me.LblFactoredLoad.TabIndex = 297
        Me.LblFactoredLoad.Text = "Factored Load (tons)"
        '
        'LblResistance
        '
        Me.LblResistance.AutoSize = True
        Me.LblResistance.BackColor = System.Drawing.Color.LightGray
        Me.LblResistance.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblResistance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResistance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblResistance.Location = New System.Drawing.Point(18, 312)
        Me.LblResistance.Name = "LblResistance"
        Me.LblResistance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblResistance.Size = New System.Drawing.Size(128, 17)
        Me.LblResistance.TabIndex = 299
        Me.LblResistance.Text = "Resistance Factor" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblChannelDeg
        '
        Me.LblChannelDeg.AutoSize = True
        Me.LblChannelDeg.BackColor = System.Drawing.Color.LightGray
        Me.LblChannelDeg.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblChannelDeg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblChannelDeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblChannelDeg.Location = New System.Drawing.Point(18, 465)
        Me.LblChannelDeg.Name = "LblChannelDeg"
        Me.LblChannelDeg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblChannelDeg.Size = New System.Drawing.Size(217, 17)
        Me.LblChannelDeg.TabIndex = 340
        Me.LblChannelDeg.Text = "Channel Deg. + Overburden (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'LblMinTipScour
        '
        Me.LblMinTipScour.AutoSize = True
        Me.LblMinTipScour.BackColor = System.Drawing.Color.LightGray
        Me.LblMinTipScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMinTipScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMinTipScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMinTipScour.Location = New System.Drawing.Point(18, 495)
        Me.LblMinTipScour.Name = "LblMinTipScour"
        Me.LblMinTipScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMinTipScour.Size = New System.Drawing.Size(230, 17)
        Me.LblMinTipScour.TabIndex = 335
        Me.LblMinTipScour.Text = "Minimum Tip Elevation (scour) (ft.)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(12, 215)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(205, 19)
        Me.Label7.TabIndex = 342
        Me.Label7.Text = "Step 6: Alter parameters."
        '
        'btnGraphPileLoad
        '
        Me.btnGraphPileLoad.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnGraphPileLoad.Enabled = False
        Me.btnGraphPileLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraphPileLoad.Location = New System.Drawing.Point(10, 772)
        Me.btnGraphPileLoad.Name = "btnGraphPileLoad"
        Me.btnGraphPileLoad.Size = New System.Drawing.Size(407, 35)
        Me.btnGraphPileLoad.TabIndex = 341
        Me.btnGraphPileLoad.Text = "Calculate Values/Graph Required Pile Load from Length"
        Me.btnGraphPileLoad.UseVisualStyleBackColor = False
        '
        'lblGraphPileLoad
        '
        Me.lblGraphPileLoad.AutoSize = True
        Me.lblGraphPileLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGraphPileLoad.Location = New System.Drawing.Point(22, 805)
        Me.lblGraphPileLoad.Name = "lblGraphPileLoad"
        Me.lblGraphPileLoad.Size = New System.Drawing.Size(364, 17)
        Me.lblGraphPileLoad.TabIndex = 344
        Me.lblGraphPileLoad.Text = "Must be clicked when any step 6 or 7 inputs are altered. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblPileCutoff
        '
        Me.LblPileCutoff.AutoSize = True
        Me.LblPileCutoff.BackColor = System.Drawing.Color.LightGray
        Me.LblPileCutoff.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPileCutoff.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPileCutoff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblPileCutoff.Location = New System.Drawing.Point(18, 243)
        Me.LblPileCutoff.Name = "LblPileCutoff"
        Me.LblPileCutoff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblPileCutoff.Size = New System.Drawing.Size(164, 17)
        Me.LblPileCutoff.TabIndex = 347
        Me.LblPileCutoff.Text = "Pile Cutoff Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'lblCalculate
        '
        Me.lblCalculate.AutoSize = True
        Me.lblCalculate.Location = New System.Drawing.Point(12, 975)
        Me.lblCalculate.Name = "lblCalculate"
        Me.lblCalculate.Size = New System.Drawing.Size(439, 36)
        Me.lblCalculate.TabIndex = 349
        Me.lblCalculate.Text = "Button enabled when at least 1 capacity method is chosen" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Must be clicked when any step 1,2 " &
    "or 3 inputs/choices are altered."
        '
        'lblCharts
        '
        Me.lblCharts.AutoSize = True
        Me.lblCharts.Location = New System.Drawing.Point(478, 355)
        Me.lblCharts.Name = "lblCharts"
        Me.lblCharts.Size = New System.Drawing.Size(517, 18)
        Me.lblCharts.TabIndex = 351
        Me.lblCharts.Text = "Data graphs will appear once the Calculate Capacity Curves button is clicked. "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(13, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(289, 38)
        Me.Label9.TabIndex = 352
        Me.Label9.Text = "Step 5: Choose a Capacity Method " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "              for pile design paramet" &
    "ers."
        '
        'cmbxDesign
        '
        Me.cmbxDesign.BackColor = System.Drawing.Color.LightGray
        Me.cmbxDesign.DisplayMember = "Driven Concrete Pile"
        Me.cmbxDesign.Enabled = False
        Me.cmbxDesign.FormattingEnabled = True
        Me.cmbxDesign.Location = New System.Drawing.Point(83, 187)
        Me.cmbxDesign.Name = "cmbxDesign"
        Me.cmbxDesign.Size = New System.Drawing.Size(242, 26)
        Me.cmbxDesign.TabIndex = 353
        Me.cmbxDesign.Text = "Selection required"
        '
        'btnProjectInfo
        '
        Me.btnProjectInfo.Location = New System.Drawing.Point(1018, 2)
        Me.btnProjectInfo.Name = "btnProjectInfo"
        Me.btnProjectInfo.Size = New System.Drawing.Size(102, 53)
        Me.btnProjectInfo.TabIndex = 357
        Me.btnProjectInfo.Text = "Project Information"
        Me.btnProjectInfo.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(2, 717)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(293, 19)
        Me.Label5.TabIndex = 358
        Me.Label5.Text = "Step 7: Check Capacity from Length"
        '
        'btnGraphPileLength
        '
        Me.btnGraphPileLength.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.btnGraphPileLength.Enabled = False
        Me.btnGraphPileLength.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraphPileLength.Location = New System.Drawing.Point(3, 338)
        Me.btnGraphPileLength.Name = "btnGraphPileLength"
        Me.btnGraphPileLength.Size = New System.Drawing.Size(407, 35)
        Me.btnGraphPileLength.TabIndex = 359
        Me.btnGraphPileLength.Text = "Calculate Values/Graph Required Pile Length from Load"
        Me.btnGraphPileLength.UseVisualStyleBackColor = False
        '
        'lblGraphPileLength
        '
        Me.lblGraphPileLength.AutoSize = True
        Me.lblGraphPileLength.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGraphPileLength.Location = New System.Drawing.Point(22, 372)
        Me.lblGraphPileLength.Name = "lblGraphPileLength"
        Me.lblGraphPileLength.Size = New System.Drawing.Size(359, 17)
        Me.lblGraphPileLength.TabIndex = 360
        Me.lblGraphPileLength.Text = "Must be clicked when an any step 6  inputs are altered. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'cboClassification
        '
        Me.cboClassification.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.cboClassification.FormattingEnabled = True
        Me.cboClassification.Items.AddRange(New Object() {"Zhang & Tumay 1999", "Robertson 2010"})
        Me.cboClassification.Location = New System.Drawing.Point(1052, 100)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.Size = New System.Drawing.Size(216, 26)
        Me.cboClassification.TabIndex = 433
        Me.cboClassification.Text = "Change Soil Classification"
        Me.cboClassification.Visible = False
        '
        'lblSoil
        '
        Me.lblSoil.AutoSize = True
        Me.lblSoil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.lblSoil.Location = New System.Drawing.Point(1042, 80)
        Me.lblSoil.Name = "lblSoil"
        Me.lblSoil.Size = New System.Drawing.Size(242, 17)
        Me.lblSoil.TabIndex = 434
        Me.lblSoil.Text = "Capacity methods all use Probablistic"
        Me.lblSoil.Visible = False
        '
        'chbxProbabilistic
        '
        Me.chbxProbabilistic.AutoSize = True
        Me.chbxProbabilistic.Location = New System.Drawing.Point(210, 535)
        Me.chbxProbabilistic.Name = "chbxProbabilistic"
        Me.chbxProbabilistic.Size = New System.Drawing.Size(110, 22)
        Me.chbxProbabilistic.TabIndex = 435
        Me.chbxProbabilistic.Text = "Probabilistic"
        Me.chbxProbabilistic.UseVisualStyleBackColor = True
        '
        'chbxERTC3
        '
        Me.chbxERTC3.AutoSize = True
        Me.chbxERTC3.Location = New System.Drawing.Point(15, 535)
        Me.chbxERTC3.Name = "chbxERTC3"
        Me.chbxERTC3.Size = New System.Drawing.Size(79, 22)
        Me.chbxERTC3.TabIndex = 436
        Me.chbxERTC3.Text = "ERTC3"
        Me.chbxERTC3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(17, 607)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(263, 19)
        Me.Label4.TabIndex = 437
        Me.Label4.Text = "Step 2b: Choose Scour Optional"
        Me.Label4.Visible = False
        '
        'lblScour
        '
        Me.lblScour.AutoSize = True
        Me.lblScour.Location = New System.Drawing.Point(17, 628)
        Me.lblScour.Name = "lblScour"
        Me.lblScour.Size = New System.Drawing.Size(297, 36)
        Me.lblScour.TabIndex = 438
        Me.lblScour.Text = "Depth options for Scour effects to compute " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nominal Statistic Pile Capacity"
        Me.lblScour.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(25, 738)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(215, 17)
        Me.Label8.TabIndex = 443
        Me.Label8.Text = "Depth of Groundwater Table (ft.)"
        Me.Label8.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(25, 707)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(179, 17)
        Me.Label10.TabIndex = 441
        Me.Label10.Text = "Predictive scour depth (ft.)"
        Me.Label10.Visible = False
        '
        'lblCasing
        '
        Me.lblCasing.AutoSize = True
        Me.lblCasing.BackColor = System.Drawing.Color.White
        Me.lblCasing.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCasing.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCasing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCasing.Location = New System.Drawing.Point(23, 675)
        Me.lblCasing.Name = "lblCasing"
        Me.lblCasing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCasing.Size = New System.Drawing.Size(161, 17)
        Me.lblCasing.TabIndex = 439
        Me.lblCasing.Text = "Casing scour depth (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        Me.lblCasing.Visible = False
        '
        'Chart8
        '
        Me.Chart8.BackColor = System.Drawing.Color.LightGray
        Me.Chart8.BorderlineColor = System.Drawing.Color.LightGray
        ChartArea4.AxisX.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea4.AxisX.LabelStyle.Format = "#"
        ChartArea4.AxisX.Minimum = 0R
        ChartArea4.AxisY.IsReversed = True
        ChartArea4.AxisY.LabelAutoFitStyle = System.Windows.Forms.DataVisualization.Charting.LabelAutoFitStyles.DecreaseFont
        ChartArea4.AxisY.LabelStyle.Format = "#.#"
        ChartArea4.AxisY.Minimum = 0R
        ChartArea4.BackColor = System.Drawing.Color.Transparent
        ChartArea4.CursorX.LineColor = System.Drawing.Color.Transparent
        ChartArea4.CursorX.LineWidth = 0
        ChartArea4.CursorY.LineColor = System.Drawing.Color.Transparent
        ChartArea4.CursorY.LineWidth = 0
        ChartArea4.InnerPlotPosition.Auto = False
        ChartArea4.InnerPlotPosition.Height = 80.0!
        ChartArea4.InnerPlotPosition.Width = 90.49027!
        ChartArea4.InnerPlotPosition.X = 7.83421!
        ChartArea4.InnerPlotPosition.Y = 4.43548!
        ChartArea4.Name = "ChartArea1"
        ChartArea5.Name = "ChartArea2"
        Me.Chart8.ChartAreas.Add(ChartArea4)
        Me.Chart8.ChartAreas.Add(ChartArea5)
        Legend3.Alignment = System.Drawing.StringAlignment.Center
        Legend3.BackColor = System.Drawing.Color.White
        Legend3.BorderColor = System.Drawing.Color.Transparent
        Legend3.BorderWidth = 0
        Legend3.DockedToChartArea = "ChartArea1"
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Bottom
        Legend3.Font = New System.Drawing.Font("Arial", 8.0!)
        Legend3.InterlacedRowsColor = System.Drawing.Color.White
        Legend3.IsDockedInsideChartArea = False
        Legend3.IsTextAutoFit = False
        Legend3.ItemColumnSpacing = 20
        Legend3.LegendItemOrder = System.Windows.Forms.DataVisualization.Charting.LegendItemOrder.ReversedSeriesOrder
        Legend3.MaximumAutoSize = 100.0!
        Legend3.Name = "Legend1"
        Legend3.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart8.Legends.Add(Legend3)
        Me.Chart8.Location = New System.Drawing.Point(457, 107)
        Me.Chart8.Name = "Chart8"
        Series22b.BorderColor = System.Drawing.Color.Transparent
        Series22b.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series22b.BorderWidth = 2
        Series22b.ChartArea = "ChartArea1"
        Series22b.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series22b.Color = System.Drawing.Color.Brown
        Series22b.Legend = "Legend1"
        Series22b.Name = "Scour"
        Series22b.ShadowColor = System.Drawing.Color.Transparent
        Series23.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series23.BorderWidth = 2
        Series23.ChartArea = "ChartArea1"
        Series23.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series23.Color = System.Drawing.Color.Blue
        Series23.Legend = "Legend1"
        Series23.Name = "Water Table"
        Series23.ShadowColor = System.Drawing.Color.Transparent
        Series30.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series30.BorderWidth = 2
        Series30.ChartArea = "ChartArea1"
        Series30.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series30.Color = System.Drawing.Color.Black
        Series30.Legend = "Legend1"
        Series30.Name = "Ground Surface"
        Series30.ShadowColor = System.Drawing.Color.Transparent
        Series31.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series31.BorderWidth = 2
        Series31.ChartArea = "ChartArea1"
        Series31.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series31.Color = System.Drawing.Color.PaleVioletRed
        Series31.Legend = "Legend1"
        Series31.Name = "MinTip"
        Series31.ShadowColor = System.Drawing.Color.Transparent
        Series14a.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series14a.BorderWidth = 3
        Series14a.ChartArea = "ChartArea1"
        Series14a.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series14a.Color = System.Drawing.Color.DarkOrchid
        Series14a.Legend = "Legend1"
        Series14a.Name = "ReqPileLength"
        Series14a.ShadowColor = System.Drawing.Color.Transparent
        Series16a.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dot
        Series16a.BorderWidth = 3
        Series16a.ChartArea = "ChartArea1"
        Series16a.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series16a.Color = System.Drawing.Color.DarkOrchid
        Series16a.Legend = "Legend1"
        Series16a.Name = "ReqPileLength2"
        Series16a.ShadowColor = System.Drawing.Color.Transparent
        Series4a.BorderColor = System.Drawing.Color.Cyan
        Series4a.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        Series4a.ChartArea = "ChartArea1"
        Series4a.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series4a.Color = System.Drawing.Color.White
        Series4a.Legend = "Legend1"
        Series4a.Name = "Series7"
        Series4a.ShadowColor = System.Drawing.Color.Transparent
        Me.Chart8.Series.Add(Series22b)
        Me.Chart8.Series.Add(Series23)
        Me.Chart8.Series.Add(Series30)
        Me.Chart8.Series.Add(Series31)
        Me.Chart8.Series.Add(Series14a)
        Me.Chart8.Series.Add(Series16a)
        Me.Chart8.Series.Add(Series4a)
        Me.Chart8.Size = New System.Drawing.Size(548, 902)
        Me.Chart8.TabIndex = 453
        Me.Chart8.Text = "Chart8"
        Me.Chart8.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(17, 772)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(370, 19)
        Me.Label11.TabIndex = 454
        Me.Label11.Text = "Step 2b: Select a Graphing Display (Required)"
        '
        'cmbxGraphing
        '
        Me.cmbxGraphing.BackColor = System.Drawing.Color.LightGray
        Me.cmbxGraphing.DisplayMember = "Driven Concrete Pile"
        Me.cmbxGraphing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbxGraphing.FormattingEnabled = True
        Me.cmbxGraphing.Items.AddRange(New Object() {"Rult Design (all Rult graphed up to 8 methods design scour)", "Rult Prebore (all Rult graphed up to 8 methods prebore scour)", "Rult NoBore (all Rult graphed up to 8 methods no bore scour)", "1 Method Rult (Rult graphed for all 3 scour cases)", "1 Method Tip/Side (Rtip, Rside graphed for all 3 scour cases)", "1 Method Design (Rtip, Rside, Rult graphed design scour case)", "1 Method Prebore (Rtip, Rside, Rult graphed prebore scour case)", "1 Method NoBore (Rtip, Rside, Rult graphed no bore scour case)"})
        Me.cmbxGraphing.Location = New System.Drawing.Point(2, 797)
        Me.cmbxGraphing.Name = "cmbxGraphing"
        Me.cmbxGraphing.Size = New System.Drawing.Size(439, 24)
        Me.cmbxGraphing.TabIndex = 455
        Me.cmbxGraphing.Text = "Selection required"
        '
        'btnSwitch
        '
        Me.btnSwitch.BackColor = System.Drawing.Color.Gainsboro
        Me.btnSwitch.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnSwitch.Location = New System.Drawing.Point(470, 2)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(307, 40)
        Me.btnSwitch.TabIndex = 547
        Me.btnSwitch.Text = "Pile Design Parameters"
        Me.btnSwitch.UseVisualStyleBackColor = False
        Me.btnSwitch.Visible = False
        '
        'lblDesignPileType
        '
        Me.lblDesignPileType.AutoSize = True
        Me.lblDesignPileType.Location = New System.Drawing.Point(8, 5)
        Me.lblDesignPileType.Name = "lblDesignPileType"
        Me.lblDesignPileType.Size = New System.Drawing.Size(64, 18)
        Me.lblDesignPileType.TabIndex = 515
        Me.lblDesignPileType.Text = "PileType"
        '
        'lblDesignPileSize
        '
        Me.lblDesignPileSize.AutoSize = True
        Me.lblDesignPileSize.Location = New System.Drawing.Point(8, 62)
        Me.lblDesignPileSize.Name = "lblDesignPileSize"
        Me.lblDesignPileSize.Size = New System.Drawing.Size(65, 18)
        Me.lblDesignPileSize.TabIndex = 516
        Me.lblDesignPileSize.Text = "Pile Size"
        '
        'lblDesignPileShape
        '
        Me.lblDesignPileShape.AutoSize = True
        Me.lblDesignPileShape.Location = New System.Drawing.Point(8, 32)
        Me.lblDesignPileShape.Name = "lblDesignPileShape"
        Me.lblDesignPileShape.Size = New System.Drawing.Size(76, 18)
        Me.lblDesignPileShape.TabIndex = 517
        Me.lblDesignPileShape.Text = "Pile shape"
        '
        'PanelDesign
        '
        Me.PanelDesign.Controls.Add(Me.lblDesignGroundSurface)
        Me.PanelDesign.Controls.Add(Me.lblDesignLocalScour)
        Me.PanelDesign.Controls.Add(Me.lblDesignChannelScour)
        Me.PanelDesign.Controls.Add(Me.lblDesignWaterTable)
        Me.PanelDesign.Controls.Add(Me.lblDesignElevation)
        Me.PanelDesign.Controls.Add(Me.lblDesignPileShape)
        Me.PanelDesign.Controls.Add(Me.lblDesignPileSize)
        Me.PanelDesign.Controls.Add(Me.lblDesignPileType)
        Me.PanelDesign.Controls.Add(Me.LblCutoff)
        Me.PanelDesign.Controls.Add(Me.TxtCutoff)
        Me.PanelDesign.Controls.Add(Me.Label9)
        Me.PanelDesign.Controls.Add(Me.lblGraphPileLoad)
        Me.PanelDesign.Controls.Add(Me.TxtFactoredLoad)
        Me.PanelDesign.Controls.Add(Me.TxtResistance)
        Me.PanelDesign.Controls.Add(Me.GroupBox3)
        Me.PanelDesign.Controls.Add(Me.GroupBox2)
        Me.PanelDesign.Controls.Add(Me.LblMinTipScour)
        Me.PanelDesign.Controls.Add(Me.TxtMinTipScour)
        Me.PanelDesign.Controls.Add(Me.LblMinTipCap)
        Me.PanelDesign.Controls.Add(Me.TxtMinTipCap)
        Me.PanelDesign.Controls.Add(Me.LblChannelDeg)
        Me.PanelDesign.Controls.Add(Me.TxtChannelDeg)
        Me.PanelDesign.Controls.Add(Me.btnGraphPileLoad)
        Me.PanelDesign.Controls.Add(Me.Label7)
        Me.PanelDesign.Controls.Add(Me.LblPileCutoff)
        Me.PanelDesign.Controls.Add(Me.TxtPileCutoff)
        Me.PanelDesign.Controls.Add(Me.TxtMinScourPenetration)
        Me.PanelDesign.Controls.Add(Me.LblResistance)
        Me.PanelDesign.Controls.Add(Me.LblMinScourPenetration)
        Me.PanelDesign.Controls.Add(Me.LblFactoredLoad)
        Me.PanelDesign.Controls.Add(Me.TxtPileLoad)
        Me.PanelDesign.Controls.Add(Me.cmbxDesign)
        Me.PanelDesign.Controls.Add(Me.LblPileLoad)
        Me.PanelDesign.Controls.Add(Me.Label5)
        Me.PanelDesign.Controls.Add(Me.lblGraphPileLength)
        Me.PanelDesign.Controls.Add(Me.btnGraphPileLength)
        Me.PanelDesign.Location = New System.Drawing.Point(1327, 80)
        Me.PanelDesign.Name = "PanelDesign"
        Me.PanelDesign.Size = New System.Drawing.Size(448, 1067)
        Me.PanelDesign.TabIndex = 548
        Me.PanelDesign.Visible = False
        '
        'lblDesignGroundSurface
        '
        Me.lblDesignGroundSurface.AutoSize = True
        Me.lblDesignGroundSurface.Location = New System.Drawing.Point(213, 112)
        Me.lblDesignGroundSurface.Name = "lblDesignGroundSurface"
        Me.lblDesignGroundSurface.Size = New System.Drawing.Size(113, 18)
        Me.lblDesignGroundSurface.TabIndex = 555
        Me.lblDesignGroundSurface.Text = "Ground Surface"
        '
        'lblDesignLocalScour
        '
        Me.lblDesignLocalScour.AutoSize = True
        Me.lblDesignLocalScour.Location = New System.Drawing.Point(213, 85)
        Me.lblDesignLocalScour.Name = "lblDesignLocalScour"
        Me.lblDesignLocalScour.Size = New System.Drawing.Size(146, 18)
        Me.lblDesignLocalScour.TabIndex = 554
        Me.lblDesignLocalScour.Text = "Local Scour \ Casing"
        '
        'lblDesignChannelScour
        '
        Me.lblDesignChannelScour.AutoSize = True
        Me.lblDesignChannelScour.Location = New System.Drawing.Point(212, 58)
        Me.lblDesignChannelScour.Name = "lblDesignChannelScour"
        Me.lblDesignChannelScour.Size = New System.Drawing.Size(106, 18)
        Me.lblDesignChannelScour.TabIndex = 553
        Me.lblDesignChannelScour.Text = "Channel Scour"
        '
        'lblDesignWaterTable
        '
        Me.lblDesignWaterTable.AutoSize = True
        Me.lblDesignWaterTable.Location = New System.Drawing.Point(212, 30)
        Me.lblDesignWaterTable.Name = "lblDesignWaterTable"
        Me.lblDesignWaterTable.Size = New System.Drawing.Size(84, 18)
        Me.lblDesignWaterTable.TabIndex = 519
        Me.lblDesignWaterTable.Text = "WaterTable"
        '
        'lblDesignElevation
        '
        Me.lblDesignElevation.AutoSize = True
        Me.lblDesignElevation.Location = New System.Drawing.Point(212, 3)
        Me.lblDesignElevation.Name = "lblDesignElevation"
        Me.lblDesignElevation.Size = New System.Drawing.Size(52, 18)
        Me.lblDesignElevation.TabIndex = 518
        Me.lblDesignElevation.Text = "Datum"
        '
        'btnBatch
        '
        Me.btnBatch.BackColor = System.Drawing.Color.Gainsboro
        Me.btnBatch.Location = New System.Drawing.Point(785, 2)
        Me.btnBatch.Name = "btnBatch"
        Me.btnBatch.Size = New System.Drawing.Size(128, 40)
        Me.btnBatch.TabIndex = 549
        Me.btnBatch.Text = "Run Batch"
        Me.btnBatch.UseVisualStyleBackColor = False
        Me.btnBatch.Visible = False
        '
        'lblGraphingDisplay_Caution
        '
        Me.lblGraphingDisplay_Caution.AutoSize = True
        Me.lblGraphingDisplay_Caution.Location = New System.Drawing.Point(17, 593)
        Me.lblGraphingDisplay_Caution.Name = "lblGraphingDisplay_Caution"
        Me.lblGraphingDisplay_Caution.Size = New System.Drawing.Size(349, 126)
        Me.lblGraphingDisplay_Caution.TabIndex = 550
        Me.lblGraphingDisplay_Caution.Text = resources.GetString("lblGraphingDisplay_Caution.Text")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(17, 738)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(303, 18)
        Me.LinkLabel1.TabIndex = 551
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Information on Cases with and without Scour"
        '
        'pnlCases
        '
        Me.pnlCases.Controls.Add(Me.lnklblClose)
        Me.pnlCases.Controls.Add(Me.Label12)
        Me.pnlCases.Location = New System.Drawing.Point(2, 592)
        Me.pnlCases.Name = "pnlCases"
        Me.pnlCases.Size = New System.Drawing.Size(453, 253)
        Me.pnlCases.TabIndex = 552
        Me.pnlCases.Visible = False
        '
        'lnklblClose
        '
        Me.lnklblClose.AutoSize = True
        Me.lnklblClose.Location = New System.Drawing.Point(323, 5)
        Me.lnklblClose.Name = "lnklblClose"
        Me.lnklblClose.Size = New System.Drawing.Size(47, 18)
        Me.lnklblClose.TabIndex = 1
        Me.lnklblClose.TabStop = True
        Me.lnklblClose.Text = "Close"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(400, 288)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = resources.GetString("Label12.Text")
        '
        'lblStep3
        '
        Me.lblStep3.AutoSize = True
        Me.lblStep3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3.ForeColor = System.Drawing.Color.Black
        Me.lblStep3.Location = New System.Drawing.Point(13, 840)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(399, 19)
        Me.lblStep3.TabIndex = 310
        Me.lblStep3.Text = "Step 3: Choose Additional Data Method (Optional)"
        '
        'lblTipOptions
        '
        Me.lblTipOptions.AutoSize = True
        Me.lblTipOptions.BackColor = System.Drawing.Color.LightGray
        Me.lblTipOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTipOptions.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTipOptions.Location = New System.Drawing.Point(18, 863)
        Me.lblTipOptions.Name = "lblTipOptions"
        Me.lblTipOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTipOptions.Size = New System.Drawing.Size(367, 17)
        Me.lblTipOptions.TabIndex = 553
        Me.lblTipOptions.Text = "Default is Constant Value based on average near the tip"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(5, 422)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(279, 18)
        Me.Label14.TabIndex = 555
        Me.Label14.Text = "Channel and local scour are not addative."
        '
        'btnAxislabels
        '
        Me.btnAxislabels.Location = New System.Drawing.Point(455, 230)
        Me.btnAxislabels.Name = "btnAxislabels"
        Me.btnAxislabels.Size = New System.Drawing.Size(60, 60)
        Me.btnAxislabels.TabIndex = 556
        Me.btnAxislabels.Text = "Add Y labels"
        Me.btnAxislabels.UseVisualStyleBackColor = True
        Me.btnAxislabels.Visible = False
        '
        'lblDepth_DesignPanel
        '
        Me.lblDepth_DesignPanel.Location = New System.Drawing.Point(482, 125)
        Me.lblDepth_DesignPanel.Name = "lblDepth_DesignPanel"
        Me.lblDepth_DesignPanel.Size = New System.Drawing.Size(500, 57)
        Me.lblDepth_DesignPanel.TabIndex = 558
        Me.lblDepth_DesignPanel.Text = "Label13"
        Me.lblDepth_DesignPanel.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Tomato
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(222, 210)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(159, 39)
        Me.Panel3.TabIndex = 560
        Me.Panel3.Visible = False
        '
        'FrmDesignPile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1607, 879)
        Me.Controls.Add(Me.lblDepth_DesignPanel)
        Me.Controls.Add(Me.chbxCombined)
        Me.Controls.Add(Me.btnAxislabels)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lblTipOptions)
        Me.Controls.Add(Me.lblGraphingDisplay_Caution)
        Me.Controls.Add(Me.lblStep3)
        Me.Controls.Add(Me.btnBatch)
        Me.Controls.Add(Me.PanelDesign)
        Me.Controls.Add(Me.PanelZhang)
        Me.Controls.Add(Me.btnSwitch)
        Me.Controls.Add(Me.PanelRobertson)
        Me.Controls.Add(Me.cmbxGraphing)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TxtGroundWaterTable)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TxtPredictiveScour)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TxtCasing)
        Me.Controls.Add(Me.lblCasing)
        Me.Controls.Add(Me.lblScour)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chbxERTC3)
        Me.Controls.Add(Me.chbxPhilipponnat)
        Me.Controls.Add(Me.chbxProbabilistic)
        Me.Controls.Add(Me.lblSoil)
        Me.Controls.Add(Me.cboClassification)
        Me.Controls.Add(Me.btnProjectInfo)
        Me.Controls.Add(Me.lblCharts)
        Me.Controls.Add(Me.lblCalculate)
        Me.Controls.Add(Me.cmdPileDesign)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.lblUserDefined)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnToggle)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnInput)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.chbxModSchmert)
        Me.Controls.Add(Me.chbxdeRuiter)
        Me.Controls.Add(Me.chbxSchmert)
        Me.Controls.Add(Me.chbxLCPC)
        Me.Controls.Add(Me.boxPileProperties)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chart2)
        Me.Controls.Add(Me.Chart8)
        Me.Controls.Add(Me.pnlCases)
        Me.Controls.Add(Me.Panel3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(1394, 856)
        Me.Name = "FrmDesignPile"
        Me.Text = "LPD-CPT: Pile Design"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Chart5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelZhang.ResumeLayout(False)
        Me.PanelZhang.PerformLayout()
        CType(Me.Chart4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxPileProperties.ResumeLayout(False)
        Me.boxPileProperties.PerformLayout()
        Me.PanelRobertson.ResumeLayout(False)
        Me.PanelRobertson.PerformLayout()
        CType(Me.Chart8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDesign.ResumeLayout(False)
        Me.PanelDesign.PerformLayout()
        Me.pnlCases.ResumeLayout(False)
        Me.pnlCases.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
