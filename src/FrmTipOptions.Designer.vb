<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTipOptions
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
        Me.TxtTipEntry = New System.Windows.Forms.TextBox()
        Me.CmdNext = New System.Windows.Forms.Button()
        Me.Tip_Option_2 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Tip_Option_1 = New System.Windows.Forms.RadioButton()
        Me.CmdBack = New System.Windows.Forms.Button()
        Me.Tip_Option_0 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtTipEntry
        '
        Me.TxtTipEntry.AcceptsReturn = True
        Me.TxtTipEntry.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTipEntry.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtTipEntry.Enabled = False
        Me.TxtTipEntry.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTipEntry.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxtTipEntry.Location = New System.Drawing.Point(620, 702)
        Me.TxtTipEntry.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TxtTipEntry.MaxLength = 4
        Me.TxtTipEntry.Name = "TxtTipEntry"
        Me.TxtTipEntry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtTipEntry.Size = New System.Drawing.Size(48, 28)
        Me.TxtTipEntry.TabIndex = 19
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.Font = New System.Drawing.Font("Comic Sans MS", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNext.Location = New System.Drawing.Point(730, 692)
        Me.CmdNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNext.Size = New System.Drawing.Size(145, 51)
        Me.CmdNext.TabIndex = 14
        Me.CmdNext.Text = "Continue"
        Me.CmdNext.UseVisualStyleBackColor = False
        '
        'Tip_Option_2
        '
        Me.Tip_Option_2.BackColor = System.Drawing.Color.White
        Me.Tip_Option_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tip_Option_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tip_Option_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tip_Option_2.Location = New System.Drawing.Point(44, 699)
        Me.Tip_Option_2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Tip_Option_2.Name = "Tip_Option_2"
        Me.Tip_Option_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tip_Option_2.Size = New System.Drawing.Size(566, 45)
        Me.Tip_Option_2.TabIndex = 18
        Me.Tip_Option_2.TabStop = True
        Me.Tip_Option_2.Text = " "
        Me.Tip_Option_2.UseVisualStyleBackColor = False
        '
        'Tip_Option_1
        '
        Me.Tip_Option_1.BackColor = System.Drawing.Color.White
        Me.Tip_Option_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tip_Option_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tip_Option_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tip_Option_1.Location = New System.Drawing.Point(44, 661)
        Me.Tip_Option_1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Tip_Option_1.Name = "Tip_Option_1"
        Me.Tip_Option_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tip_Option_1.Size = New System.Drawing.Size(649, 39)
        Me.Tip_Option_1.TabIndex = 17
        Me.Tip_Option_1.TabStop = True
        Me.Tip_Option_1.Text = " Option 2:  Constant value = the last cone reading at the pile tip"
        Me.Tip_Option_1.UseVisualStyleBackColor = False
        '
        'CmdBack
        '
        Me.CmdBack.BackColor = System.Drawing.SystemColors.Control
        Me.CmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdBack.Font = New System.Drawing.Font("Comic Sans MS", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBack.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdBack.Location = New System.Drawing.Point(730, 625)
        Me.CmdBack.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdBack.Size = New System.Drawing.Size(145, 51)
        Me.CmdBack.TabIndex = 15
        Me.CmdBack.Text = "Back"
        Me.CmdBack.UseVisualStyleBackColor = False
        Me.CmdBack.Visible = False
        '
        'Tip_Option_0
        '
        Me.Tip_Option_0.BackColor = System.Drawing.Color.White
        Me.Tip_Option_0.Checked = True
        Me.Tip_Option_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tip_Option_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tip_Option_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tip_Option_0.Location = New System.Drawing.Point(44, 625)
        Me.Tip_Option_0.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Tip_Option_0.Name = "Tip_Option_0"
        Me.Tip_Option_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Tip_Option_0.Size = New System.Drawing.Size(698, 39)
        Me.Tip_Option_0.TabIndex = 16
        Me.Tip_Option_0.TabStop = True
        Me.Tip_Option_0.Text = " Option 1:  Constant value = Average readings in a distance (yD) above the tip [D" &
    "efault]"
        Me.Tip_Option_0.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Note_Tip
        Me.PictureBox1.Location = New System.Drawing.Point(-4, -5)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(845, 660)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'FrmTipOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(996, 822)
        Me.Controls.Add(Me.TxtTipEntry)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.Tip_Option_2)
        Me.Controls.Add(Me.Tip_Option_1)
        Me.Controls.Add(Me.CmdBack)
        Me.Controls.Add(Me.Tip_Option_0)
        Me.Controls.Add(Me.PictureBox1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmTipOptions"
        Me.Text = "Options for Adding Data"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents TxtTipEntry As TextBox
    Public WithEvents CmdNext As Button
    Public WithEvents Tip_Option_2 As RadioButton
    Public WithEvents ToolTip1 As ToolTip
    Public WithEvents Tip_Option_1 As RadioButton
    Public WithEvents CmdBack As Button
    Public WithEvents Tip_Option_0 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
End Class
