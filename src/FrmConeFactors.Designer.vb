<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConeFactors
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdBack As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LblUnit As System.Windows.Forms.Label
    Public WithEvents LblSleeve As System.Windows.Forms.Label
    Public WithEvents TxtFactorSleeve As System.Windows.Forms.TextBox
    Public WithEvents TxtFactorTip As System.Windows.Forms.TextBox
    Public WithEvents CmdNext As System.Windows.Forms.Button
    Public WithEvents LblTip As System.Windows.Forms.Label
    Public WithEvents LblTitle As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents LblU1 As System.Windows.Forms.Label
    Public WithEvents TxtFactorU1 As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents LblU2 As System.Windows.Forms.Label
    Public WithEvents TxtFactorU2 As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CmdBack = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LblUnit = New System.Windows.Forms.Label()
        Me.LblSleeve = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtFactorSleeve = New System.Windows.Forms.TextBox()
        Me.TxtFactorTip = New System.Windows.Forms.TextBox()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.LblTip = New System.Windows.Forms.Label()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblU1 = New System.Windows.Forms.Label()
        Me.TxtFactorU1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LblU2 = New System.Windows.Forms.Label()
        Me.TxtFactorU2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'CmdBack
        '
        Me.CmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBack.Location = New System.Drawing.Point(85, 206)
        Me.CmdBack.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdBack.Size = New System.Drawing.Size(119, 41)
        Me.CmdBack.TabIndex = 10
        Me.CmdBack.Text = "Cancel"
        Me.CmdBack.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(411, 100)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(53, 19)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "MPa )"
        '
        'LblUnit
        '
        Me.LblUnit.AutoSize = True
        Me.LblUnit.BackColor = System.Drawing.Color.White
        Me.LblUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUnit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblUnit.Location = New System.Drawing.Point(411, 60)
        Me.LblUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblUnit.Name = "LblUnit"
        Me.LblUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblUnit.Size = New System.Drawing.Size(53, 19)
        Me.LblUnit.TabIndex = 16
        Me.LblUnit.Text = "MPa )"
        '
        'LblSleeve
        '
        Me.LblSleeve.AutoSize = True
        Me.LblSleeve.BackColor = System.Drawing.Color.White
        Me.LblSleeve.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSleeve.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSleeve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblSleeve.Location = New System.Drawing.Point(16, 100)
        Me.LblSleeve.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblSleeve.Name = "LblSleeve"
        Me.LblSleeve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblSleeve.Size = New System.Drawing.Size(307, 19)
        Me.LblSleeve.TabIndex = 15
        Me.LblSleeve.Text = "Cone Sleeve Factor              ( 1 mVolt = "
        '
        'TxtFactorSleeve
        '
        Me.TxtFactorSleeve.AcceptsReturn = True
        Me.TxtFactorSleeve.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFactorSleeve.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFactorSleeve.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactorSleeve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFactorSleeve.Location = New System.Drawing.Point(347, 95)
        Me.TxtFactorSleeve.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFactorSleeve.MaxLength = 4
        Me.TxtFactorSleeve.Name = "TxtFactorSleeve"
        Me.TxtFactorSleeve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFactorSleeve.Size = New System.Drawing.Size(43, 26)
        Me.TxtFactorSleeve.TabIndex = 12
        '
        'TxtFactorTip
        '
        Me.TxtFactorTip.AcceptsReturn = True
        Me.TxtFactorTip.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFactorTip.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFactorTip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactorTip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFactorTip.Location = New System.Drawing.Point(347, 55)
        Me.TxtFactorTip.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFactorTip.MaxLength = 4
        Me.TxtFactorTip.Name = "TxtFactorTip"
        Me.TxtFactorTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFactorTip.Size = New System.Drawing.Size(43, 26)
        Me.TxtFactorTip.TabIndex = 11
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNext.Location = New System.Drawing.Point(288, 204)
        Me.CmdNext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNext.Size = New System.Drawing.Size(119, 41)
        Me.CmdNext.TabIndex = 9
        Me.CmdNext.Text = "Continue"
        Me.CmdNext.UseVisualStyleBackColor = False
        '
        'LblTip
        '
        Me.LblTip.AutoSize = True
        Me.LblTip.BackColor = System.Drawing.Color.White
        Me.LblTip.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTip.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblTip.Location = New System.Drawing.Point(16, 60)
        Me.LblTip.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTip.Name = "LblTip"
        Me.LblTip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTip.Size = New System.Drawing.Size(305, 19)
        Me.LblTip.TabIndex = 14
        Me.LblTip.Text = "Cone Tip Resistance Factor  ( 1 mVolt = "
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.White
        Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LblTitle.Location = New System.Drawing.Point(16, 11)
        Me.LblTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTitle.Size = New System.Drawing.Size(251, 24)
        Me.LblTitle.TabIndex = 13
        Me.LblTitle.Text = "Cone Conversion Factors"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(411, 137)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(53, 19)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "MPa )"
        '
        'LblU1
        '
        Me.LblU1.AutoSize = True
        Me.LblU1.BackColor = System.Drawing.Color.White
        Me.LblU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblU1.Enabled = False
        Me.LblU1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblU1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblU1.Location = New System.Drawing.Point(16, 137)
        Me.LblU1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblU1.Name = "LblU1"
        Me.LblU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblU1.Size = New System.Drawing.Size(306, 19)
        Me.LblU1.TabIndex = 19
        Me.LblU1.Text = "U1 Pore Pressure Factor      ( 1 mVolt = "
        '
        'TxtFactorU1
        '
        Me.TxtFactorU1.AcceptsReturn = True
        Me.TxtFactorU1.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFactorU1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFactorU1.Enabled = False
        Me.TxtFactorU1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactorU1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFactorU1.Location = New System.Drawing.Point(347, 132)
        Me.TxtFactorU1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFactorU1.MaxLength = 4
        Me.TxtFactorU1.Name = "TxtFactorU1"
        Me.TxtFactorU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFactorU1.Size = New System.Drawing.Size(43, 26)
        Me.TxtFactorU1.TabIndex = 18
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(411, 172)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(53, 19)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "MPa )"
        '
        'LblU2
        '
        Me.LblU2.AutoSize = True
        Me.LblU2.BackColor = System.Drawing.Color.White
        Me.LblU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblU2.Enabled = False
        Me.LblU2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblU2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblU2.Location = New System.Drawing.Point(16, 172)
        Me.LblU2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblU2.Name = "LblU2"
        Me.LblU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblU2.Size = New System.Drawing.Size(306, 19)
        Me.LblU2.TabIndex = 22
        Me.LblU2.Text = "U2 Pore Pressure Factor      ( 1 mVolt = "
        '
        'TxtFactorU2
        '
        Me.TxtFactorU2.AcceptsReturn = True
        Me.TxtFactorU2.BackColor = System.Drawing.SystemColors.Window
        Me.TxtFactorU2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFactorU2.Enabled = False
        Me.TxtFactorU2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFactorU2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtFactorU2.Location = New System.Drawing.Point(347, 167)
        Me.TxtFactorU2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtFactorU2.MaxLength = 4
        Me.TxtFactorU2.Name = "TxtFactorU2"
        Me.TxtFactorU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFactorU2.Size = New System.Drawing.Size(43, 26)
        Me.TxtFactorU2.TabIndex = 21
        '
        'FrmConeFactors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(491, 252)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LblU2)
        Me.Controls.Add(Me.TxtFactorU2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LblU1)
        Me.Controls.Add(Me.TxtFactorU1)
        Me.Controls.Add(Me.CmdBack)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LblUnit)
        Me.Controls.Add(Me.LblSleeve)
        Me.Controls.Add(Me.TxtFactorSleeve)
        Me.Controls.Add(Me.TxtFactorTip)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.LblTip)
        Me.Controls.Add(Me.LblTitle)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmConeFactors"
        Me.Text = "Cone Conversion Factors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
