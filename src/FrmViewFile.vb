' Shows the file named by the shared InFileName in a text box and uses that path as the window
' title; a missing file brings up a message and closes the form.
Imports System.IO

Public Class FrmViewFile
    Private Sub FrmViewFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = InFileName
        TextBox1.Text = ""
        If File.Exists(InFileName) Then
            Using lReader As New StreamReader(InFileName)
                TextBox1.Text = lReader.ReadToEnd()
                lReader.Close()
            End Using
        Else
            MsgBox("Error Reading in the File " & InFileName & ". Check to see if file is space delimited text file.") : Me.Close()
        End If
    End Sub
End Class
