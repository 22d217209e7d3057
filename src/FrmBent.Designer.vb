Partial Class FrmBent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MelvoLor.FrmBent))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cmdBent = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbxMethod = New System.Windows.Forms.ComboBox()
        Me.TxtWaterTable = New System.Windows.Forms.TextBox()
        Me.LblWaterTable = New System.Windows.Forms.Label()
        Me.TxtElevation = New System.Windows.Forms.TextBox()
        Me.TxtChannelElev = New System.Windows.Forms.TextBox()
        Me.LblBridgeScourElev = New System.Windows.Forms.Label()
        Me.LblElevation = New System.Windows.Forms.Label()
        Me.gvBent = New System.Windows.Forms.DataGridView()
        Me.lblRequired = New System.Windows.Forms.Label()
        Me.btnAddRow = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.BentNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Station = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PileSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PileType = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.HPSection = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Void = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Taper = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Cutoff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GSElev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.scour = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PileLoad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ResistFactor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Tip_elev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pile_length = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Req_Nom_Res = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.With_PD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Without_PD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.gvBent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdBent
        '
        Me.cmdBent.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBent.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBent.Location = New System.Drawing.Point(509, 654)
        Me.cmdBent.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdBent.Name = "cmdBent"
        Me.cmdBent.Size = New System.Drawing.Size(227, 38)
        Me.cmdBent.TabIndex = 366
        Me.cmdBent.Text = "Calculate All Bents"
        Me.cmdBent.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.LightGray
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 59)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(55, 17)
        Me.Label1.TabIndex = 365
        Me.Label1.Text = "Method"
        '
        'cmbxMethod
        '
        Me.cmbxMethod.BackColor = System.Drawing.Color.White
        Me.cmbxMethod.DisplayMember = "Driven Concrete Pile"
        Me.cmbxMethod.FormattingEnabled = True
        Me.cmbxMethod.Items.AddRange(New Object() {"LCPC", "Schmertmann", "deRuiter and Berigen", "Modified Schmertmann", "Probabilistic", "Philipponnat", "ERTC3", "Combined"})
        Me.cmbxMethod.Location = New System.Drawing.Point(77, 52)
        Me.cmbxMethod.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbxMethod.Name = "cmbxMethod"
        Me.cmbxMethod.Size = New System.Drawing.Size(213, 24)
        Me.cmbxMethod.TabIndex = 1
        Me.cmbxMethod.Text = "Selection required"
        '
        'TxtWaterTable
        '
        Me.TxtWaterTable.AcceptsReturn = True
        Me.TxtWaterTable.BackColor = System.Drawing.Color.White
        Me.TxtWaterTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWaterTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWaterTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWaterTable.Location = New System.Drawing.Point(874, 49)
        Me.TxtWaterTable.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtWaterTable.MaxLength = 7
        Me.TxtWaterTable.Name = "TxtWaterTable"
        Me.TxtWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWaterTable.Size = New System.Drawing.Size(79, 25)
        Me.TxtWaterTable.TabIndex = 3
        Me.TxtWaterTable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtWaterTable, "Required field.  Limit 6 numerical characters including decimal.  Must eb less th" &
        "an or equal to datum and less than 999.99.")
        '
        'LblWaterTable
        '
        Me.LblWaterTable.AutoSize = True
        Me.LblWaterTable.BackColor = System.Drawing.Color.LightGray
        Me.LblWaterTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaterTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWaterTable.Location = New System.Drawing.Point(692, 54)
        Me.LblWaterTable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblWaterTable.Name = "LblWaterTable"
        Me.LblWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWaterTable.Size = New System.Drawing.Size(174, 17)
        Me.LblWaterTable.TabIndex = 362
        Me.LblWaterTable.Text = "Water Table Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtElevation
        '
        Me.TxtElevation.AcceptsReturn = True
        Me.TxtElevation.BackColor = System.Drawing.Color.White
        Me.TxtElevation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtElevation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtElevation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtElevation.Location = New System.Drawing.Point(556, 51)
        Me.TxtElevation.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtElevation.MaxLength = 7
        Me.TxtElevation.Name = "TxtElevation"
        Me.TxtElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtElevation.Size = New System.Drawing.Size(79, 25)
        Me.TxtElevation.TabIndex = 2
        Me.TxtElevation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtElevation, "Required field. Limit 6 numerical characters including decimal.")
        '
        'TxtChannelElev
        '
        Me.TxtChannelElev.AcceptsReturn = True
        Me.TxtChannelElev.BackColor = System.Drawing.Color.White
        Me.TxtChannelElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChannelElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChannelElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChannelElev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChannelElev.Location = New System.Drawing.Point(556, 84)
        Me.TxtChannelElev.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtChannelElev.MaxLength = 7
        Me.TxtChannelElev.Name = "TxtChannelElev"
        Me.TxtChannelElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChannelElev.Size = New System.Drawing.Size(79, 25)
        Me.TxtChannelElev.TabIndex = 4
        Me.TxtChannelElev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtChannelElev, "Required field.  Limit 6 numerical characters including decimal.  Must eb less th" &
        "an or equal to datum and less than 999.99.")
        '
        'LblBridgeScourElev
        '
        Me.LblBridgeScourElev.AutoSize = True
        Me.LblBridgeScourElev.BackColor = System.Drawing.Color.LightGray
        Me.LblBridgeScourElev.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblBridgeScourElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBridgeScourElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBridgeScourElev.Location = New System.Drawing.Point(332, 91)
        Me.LblBridgeScourElev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBridgeScourElev.Name = "LblBridgeScourElev"
        Me.LblBridgeScourElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBridgeScourElev.Size = New System.Drawing.Size(194, 17)
        Me.LblBridgeScourElev.TabIndex = 360
        Me.LblBridgeScourElev.Text = "Channel Scour Elevation (ft.)"
        '
        'LblElevation
        '
        Me.LblElevation.AutoSize = True
        Me.LblElevation.BackColor = System.Drawing.Color.LightGray
        Me.LblElevation.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblElevation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblElevation.Location = New System.Drawing.Point(332, 57)
        Me.LblElevation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblElevation.Name = "LblElevation"
        Me.LblElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblElevation.Size = New System.Drawing.Size(141, 17)
        Me.LblElevation.TabIndex = 359
        Me.LblElevation.Text = "Datum Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'gvBent
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Me.gvBent.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.gvBent.BackgroundColor = System.Drawing.Color.LightGray
        Me.gvBent.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.gvBent.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.Linen
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvBent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.gvBent.ColumnHeadersHeight = 55
        Me.gvBent.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BentNumber, Me.Station, Me.PileSize, Me.PileType, Me.HPSection, Me.Tip, Me.Void, Me.Taper, Me.Cutoff, Me.GSElev, Me.scour, Me.PileLoad, Me.ResistFactor, Me.Column1, Me.Tip_elev, Me.Pile_length, Me.Req_Nom_Res, Me.With_PD, Me.Without_PD})
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.gvBent.DefaultCellStyle = DataGridViewCellStyle14
        Me.gvBent.EnableHeadersVisualStyles = False
        Me.gvBent.GridColor = System.Drawing.Color.Black
        Me.gvBent.Location = New System.Drawing.Point(32, 199)
        Me.gvBent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gvBent.Name = "gvBent"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gvBent.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.gvBent.RowHeadersWidth = 51
        Me.gvBent.RowTemplate.Height = 24
        Me.gvBent.Size = New System.Drawing.Size(1563, 431)
        Me.gvBent.TabIndex = 357
        '
        'lblRequired
        '
        Me.lblRequired.AutoSize = True
        Me.lblRequired.BackColor = System.Drawing.Color.Transparent
        Me.lblRequired.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRequired.Location = New System.Drawing.Point(3, 0)
        Me.lblRequired.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRequired.Name = "lblRequired"
        Me.lblRequired.Size = New System.Drawing.Size(796, 40)
        Me.lblRequired.TabIndex = 367
        Me.lblRequired.Text = "Method, Datum , Water Table and Channel Scour are required and apply to all bent " &
    "calculations.    " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All fields of the input grid area are required and per r" &
    "ow apply to that individual bent."
        '
        'btnAddRow
        '
        Me.btnAddRow.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.btnAddRow.Location = New System.Drawing.Point(76, 592)
        Me.btnAddRow.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddRow.Name = "btnAddRow"
        Me.btnAddRow.Size = New System.Drawing.Size(19, 145)
        Me.btnAddRow.TabIndex = 370
        Me.btnAddRow.Text = "Add Row at  End"
        Me.btnAddRow.UseVisualStyleBackColor = True
        Me.btnAddRow.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(136, 651)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 28)
        Me.Button1.TabIndex = 371
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(244, 654)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(132, 22)
        Me.TextBox1.TabIndex = 372
        Me.TextBox1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 132)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1093, 64)
        Me.Label2.TabIndex = 373
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Control
        Me.Button2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(124, 686)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(227, 38)
        Me.Button2.TabIndex = 374
        Me.Button2.Text = "Add Bents (rows to table below)"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'Button3
        '
        Me.Button3.BackgroundImage = Global.MelvoLor.My.Resources.Resources.ARW01LT1
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.Location = New System.Drawing.Point(1507, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 32)
        Me.Button3.TabIndex = 375
        Me.Button3.Text = "Back"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'BentNumber
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.BentNumber.DefaultCellStyle = DataGridViewCellStyle16
        Me.BentNumber.HeaderText = "Bent  Number"
        Me.BentNumber.MinimumWidth = 6
        Me.BentNumber.Name = "BentNumber"
        Me.BentNumber.ToolTipText = "Required; Must be unique; Mix of numbers and characters allowed"
        Me.BentNumber.Width = 60
        '
        'Station
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Station.DefaultCellStyle = DataGridViewCellStyle17
        Me.Station.HeaderText = "Station"
        Me.Station.MaxInputLength = 10
        Me.Station.MinimumWidth = 6
        Me.Station.Name = "Station"
        Me.Station.ToolTipText = "Required; Mix of numbers and characters allowed"
        Me.Station.Width = 70
        '
        'PileSize
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PileSize.DefaultCellStyle = DataGridViewCellStyle18
        Me.PileSize.HeaderText = "Pile Size in"
        Me.PileSize.MinimumWidth = 6
        Me.PileSize.Name = "PileSize"
        Me.PileSize.ToolTipText = "Required; Only integers greater than zero allowed"
        Me.PileSize.Width = 75
        '
        'PileType
        '
        Me.PileType.HeaderText = "Pile Type"
        Me.PileType.Items.AddRange(New Object() {"Square Concrete", "Round Concrete"})
        Me.PileType.MinimumWidth = 6
        Me.PileType.Name = "PileType"
        Me.PileType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PileType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PileType.ToolTipText = "Required selection"
        Me.PileType.Width = 120
        '
        'HPSection
        '
        Me.HPSection.HeaderText = "HP Section"
        Me.HPSection.MinimumWidth = 6
        Me.HPSection.Name = "HPSection"
        Me.HPSection.Visible = False
        Me.HPSection.Width = 70
        '
        'Tip
        '
        Me.Tip.HeaderText = "Tip in"
        Me.Tip.MinimumWidth = 6
        Me.Tip.Name = "Tip"
        Me.Tip.Visible = False
        Me.Tip.Width = 70
        '
        'Void
        '
        Me.Void.HeaderText = "Void in"
        Me.Void.MinimumWidth = 6
        Me.Void.Name = "Void"
        Me.Void.Visible = False
        Me.Void.Width = 70
        '
        'Taper
        '
        Me.Taper.HeaderText = "Taper ft"
        Me.Taper.MinimumWidth = 6
        Me.Taper.Name = "Taper"
        Me.Taper.Visible = False
        Me.Taper.Width = 70
        '
        'Cutoff
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Cutoff.DefaultCellStyle = DataGridViewCellStyle19
        Me.Cutoff.HeaderText = "Cutoff"
        Me.Cutoff.MaxInputLength = 10
        Me.Cutoff.MinimumWidth = 6
        Me.Cutoff.Name = "Cutoff"
        Me.Cutoff.ToolTipText = "Required; Only numbers allowed up to 2 decimals; can be greater than datum"
        Me.Cutoff.Width = 60
        '
        'GSElev
        '
        Me.GSElev.HeaderText = "G.S. Elev ft"
        Me.GSElev.MinimumWidth = 6
        Me.GSElev.Name = "GSElev"
        Me.GSElev.ToolTipText = "Required; Only numbers allowed up to 2 decimals; must be less than or equal to da" &
    "tum"
        Me.GSElev.Width = 75
        '
        'scour
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.scour.DefaultCellStyle = DataGridViewCellStyle20
        Me.scour.HeaderText = "Local Scour Elev. ft"
        Me.scour.MinimumWidth = 6
        Me.scour.Name = "scour"
        Me.scour.Width = 120
        '
        'PileLoad
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.PileLoad.DefaultCellStyle = DataGridViewCellStyle21
        Me.PileLoad.HeaderText = "Load"
        Me.PileLoad.MaxInputLength = 7
        Me.PileLoad.MinimumWidth = 6
        Me.PileLoad.Name = "PileLoad"
        Me.PileLoad.ToolTipText = "Required; Only numbers allowed up to 2 decimals greater than zero bu tless than 9" &
    "99; When this field contains a value, a new empty row will be automatically added" &
    "."
        Me.PileLoad.Width = 50
        '
        'ResistFactor
        '
        Me.ResistFactor.HeaderText = "Resistance Factor"
        Me.ResistFactor.MaxInputLength = 5
        Me.ResistFactor.MinimumWidth = 6
        Me.ResistFactor.Name = "ResistFactor"
        Me.ResistFactor.ToolTipText = "Required; Only numbers allowed up to 2 decimals; must be greater than zero but le" &
    "ss than 1"
        Me.ResistFactor.Width = 80
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MaxInputLength = 3
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 20
        '
        'Tip_elev
        '
        Me.Tip_elev.HeaderText = "Tip Elev ft"
        Me.Tip_elev.MinimumWidth = 6
        Me.Tip_elev.Name = "Tip_elev"
        Me.Tip_elev.ReadOnly = True
        Me.Tip_elev.ToolTipText = "Elevation that is closest to the Required Nominal Resistance value in the Method"
        Me.Tip_elev.Width = 75
        '
        'Pile_length
        '
        Me.Pile_length.HeaderText = "Pile Length ft"
        Me.Pile_length.MinimumWidth = 6
        Me.Pile_length.Name = "Pile_length"
        Me.Pile_length.ReadOnly = True
        Me.Pile_length.ToolTipText = "Caluclates from Cutoff - Tip Elevation"
        Me.Pile_length.Width = 80
        '
        'Req_Nom_Res
        '
        Me.Req_Nom_Res.HeaderText = "Required Nominal Resistance tons"
        Me.Req_Nom_Res.MinimumWidth = 6
        Me.Req_Nom_Res.Name = "Req_Nom_Res"
        Me.Req_Nom_Res.ToolTipText = "Capacity calculated from Factored Load/Resistance Factor"
        Me.Req_Nom_Res.Width = 125
        '
        'With_PD
        '
        Me.With_PD.HeaderText = "Prebore tons"
        Me.With_PD.MinimumWidth = 6
        Me.With_PD.Name = "With_PD"
        Me.With_PD.ReadOnly = True
        Me.With_PD.ToolTipText = "Capacity from Method closest to Tip Elevation"
        Me.With_PD.Width = 70
        '
        'Without_PD
        '
        Me.Without_PD.HeaderText = "No Prebore tons"
        Me.Without_PD.MinimumWidth = 6
        Me.Without_PD.Name = "Without_PD"
        Me.Without_PD.ReadOnly = True
        Me.Without_PD.ToolTipText = "Capacity from Method closest to Tip Elevation"
        Me.Without_PD.Width = 70
        '
        'FrmBent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1604, 752)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblRequired)
        Me.Controls.Add(Me.cmdBent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbxMethod)
        Me.Controls.Add(Me.TxtWaterTable)
        Me.Controls.Add(Me.LblWaterTable)
        Me.Controls.Add(Me.TxtElevation)
        Me.Controls.Add(Me.TxtChannelElev)
        Me.Controls.Add(Me.LblBridgeScourElev)
        Me.Controls.Add(Me.LblElevation)
        Me.Controls.Add(Me.gvBent)
        Me.Controls.Add(Me.btnAddRow)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmBent"
        Me.Text = "LPD-CPT: Batch Run of Bents"
        CType(Me.gvBent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents cmdBent As Button
    Public WithEvents Label1 As Label
    Friend WithEvents cmbxMethod As ComboBox
    Public WithEvents TxtWaterTable As TextBox
    Public WithEvents LblWaterTable As Label
End Class
