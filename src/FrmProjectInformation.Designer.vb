<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProjectInformation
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TxtProjectInfo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TxtProjectInfo
        '
        Me.TxtProjectInfo.Location = New System.Drawing.Point(16, 15)
        Me.TxtProjectInfo.Multiline = True
        Me.TxtProjectInfo.Name = "TxtProjectInfo"
        Me.TxtProjectInfo.ReadOnly = True
        Me.TxtProjectInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtProjectInfo.Size = New System.Drawing.Size(460, 300)
        Me.TxtProjectInfo.TabIndex = 0
        '
        'FrmProjectInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 331)
        Me.Controls.Add(Me.TxtProjectInfo)
        Me.Name = "FrmProjectInformation"
        Me.Text = "Project Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TxtProjectInfo As System.Windows.Forms.TextBox
End Class
