' Builds an Excel workbook from the bent grid and the project elevations, and checks the elevation
' text boxes as the user types. Output_worksheets writes a summary sheet from gvBent and the three
' Proj* values. It then adds one sheet per grid row, each filled with the dtAllBents columns for
' that bent. The three TextChanged handlers share cellNumber as their parse target, and each
' rejection re-enables cmdBent. Output_worksheets also re-enables cmdBent after Excel has been
' shut down.
Imports MelvoLor.Declarations
Imports Microsoft.Office.Interop
Imports System.Reflection

Partial Public Class FrmBent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in one pass: summary sheet first, then per-bent sheets, then the save prompt; Excel is
    ''' quit in Finally whatever happens.
    ''' </summary>
    Private Sub Output_worksheets()

        Dim xcelapp As Excel._Application = New Excel.Application
        Dim wb As Excel._Workbook = xcelapp.Workbooks.Add
        Dim Ex_sht As Excel._Worksheet = Nothing
        Try

            ' inserting Datum Elevation and Chennel Scour LEvation values to spread sheet 

            Ex_sht = wb.ActiveSheet

            ' rowNO1 and colNO1 are 1-based Excel cell coordinates reused by every block below;
            ' oldrow1 only matters in the per-bent loop.
            Dim rowNO1, colNO1 As Integer
            rowNO1 = 1
            colNO1 = 1
            Dim oldrow1 = rowNO1

            ex_sht.Cells(rowNO1, colNO1) = "Datum Elevation (ft.): "
            ex_sht.Cells(rowNO1, colNO1 + 1) = ProjElevation

            ex_sht.Cells(rowNO1 + 1, colNO1) = "Water Table Elevation (ft.): "
            ex_sht.Cells(rowNO1 + 1, colNO1 + 1) = ProjWaterTable

            ex_sht.Cells(rowNO1 + 2, colNO1) = "Chennel Scour Elevation (ft.):"
            ex_sht.Cells(rowNO1 + 2, colNO1 + 1) = ProjChannelScourElev


            rowNO1 = 5
            colNO1 = 1
            oldrow1 = rowNO1

            ' Header row 5 takes grid columns 0 to 3 and then 8 to 18, skipping 4 to 7, so sheet
            ' column 5 holds grid column 8; the data loop below must keep the same mapping.
            ex_sht.Cells(rowNO1, colNO1) = gvBent.Columns(0).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 1) = gvBent.Columns(1).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 2) = gvBent.Columns(2).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 3) = gvBent.Columns(3).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 4) = gvBent.Columns(8).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 5) = gvBent.Columns(9).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 6) = gvBent.Columns(10).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 7) = gvBent.Columns(11).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 8) = gvBent.Columns(12).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 9) = gvBent.Columns(13).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 10) = gvBent.Columns(14).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 11) = gvBent.Columns(15).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 12) = gvBent.Columns(16).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 13) = gvBent.Columns(17).HeaderText
            ex_sht.Cells(rowNO1, colNO1 + 14) = gvBent.Columns(18).HeaderText

            rowNO1 = 6
            colNO1 = 1
            oldrow1 = rowNO1

            For Each row As DataGridViewRow In gvBent.Rows
                ' Only the first two cells go through CStr; the others pass the grid value
                ' unchanged, so numeric values reach Excel as numbers.
                ex_sht.Cells(rowNO1, colNO1) = CStr(row.Cells(0).Value)
                ex_sht.Cells(rowNO1, colNO1 + 1) = CStr(row.Cells(1).Value)
                ex_sht.Cells(rowNO1, colNO1 + 2) = row.Cells(2).Value
                ex_sht.Cells(rowNO1, colNO1 + 3) = row.Cells(3).Value
                ex_sht.Cells(rowNO1, colNO1 + 4) = row.Cells(8).Value
                ex_sht.Cells(rowNO1, colNO1 + 5) = row.Cells(9).Value
                ex_sht.Cells(rowNO1, colNO1 + 6) = row.Cells(10).Value
                ex_sht.Cells(rowNO1, colNO1 + 7) = row.Cells(11).Value
                ex_sht.Cells(rowNO1, colNO1 + 8) = row.Cells(12).Value
                ex_sht.Cells(rowNO1, colNO1 + 9) = row.Cells(13).Value
                ex_sht.Cells(rowNO1, colNO1 + 10) = row.Cells(14).Value
                ex_sht.Cells(rowNO1, colNO1 + 11) = row.Cells(15).Value
                ex_sht.Cells(rowNO1, colNO1 + 12) = row.Cells(16).Value
                ex_sht.Cells(rowNO1, colNO1 + 13) = row.Cells(17).Value
                ex_sht.Cells(rowNO1, colNO1 + 14) = row.Cells(18).Value
                rowNO1 = rowNO1 + 1
            Next row

            Dim db_dt As DataTable
            db_dt = dtAllBents.Copy

            Dim abutment As String = ""

            ' Each grid row produces one extra worksheet after the summary sheet.
            For Each row1 As DataGridViewRow In gvBent.Rows


                ' A fresh copy is needed each pass because the previous pass removed columns from
                ' db_dt.
                db_dt = dtAllBents.Copy

                Dim Checkstr1, colcheck As String
                ' An empty first cell makes ToString throw, which lands in the Catch, shows the
                ' message and quits Excel unsaved.
                abutment = row1.Cells(0).Value.ToString

                ' Queries the original dtAllBents columns rather than the copy, so removing
                ' columns from db_dt inside the loop below does not disturb the enumeration; for
                ' abutment "A1", "Pile_A1" is kept and "Pile_A2" is removed.
                Dim rightColumns2 = From c As DataColumn In dtAllBents.Columns
                                    Where Not c.ColumnName.EndsWith(abutment, StringComparison.InvariantCultureIgnoreCase)

                For Each drcolumns In rightColumns2
                    ' With no wildcard characters, Like matches only the whole name, so exactly
                    ' "Elevation" and "Depth" survive alongside the columns for this bent.
                    If drcolumns.ColumnName Like "Elevation" Or drcolumns.ColumnName Like "Depth" Then
                    Else
                        db_dt.Columns.Remove(drcolumns.ColumnName)
                    End If
                Next

                ' Passing the last sheet as After appends the new sheet at the end, so bent sheets
                ' follow grid order.
                Ex_sht = wb.Worksheets.Add(Missing.Value, wb.Sheets(wb.Sheets.Count), Missing.Value, Missing.Value)

                Ex_sht.Activate()

                ' The sheet name is taken from the text starting five characters after "Bent",
                ' skipping "Bent" and one separator: "Depth Bent 2" gives "2". Without "Bent",
                ' IndexOf returns -1, so the name is taken from index 4 onward.
                Checkstr1 = db_dt.Columns(3).ToString
                colcheck = Checkstr1.Substring(Checkstr1.IndexOf("Bent") + 5)

                For i As Integer = 0 To gvBent.Rows.Count() - 1
                    ' Object-to-String comparison is late-bound; if no row matches, the sheet
                    ' keeps the default name Excel gave it.
                    If gvBent.Rows(i).Cells(0).Value = colcheck Then
                        Ex_sht.Name = "Bent_" & gvBent.Rows(i).Cells(0).Value.ToString
                    Else
                    End If
                Next

                ' Each bent sheet puts column names in row 2 and data from row 3 on.
                rowNO1 = 2
                colNO1 = 1
                oldrow1 = rowNO1

                For i As Integer = 0 To db_dt.Rows.Count - 1
                    For c As Integer = 0 To db_dt.Columns.Count() - 1
                        ' Only the first pass is at oldrow1, so row 2 gets the column names and
                        ' every pass writes its row values one row below.
                        If rowNO1 = oldrow1 Then
                            Ex_sht.Cells(rowNO1, colNO1) = db_dt.Columns(c).ToString
                        End If
                        Ex_sht.Cells(rowNO1 + 1, colNO1) = db_dt.Rows(i).ItemArray(c).ToString
                        colNO1 = colNO1 + 1
                    Next
                    colNO1 = 1
                    rowNO1 = rowNO1 + 1
                Next

                ' Only the rows are cleared; the next pass replaces db_dt with a new copy anyway.
                db_dt.Clear()
            Next row1


            ' inserting PILE CPT analysis READOUTS 

            Ex_sht = wb.Worksheets.Item(1)
            ' Worksheets.Item(1) is the summary sheet written first; it is renamed only after all
            ' bent sheets exist.
            Ex_sht.Name = "PileCPTResults"


            ' If the dialog is cancelled, nothing is saved and the workbook is lost when Excel
            ' quits in Finally.
            Dim S As New SaveFileDialog()
            S.Filter = "Excel files (*.xlsx)|*.xlsx"
            S.FilterIndex = 2

            ' With alerts off, SaveAs overwrites an existing file without prompting, and Quit does
            ' not ask to save.
            xcelapp.DisplayAlerts = False

            If S.ShowDialog = DialogResult.OK Then
                wb.SaveAs(S.FileName)
                MessageBox.Show(" Excel Export Successful")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' Runs after success, cancel or error, so the Excel process started above is always
            ' told to quit.
            xcelapp.DisplayAlerts = False
            xcelapp.Quit()
            wb = Nothing
            xcelapp = Nothing
        End Try

        'Enabling the button within the try or after the final message does not work.
        cmdBent.Enabled = True

    End Sub

    ''' <summary>
    ''' Checks the datum elevation on every keystroke: at most 999.99 and at most two decimal
    ''' places.
    ''' </summary>
    Private Sub TxtElevation_TextChanged(sender As Object, e As EventArgs) Handles TxtElevation.TextChanged
        ' Empty text is ignored, which also covers the event that TxtElevation.Clear() raises
        ' below.
        If TxtElevation.Text.Length > 0 Then
            ' A lone "-" is let through so a negative value can be typed.
            If TxtElevation.Text = "-" Then
            Else
                ' cellNumber is a Decimal, so the parsed value is compared with 999.99 as typed.
                ' There is no lower bound.
                If Decimal.TryParse(TxtElevation.Text, cellNumber) AndAlso cellNumber <= 999.99 Then

                    ' Splitting on "." checks the digits after the first dot: "12.345" is
                    ' rejected, "12.34" passes, and "12" gives one part and passes.
                    Dim accountDigits As Array = TxtElevation.Text.Split(".")
                    If accountDigits.Length > 1 Then

                        'Looking for decimals
                        If accountDigits(1).Length > 2 Then
                            MsgBox(" Datum Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                            TxtElevation.Clear()
                            TxtElevation.Focus()
                            ' Rejection clears the box and hands control back by re-enabling
                            ' cmdBent.
                            Me.cmdBent.Enabled = True
                        Else
                        End If
                    Else
                    End If

                Else
                    MsgBox(" Datum Elevation is required and can not be greater than 999.99. ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                    TxtElevation.Clear()
                    TxtElevation.Focus()
                    cmdBent.Enabled = True
                End If
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same rules as TxtElevation_TextChanged, applied to the water table box with its own
    ''' messages.
    ''' </summary>
    Private Sub TxtWaterTable_TextChanged(sender As Object, e As EventArgs) Handles TxtWaterTable.TextChanged
        If TxtWaterTable.Text.Length > 0 Then
            If TxtWaterTable.Text = "-" Then
            Else

                If Decimal.TryParse(TxtWaterTable.Text, cellNumber) AndAlso cellNumber <= 999.99 Then

                    Dim accountDigits As Array = TxtWaterTable.Text.Split(".")
                    If accountDigits.Length > 1 Then

                        'Looking for decimals
                        If accountDigits(1).Length > 2 Then
                            MsgBox(" Water Table Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                            TxtWaterTable.Clear()
                            TxtWaterTable.Focus()
                            Me.cmdBent.Enabled = True
                        Else
                        End If
                    Else
                    End If
                Else
                    MsgBox(" Water Table Elevation is required and can not be greater than 999.99. ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                    TxtWaterTable.Clear()
                    TxtWaterTable.Focus()
                    cmdBent.Enabled = True
                End If
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Adds a row whose first cell holds an empty string; the other cells take their defaults.
    ''' </summary>
    Private Sub btnAddRow_Click(sender As Object, e As EventArgs) Handles btnAddRow.Click
        Dim vals As String() = {""}
        gvBent.Rows.Add(vals)
    End Sub


    ''' <summary>
    ''' Copies the selected cells in the grid's clipboard format and echoes the text into TextBox1;
    ''' it does nothing when no cell is selected.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Copy to clipboard.
        If gvBent.GetCellCount(DataGridViewElementStates.Selected) > 0 Then
            Try
                Clipboard.SetDataObject(gvBent.GetClipboardContent())
                TextBox1.Text = Clipboard.GetText()
            Catch ex As System.Runtime.InteropServices.ExternalException
                TextBox1.Text = "The Clipboard could not be accessed. Please try again."
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Same rules as the other elevation boxes, applied to the channel scour elevation.
    ''' </summary>
    Private Sub TxtChannelElev_TextChanged(sender As Object, e As EventArgs) Handles TxtChannelElev.TextChanged
        If TxtChannelElev.Text.Length > 0 Then
            If TxtChannelElev.Text = "-" Then
            Else
                If Decimal.TryParse(TxtChannelElev.Text, cellNumber) AndAlso cellNumber <= 999.99 Then

                    Dim accountDigits As Array = TxtChannelElev.Text.Split(".")
                    If accountDigits.Length > 1 Then

                        'Looking for decimals
                        If accountDigits(1).Length > 2 Then
                            MsgBox(" Channel Scour Elevation can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                            TxtChannelElev.Clear()
                            TxtChannelElev.Focus()
                            Me.cmdBent.Enabled = True
                        Else
                        End If
                    Else
                    End If

                Else
                    MsgBox(" Channel Scour Elevation is required and can not be greater than 999.99. ", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, " Data Entry Message")
                    TxtChannelElev.Clear()
                    TxtChannelElev.Focus()
                    cmdBent.Enabled = True
                End If
            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' This handler and the three below have empty bodies, so their events cause no action.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

    End Sub

    Private Sub gvBent_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gvBent.CellContentClick

    End Sub

    Private Sub cmbxMethod_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbxMethod.SelectedIndexChanged

    End Sub

    Private Sub LblWaterTable_Click(sender As Object, e As EventArgs) Handles LblWaterTable.Click

    End Sub

    ''' <summary>
    ''' Shows the FrmDesignPile default instance, then disposes this form, which closes it; any grid
    ''' data not yet exported is lost.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        FrmDesignPile.Show()
        Me.Dispose()
    End Sub
End Class
