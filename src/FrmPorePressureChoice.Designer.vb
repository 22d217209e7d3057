<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPorePressureChoice
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents CmdNext As System.Windows.Forms.Button
	Public WithEvents LblTitle As System.Windows.Forms.Label
	Public WithEvents CmdBack As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.RadioU1U2 = New System.Windows.Forms.RadioButton()
        Me.RadioU2U1 = New System.Windows.Forms.RadioButton()
        Me.RadioU1 = New System.Windows.Forms.RadioButton()
        Me.RadioU2 = New System.Windows.Forms.RadioButton()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.CmdBack = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioU1U2
        '
        Me.RadioU1U2.AutoSize = True
        Me.RadioU1U2.Location = New System.Drawing.Point(279, 28)
        Me.RadioU1U2.Name = "RadioU1U2"
        Me.RadioU1U2.Size = New System.Drawing.Size(60, 19)
        Me.RadioU1U2.TabIndex = 41
        Me.RadioU1U2.TabStop = True
        Me.RadioU1U2.Text = "U1,U2"
        Me.ToolTip1.SetToolTip(Me.RadioU1U2, "Depth, tip, friction, u1, u2 in comma or space delimited format.")
        Me.RadioU1U2.UseVisualStyleBackColor = True
        '
        'RadioU2U1
        '
        Me.RadioU2U1.AutoSize = True
        Me.RadioU2U1.Location = New System.Drawing.Point(174, 27)
        Me.RadioU2U1.Name = "RadioU2U1"
        Me.RadioU2U1.Size = New System.Drawing.Size(60, 19)
        Me.RadioU2U1.TabIndex = 11
        Me.RadioU2U1.TabStop = True
        Me.RadioU2U1.Text = "U2,U1"
        Me.ToolTip1.SetToolTip(Me.RadioU2U1, "Depth, tip, friction, u2, u1 in comma or space delimited format.")
        Me.RadioU2U1.UseVisualStyleBackColor = True
        '
        'RadioU1
        '
        Me.RadioU1.AutoSize = True
        Me.RadioU1.Location = New System.Drawing.Point(87, 27)
        Me.RadioU1.Name = "RadioU1"
        Me.RadioU1.Size = New System.Drawing.Size(41, 19)
        Me.RadioU1.TabIndex = 10
        Me.RadioU1.TabStop = True
        Me.RadioU1.Text = "U1"
        Me.ToolTip1.SetToolTip(Me.RadioU1, "Depth, tip, friction, u1 in comma or space delimited format.")
        Me.RadioU1.UseVisualStyleBackColor = True
        '
        'RadioU2
        '
        Me.RadioU2.AutoSize = True
        Me.RadioU2.Location = New System.Drawing.Point(12, 27)
        Me.RadioU2.Name = "RadioU2"
        Me.RadioU2.Size = New System.Drawing.Size(41, 19)
        Me.RadioU2.TabIndex = 9
        Me.RadioU2.TabStop = True
        Me.RadioU2.Text = "U2"
        Me.ToolTip1.SetToolTip(Me.RadioU2, "Depth, tip, friction, u2 in comma or space delimited format.")
        Me.RadioU2.UseVisualStyleBackColor = True
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNext.Location = New System.Drawing.Point(216, 121)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNext.Size = New System.Drawing.Size(89, 33)
        Me.CmdNext.TabIndex = 9
        Me.CmdNext.Text = "Continue"
        Me.CmdNext.UseVisualStyleBackColor = False
        '
        'LblTitle
        '
        Me.LblTitle.AutoSize = True
        Me.LblTitle.BackColor = System.Drawing.Color.White
        Me.LblTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblTitle.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitle.ForeColor = System.Drawing.SystemColors.Highlight
        Me.LblTitle.Location = New System.Drawing.Point(12, 9)
        Me.LblTitle.Name = "LblTitle"
        Me.LblTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblTitle.Size = New System.Drawing.Size(335, 19)
        Me.LblTitle.TabIndex = 13
        Me.LblTitle.Text = "Input data column(s) after depth, tip, sleeve"
        '
        'CmdBack
        '
        Me.CmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBack.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBack.Location = New System.Drawing.Point(64, 121)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdBack.Size = New System.Drawing.Size(89, 33)
        Me.CmdBack.TabIndex = 10
        Me.CmdBack.Text = "Cancel"
        Me.CmdBack.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioU1U2)
        Me.GroupBox2.Controls.Add(Me.RadioU2U1)
        Me.GroupBox2.Controls.Add(Me.RadioU1)
        Me.GroupBox2.Controls.Add(Me.RadioU2)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(3, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 54)
        Me.GroupBox2.TabIndex = 40
        Me.GroupBox2.TabStop = False
        '
        'FrmPorePressureChoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(368, 163)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CmdBack)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.LblTitle)
        Me.Name = "FrmPorePressureChoice"
        Me.Text = "Input Data Pore Pressure Choice"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioU1U2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioU2U1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioU1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioU2 As System.Windows.Forms.RadioButton
#End Region
End Class
