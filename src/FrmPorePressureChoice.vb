' Lets the user choose which CPT-U pore pressure column or column order to use, storing the code
' "U1", "U2", "U1U2" or "U2U1" in the shared StrPorePressure. Next closes the form and keeps the
' choice. Back clears it and unchecks the piezocone option on FrmOpen.
Option Explicit On
Option Strict On
Friend Class FrmPorePressureChoice
    Inherits System.Windows.Forms.Form
    Dim TipFactor, SFactor As Single


    Private Sub FrmPorePressureChoice_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub CmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdNext.Click
        ' StrPorePressure keeps its earlier value if no radio button was checked here.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click
        ' Clearing the choice together with unchecking RadioPiezocone leaves no pore pressure
        ' selection behind.
        StrPorePressure = Nothing
        Me.Close()
        Me.Dispose()
        FrmOpen.RadioPiezocone.Checked = False
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so each handler writes only when
    ''' its button becomes checked.
    ''' </summary>
    Private Sub RadioU2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioU2.CheckedChanged
        If RadioU2.Checked Then StrPorePressure = "U2"
    End Sub
    Private Sub RadioU1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioU1.CheckedChanged
        If RadioU1.Checked Then StrPorePressure = "U1"
    End Sub
    Private Sub RadioU2U1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioU2U1.CheckedChanged
        If RadioU2U1.Checked Then StrPorePressure = "U2U1"
    End Sub
    Private Sub RadioU1U2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioU1U2.CheckedChanged
        If RadioU1U2.Checked Then StrPorePressure = "U1U2"
    End Sub
End Class
