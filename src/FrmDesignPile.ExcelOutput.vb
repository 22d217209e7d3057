' Handles chart display tweaks and data output for the pile design form. Chart2's PostPaint
' redraws certain second-row Y-axis custom labels by hand. Customize sets the Y-axis interval from
' the zoom state, swaps two buttons and rebuilds the legend. The save button asks FrmSaveOptions
' for a format and calls one of three writers. Excel_output builds a worksheet through Excel
' interop from the cone arrays, the project elevations and the dat table, asks for a file name,
' and then quits Excel in every case.
Imports Microsoft
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    Private Sub chart2_PostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataVisualization.Charting.ChartPaintEventArgs) Handles Chart2.PostPaint
        Dim ax As DataVisualization.Charting.Axis = Me.Chart2.ChartAreas(0).AxisY
        For Each c As DataVisualization.Charting.CustomLabel In ax.CustomLabels

            ' Only custom labels in row index 1 are drawn, and of those only "0" and the label
            ' equal to Elev.Max, each at a fixed x of 60 pixels.
            If c.RowIndex = 1 Then
                If c.Text = "0" Then
                    ' The label's value is the midpoint of its span, so a label from 10 to 20 sits
                    ' at 15; its pixel position is moved up 5 pixels so the text is roughly
                    ' centred on that value.
                    Dim y As Double = (c.ToPosition + c.FromPosition) / 2
                    Dim ypoint As Integer = CInt((ax.ValueToPixelPosition(y) - 5)) ' reduce 5 pixels
                    e.ChartGraphics.Graphics.DrawString(c.Text, c.Axis.TitleFont, Brushes.DimGray, 60, ypoint)
                ElseIf CDbl(c.Text) = Elev.Max Then 'still can't put a custom labels , one at the border
                    Dim y As Double = (c.ToPosition + c.FromPosition) / 2
                    Dim ypoint As Integer = CInt((ax.ValueToPixelPosition(y) - 6)) ' reduce 6 pixels
                    e.ChartGraphics.Graphics.DrawString(c.Text, c.Axis.TitleFont, Brushes.DimGray, 60, ypoint)
                End If
            End If
        Next
    End Sub
    Private Sub Chart2_Customize(ByVal sender As Object, ByVal e As EventArgs) Handles Chart2.Customize

        ' When the Y axis is zoomed, it labels every unit; otherwise it labels every 10 units.
        If Chart2.ChartAreas(0).AxisY.ScaleView.IsZoomed Then

            Chart2.ChartAreas(0).AxisY.Interval = 1
            Chart2.ChartAreas(0).AxisY.LabelStyle.Interval = 1
            btnAxislabels.Visible = True
            btnToggle.Visible = False

        Else

            ' The minor grid is only switched off here; the zoomed branch leaves its setting
            ' unchanged.
            Chart2.ChartAreas(0).AxisY.MinorGrid.Enabled = False
            Chart2.ChartAreas(0).AxisY.Interval = 10
            Chart2.ChartAreas(0).AxisY.LabelStyle.Interval = 10

            btnAxislabels.Visible = False
            btnToggle.Visible = True

        End If
        ' The legend is rebuilt after every customize pass, whichever branch ran.
        PlotData_Legend()
    End Sub
    Private Sub btnInput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInput.Click
        FrmOpen.Show()
        ' The form is disposed after FrmOpen is shown, so returning to input means building a new
        ' design form.
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        FrmSaveOptions.ShowDialog()
        ' Any PileShape other than 0 or 1 leaves OutputPileShape at its previous value.
        If PileShape = 0 Then
            OutputPileShape = "Square"
        ElseIf PileShape = 1 Then
            OutputPileShape = "Round"
        End If
        ' The format is read before the dialog is closed, and any value outside 1 to 3 writes
        ' nothing.
        If FrmSaveOptions.OutputFormat = 1 Then
            Output_data()
        ElseIf FrmSaveOptions.OutputFormat = 2 Then
            Output_comma()
        ElseIf FrmSaveOptions.OutputFormat = 3 Then
            Excel_output()
        End If

        FrmSaveOptions.Close()
        btnSave.Text = "Output Data"
        btnSave.BackColor = Color.Gainsboro

    End Sub
    ' To use MS Office Excel must make a project reference to Microsoft Excel 11.0 Object Library
    Public Sub Excel_output()
        ' A new Excel instance is started for each export; the Finally block quits it on both
        ' success and failure.
        Dim oExcel As New Microsoft.Office.Interop.Excel.Application
        Dim oBook As Excel.Workbook = oExcel.Workbooks.Add
        Dim oSheet As Excel._Worksheet = Nothing
        Dim FileSaveAs As SaveFileDialog
        Try
            ' Add table headers going cell by cell

            oSheet = oBook.ActiveSheet
            oSheet.Name = "PileCPTResults"
            oSheet.Range("A1").Value = " Cone Penetration Readings "
            oSheet.Range("A2").Value = " -------------------------------------- "
            oSheet.Range("A3").Value = "Depth"
            oSheet.Range("B3").Value = "Q_Tip"
            oSheet.Range("C3").Value = "Q_Sleeve"
            oSheet.Range("D3").Value = "Ratio"

            ' Write the sample data to Excel
            Dim dArray(NumOfIncr, 4) As Double
            ' D, QTip and FS are read from index 1, while dArray is filled from row 0, so
            ' increment i lands in sheet row i + 3.
            For i As Integer = 1 To NumOfIncr
                dArray(i - 1, 0) = D(i)
                dArray(i - 1, 1) = QTip(i)
                dArray(i - 1, 2) = FS(i)
                ' The ratio is sleeve over tip as a percentage, so FS 0.5 and QTip 10 give 5. It
                ' is capped at 20 on the next line, and a zero QTip with positive FS gives
                ' infinity, which the cap also turns into 20.
                dArray(i - 1, 3) = (FS(i) * 100 / QTip(i))
                If dArray(i - 1, 3) > 20 Then dArray(i - 1, 3) = 20
            Next
            ' Only NumOfIncr rows by 4 columns of the array are written in one block starting at
            ' A4; the extra row and column of dArray are ignored.
            oSheet.Range("A4").Resize(NumOfIncr, 4).Value = dArray
            oSheet.Range("F1").Value = "Parameters used to Calculate Capacity Curves "
            oSheet.Range("I2").Value = "Concrete Pile Type "
            oSheet.Range("I3").Value = " " & OutputPileShape & " Pile Shape "
            oSheet.Range("I4").Value = " " & SizeChoice & " in. Pile Size "
            oSheet.Range("F6").Value = "Datum Elevation (ft.):"
            oSheet.Range("I6").Value = ProjElevation
            oSheet.Range("F7").Value = "Water Table Elevation (ft.):"
            oSheet.Range("I7").Value = ProjWaterTable
            oSheet.Range("F8").Value = "Ground Surface Elevation (ft.):"
            oSheet.Range("I8").Value = ProjGroundSurfElev
            oSheet.Range("F9").Value = "Channel Scour Elevation (ft.):"
            oSheet.Range("I9").Value = ProjChannelScourElev
            oSheet.Range("F10").Value = "Local Scour Elevation (ft.):"
            oSheet.Range("I10").Value = ProjLocalScour
            oSheet.Range("F11").Value = "Channel and local scour are not addative."


            'Time to write out the DataTables
            Dim currRow As Integer = 3
            ' Column 11 is K, so the table sits to the right of the parameter block and starts on
            ' row 3 beside the cone headers.
            Dim currCol As Integer = 11
            Dim startRow As Integer = currRow

            ' j starts at -1 so the first pass, with currRow equal to startRow, writes headers;
            ' data row j then goes to sheet row j + 4.
            For j As Integer = -1 To dat.Rows.Count - 1
                'write the column names in the first row
                'loop through each column in the current table
                For i As Integer = 0 To dat.Columns.Count - 1
                    If currRow = startRow Then
                        oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString
                        ' Header names are renamed. A name ending in "Tip" becomes
                        ' "..._End_Nobore", another name containing "Tip" swaps it for "End", and
                        ' "Sleeve" and a trailing "Ult" are handled the same way. A name
                        ' containing "Tip" never reaches the later checks.
                        If dat.Columns(i).ColumnName.Contains("Tip") Then
                            oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString.Replace("Tip", "End")
                            If dat.Columns(i).ColumnName.EndsWith("Tip") Then
                                oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString.Replace("Tip", "End_Nobore")
                            End If
                        ElseIf dat.Columns(i).ColumnName.Contains("Sleeve") Then
                            oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString.Replace("Sleeve", "Side")
                            If dat.Columns(i).ColumnName.EndsWith("Sleeve") Then
                                oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString.Replace("Sleeve", "Side_Nobore")
                            End If
                        ElseIf dat.Columns(i).ColumnName.EndsWith("Ult") Then
                            oSheet.Cells(currRow, currCol) = dat.Columns(i).ToString.Replace("Ult", "Ult_Nobore")
                        End If
                    Else
                        'write (column total rows) worth of data to the row
                        'write the value to the appropriate cell
                        oSheet.Cells(currRow, currCol) = dat.Rows(j).ItemArray(i).ToString
                    End If
                    ' Each cell is written one at a time through interop, so large tables export
                    ' far slower than the block write above.
                    currCol += 1
                Next

                'increment the currRow index so we write to the next row
                currCol = 11
                ' The column is reset to K before moving down one row.
                currRow += 1
            Next
            'Instantiate a save file dialog object:
            FileSaveAs = New System.Windows.Forms.SaveFileDialog


            'Specify the filter which determines which extensions will appear in the
            'file save dialog box. This filter limits the files displayed to
            'xlsx files.

            FileSaveAs.Filter = "Excel files (*.xlsx)|*.xlsx"

            FileSaveAs.FilterIndex = 2

            'Display the dialog box:


            oExcel.DisplayAlerts = False

            ' If the dialog is cancelled, the workbook is discarded. Because DisplayAlerts is off,
            ' Quit does not prompt to save.
            If FileSaveAs.ShowDialog = Windows.Forms.DialogResult.OK Then
                oBook.SaveAs(FileSaveAs.FileName)
                MessageBox.Show(" Excel Export Successful")

            End If


        Catch ex As Exception
            ' Errors are only shown to the user, and Excel is still quit in Finally.
            MessageBox.Show(ex.Message)
        Finally
            ' Quit plus clearing both references releases this export's Excel process; skipping it
            ' would leave a hidden Excel running.
            oExcel.Quit()
            oBook = Nothing
            oExcel = Nothing

        End Try
    End Sub

End Class
