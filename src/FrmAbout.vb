Option Explicit On
Option Strict On
Friend Class FrmAbout
	Inherits System.Windows.Forms.Form


    Private Sub FrmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Program_doc must hold RTF markup. Setting Rtf to other text throws.
        RichTextBox2.Rtf = My.Resources.Program_doc
    End Sub

	Private Sub cmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExit.Click
		' Closed before it is disposed: under Mono, a modal form disposed first leaves its owner
		' disabled.
		Me.Close()
		Me.Dispose()
	End Sub
End Class
