''' <summary>
''' Shows the project information entered in Step 1 of FrmOpen.
''' </summary>
Public Class FrmProjectInformation
    Private Sub FrmProjectInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each field becomes one "Label: value" line joined by CRLF. The text is built only once,
        ' when the form loads, so project values changed while it is open do not show until the
        ' form is opened again.
        TxtProjectInfo.Text = "Project Number: " & ProjNumber & vbCrLf &
            "Project Title: " & ProjTitle & vbCrLf &
            "Date: " & ProjDate & vbCrLf &
            "Station: " & ProjStation & vbCrLf &
            "Offset: " & ProjOffset & vbCrLf &
            "Location: " & ProjLocation & vbCrLf &
            "Company: " & ProjCompany & vbCrLf &
            "Probe Serial: " & ProjProbeSerial & vbCrLf &
            "Operator: " & ProjOperator & vbCrLf &
            "Latitude: " & ProjLatit & vbCrLf &
            "Longitude: " & ProjLongit & vbCrLf &
            "Comment: " & ProjComment
    End Sub
End Class
