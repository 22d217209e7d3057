' Lets the user choose how the tip value is set, and records the choice in the shared TipOpt, plus
' TipEntry for a typed value. Loading finds the cap for a typed value from the tip readings near
' the pile tip and writes it into the third option's label. Next validates the choice and closes
' the form; Back, or any error while loading, sets TipOpt to 3 and closes.
Option Strict Off
Option Explicit On

Partial Public Class FrmTipOptions
    Inherits System.Windows.Forms.Form
    Private Qmax As Short


    Private Sub FrmTipOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0

        TxtTipEntry.Enabled = False
        Qmax = 0
        For JJ As Short = 1 To NumOfIncr
            ' Only increments deeper than the last depth minus four equivalent diameters count;
            ' with a last depth of 20 and an EqDiam of 0.5, the cutoff is 18.
            If D(JJ) > D(NumOfIncr) - (4 * FrmDesignPile.EqDiam) Then
                If QTip(JJ) > Qmax Then
                    ' Keeps only the integer part, so readings of 12.7 and 15.3 give a cap of 15.
                    Qmax = Int(QTip(JJ))
                End If
            End If
        Next JJ
        If Units = 1 Then
            Tip_Option_2.Text = "Option 3: Enter a tip value till the max tip reading of  " & Qmax & "  TSF"
        Else
            Tip_Option_2.Text = "Option 3: Enter a tip value till the max tip reading of  " & Qmax & "  MPa"
        End If
        Exit Sub
L0:
        MsgBox(" An error encountered during analysis.. Please check data file and units ", vbCritical)

        TipOpt = 3
        Me.Close()
        Dispose()
    End Sub

    Private Sub CmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdBack.Click

        TipOpt = 3
        Me.Close()
        Dispose()

    End Sub

    Private Sub CmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNext.Click
        ' Options 0 and 1 need no typed value, so the text checks are skipped.
        If Tip_Option_0.Checked Then TipOpt = 0 : GoTo lOpt
        If Tip_Option_1.Checked Then TipOpt = 1 : GoTo lOpt

        If Len(TxtTipEntry.Text) = 0 Then
            MsgBox(" Enter value for the tip resistance for option 3 ", vbCritical)
            Exit Sub
        End If
        If Not IsNumeric(TxtTipEntry.Text) Then
            MsgBox(" Enter a numeric value for the tip resistance for option 3 ", vbCritical)
            TxtTipEntry.Focus()
            Exit Sub
        End If
        ' The typed value is checked against the maximum tip-zone reading shown on the form.
        If CDbl(TxtTipEntry.Text) > Qmax Then
            ' A typed 15.2 against a cap of 15 is rejected, and the box is cleared for a new
            ' entry.
            MsgBox(" The entered value is higher than maximum cone tip reading", vbCritical)
            TxtTipEntry.Text = ""
            TxtTipEntry.Focus()
            Exit Sub
        Else
            TipOpt = 2
            TipEntry = TxtTipEntry.Text
        End If
lOpt:
        ' Closed before it is disposed, so the owner form is enabled again under Mono.
        Me.Close()
        Dispose()
    End Sub
    Private Sub Tip_Option_2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tip_Option_2.CheckedChanged
        TxtTipEntry.Enabled = True
        TxtTipEntry.Focus()
    End Sub
End Class
