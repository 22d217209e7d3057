<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaveOptions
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
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.RadioButton()
        Me.BtnComma = New System.Windows.Forms.RadioButton()
        Me.BtnSpace = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnNext
        '
        Me.BtnNext.Location = New System.Drawing.Point(332, 63)
        Me.BtnNext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.Size = New System.Drawing.Size(133, 50)
        Me.BtnNext.TabIndex = 98
        Me.BtnNext.Text = "Next"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(539, 63)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(133, 50)
        Me.BtnCancel.TabIndex = 97
        Me.BtnCancel.Text = "Cancel"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnExcel
        '
        Me.BtnExcel.AutoSize = True
        Me.BtnExcel.Location = New System.Drawing.Point(71, 106)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(130, 21)
        Me.BtnExcel.TabIndex = 96
        Me.BtnExcel.Text = "Excel worksheet"
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnComma
        '
        Me.BtnComma.AutoSize = True
        Me.BtnComma.Location = New System.Drawing.Point(71, 78)
        Me.BtnComma.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnComma.Name = "BtnComma"
        Me.BtnComma.Size = New System.Drawing.Size(158, 21)
        Me.BtnComma.TabIndex = 94
        Me.BtnComma.Text = "Comma delimited file"
        Me.BtnComma.UseVisualStyleBackColor = True
        '
        'BtnSpace
        '
        Me.BtnSpace.AutoSize = True
        Me.BtnSpace.Checked = True
        Me.BtnSpace.Location = New System.Drawing.Point(71, 49)
        Me.BtnSpace.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnSpace.Name = "BtnSpace"
        Me.BtnSpace.Size = New System.Drawing.Size(151, 21)
        Me.BtnSpace.TabIndex = 93
        Me.BtnSpace.TabStop = True
        Me.BtnSpace.Text = "Space delimited file"
        Me.BtnSpace.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(1, 11)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(265, 19)
        Me.Label9.TabIndex = 95
        Me.Label9.Text = "Please choose an output file format"
        '
        'FrmSaveOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(715, 148)
        Me.Controls.Add(Me.BtnNext)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnExcel)
        Me.Controls.Add(Me.BtnComma)
        Me.Controls.Add(Me.BtnSpace)
        Me.Controls.Add(Me.Label9)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmSaveOptions"
        Me.Text = "Save Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Private WithEvents BtnExcel As System.Windows.Forms.RadioButton
    Private WithEvents BtnComma As System.Windows.Forms.RadioButton
    Private WithEvents BtnSpace As System.Windows.Forms.RadioButton
    Private WithEvents Label9 As System.Windows.Forms.Label
End Class
