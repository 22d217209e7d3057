<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOpen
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOpen))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.RadioVertek = New System.Windows.Forms.RadioButton()
        Me.RadioFugro = New System.Windows.Forms.RadioButton()
        Me.RadioPiezocone = New System.Windows.Forms.RadioButton()
        Me.RadioStandard = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LablPlot = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CmdAbout = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioSI = New System.Windows.Forms.RadioButton()
        Me.RadioEnglish = New System.Windows.Forms.RadioButton()
        Me.RadioMV = New System.Windows.Forms.RadioButton()
        Me.LblTitleLines = New System.Windows.Forms.Label()
        Me.CmdViewFile = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboTitleLines = New System.Windows.Forms.ComboBox()
        Me.CmdOpenFile = New System.Windows.Forms.Button()
        Me.TxtProject = New System.Windows.Forms.TextBox()
        Me.TxtTitle = New System.Windows.Forms.TextBox()
        Me.LblProjNum = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.LblElevation = New System.Windows.Forms.Label()
        Me.TxtElevation = New System.Windows.Forms.TextBox()
        Me.LblWaterTable = New System.Windows.Forms.Label()
        Me.TxtWaterTable = New System.Windows.Forms.TextBox()
        Me.LblGroundElev = New System.Windows.Forms.Label()
        Me.TxtGroundElev = New System.Windows.Forms.TextBox()
        Me.LblBridgeScourElev = New System.Windows.Forms.Label()
        Me.TxtChannelScourElev = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtStation = New System.Windows.Forms.TextBox()
        Me.TxtDate = New System.Windows.Forms.TextBox()
        Me.TxtLocation = New System.Windows.Forms.TextBox()
        Me.TxtOffset = New System.Windows.Forms.TextBox()
        Me.TxtLocalScour = New System.Windows.Forms.TextBox()
        Me.TxtCompany = New System.Windows.Forms.TextBox()
        Me.TxtLat = New System.Windows.Forms.TextBox()
        Me.TxtLon = New System.Windows.Forms.TextBox()
        Me.TxtComment = New System.Windows.Forms.TextBox()
        Me.TxtProbeSerial = New System.Windows.Forms.TextBox()
        Me.TxtOperator = New System.Windows.Forms.TextBox()
        Me.TxtNetAreaRatio = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CmdPlot = New System.Windows.Forms.Button()
        Me.LblParish = New System.Windows.Forms.Label()
        Me.LblOffset = New System.Windows.Forms.Label()
        Me.LblStation = New System.Windows.Forms.Label()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblLocalScour = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LblCompany = New System.Windows.Forms.Label()
        Me.LblLat = New System.Windows.Forms.Label()
        Me.LblLong = New System.Windows.Forms.Label()
        Me.LblComment = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LblSerial = New System.Windows.Forms.Label()
        Me.LblOperator = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LblNetAreaRatio = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.RadioVertek)
        Me.GroupBox2.Controls.Add(Me.RadioFugro)
        Me.GroupBox2.Controls.Add(Me.RadioPiezocone)
        Me.GroupBox2.Controls.Add(Me.RadioStandard)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(990, 313)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(322, 105)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "File Format"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label10.Location = New System.Drawing.Point(30, 59)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(224, 16)
        Me.Label10.TabIndex = 239
        Me.Label10.Text = "FENTEVEL formats read in header files"
        '
        'RadioVertek
        '
        Me.RadioVertek.AutoSize = True
        Me.RadioVertek.Location = New System.Drawing.Point(149, 75)
        Me.RadioVertek.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioVertek.Name = "RadioVertek"
        Me.RadioVertek.Size = New System.Drawing.Size(116, 21)
        Me.RadioVertek.TabIndex = 19
        Me.RadioVertek.TabStop = True
        Me.RadioVertek.Text = "FENTEVEL Vertek"
        Me.ToolTip1.SetToolTip(Me.RadioVertek, "Special format for FENTEVEL HQ depth, tip, tip corrected, friction, u2  in comma deli" &
        "mited format with 22 lines of headers included.")
        Me.RadioVertek.UseVisualStyleBackColor = True
        '
        'RadioFugro
        '
        Me.RadioFugro.AutoSize = True
        Me.RadioFugro.Location = New System.Drawing.Point(16, 75)
        Me.RadioFugro.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioFugro.Name = "RadioFugro"
        Me.RadioFugro.Size = New System.Drawing.Size(114, 21)
        Me.RadioFugro.TabIndex = 18
        Me.RadioFugro.TabStop = True
        Me.RadioFugro.Text = "FENTEVEL Fugro"
        Me.ToolTip1.SetToolTip(Me.RadioFugro, "Special format for FENTEVEL HQ depth, speed, tip, friction, u2  in comma delimited fo" &
        "rmat " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "with 14 lines of headers included.")
        Me.RadioFugro.UseVisualStyleBackColor = True
        '
        'RadioPiezocone
        '
        Me.RadioPiezocone.AutoSize = True
        Me.RadioPiezocone.Location = New System.Drawing.Point(149, 25)
        Me.RadioPiezocone.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioPiezocone.Name = "RadioPiezocone"
        Me.RadioPiezocone.Size = New System.Drawing.Size(98, 21)
        Me.RadioPiezocone.TabIndex = 17
        Me.RadioPiezocone.TabStop = True
        Me.RadioPiezocone.Text = "Piezocone"
        Me.ToolTip1.SetToolTip(Me.RadioPiezocone, "Depth, tip, friction and additonal pore pressure measurement(s) in comma or space" &
        " delimited format.")
        Me.RadioPiezocone.UseVisualStyleBackColor = True
        '
        'RadioStandard
        '
        Me.RadioStandard.AutoSize = True
        Me.RadioStandard.Location = New System.Drawing.Point(16, 25)
        Me.RadioStandard.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioStandard.Name = "RadioStandard"
        Me.RadioStandard.Size = New System.Drawing.Size(88, 21)
        Me.RadioStandard.TabIndex = 16
        Me.RadioStandard.TabStop = True
        Me.RadioStandard.Text = "Standard"
        Me.ToolTip1.SetToolTip(Me.RadioStandard, "Depth, tip, friction in comma or space delimited format.")
        Me.RadioStandard.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(964, 260)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(403, 54)
        Me.Label4.TabIndex = 38
        Me.Label4.Text = "3c. Choose file format. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If u2 is included in the data f" &
    "ile, it will be used to correct the tip."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(967, 578)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(402, 37)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "3f. Choose file units. Software will convert from input unit " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      " &
    "  to English (depth in ft and data in tsf)."
        '
        'LablPlot
        '
        Me.LablPlot.Location = New System.Drawing.Point(964, 670)
        Me.LablPlot.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LablPlot.Name = "LablPlot"
        Me.LablPlot.Size = New System.Drawing.Size(375, 25)
        Me.LablPlot.TabIndex = 36
        Me.LablPlot.Text = "3g. Once data has been imported, click below to plot data."
        Me.LablPlot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(960, 425)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 26)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "3d. Choose file. Files must be space or comma delimited."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdAbout
        '
        Me.CmdAbout.BackColor = System.Drawing.Color.LightCyan
        Me.CmdAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CmdAbout.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdAbout.Location = New System.Drawing.Point(0, -2)
        Me.CmdAbout.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdAbout.Name = "CmdAbout"
        Me.CmdAbout.Size = New System.Drawing.Size(96, 39)
        Me.CmdAbout.TabIndex = 34
        Me.CmdAbout.Text = "About"
        Me.CmdAbout.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdAbout.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LightCyan
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.Location = New System.Drawing.Point(1225, -2)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 39)
        Me.Button1.TabIndex = 33
        Me.Button1.Text = "Exit"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioSI)
        Me.GroupBox1.Controls.Add(Me.RadioEnglish)
        Me.GroupBox1.Controls.Add(Me.RadioMV)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(990, 615)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(322, 44)
        Me.GroupBox1.TabIndex = 23
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Units of Input Data File"
        '
        'RadioSI
        '
        Me.RadioSI.AutoSize = True
        Me.RadioSI.Location = New System.Drawing.Point(259, 18)
        Me.RadioSI.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioSI.Name = "RadioSI"
        Me.RadioSI.Size = New System.Drawing.Size(42, 21)
        Me.RadioSI.TabIndex = 22
        Me.RadioSI.TabStop = True
        Me.RadioSI.Text = "SI"
        Me.ToolTip1.SetToolTip(Me.RadioSI, "Assumes input depth in m and measured data in mpa.")
        Me.RadioSI.UseVisualStyleBackColor = True
        '
        'RadioEnglish
        '
        Me.RadioEnglish.AutoSize = True
        Me.RadioEnglish.Location = New System.Drawing.Point(125, 18)
        Me.RadioEnglish.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioEnglish.Name = "RadioEnglish"
        Me.RadioEnglish.Size = New System.Drawing.Size(77, 21)
        Me.RadioEnglish.TabIndex = 21
        Me.RadioEnglish.TabStop = True
        Me.RadioEnglish.Text = "English"
        Me.ToolTip1.SetToolTip(Me.RadioEnglish, "Assumes input depth in ft and measured data in tsf.")
        Me.RadioEnglish.UseVisualStyleBackColor = True
        '
        'RadioMV
        '
        Me.RadioMV.AutoSize = True
        Me.RadioMV.Location = New System.Drawing.Point(16, 18)
        Me.RadioMV.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioMV.Name = "RadioMV"
        Me.RadioMV.Size = New System.Drawing.Size(65, 21)
        Me.RadioMV.TabIndex = 20
        Me.RadioMV.TabStop = True
        Me.RadioMV.Text = "mVolt"
        Me.ToolTip1.SetToolTip(Me.RadioMV, "Assumes input depth in m and measured data in mvolt.")
        Me.RadioMV.UseVisualStyleBackColor = True
        '
        'LblTitleLines
        '
        Me.LblTitleLines.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitleLines.Location = New System.Drawing.Point(963, 194)
        Me.LblTitleLines.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitleLines.Name = "LblTitleLines"
        Me.LblTitleLines.Size = New System.Drawing.Size(391, 21)
        Me.LblTitleLines.TabIndex = 31
        Me.LblTitleLines.Text = "3b. Select number of lines to skip before data starts."
        Me.LblTitleLines.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdViewFile
        '
        Me.CmdViewFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdViewFile.Location = New System.Drawing.Point(1017, 126)
        Me.CmdViewFile.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdViewFile.Name = "CmdViewFile"
        Me.CmdViewFile.Size = New System.Drawing.Size(152, 50)
        Me.CmdViewFile.TabIndex = 29
        Me.CmdViewFile.Text = "View Data File"
        Me.CmdViewFile.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(346, 9)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(802, 38)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Louisiana Pile Design from Cone Penetration Test (LPD-CPT)"
        '
        'ComboTitleLines
        '
        Me.ComboTitleLines.BackColor = System.Drawing.Color.White
        Me.ComboTitleLines.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTitleLines.FormattingEnabled = True
        Me.ComboTitleLines.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25"})
        Me.ComboTitleLines.Location = New System.Drawing.Point(1043, 222)
        Me.ComboTitleLines.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboTitleLines.Name = "ComboTitleLines"
        Me.ComboTitleLines.Size = New System.Drawing.Size(66, 25)
        Me.ComboTitleLines.TabIndex = 30
        Me.ComboTitleLines.Text = "Number of Title Lines"
        '
        'CmdOpenFile
        '
        Me.CmdOpenFile.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOpenFile.Enabled = False
        Me.CmdOpenFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOpenFile.Location = New System.Drawing.Point(1017, 453)
        Me.CmdOpenFile.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdOpenFile.Name = "CmdOpenFile"
        Me.CmdOpenFile.Size = New System.Drawing.Size(152, 50)
        Me.CmdOpenFile.TabIndex = 19
        Me.CmdOpenFile.Text = "Open Data File"
        Me.CmdOpenFile.UseVisualStyleBackColor = False
        '
        'TxtProject
        '
        Me.TxtProject.AcceptsReturn = True
        Me.TxtProject.BackColor = System.Drawing.Color.White
        Me.TxtProject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtProject.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtProject.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtProject.Location = New System.Drawing.Point(551, 106)
        Me.TxtProject.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProject.MaxLength = 25
        Me.TxtProject.Name = "TxtProject"
        Me.TxtProject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtProject.Size = New System.Drawing.Size(359, 25)
        Me.TxtProject.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TxtProject, "Limit 25 alphanumeric characters.")
        '
        'TxtTitle
        '
        Me.TxtTitle.AcceptsReturn = True
        Me.TxtTitle.BackColor = System.Drawing.Color.White
        Me.TxtTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtTitle.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitle.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTitle.Location = New System.Drawing.Point(551, 137)
        Me.TxtTitle.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTitle.MaxLength = 50
        Me.TxtTitle.Name = "TxtTitle"
        Me.TxtTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTitle.Size = New System.Drawing.Size(361, 25)
        Me.TxtTitle.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TxtTitle, "Limit 50 alphanumeric characters.")
        '
        'LblProjNum
        '
        Me.LblProjNum.AutoSize = True
        Me.LblProjNum.BackColor = System.Drawing.Color.Gainsboro
        Me.LblProjNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProjNum.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProjNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblProjNum.Location = New System.Drawing.Point(420, 106)
        Me.LblProjNum.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProjNum.Name = "LblProjNum"
        Me.LblProjNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblProjNum.Size = New System.Drawing.Size(114, 17)
        Me.LblProjNum.TabIndex = 44
        Me.LblProjNum.Text = "Project Number:"
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.Gainsboro
        Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTitle.Location = New System.Drawing.Point(420, 139)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTitle.Size = New System.Drawing.Size(88, 17)
        Me.LblTitle.TabIndex = 43
        Me.LblTitle.Text = "Project Title:"
        '
        'LblElevation
        '
        Me.LblElevation.AutoSize = True
        Me.LblElevation.BackColor = System.Drawing.Color.Gainsboro
        Me.LblElevation.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblElevation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblElevation.Location = New System.Drawing.Point(425, 529)
        Me.LblElevation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblElevation.Name = "LblElevation"
        Me.LblElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblElevation.Size = New System.Drawing.Size(141, 17)
        Me.LblElevation.TabIndex = 1
        Me.LblElevation.Text = "Datum Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtElevation
        '
        Me.TxtElevation.AcceptsReturn = True
        Me.TxtElevation.BackColor = System.Drawing.Color.White
        Me.TxtElevation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtElevation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtElevation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtElevation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtElevation.Location = New System.Drawing.Point(5, 4)
        Me.TxtElevation.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtElevation.MaxLength = 6
        Me.TxtElevation.Name = "TxtElevation"
        Me.TxtElevation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtElevation.Size = New System.Drawing.Size(83, 25)
        Me.TxtElevation.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.TxtElevation, "Required field. Limit 6 numerical characters including decimal.")
        '
        'LblWaterTable
        '
        Me.LblWaterTable.AutoSize = True
        Me.LblWaterTable.BackColor = System.Drawing.Color.Gainsboro
        Me.LblWaterTable.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWaterTable.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblWaterTable.Location = New System.Drawing.Point(425, 565)
        Me.LblWaterTable.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblWaterTable.Name = "LblWaterTable"
        Me.LblWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblWaterTable.Size = New System.Drawing.Size(174, 17)
        Me.LblWaterTable.TabIndex = 47
        Me.LblWaterTable.Text = "Water Table Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtWaterTable
        '
        Me.TxtWaterTable.AcceptsReturn = True
        Me.TxtWaterTable.BackColor = System.Drawing.Color.White
        Me.TxtWaterTable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtWaterTable.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtWaterTable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtWaterTable.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtWaterTable.Location = New System.Drawing.Point(4, 5)
        Me.TxtWaterTable.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtWaterTable.MaxLength = 6
        Me.TxtWaterTable.Name = "TxtWaterTable"
        Me.TxtWaterTable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtWaterTable.Size = New System.Drawing.Size(85, 25)
        Me.TxtWaterTable.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.TxtWaterTable, "Required field.  Limit 6 numerical characters including decimal. Must be less than" &
        " or equal to Datum and be less than 999.99.")
        '
        'LblGroundElev
        '
        Me.LblGroundElev.AutoSize = True
        Me.LblGroundElev.BackColor = System.Drawing.Color.Gainsboro
        Me.LblGroundElev.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblGroundElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGroundElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblGroundElev.Location = New System.Drawing.Point(425, 600)
        Me.LblGroundElev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblGroundElev.Name = "LblGroundElev"
        Me.LblGroundElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblGroundElev.Size = New System.Drawing.Size(200, 17)
        Me.LblGroundElev.TabIndex = 49
        Me.LblGroundElev.Text = "Ground Surface Elevation (ft.)" & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9)
        '
        'TxtGroundElev
        '
        Me.TxtGroundElev.AcceptsReturn = True
        Me.TxtGroundElev.BackColor = System.Drawing.Color.White
        Me.TxtGroundElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtGroundElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtGroundElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGroundElev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtGroundElev.Location = New System.Drawing.Point(3, 5)
        Me.TxtGroundElev.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtGroundElev.MaxLength = 6
        Me.TxtGroundElev.Name = "TxtGroundElev"
        Me.TxtGroundElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtGroundElev.Size = New System.Drawing.Size(85, 25)
        Me.TxtGroundElev.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.TxtGroundElev, "Required field.  Limit 6 numerical characters including decimal. Must be less than" &
        " or equal to Datum and be less than 999.99.")
        '
        'LblBridgeScourElev
        '
        Me.LblBridgeScourElev.AutoSize = True
        Me.LblBridgeScourElev.BackColor = System.Drawing.Color.Gainsboro
        Me.LblBridgeScourElev.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblBridgeScourElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBridgeScourElev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblBridgeScourElev.Location = New System.Drawing.Point(425, 644)
        Me.LblBridgeScourElev.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBridgeScourElev.Name = "LblBridgeScourElev"
        Me.LblBridgeScourElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblBridgeScourElev.Size = New System.Drawing.Size(194, 17)
        Me.LblBridgeScourElev.TabIndex = 51
        Me.LblBridgeScourElev.Text = "Channel Scour Elevation (ft.)"
        '
        'TxtChannelScourElev
        '
        Me.TxtChannelScourElev.AcceptsReturn = True
        Me.TxtChannelScourElev.BackColor = System.Drawing.Color.White
        Me.TxtChannelScourElev.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChannelScourElev.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtChannelScourElev.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChannelScourElev.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtChannelScourElev.Location = New System.Drawing.Point(3, 4)
        Me.TxtChannelScourElev.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtChannelScourElev.MaxLength = 6
        Me.TxtChannelScourElev.Name = "TxtChannelScourElev"
        Me.TxtChannelScourElev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtChannelScourElev.Size = New System.Drawing.Size(85, 25)
        Me.TxtChannelScourElev.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.TxtChannelScourElev, "Required field.  Limit 6 numerical characters including decimal. Must be less than" &
        " or equal to Datum and be less than 999.99.")
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.LightGray
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(451, 66)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(391, 36)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Step 1:  Enter project information "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(459, 485)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(391, 21)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Step 2:  Enter elevation and scour information. Required Fields are red."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Tomato
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TxtElevation)
        Me.Panel1.Location = New System.Drawing.Point(694, 518)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(94, 36)
        Me.Panel1.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1001, 60)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(365, 38)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Step 3:  Input CPT data file."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(967, 101)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(391, 21)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "3a. View data file (optional)."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'TxtStation
        '
        Me.TxtStation.AcceptsReturn = True
        Me.TxtStation.BackColor = System.Drawing.Color.White
        Me.TxtStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtStation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtStation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtStation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtStation.Location = New System.Drawing.Point(520, 206)
        Me.TxtStation.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtStation.MaxLength = 25
        Me.TxtStation.Name = "TxtStation"
        Me.TxtStation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtStation.Size = New System.Drawing.Size(389, 25)
        Me.TxtStation.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TxtStation, "Limit 25 alphanumeric characters.")
        '
        'TxtDate
        '
        Me.TxtDate.AcceptsReturn = True
        Me.TxtDate.BackColor = System.Drawing.Color.White
        Me.TxtDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtDate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtDate.Location = New System.Drawing.Point(800, 170)
        Me.TxtDate.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDate.MaxLength = 15
        Me.TxtDate.Name = "TxtDate"
        Me.TxtDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate.Size = New System.Drawing.Size(111, 25)
        Me.TxtDate.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TxtDate, "Limit 25 alphanumeric characters.")
        '
        'TxtLocation
        '
        Me.TxtLocation.AcceptsReturn = True
        Me.TxtLocation.BackColor = System.Drawing.Color.White
        Me.TxtLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLocation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLocation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLocation.Location = New System.Drawing.Point(512, 170)
        Me.TxtLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLocation.MaxLength = 25
        Me.TxtLocation.Name = "TxtLocation"
        Me.TxtLocation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLocation.Size = New System.Drawing.Size(235, 25)
        Me.TxtLocation.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TxtLocation, "Limit 25 alphanumeric characters.")
        '
        'TxtOffset
        '
        Me.TxtOffset.AcceptsReturn = True
        Me.TxtOffset.BackColor = System.Drawing.Color.White
        Me.TxtOffset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOffset.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtOffset.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOffset.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtOffset.Location = New System.Drawing.Point(780, 313)
        Me.TxtOffset.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOffset.MaxLength = 15
        Me.TxtOffset.Name = "TxtOffset"
        Me.TxtOffset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOffset.Size = New System.Drawing.Size(130, 25)
        Me.TxtOffset.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TxtOffset, "Limit 25 alphanumeric characters.")
        '
        'TxtLocalScour
        '
        Me.TxtLocalScour.AcceptsReturn = True
        Me.TxtLocalScour.BackColor = System.Drawing.Color.White
        Me.TxtLocalScour.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLocalScour.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLocalScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLocalScour.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLocalScour.Location = New System.Drawing.Point(3, 4)
        Me.TxtLocalScour.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLocalScour.MaxLength = 6
        Me.TxtLocalScour.Name = "TxtLocalScour"
        Me.TxtLocalScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLocalScour.Size = New System.Drawing.Size(85, 25)
        Me.TxtLocalScour.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TxtLocalScour, "Required field.  Limit 6 numerical characters including decimal. Must be less than" &
        " or equal to Datum and be less than 999.99.")
        '
        'TxtCompany
        '
        Me.TxtCompany.AcceptsReturn = True
        Me.TxtCompany.BackColor = System.Drawing.Color.White
        Me.TxtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtCompany.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtCompany.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCompany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtCompany.Location = New System.Drawing.Point(514, 276)
        Me.TxtCompany.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCompany.MaxLength = 50
        Me.TxtCompany.Name = "TxtCompany"
        Me.TxtCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtCompany.Size = New System.Drawing.Size(398, 25)
        Me.TxtCompany.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TxtCompany, "Limit 50 alphanumeric characters.")
        '
        'TxtLat
        '
        Me.TxtLat.AcceptsReturn = True
        Me.TxtLat.BackColor = System.Drawing.Color.White
        Me.TxtLat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLat.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLat.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLat.Location = New System.Drawing.Point(514, 352)
        Me.TxtLat.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLat.MaxLength = 50
        Me.TxtLat.Name = "TxtLat"
        Me.TxtLat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLat.Size = New System.Drawing.Size(130, 25)
        Me.TxtLat.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TxtLat, "Limit 50 alphanumeric characters.")
        '
        'TxtLon
        '
        Me.TxtLon.AcceptsReturn = True
        Me.TxtLon.BackColor = System.Drawing.Color.White
        Me.TxtLon.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtLon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtLon.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtLon.Location = New System.Drawing.Point(780, 352)
        Me.TxtLon.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLon.MaxLength = 50
        Me.TxtLon.Name = "TxtLon"
        Me.TxtLon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtLon.Size = New System.Drawing.Size(130, 25)
        Me.TxtLon.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TxtLon, "Limit 50 alphanumeric characters.")
        '
        'TxtComment
        '
        Me.TxtComment.AcceptsReturn = True
        Me.TxtComment.BackColor = System.Drawing.Color.White
        Me.TxtComment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtComment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtComment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtComment.Location = New System.Drawing.Point(514, 388)
        Me.TxtComment.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtComment.MaxLength = 150
        Me.TxtComment.Multiline = True
        Me.TxtComment.Name = "TxtComment"
        Me.TxtComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtComment.Size = New System.Drawing.Size(397, 84)
        Me.TxtComment.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TxtComment, "Limit 50 alphanumeric characters.")
        '
        'TxtProbeSerial
        '
        Me.TxtProbeSerial.AcceptsReturn = True
        Me.TxtProbeSerial.BackColor = System.Drawing.Color.White
        Me.TxtProbeSerial.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtProbeSerial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtProbeSerial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProbeSerial.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtProbeSerial.Location = New System.Drawing.Point(606, 240)
        Me.TxtProbeSerial.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProbeSerial.MaxLength = 15
        Me.TxtProbeSerial.Name = "TxtProbeSerial"
        Me.TxtProbeSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtProbeSerial.Size = New System.Drawing.Size(303, 25)
        Me.TxtProbeSerial.TabIndex = 235
        Me.ToolTip1.SetToolTip(Me.TxtProbeSerial, "Limit 25 alphanumeric characters.")
        '
        'TxtOperator
        '
        Me.TxtOperator.AcceptsReturn = True
        Me.TxtOperator.BackColor = System.Drawing.Color.White
        Me.TxtOperator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtOperator.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtOperator.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOperator.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtOperator.Location = New System.Drawing.Point(510, 313)
        Me.TxtOperator.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtOperator.MaxLength = 15
        Me.TxtOperator.Name = "TxtOperator"
        Me.TxtOperator.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtOperator.Size = New System.Drawing.Size(133, 25)
        Me.TxtOperator.TabIndex = 237
        Me.ToolTip1.SetToolTip(Me.TxtOperator, "Limit 25 alphanumeric characters.")
        '
        'TxtNetAreaRatio
        '
        Me.TxtNetAreaRatio.AcceptsReturn = True
        Me.TxtNetAreaRatio.BackColor = System.Drawing.Color.White
        Me.TxtNetAreaRatio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtNetAreaRatio.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtNetAreaRatio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNetAreaRatio.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtNetAreaRatio.Location = New System.Drawing.Point(1186, 540)
        Me.TxtNetAreaRatio.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtNetAreaRatio.MaxLength = 6
        Me.TxtNetAreaRatio.Name = "TxtNetAreaRatio"
        Me.TxtNetAreaRatio.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtNetAreaRatio.Size = New System.Drawing.Size(80, 25)
        Me.TxtNetAreaRatio.TabIndex = 241
        Me.TxtNetAreaRatio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtNetAreaRatio, "Suggested default is 0.59. Required field. Limit 4 numerical characters including " &
        "decimal.")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Tomato
        Me.Label9.Location = New System.Drawing.Point(797, 518)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 16)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "* Required field"
        '
        'CmdPlot
        '
        Me.CmdPlot.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPlot.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPlot.Location = New System.Drawing.Point(1017, 694)
        Me.CmdPlot.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdPlot.Name = "CmdPlot"
        Me.CmdPlot.Size = New System.Drawing.Size(152, 50)
        Me.CmdPlot.TabIndex = 24
        Me.CmdPlot.Text = "Plot Cone Data"
        Me.CmdPlot.UseVisualStyleBackColor = False
        '
        'LblParish
        '
        Me.LblParish.AutoSize = True
        Me.LblParish.BackColor = System.Drawing.Color.Gainsboro
        Me.LblParish.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParish.Location = New System.Drawing.Point(420, 170)
        Me.LblParish.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblParish.Name = "LblParish"
        Me.LblParish.Size = New System.Drawing.Size(76, 19)
        Me.LblParish.TabIndex = 211
        Me.LblParish.Text = "Location:"
        '
        'LblOffset
        '
        Me.LblOffset.AutoSize = True
        Me.LblOffset.BackColor = System.Drawing.Color.Gainsboro
        Me.LblOffset.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOffset.Location = New System.Drawing.Point(690, 320)
        Me.LblOffset.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOffset.Name = "LblOffset"
        Me.LblOffset.Size = New System.Drawing.Size(88, 19)
        Me.LblOffset.TabIndex = 209
        Me.LblOffset.Text = "Offset (ft.):"
        '
        'LblStation
        '
        Me.LblStation.AutoSize = True
        Me.LblStation.BackColor = System.Drawing.Color.Gainsboro
        Me.LblStation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblStation.Location = New System.Drawing.Point(420, 211)
        Me.LblStation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblStation.Name = "LblStation"
        Me.LblStation.Size = New System.Drawing.Size(93, 19)
        Me.LblStation.TabIndex = 207
        Me.LblStation.Text = "CPT Name:"
        '
        'LblDate
        '
        Me.LblDate.AutoSize = True
        Me.LblDate.BackColor = System.Drawing.Color.Gainsboro
        Me.LblDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDate.Location = New System.Drawing.Point(754, 175)
        Me.LblDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDate.Name = "LblDate"
        Me.LblDate.Size = New System.Drawing.Size(48, 19)
        Me.LblDate.TabIndex = 203
        Me.LblDate.Text = "Date:"
        '
        'LblLocalScour
        '
        Me.LblLocalScour.AutoSize = True
        Me.LblLocalScour.BackColor = System.Drawing.Color.Gainsboro
        Me.LblLocalScour.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblLocalScour.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLocalScour.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblLocalScour.Location = New System.Drawing.Point(425, 681)
        Me.LblLocalScour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLocalScour.Name = "LblLocalScour"
        Me.LblLocalScour.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblLocalScour.Size = New System.Drawing.Size(233, 17)
        Me.LblLocalScour.TabIndex = 226
        Me.LblLocalScour.Text = "Local Scour \ Casing Elevation (ft.)"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel2.Location = New System.Drawing.Point(350, 728)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(118, 16)
        Me.LinkLabel2.TabIndex = 228
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Clear Step 2 inputs"
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.Black
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Tomato
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.TxtWaterTable)
        Me.Panel2.Location = New System.Drawing.Point(695, 558)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(94, 36)
        Me.Panel2.TabIndex = 229
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Tomato
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.TxtGroundElev)
        Me.Panel3.Location = New System.Drawing.Point(695, 597)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(94, 36)
        Me.Panel3.TabIndex = 230
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Tomato
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.TxtChannelScourElev)
        Me.Panel4.Location = New System.Drawing.Point(695, 636)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(94, 36)
        Me.Panel4.TabIndex = 231
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Tomato
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.TxtLocalScour)
        Me.Panel5.Location = New System.Drawing.Point(694, 674)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(94, 36)
        Me.Panel5.TabIndex = 232
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(800, 544)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 233
        Me.Button2.Text = "Fill in Test"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'LblCompany
        '
        Me.LblCompany.AutoSize = True
        Me.LblCompany.BackColor = System.Drawing.Color.Gainsboro
        Me.LblCompany.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany.Location = New System.Drawing.Point(420, 275)
        Me.LblCompany.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCompany.Name = "LblCompany"
        Me.LblCompany.Size = New System.Drawing.Size(84, 19)
        Me.LblCompany.TabIndex = 205
        Me.LblCompany.Text = "Company:"
        '
        'LblLat
        '
        Me.LblLat.AutoSize = True
        Me.LblLat.BackColor = System.Drawing.Color.Gainsboro
        Me.LblLat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLat.Location = New System.Drawing.Point(420, 355)
        Me.LblLat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLat.Name = "LblLat"
        Me.LblLat.Size = New System.Drawing.Size(71, 19)
        Me.LblLat.TabIndex = 213
        Me.LblLat.Text = "Latitude:"
        '
        'LblLong
        '
        Me.LblLong.AutoSize = True
        Me.LblLong.BackColor = System.Drawing.Color.Gainsboro
        Me.LblLong.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLong.Location = New System.Drawing.Point(691, 355)
        Me.LblLong.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLong.Name = "LblLong"
        Me.LblLong.Size = New System.Drawing.Size(85, 19)
        Me.LblLong.TabIndex = 215
        Me.LblLong.Text = "Longitude:"
        '
        'LblComment
        '
        Me.LblComment.AutoSize = True
        Me.LblComment.BackColor = System.Drawing.Color.Gainsboro
        Me.LblComment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblComment.Location = New System.Drawing.Point(420, 388)
        Me.LblComment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblComment.Name = "LblComment"
        Me.LblComment.Size = New System.Drawing.Size(91, 19)
        Me.LblComment.TabIndex = 217
        Me.LblComment.Text = "Comments:"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(350, 453)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(118, 16)
        Me.LinkLabel1.TabIndex = 227
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Clear Step 1 inputs"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Black
        '
        'LblSerial
        '
        Me.LblSerial.AutoSize = True
        Me.LblSerial.BackColor = System.Drawing.Color.Gainsboro
        Me.LblSerial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSerial.Location = New System.Drawing.Point(420, 245)
        Me.LblSerial.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSerial.Name = "LblSerial"
        Me.LblSerial.Size = New System.Drawing.Size(172, 19)
        Me.LblSerial.TabIndex = 236
        Me.LblSerial.Text = "Probe Serial Number :"
        '
        'LblOperator
        '
        Me.LblOperator.AutoSize = True
        Me.LblOperator.BackColor = System.Drawing.Color.Gainsboro
        Me.LblOperator.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOperator.Location = New System.Drawing.Point(420, 314)
        Me.LblOperator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblOperator.Name = "LblOperator"
        Me.LblOperator.Size = New System.Drawing.Size(83, 19)
        Me.LblOperator.TabIndex = 238
        Me.LblOperator.Text = "Operator: "
        '
        'LinkLabel3
        '
        Me.LinkLabel3.ActiveLinkColor = System.Drawing.Color.Black
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.SystemColors.Control
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel3.Location = New System.Drawing.Point(1230, 264)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(137, 16)
        Me.LinkLabel3.TabIndex = 239
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "File Format Examples"
        Me.LinkLabel3.VisitedLinkColor = System.Drawing.Color.Black
        '
        'LblNetAreaRatio
        '
        Me.LblNetAreaRatio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNetAreaRatio.Location = New System.Drawing.Point(967, 508)
        Me.LblNetAreaRatio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblNetAreaRatio.Name = "LblNetAreaRatio"
        Me.LblNetAreaRatio.Size = New System.Drawing.Size(345, 60)
        Me.LblNetAreaRatio.TabIndex = 240
        Me.LblNetAreaRatio.Text = "3e. Enter a net area ratio to be used with u2 sensors          to correct the tip da" &
    "ta."
        Me.LblNetAreaRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(797, 650)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(142, 16)
        Me.Label11.TabIndex = 242
        Me.Label11.Text = "Scour Redn. Factor(%)"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(800, 676)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 22)
        Me.TextBox7.TabIndex = 243
        Me.ToolTip2.SetToolTip(Me.TextBox7, resources.GetString("TextBox7.ToolTip"))
        Me.ToolTip2.AutoPopDelay = 5000
        Me.ToolTip2.InitialDelay = 500
        Me.ToolTip2.ReshowDelay = 100
        Me.ToolTip2.ShowAlways = True
        Me.ToolTip2.ToolTipTitle = "Scour Reduction Factor."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Image = Global.MelvoLor.My.Resources.Resources.ltrclogo_colork4_removebg_preview__2_
        Me.PictureBox1.Location = New System.Drawing.Point(12, 110)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(357, 308)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 244
        Me.PictureBox1.TabStop = False
        '
        'FrmOpen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(1382, 780)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtNetAreaRatio)
        Me.Controls.Add(Me.LblNetAreaRatio)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.TxtOperator)
        Me.Controls.Add(Me.LblOperator)
        Me.Controls.Add(Me.TxtProbeSerial)
        Me.Controls.Add(Me.LblSerial)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LblLocalScour)
        Me.Controls.Add(Me.TxtComment)
        Me.Controls.Add(Me.TxtLon)
        Me.Controls.Add(Me.TxtLat)
        Me.Controls.Add(Me.TxtCompany)
        Me.Controls.Add(Me.TxtOffset)
        Me.Controls.Add(Me.TxtLocation)
        Me.Controls.Add(Me.TxtDate)
        Me.Controls.Add(Me.TxtStation)
        Me.Controls.Add(Me.LblComment)
        Me.Controls.Add(Me.LblLong)
        Me.Controls.Add(Me.LblLat)
        Me.Controls.Add(Me.LblParish)
        Me.Controls.Add(Me.LblOffset)
        Me.Controls.Add(Me.LblStation)
        Me.Controls.Add(Me.LblCompany)
        Me.Controls.Add(Me.LblDate)
        Me.Controls.Add(Me.CmdPlot)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LblBridgeScourElev)
        Me.Controls.Add(Me.LblGroundElev)
        Me.Controls.Add(Me.LblWaterTable)
        Me.Controls.Add(Me.LblElevation)
        Me.Controls.Add(Me.TxtProject)
        Me.Controls.Add(Me.TxtTitle)
        Me.Controls.Add(Me.LblProjNum)
        Me.Controls.Add(Me.LblTitle)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LablPlot)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmdAbout)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LblTitleLines)
        Me.Controls.Add(Me.CmdViewFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboTitleLines)
        Me.Controls.Add(Me.CmdOpenFile)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmOpen"
        Me.Text = "LPD-CPT: Input Parameters and Data"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents RadioFugro As RadioButton
    Friend WithEvents RadioPiezocone As RadioButton
    Friend WithEvents RadioStandard As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LablPlot As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents CmdAbout As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioSI As RadioButton
    Friend WithEvents RadioEnglish As RadioButton
    Friend WithEvents RadioMV As RadioButton
    Friend WithEvents LblTitleLines As Label
    Friend WithEvents CmdViewFile As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboTitleLines As ComboBox
    Friend WithEvents CmdOpenFile As Button
    Public WithEvents TxtProject As TextBox
    Public WithEvents TxtTitle As TextBox
    Public WithEvents LblProjNum As Label
    Public WithEvents LblTitle As Label
    Public WithEvents LblElevation As Label
    Public WithEvents TxtElevation As TextBox
    Public WithEvents LblWaterTable As Label
    Public WithEvents TxtWaterTable As TextBox
    Public WithEvents LblGroundElev As Label
    Public WithEvents TxtGroundElev As TextBox
    Public WithEvents LblBridgeScourElev As Label
    Public WithEvents TxtChannelScourElev As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label9 As Label
    Friend WithEvents CmdPlot As Button
    Friend WithEvents LblParish As Label
    Friend WithEvents LblOffset As Label
    Friend WithEvents LblStation As Label
    Friend WithEvents LblDate As Label
    Public WithEvents TxtStation As TextBox
    Public WithEvents TxtDate As TextBox
    Public WithEvents TxtLocation As TextBox
    Public WithEvents TxtOffset As TextBox
    Public WithEvents TxtLocalScour As TextBox
    Public WithEvents LblLocalScour As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Button2 As Button
    Friend WithEvents RadioVertek As RadioButton
    Friend WithEvents LblCompany As Label
    Friend WithEvents LblLat As Label
    Friend WithEvents LblLong As Label
    Friend WithEvents LblComment As Label
    Public WithEvents TxtCompany As TextBox
    Public WithEvents TxtLat As TextBox
    Public WithEvents TxtLon As TextBox
    Public WithEvents TxtComment As TextBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Public WithEvents TxtProbeSerial As TextBox
    Friend WithEvents LblSerial As Label
    Public WithEvents TxtOperator As TextBox
    Friend WithEvents LblOperator As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents LblNetAreaRatio As Label
    Public WithEvents TxtNetAreaRatio As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents ToolTip2 As ToolTip
    Friend WithEvents PictureBox1 As PictureBox
End Class
