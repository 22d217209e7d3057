''' <summary>
''' Lets the user choose an output format code held in the public OutputFormat field, which the
''' caller reads after the form closes: BtnSpace gives 1, BtnComma 2 and BtnExcel 3. Load records
''' the incoming value so that Cancel can restore it. The radio-button handlers only write the field
''' once Load has run.
''' </summary>
Public Class FrmSaveOptions

    Public OutputFormat As Integer
    ''' <summary>
    ''' Stays False until Load, so CheckedChanged events raised while the controls are set up leave
    ''' OutputFormat unchanged.
    ''' </summary>
    Dim isInitialised As Boolean = False
    Dim formatOnOpen As Integer

    Public Sub FrmSaveOptions_Load(eventSender As System.Object, eventArgs As System.EventArgs) Handles MyBase.Load
        formatOnOpen = OutputFormat
        isInitialised = True
    End Sub

    Private Sub BtnSpace_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles BtnSpace.CheckedChanged
        If isInitialised Then OutputFormat = 1
    End Sub

    Private Sub BtnComma_CheckedChanged(sender As Object, e As EventArgs) Handles BtnComma.CheckedChanged
        If isInitialised Then OutputFormat = 2
    End Sub

    Private Sub BtnExcel_CheckedChanged(sender As Object, e As EventArgs) Handles BtnExcel.CheckedChanged
        If isInitialised Then OutputFormat = 3
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' Restores the code recorded at Load, undoing any radio-button changes.
        OutputFormat = formatOnOpen
        Me.Close()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        FrmDesignPile.btnSave.Text = "Saving...."
        FrmDesignPile.btnSave.BackColor = Color.LightGreen

        If BtnSpace.Checked = True Then
            OutputFormat = 1
        ElseIf BtnComma.Checked = True Then
            OutputFormat = 2
        ElseIf BtnExcel.Checked = True Then
            OutputFormat = 3
        Else
            ' With no button checked, OutputFormat keeps its current value and the form still
            ' closes.
            MsgBox("Select at least one method of output", MsgBoxStyle.Critical)
        End If
        Me.Close()
    End Sub
End Class
