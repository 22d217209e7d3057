' Sets up and validates a bent data-entry grid, gvBent, where each row describes one bent by
' number, station, pile size and type, cutoff, ground and scour elevations, load and resistance
' factor. Load gives the grid two-line headers, hides columns 13 through 18 and seeds it with one
' row, since users cannot add rows themselves. RowValidating checks the current row's fields in
' column order and stops at the first failure, showing a message and often clearing and selecting
' the offending cell. CellEndEdit repeats the load check when the load cell is edited and grows
' the grid by one row after a valid load on the last row.
Partial Public Class FrmBent
  Inherits System.Windows.Forms.Form

  Public WithEvents TxtElevation As System.Windows.Forms.TextBox
  Public WithEvents TxtChannelElev As System.Windows.Forms.TextBox
  Public WithEvents LblBridgeScourElev As System.Windows.Forms.Label
  Public WithEvents LblElevation As System.Windows.Forms.Label
  Private WithEvents Button2 As Button

  Private Sub FrmBent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Embedding Environment.NewLine splits each header onto two lines, name above unit, e.g.
    ' "Station" over "ft".
    gvBent.Columns(0).HeaderText = "Bent" & Environment.NewLine & "Number"
    gvBent.Columns(1).HeaderText = "Station" & Environment.NewLine & "ft"
    gvBent.Columns(2).HeaderText = "Pile Size" & Environment.NewLine & "in"
    gvBent.Columns(3).HeaderText = "Pile" & Environment.NewLine & "Type"
    gvBent.Columns(8).HeaderText = "Cutoff" & Environment.NewLine & "ft"
    gvBent.Columns(9).HeaderText = "Ground Surface Elevation" & Environment.NewLine & "ft"
    gvBent.Columns(10).HeaderText = "Local Scour Elevation" & Environment.NewLine & "ft"
    gvBent.Columns(11).HeaderText = "Load" & Environment.NewLine & "tons"
    gvBent.Columns(12).HeaderText = "Resistance" & Environment.NewLine & "Factor"
    gvBent.Columns(14).HeaderText = "Tip Elevation" & Environment.NewLine & "ft"
    gvBent.Columns(15).HeaderText = "Pile Length" & Environment.NewLine & "ft"
    gvBent.Columns(16).HeaderText = "Required Nominal Resistance" & Environment.NewLine & "tons"
    gvBent.Columns(17).HeaderText = "Prebore" & Environment.NewLine & "tons"
    gvBent.Columns(18).HeaderText = "No Prebore" & Environment.NewLine & "tons"
    gvBent.Columns(4).HeaderText = "HP" & Environment.NewLine & "Section"
    gvBent.Columns(5).HeaderText = "Tip" & Environment.NewLine & "in"
    gvBent.Columns(6).HeaderText = "Void" & Environment.NewLine & "in"
    gvBent.Columns(7).HeaderText = "Taper" & Environment.NewLine & "in"
    ' Columns 13 through 18 are hidden at load; they include the tip elevation, pile length,
    ' required nominal resistance and prebore columns.
    gvBent.Columns(13).Visible = False
    gvBent.Columns(14).Visible = False
    gvBent.Columns(15).Visible = False
    gvBent.Columns(16).Visible = False
    gvBent.Columns(17).Visible = False
    gvBent.Columns(18).Visible = False
    ' With the grid's own new-row placeholder turned off, rows come only from Rows.Add: this one
    ' and the one CellEndEdit appends.
    gvBent.AllowUserToAddRows = False
    ' A one-element array fills only column 0 with an empty string and leaves the other cells
    ' Nothing, which is why later checks test IsNothing.
    Dim NewRowValues() As String = {""}
    gvBent.Rows.Add(NewRowValues)
  End Sub

  ''' <summary>
  ''' Reads every value from CurrentRow rather than from e.RowIndex, and the checks run in column
  ''' order, so only the first problem found is reported per pass.
  ''' </summary>
  Private Sub gvBent_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles gvBent.RowValidating
    ' Both an unset cell and an empty string fail here; only emptiness is checked.
    If IsNothing(gvBent.CurrentRow.Cells(0).Value) Or gvBent.CurrentRow.Cells(0).Value = "" Then
      MsgBox(" Bent Number is required and each value must be unique.", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      gvBent.CurrentRow.Cells(0).Selected = True
      Exit Sub
    End If
    If IsNothing(gvBent.CurrentRow.Cells(1).Value) Then
      MsgBox(" Station Number is required.", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      gvBent.CurrentRow.Cells(1).Selected = True
      Exit Sub
    End If

    ' Integer.TryParse rejects decimals, so "14" passes and "14.5" fails; the accepted range is 0
    ' through 100 inclusive.
    If (Integer.TryParse(gvBent.CurrentRow.Cells(2).Value, cellNumber) AndAlso cellNumber >= 0 AndAlso cellNumber <= 100) Then
    Else
      MsgBox(" Pile Size is required and must be an integer greater than zero and less than 100. ", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      ' Clearing to an empty string rather than Nothing makes the cell fail TryParse again on the
      ' next pass.
      gvBent.CurrentRow.Cells(2).Value = ""
      gvBent.CurrentRow.Cells(2).Selected = True
      Exit Sub
    End If
    ' Only a missing value is caught; no cell is cleared or selected in this case.
    If IsNothing(gvBent.CurrentRow.Cells(3).Value) Then
      MsgBox(" Pile Type selection is required. ", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      Exit Sub
    End If

    ' Cutoff, ground surface and local scour elevations are checked only for parsing as Decimal,
    ' with no range, so "-12.5" passes.
    If (Decimal.TryParse(gvBent.CurrentRow.Cells(8).Value, cellNumber)) Then
    Else
      MsgBox("Pile Cutoff must be numeric. ", MsgBoxStyle.Critical, " Data Entry Message")
      gvBent.CurrentRow.Cells(8).Value = ""
      gvBent.CurrentRow.Cells(8).Selected = True
      Exit Sub
    End If

    If (Decimal.TryParse(gvBent.CurrentRow.Cells(9).Value, cellNumber)) Then
    Else
      MsgBox(" Ground Surface Elevation must be numeric and must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
      gvBent.CurrentRow.Cells(9).Value = ""
      gvBent.CurrentRow.Cells(9).Selected = True
      Exit Sub
    End If

    If (Decimal.TryParse(gvBent.CurrentRow.Cells(10).Value, cellNumber)) Then
    Else
      MsgBox("  Local Scour Elevation must be numeric and must be less than or equal to Datum Elevation. ", MsgBoxStyle.Critical, " Data Entry Message")
      gvBent.CurrentRow.Cells(10).Value = ""
      gvBent.CurrentRow.Cells(10).Selected = True
      Exit Sub
    End If
    ' Load must lie from 1 through 999, so "0.6" fails.
    If (Decimal.TryParse(gvBent.CurrentRow.Cells(11).Value, cellNumber) AndAlso Not IsNothing(gvBent.CurrentRow.Cells(11).Value)) AndAlso (cellNumber >= 1) AndAlso (cellNumber <= 999) Then

    Else
      MsgBox(" Load is required and must be an integer greater than zero. ", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      gvBent.CurrentRow.Cells(11).Value = ""
      gvBent.CurrentRow.Cells(11).Selected = True
      Exit Sub
    End If

    ' Resistance factor must lie from 0 through 1, so "0.75" passes and "1.4" fails.
    If (Decimal.TryParse(gvBent.CurrentRow.Cells(12).Value, cellNumber) AndAlso cellNumber >= 0 AndAlso cellNumber <= 1) Then
    Else
      MsgBox(" Resistance Factor is required and must be greater than zero and less than or equal to 1. ", MsgBoxStyle.Critical, " Data Entry Message")
      cmdBent.Enabled = True
      gvBent.CurrentRow.Cells(12).Value = ""
      gvBent.CurrentRow.Cells(12).Selected = True
      Exit Sub
    End If
  End Sub

  Private Sub gvBent_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles gvBent.CellValidating
  End Sub

  Private Sub gvBent_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gvBent.CellEndEdit
    ' Runs only when the load cell is the selected cell; edits to any other column exit at once.
    If gvBent.CurrentRow.Cells(11).Selected Then
      ' This is the same load rule as in RowValidating. A valid load edit on the last row appends a
      ' blank row.
      If (Decimal.TryParse(gvBent.CurrentRow.Cells(11).Value, cellNumber) AndAlso Not IsNothing(gvBent.CurrentRow.Cells(11).Value)) AndAlso (cellNumber >= 1) AndAlso (cellNumber <= 999) Then
        ' Because the grid has no placeholder new row, Rows.Count - 1 is the last data row; with
        ' three rows, editing row index 2 appends a fourth, while editing index 0 or 1 adds
        ' nothing.
        If gvBent.CurrentRow.Index = gvBent.Rows.Count - 1 Then
          Dim NewRowValues() As String = {""}
          gvBent.Rows.Add(NewRowValues)
        End If
      Else
        MsgBox(" Load is required and must be an integer greater than zero. ", MsgBoxStyle.Critical, " Data Entry Message")
        cmdBent.Enabled = True
        ' Same failure handling as RowValidating: message, clear the load cell, reselect it.
        gvBent.CurrentRow.Cells(11).Value = ""
        gvBent.CurrentRow.Cells(11).Selected = True
        Exit Sub
      End If
    Else
      Exit Sub
    End If

  End Sub

End Class
