' Runs the batch bent calculation behind the cmdBent button. It checks the project elevations and
' every row of the gvBent grid, then handles one bent at a time: it sets the pile geometry, runs
' the capacity analyses and collects depth-by-depth results for the chosen capacity method. Data
' moves through shared fields rather than arguments. ProjElevation, ProjWaterTable,
' ProjChannelScourElev, ProjGroundSurfElev and ProjLocalScour feed the depth searches over DT, and
' Nobore, ShortTermCasing and LongTermScour expose result arrays that are read by index. Each
' bent's results first fill datBent, are then merged as extra columns into dtAllBents, and give an
' interpolated tip elevation and pile length that are written back into the grid;
' Output_worksheets runs once, only after every row has been processed without an early exit.
Imports MelvoLor.XlColor
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices
Imports MelvoLor.ExcelAPI
Imports MelvoLor.FrmBent
Imports MelvoLor.RICH_PCT_FRM
Imports MelvoLor.LICENSE_FRM
Imports System.Data.SqlClient

Partial Public Class FrmBent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the calculate button. Every failure path below sets cmdBent.Enabled back to True
    ''' before Exit Sub, so the user can correct the input and click again.
    ''' </summary>
    Private Sub cmdBent_Click(sender As Object, e As EventArgs) Handles cmdBent.Click
        ' Rows are walked from the last index down to 0, so RemoveAt never shifts a row that has
        ' not been visited yet. With 5 rows, deleting row 3 leaves rows 0 to 2 at the indexes the
        ' loop will still use.
        For Q As Int32 = (gvBent.Rows.Count - 1) To 0 Step -1
            If IsNothing(gvBent.Rows(Q).Cells(1).Value) Then  'forces user to delete rows with station number is empty 
                ' Answering No leaves the row in place and ends the click before any validation or
                ' calculation. Answering Yes removes only this row, and the scan continues with
                ' the next lower index.
                If MessageBox.Show("One row does not contain a Station Number. Choose yes to automatically delete this row. Choose no to return and edit the row.", "Possible Empty Row", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    gvBent.Rows.RemoveAt(Q)
                    'after deleting all rows, when to datagridview.count = 0, the following statement adds the first empty row to the gridview
                    If gvBent.Rows.Count = 0 Then
                        ' Once the last row has been removed, the grid gets one blank row and the
                        ' click ends, so no validation or analysis runs on an empty grid.
                        gvBent.Rows.Add()
                        cmdBent.Enabled = True
                        Exit Sub
                    End If
                Else
                    cmdBent.Enabled = True
                    Exit Sub
                End If
            End If
        Next
        ' The button stays disabled while validation and the analyses run, which keeps a second
        ' click from starting another pass over the same shared fields. Each rejection below turns
        ' it back on.
        cmdBent.Enabled = False

        'Import from gvBent section to the main sub

        If cmbxMethod.SelectedItem = "Selection required" Then
            MsgBox(" Capacity Method choice is required.", vbCritical)
            cmbxMethod.Focus()
            cmdBent.Enabled = True
            Exit Sub
        End If

        If TxtElevation.TextLength < 1 Then 'requires datum elevation to be entered
            MsgBox(" Datum Elevation is required. ", vbCritical, " Data Entry Message")
            TxtElevation.Focus()
            cmdBent.Enabled = True
            Exit Sub
        End If

        ' The profile in Elev is shifted so its first entry equals the datum entered here, and
        ' each level keeps its offset from the top. Example: Elev(0) = 100 and a datum of 95 give
        ' Dif = 5, so 100, 99.5 and 99 become 95, 94.5 and 94. When Elev(0) already equals the
        ' datum nothing changes, so a second click with the same datum does not shift the profile
        ' again.
        ProjElevation = TxtElevation.Text
        If Elev(0) = ProjElevation Then
        Else
            Dim Dif As Single
            ' Dif is positive when the new datum is lower than the current top of the profile and
            ' negative when it is higher. Subtracting it from every entry moves the whole column
            ' by the same amount.
            Dif = Elev(0) - ProjElevation
            For I = 0 To Elev.Count - 1
                Elev(I) = Elev(I) - Dif
            Next
        End If

        ' The water table and the channel scour are both compared with ProjElevation, so the datum
        ' has to be read, and the profile shifted, before these checks.
        If TxtWaterTable.TextLength < 1 Then 'requires water table elevation to be entered
            MsgBox(" Water Table Elevation is required and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            cmdBent.Enabled = True
            Exit Sub
        End If

        ProjWaterTable = TxtWaterTable.Text
        ' Equality is accepted, so a water table exactly at the datum passes. Anything above the
        ' datum is rejected, and focus returns to the box with its text cleared.
        If ProjWaterTable <= ProjElevation Then
        Else
            MsgBox(" Water Table Elevation must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
            TxtWaterTable.Focus()
            TxtWaterTable.Text = ""
            cmdBent.Enabled = True
            Exit Sub
        End If

        If TxtChannelElev.TextLength < 1 Then    'requires channel scour elevation to be entered
            MsgBox(" Channel Scour Elevation is required and must be less than Datum Elevation. ", vbCritical, " Data Entry Message")
            TxtChannelElev.Focus()
            TxtChannelElev.Text = ""
            cmdBent.Enabled = True
            Exit Sub
        End If

        ProjChannelScourElev = TxtChannelElev.Text
        ' As with the water table, a channel scour elevation equal to the datum is accepted, and
        ' only higher values are rejected.
        If ProjChannelScourElev <= ProjElevation Then
        Else
            MsgBox(" Channel Scour Elevation must be less than Datum Elevation. ", vbCritical, " Data Entry Message")
            TxtChannelElev.Focus()
            TxtChannelElev.Text = ""
            cmdBent.Enabled = True
            Exit Sub
        End If

        ' Each grid row is checked column by column in a fixed order. The first failure selects
        ' the offending cell, often clears it, and ends the click, so only one message appears per
        ' attempt. Column indexes used: 0 bent number, 1 station, 2 pile size, 3 pile type, 8 pile
        ' cutoff, 9 ground surface, 10 local scour, 11 load, 12 resistance factor.
        For Each r As DataGridViewRow In gvBent.Rows   'validation code for each dataGridView input
            If IsNothing(r.Cells(0).Value) Or r.Cells(0).Value = "" Then
                MsgBox(" Bent Number is required.  If this is a row that is not needed, please delete it by selecting the entire row and pressing the delete key.", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(0).Selected = True
                Exit Sub
            Else
                ' Bent numbers become part of the result column names built for each bent, and a
                ' DataTable cannot hold two columns with the same name. A repeated bent number
                ' would therefore collide when its columns are added to dtAllBents. The distinct
                ' list is rebuilt from the whole grid for every row visited.
                Dim allBentNumsList As List(Of String) = (From x In gvBent.Rows.Cast(Of DataGridViewRow)() Select CStr(x.Cells("BentNumber").Value)).Distinct().ToList()   'code to ensure bent numbers are unique
                ' Any repeated value makes the distinct count smaller than the row count. For
                ' example, bent numbers "1", "2", "1" give 2 distinct values against 3 rows, and
                ' the check fails.
                If allBentNumsList.Count = gvBent.Rows.Count Then
                Else
                    MsgBox(" Each Bent Number must be unique. ", vbCritical, " Data Entry Message")
                    cmdBent.Enabled = True
                    r.Cells(0).Value = ""
                    r.Cells(0).Selected = True
                    Exit Sub
                End If

            End If
            ' The station number is only checked for presence; no format or numeric test is
            ' applied to it.
            If IsNothing(r.Cells(1).Value) Then
                MsgBox(" Station Number is required.", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(1).Selected = True
                Exit Sub
            Else
            End If

            'validation code for pile size, pile type

            If Int32.TryParse(r.Cells(2).Value, CellNumber) AndAlso CellNumber >= 0 AndAlso CellNumber <= 100 Then
            Else
                ' The pile size is accepted when it parses as an integer from 0 through 100
                ' inclusive, so text such as "18.5" fails Int32.TryParse and is rejected. In the
                ' calculation loop this value is divided by 12 to give Diam.
                MsgBox(" Pile Size is required and must be an integer greater than zero. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(2).Value = ""
                r.Cells(2).Selected = True
                Exit Sub
            End If

            ' Only presence is checked here. The later Select Case recognizes just the exact texts
            ' "Square Concrete" and "Round Concrete".
            If IsNothing(r.Cells(3).Value) Then
                MsgBox(" Pile Type selection is required. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(3).Selected = True
                Exit Sub
            Else
            End If

            'validate that pile cutoff is numeric or not

            If Decimal.TryParse(r.Cells(8).Value, CellNumber) Then
            Else
                ' The cutoff is later used for the pile length, computed as cutoff elevation minus
                ' tip elevation and rounded up, so it must parse as a number.
                MsgBox("Pile Cutoff is required and must be numeric. ", vbCritical, " Data Entry Message")
                r.Cells(8).Value = ""
                r.Cells(8).Selected = True
                cmdBent.Enabled = True
                Exit Sub
            End If

            'validation of ground surface elevation; needs to be less than or equal to project datum elevation

            If Decimal.TryParse(r.Cells(9).Value, CellNumber) Then
                ' ProjGroundSurfElev is overwritten for every row, so after this loop it holds the
                ' last row's value. The calculation loop reloads it for each bent from cell 9.
                ProjGroundSurfElev = r.Cells(9).Value
            Else
                MsgBox(" Ground Surface Elevation must be numeric and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
                r.Cells(9).Value = ""
                r.Cells(9).Selected = True
                cmdBent.Enabled = True
                Exit Sub
            End If

            ' A ground surface equal to the datum is allowed. One above the datum is rejected, and
            ' the cell is cleared.
            If ProjGroundSurfElev <= ProjElevation Then
            Else
                MsgBox(" Ground Surface Elevation must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(9).Value = ""
                r.Cells(9).Selected = True
                Exit Sub
            End If

            'dataGridView code: validation of local scour elevation; needs to be less than or equal to project datum elevation 

            If Decimal.TryParse(r.Cells(10).Value, CellNumber) Then
                ' Like the ground surface, ProjLocalScour ends the loop holding the last row's
                ' value and is reloaded for each bent later.
                ProjLocalScour = r.Cells(10).Value
            Else
                MsgBox(" Local Scour Elevation must be numeric and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
                r.Cells(10).Value = ""
                r.Cells(10).Selected = True
                cmdBent.Enabled = True
                Exit Sub
            End If
            ' A local scour elevation equal to the datum is accepted; only higher values are
            ' rejected.
            If ProjLocalScour <= ProjElevation Then
            Else
                MsgBox(" Local Scour Elevation must be numeric and must be less than or equal to Datum Elevation. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(10).Value = ""
                r.Cells(10).Selected = True
                cmdBent.Enabled = True
                Exit Sub
            End If

            ' Lifting the ground surface to the local scour elevation keeps it from lying below
            ' the scour level. A ground surface of 88 with a local scour of 90 leaves both at 90.
            ' The calculation loop repeats the same adjustment for each bent.
            If ProjGroundSurfElev < ProjLocalScour Then ProjGroundSurfElev = ProjLocalScour    'in case ground surface elevation and local scour elevation are same

            ' The load range is 1 through 999 inclusive, and decimal values pass, so 150.5 is
            ' accepted. The load is later divided by the resistance factor to give the required
            ' nominal resistance.
            If Decimal.TryParse(r.Cells(11).Value, CellNumber) AndAlso CellNumber >= 1 AndAlso CellNumber <= 999 Then
            Else
                MsgBox(" Load is required and must be an integer greater than zero but less than 999. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(11).Value = ""
                r.Cells(11).Selected = True
                Exit Sub
            End If

            ' The resistance factor range is 0 through 1 inclusive. The factor later divides the
            ' load, so a factor of 0.5 doubles the load when the required nominal resistance is
            ' computed.
            If Decimal.TryParse(r.Cells(12).Value, CellNumber) AndAlso CellNumber >= 0 AndAlso CellNumber <= 1 Then
            Else
                MsgBox(" Resistance Factor is required and must be greater than zero and less than or equal to 1. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                r.Cells(12).Value = ""
                r.Cells(12).Selected = True
                Exit Sub
            End If
        Next

        '--Validates that the datum elevation, water table elevation, groundsurface and local scour elevations are correctly within the elevation range--
        If Elev(NumOfIncr) <= ProjWaterTable And Elev(NumOfIncr) <= ProjGroundSurfElev And Elev(NumOfIncr) <= ProjChannelScourElev And Elev(NumOfIncr) <= ProjLocalScour Then
        Else
            ' The bottom of the profile, Elev(NumOfIncr), must lie at or below the water table,
            ' ground surface, channel scour and local scour. The depth searches later in the loop
            ' have no upper limit of their own, so the target depths must lie within the profile.
            ' The ground surface and local scour tested here are the values left from the last row
            ' validated.
            MsgBox(" Based on the Datum elevation entered, the range of elevation values is " & Elevation(0) & " to " & Elevation(NumOfLines) & ". One or more of the elevation or scour values are not within range.          Please revise", vbCritical, " Data Entry Message")
            cmdBent.Enabled = True
            Exit Sub
        End If

        ' CallfromBatch is set to True before any analysis call and is not changed again in this
        ' method.
        CallfromBatch = True
        ' DataTable.Reset removes every row and column, so both tables start empty. Because
        ' dtAllBents has no columns, the first bent's results are copied into it whole instead of
        ' being appended as columns.
        datBent.Reset()
        dtAllBents.Reset()


        ' For each bent, in grid order, the loop sets the geometry, runs the analyses, finds the
        ' three depth indexes, tabulates the selected method, merges the results into dtAllBents,
        ' and then finds the tip elevation and pile length. Any exit inside this loop leaves the
        ' earlier rows already updated and skips Output_worksheets.
        For Each h As DataGridViewRow In gvBent.Rows 'After validation starts to calculate capacity for each bent entry
            If IsNothing(h.Cells(0).Value) Then
                MsgBox(" Please delete any empty data rows by selecting the entire row and pressing the delete key. ", vbCritical, " Data Entry Message")
                cmdBent.Enabled = True
                Exit Sub
            End If
            ' datBent is emptied for every bent, so it holds only the current bent's columns and
            ' rows. The tip search further down reads it by column index and depends on that fixed
            ' layout.
            datBent.Reset()
            ' These values are reloaded from this row because the validation pass left the last
            ' row's values in these shared fields.
            ProjGroundSurfElev = h.Cells(9).Value   ' this bent's own ground surface and local scour
            ProjLocalScour = h.Cells(10).Value
            If ProjGroundSurfElev < ProjLocalScour Then ProjGroundSurfElev = ProjLocalScour
            ' Example: a size of 18 gives Diam = 1.5 in English units and 1.5 × 0.3048 = 0.4572 in
            ' metric units.
            SizeChoice = h.Cells(2).Value
            If Units = 1 Then  ' for English units
                Diam = SizeChoice / 12.0
            Else   ' for metric units
                Diam = SizeChoice / 12.0 * 0.3048
            End If

            ' PileType is set to 9 for every bent. The grid's pile type only chooses the
            ' cross-section shape below.
            Declarations.PileType = 9 ' friction pile   
            ' Only the two exact strings are matched. Any other text leaves PileShape, EqDiam,
            ' Perimeter and Area at the values from the previous bent, or at whatever they held
            ' before the click.
            Select Case h.Cells(3).Value    ' identifies whether the pile is square concrete or round concrete
                Case "Square Concrete"
                    PileShape = 0
                    ' The factor 7/22 approximates 1/π, with π taken as 22/7, so EqDiam is the
                    ' diameter of a circle with the same area as the square. Example: Diam = 1.5
                    ' gives 4 × 2.25 × 7 / 22 ≈ 2.864, so EqDiam ≈ 1.692, Perimeter = 6 and Area =
                    ' 2.25.
                    EqDiam = Math.Sqrt(4 * Diam * Diam * 7 / 22) 'equivalent diameter for square pile
                    Perimeter = 4 * Diam 'perimeter of square pile
                    Area = Diam * Diam  'sectional area of square pile
                Case "Round Concrete"
                    PileShape = 1
                    EqDiam = Diam 'equivalent diameter for round pile
                    ' For a round pile the equivalent diameter is the diameter itself. With Diam =
                    ' 1.5 the perimeter is about 4.712 and the area about 1.767.
                    Perimeter = Diam * 3.14159265  'perimeter of round pile
                    Area = 3.14159265 * Diam * Diam / 4 'sectional area of round pile
            End Select

            '----Start the analysis----
            LCPC.Analysis()           'The LCPC method
            ' The analysis calls take no arguments and run in this fixed order after the geometry
            ' is set. The depth searches, including the one that reads Philipponnat.SandValue, and
            ' the Nobore, ShortTermCasing and LongTermScour steps all come after these calls.
            Schmert.Analysis()                   'The Schmert method
            DeRuiter.analysis()
            Philipponnat.Analysis()
            Probabilistic.Analysis()
            ERTC3.Analysis()
            Modified_Schmertmann.Analysis()
            Combined.Analysis()
            'Due to Local Scour

            D_casing = ProjElevation - ProjLocalScour   ' for finding point of booring depth for case of casing without groundwater
            ' Depths are measured down from the datum: D_casing to the local scour elevation and
            ' D_scour2 to the ground surface. The ground surface was raised to the local scour
            ' level if it lay below it, so D_scour2 is never larger than D_casing. Example: datum
            ' 100, ground 92 and local scour 90 give D_scour2 = 8 and D_casing = 10.
            D_scour2 = ProjElevation - ProjGroundSurfElev
            'calculate above local scour 
            D3 = 1
            ' Finds the first index, starting at 1, whose depth in DT reaches the ground-surface
            ' depth. Index 0 is never chosen, so a depth of 0 still gives D3 = 1. With DT = 0,
            ' 0.5, 1.0, 1.5 and D_scour2 = 1.2, the search stops at D3 = 3.
            Do Until DT(D3) >= D_scour2
                D3 = D3 + 1
            Loop

            ' Levels above the found index get Nobore.Initial, and levels from it down to
            ' NumOfIncr get Nobore.Analysis, so each index from 0 to NumOfIncr is visited exactly
            ' once.
            For I = 0 To D3 - 1
                Nobore.Initial(I)
            Next I

            For J = D3 To NumOfIncr
                Nobore.Analysis(J)
            Next J

            'calculate below local scour 
            D1 = 1
            ' Same first-index search, this time against the local-scour depth D_casing.
            Do Until DT(D1) >= D_casing
                D1 = D1 + 1
            Loop
            ' Unlike Nobore.Analysis, ShortTermCasing.Analysis also receives D1, the index where
            ' the local-scour depth is reached.
            For I = 0 To D1 - 1
                ShortTermCasing.Initial(I)
            Next I

            For J = D1 To NumOfIncr
                ShortTermCasing.Analysis(J, D1)
            Next J

            'Due to Long Term Scour
            'Calculates depth from elevation

            DW = ProjElevation - ProjWaterTable
            ' D_scour is the depth from the datum down to the channel scour elevation; a datum of
            ' 100 and a channel scour of 85 give 15. DW and D_scour are both computed just before
            ' the long-term scour step, and DW is not read again in this method.
            D_scour = ProjElevation - ProjChannelScourElev

            'calculate above long term scour 
            D2 = 1
            ' Same first-index search, now for the channel-scour depth. D2 also marks where
            ' LongTermScour.Analysis starts and is passed into it.
            Do Until DT(D2) >= D_scour
                D2 = D2 + 1
            Loop

            ' Ds starts at the channel-scour index and moves deeper until Philipponnat.SandValue
            ' reaches 0.5, so Ds is never smaller than D2. Like the other searches, it stops only
            ' when that condition is met.
            Ds = D2
            Do Until Philipponnat.SandValue(Ds) >= 0.5
                Ds = Ds + 1
            Loop

            ' LongTermScour.Initial covers the indexes above D2, and Analysis covers D2 through
            ' NumOfIncr, the same split used for the other two cases.
            For I = 0 To D2 - 1
                LongTermScour.Initial(I)
            Next I

            For J = D2 To NumOfIncr
                LongTermScour.Analysis(J, D2)
            Next J

            ' Every analysis ran above, but only the selected method is tabulated. In each case
            ' datBent gets the same eleven columns: 0 Depth, 1 Elevation, then End, Side and Ult
            ' for Design (LongTermScour), Prebore (ShortTermCasing) and Nobore (Nobore). Index 4
            ' is therefore the design Rult, 7 the prebore Rult and 10 the no-bore Rult, and the
            ' tip search reads those positions.
            Select Case cmbxMethod.SelectedItem.ToString 'restricts the results to the selected method
                Case "LCPC"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    ' Each result column name joins the method text, the quantity, the case and
                    ' the bent number, for example "LCPC_Ult_Design_Bent_3", which keeps each
                    ' bent's columns distinct once merged.
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    ' One row is added per level from 0 to NumOfIncr - 1; index NumOfIncr, which
                    ' the analysis loops also visit, is not tabulated. Values are placed by
                    ' position, so the array order must match the column order added above.
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.LCPC_Tip_lt(i), LongTermScour.LCPC_Sleeve_lt(i), LongTermScour.LCPC_Ult_lt(i), ShortTermCasing.LCPC_Tip_sc(i), ShortTermCasing.LCPC_Sleeve_sc(i), ShortTermCasing.LCPC_Ult_sc(i), Nobore.LCPC_Tip(i), Nobore.LCPC_Sleeve(i), Nobore.LCPC_Ult(i)})

                    Next
                    ' For the first bent dtAllBents has no columns after Reset, so it becomes a
                    ' copy of datBent, including Depth and Elevation. The Clone result is replaced
                    ' at once by Copy, which carries both structure and rows.
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        ' Later bents add only their nine result columns, while Depth and
                        ' Elevation stay from the first bent. Values are matched to rows by index,
                        ' which works because every bent's datBent has NumOfIncr rows in the same
                        ' level order.
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            ' The literal prefix "LCPC" must equal the combo box text used to name
                            ' the columns just added. Renaming one without the other makes this
                            ' lookup fail.
                            drow("LCPC_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.LCPC_Tip_lt(i)
                            drow("LCPC_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.LCPC_Sleeve_lt(i)
                            drow("LCPC_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.LCPC_Ult_lt(i)
                            drow("LCPC_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.LCPC_Tip_sc(i)
                            drow("LCPC_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.LCPC_Sleeve_sc(i)
                            drow("LCPC_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.LCPC_Ult_sc(i)
                            drow("LCPC_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.LCPC_Tip(i)
                            drow("LCPC_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.LCPC_Sleeve(i)
                            drow("LCPC_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.LCPC_Ult(i)


                        Next
                    End If

                ' Same layout and merge as the LCPC case, using the Schmert result arrays. The
                ' literal "Schmertmann" prefixes below must match the list entry text.
                Case "Schmertmann"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.Schmert_Tip_lt(i), LongTermScour.Schmert_Sleeve_lt(i), LongTermScour.Schmert_Ult_lt(i), ShortTermCasing.Schmert_Tip_sc(i), ShortTermCasing.Schmert_Sleeve_sc(i), ShortTermCasing.Schmert_Ult_sc(i), Nobore.Schmert_Tip(i), Nobore.Schmert_Sleeve(i), Nobore.Schmert_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("Schmertmann_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Schmert_Tip_lt(i)
                            drow("Schmertmann_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Schmert_Sleeve_lt(i)
                            drow("Schmertmann_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Schmert_Ult_lt(i)
                            drow("Schmertmann_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Schmert_Tip_sc(i)
                            drow("Schmertmann_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Schmert_Sleeve_sc(i)
                            drow("Schmertmann_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Schmert_Ult_sc(i)
                            drow("Schmertmann_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Schmert_Tip(i)
                            drow("Schmertmann_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Schmert_Sleeve(i)
                            drow("Schmertmann_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Schmert_Ult(i)

                        Next
                    End If

                ' This list entry contains spaces, and they are carried into the column names, so
                ' the lookups below must use "deRuiter and Berigen" exactly.
                Case "deRuiter and Berigen"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.DeRuiter_Tip_lt(i), LongTermScour.DeRuiter_Sleeve_lt(i), LongTermScour.DeRuiter_Ult_lt(i), ShortTermCasing.DeRuiter_Tip_sc(i), ShortTermCasing.DeRuiter_Sleeve_sc(i), ShortTermCasing.DeRuiter_Ult_sc(i), Nobore.DeRuiter_Tip(i), Nobore.DeRuiter_Sleeve(i), Nobore.DeRuiter_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            ' These member names use a lowercase "deRuiter" while the table fill
                            ' uses "DeRuiter". Visual Basic identifiers are case-insensitive, so
                            ' both refer to the same arrays.
                            drow("deRuiter and Berigen_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.deRuiter_Tip_lt(i)
                            drow("deRuiter and Berigen_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.deRuiter_Sleeve_lt(i)
                            drow("deRuiter and Berigen_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.deRuiter_Ult_lt(i)
                            drow("deRuiter and Berigen_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.DeRuiter_Tip_sc(i)
                            drow("deRuiter and Berigen_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.DeRuiter_Sleeve_sc(i)
                            drow("deRuiter and Berigen_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.DeRuiter_Ult_sc(i)
                            drow("deRuiter and Berigen_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.DeRuiter_Tip(i)
                            drow("deRuiter and Berigen_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.DeRuiter_Sleeve(i)
                            drow("deRuiter and Berigen_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.DeRuiter_Ult(i)
                        Next

                    End If

                ' Same pattern, fed by the Modify_Schmert arrays. The text "Modified Schmertmann"
                ' must match the list entry.
                Case "Modified Schmertmann"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.Modify_Schmert_Tip_lt(i), LongTermScour.Modify_Schmert_Sleeve_lt(i), LongTermScour.Modify_Schmert_Ult_lt(i), ShortTermCasing.Modify_Schmert_Tip_sc(i), ShortTermCasing.Modify_Schmert_Sleeve_sc(i), ShortTermCasing.Modify_Schmert_Ult_sc(i), Nobore.Modify_Schmert_Tip(i), Nobore.Modify_Schmert_Sleeve(i), Nobore.Modify_Schmert_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("Modified Schmertmann_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Modify_Schmert_Tip_lt(i)
                            drow("Modified Schmertmann_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Modify_Schmert_Sleeve_lt(i)
                            drow("Modified Schmertmann_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Modify_Schmert_Ult_lt(i)
                            drow("Modified Schmertmann_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Modify_Schmert_Tip_sc(i)
                            drow("Modified Schmertmann_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Modify_Schmert_Sleeve_sc(i)
                            drow("Modified Schmertmann_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Modify_Schmert_Ult_sc(i)
                            drow("Modified Schmertmann_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Modify_Schmert_Tip(i)
                            drow("Modified Schmertmann_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Modify_Schmert_Sleeve(i)
                            drow("Modified Schmertmann_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Modify_Schmert_Ult(i)

                        Next
                    End If

                ' Same layout and merge pattern, using the Probabilistic result arrays from all
                ' three cases.
                Case "Probabilistic"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.Probabilistic_Tip_lt(i), LongTermScour.Probabilistic_Sleeve_lt(i), LongTermScour.Probabilistic_Ult_lt(i), ShortTermCasing.Probabilistic_Tip_sc(i), ShortTermCasing.Probabilistic_Sleeve_sc(i), ShortTermCasing.Probabilistic_Ult_sc(i), Nobore.Probabilistic_Tip(i), Nobore.Probabilistic_Sleeve(i), Nobore.Probabilistic_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("Probabilistic_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Probabilistic_Tip_lt(i)
                            drow("Probabilistic_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Probabilistic_Sleeve_lt(i)
                            drow("Probabilistic_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Probabilistic_Ult_lt(i)
                            drow("Probabilistic_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Probabilistic_Tip_sc(i)
                            drow("Probabilistic_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Probabilistic_Sleeve_sc(i)
                            drow("Probabilistic_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Probabilistic_Ult_sc(i)
                            drow("Probabilistic_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Probabilistic_Tip(i)
                            drow("Probabilistic_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Probabilistic_Sleeve(i)
                            drow("Probabilistic_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Probabilistic_Ult(i)
                        Next

                    End If

                ' Same pattern, using the Philipponnat result arrays. This is the same
                ' Philipponnat whose SandValue set Ds above.
                Case "Philipponnat"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.Philipponnat_Tip_lt(i), LongTermScour.Philipponnat_Sleeve_lt(i), LongTermScour.Philipponnat_Ult_lt(i), ShortTermCasing.Philipponnat_Tip_sc(i), ShortTermCasing.Philipponnat_Sleeve_sc(i), ShortTermCasing.Philipponnat_Ult_sc(i), Nobore.Philipponnat_Tip(i), Nobore.Philipponnat_Sleeve(i), Nobore.Philipponnat_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("Philipponnat_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Philipponnat_Tip_lt(i)
                            drow("Philipponnat_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Philipponnat_Sleeve_lt(i)
                            drow("Philipponnat_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Philipponnat_Ult_lt(i)
                            drow("Philipponnat_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Philipponnat_Tip_sc(i)
                            drow("Philipponnat_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Philipponnat_Sleeve_sc(i)
                            drow("Philipponnat_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Philipponnat_Ult_sc(i)
                            drow("Philipponnat_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Philipponnat_Tip(i)
                            drow("Philipponnat_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Philipponnat_Sleeve(i)
                            drow("Philipponnat_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Philipponnat_Ult(i)

                        Next
                    End If

                ' Same layout and merge pattern, using the ERTC3 result arrays from all three
                ' cases.
                Case "ERTC3"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.ERTC3_Tip_lt(i), LongTermScour.ERTC3_Sleeve_lt(i), LongTermScour.ERTC3_Ult_lt(i), ShortTermCasing.ERTC3_Tip_sc(i), ShortTermCasing.ERTC3_Sleeve_sc(i), ShortTermCasing.ERTC3_Ult_sc(i), Nobore.ERTC3_Tip(i), Nobore.ERTC3_Sleeve(i), Nobore.ERTC3_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("ERTC3_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.ERTC3_Tip_lt(i)
                            drow("ERTC3_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.ERTC3_Sleeve_lt(i)
                            drow("ERTC3_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.ERTC3_Ult_lt(i)
                            drow("ERTC3_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.ERTC3_Tip_sc(i)
                            drow("ERTC3_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.ERTC3_Sleeve_sc(i)
                            drow("ERTC3_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.ERTC3_Ult_sc(i)
                            drow("ERTC3_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.ERTC3_Tip(i)
                            drow("ERTC3_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.ERTC3_Sleeve(i)
                            drow("ERTC3_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.ERTC3_Ult(i)


                        Next
                    End If

                ' Same pattern, using the Combined result arrays. A method text outside these
                ' eight cases adds no columns, so datBent stays empty for the steps below.
                Case "Combined"
                    datBent.Columns.Add("Depth", GetType(Single))
                    datBent.Columns.Add("Elevation", GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    datBent.Columns.Add(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single))
                    For i = 0 To NumOfIncr - 1
                        datBent.Rows.Add(New Object() {DT(i), Elev(i), LongTermScour.Combined_Tip_lt(i), LongTermScour.Combined_Sleeve_lt(i), LongTermScour.Combined_Ult_lt(i), ShortTermCasing.Combined_Tip_sc(i), ShortTermCasing.Combined_Sleeve_sc(i), ShortTermCasing.Combined_Ult_sc(i), Nobore.Combined_Tip(i), Nobore.Combined_Sleeve(i), Nobore.Combined_Ult(i)})
                    Next
                    If dtAllBents.Columns.Count < 1 Then
                        dtAllBents = datBent.Clone()
                        dtAllBents = datBent.Copy()
                    Else
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Design_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Prebore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_End_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Side_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))
                        dtAllBents.Columns.Add(New System.Data.DataColumn(cmbxMethod.SelectedItem.ToString & "_Ult_Nobore_Bent_" & h.Cells(0).Value, GetType(Single)))

                        For i = 0 To dtAllBents.Rows.Count - 1
                            Dim drow As DataRow = dtAllBents.Rows(i)
                            drow("Combined_End_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Combined_Tip_lt(i)
                            drow("Combined_Side_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Combined_Sleeve_lt(i)
                            drow("Combined_Ult_Design_Bent_" & h.Cells(0).Value) = LongTermScour.Combined_Ult_lt(i)
                            drow("Combined_End_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Combined_Tip_sc(i)
                            drow("Combined_Side_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Combined_Sleeve_sc(i)
                            drow("Combined_Ult_Prebore_Bent_" & h.Cells(0).Value) = ShortTermCasing.Combined_Ult_sc(i)
                            drow("Combined_End_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Combined_Tip(i)
                            drow("Combined_Side_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Combined_Sleeve(i)
                            drow("Combined_Ult_Nobore_Bent_" & h.Cells(0).Value) = Nobore.Combined_Ult(i)


                        Next
                    End If

            End Select

            ' Columns 13 to 18 become visible for the results. Below, cell 14 gets the tip
            ' elevation, 15 the pile length, 16 the required nominal resistance, 17 the prebore
            ' Rult at the tip and 18 the no-bore Rult at the tip. Column 13 is shown but not
            ' written here.
            gvBent.Columns(13).Visible = True
            gvBent.Columns(14).Visible = True
            gvBent.Columns(15).Visible = True
            gvBent.Columns(16).Visible = True
            gvBent.Columns(17).Visible = True
            gvBent.Columns(18).Visible = True

            ' Cell 16 receives the required nominal resistance, which is the load divided by the
            ' resistance factor. A load of 150 with a factor of 0.6 gives 250.
            If h.Cells(11).Value.Length > 0 And h.Cells(12).Value.Length > 0 Then
                h.Cells(16).Value = CSng(h.Cells(11).Value) / CSng(h.Cells(12).Value)
            Else
                MsgBox("Please enter numeric values for both Factored Load and Resistance Factor. ", vbCritical, " Data Entry Message")
                h.Cells(11).Value = ""
                h.Cells(11).Selected = True
                cmdBent.Enabled = True
                Exit Sub
            End If

            'Calculates the Range of Tip Elevation and Side Elevation for Required Nominal Resistance found from Load/Resistance Factor
            '---Working for geomaterial combined load and reisistance
            If h.Cells(16).Value > 0 And cmbxMethod.SelectedItem.ToString.Length > 0 Then
                ' The required value is compared with the largest design Rult in column 4 over all
                ' tabulated levels. If it exceeds that maximum, no level can supply it, and the
                ' user must change the load or the factor.
                Dim maxResistance As Double = 0
                For Each rowRs As DataRow In datBent.Rows
                    If rowRs(4).ToString > maxResistance Then
                        maxResistance = rowRs(4).ToString
                    End If
                Next

                ' On this path cell 16 is cleared and the click ends. Bents earlier in the grid
                ' keep the results already written to their rows.
                If CSng(h.Cells(16).Value) > maxResistance Then
                    MsgBox("Required Nominal Resistance value of " & h.Cells(16).Value & " tons calculated from load/resistance factor is larger than the maximum Rult " & maxResistance & "  for the design case of the " & cmbxMethod.SelectedItem.ToString & " capacity method.  Please alter the load and/or the resistance factor. ", vbCritical, " Data Entry Message")
                    h.Cells(11).Selected = True
                    h.Cells(16).Value = ""
                    cmdBent.Enabled = True
                    Exit Sub
                Else
                    ' The scan starts at the last row and moves toward row 0. The first
                    ' hit is the largest row index where the design Rult either equals the
                    ' required value or crosses it, being above it at RowJ and below it at RowJ -
                    ' 1. Exit For keeps that first hit.
                    For RowJ = datBent.Rows.Count - 1 To 0 Step -1
                        ' The exact-match test compares the text of the design Rult with the
                        ' required value, so it only hits when the two agree exactly. The tip
                        ' elevation and both Rult values are then copied from that row without
                        ' interpolation.
                        If datBent.Rows(RowJ).Item(4).ToString = h.Cells(16).Value Then
                            h.Cells(14).Value = datBent.Rows(RowJ).Item("Elevation").ToString
                            h.Cells(17).Value = datBent.Rows(RowJ).Item(7)
                            h.Cells(18).Value = datBent.Rows(RowJ).Item(10)
                            Exit For
                        ElseIf CSng(datBent.Rows(RowJ).Item(4)) > CSng(h.Cells(16).Value) Then
                            If CSng(datBent.Rows(RowJ - 1).Item(4)) < CSng(h.Cells(16).Value) Then
                                ' Elevation is interpolated linearly on design Rult between RowJ,
                                ' above the required value, and RowJ - 1, below it. Example: Rult
                                ' 260 at elevation 80 and 240 at elevation 81, with 250 required,
                                ' give (250 − 260) / (240 − 260) = 0.5, so the tip is 80 + 0.5 × 1
                                ' = 80.5, rounded to two decimals.
                                h.Cells(14).Value = Math.Round((h.Cells(16).Value - datBent.Rows(RowJ).Item(4)) / (datBent.Rows(RowJ - 1).Item(4) - datBent.Rows(RowJ).Item(4)) * (datBent.Rows(RowJ - 1).Item("Elevation") - datBent.Rows(RowJ).Item("Elevation")) + datBent.Rows(RowJ).Item("Elevation"), 2)
                                ' The prebore Rult at the interpolated tip uses the same
                                ' straight-line rule, measured from RowJ - 1. With the tip at
                                ' 80.5, between 81 and 80, the fraction is (80.5 − 81) / (80 − 81)
                                ' = 0.5, so the value lies halfway between the two column 7
                                ' entries.
                                h.Cells(17).Value = Math.Round((h.Cells(14).Value - datBent.Rows(RowJ - 1).Item("Elevation")) / (datBent.Rows(RowJ).Item("Elevation") - datBent.Rows(RowJ - 1).Item("Elevation")) * (datBent.Rows(RowJ).Item(7) - datBent.Rows(RowJ - 1).Item(7)) + datBent.Rows(RowJ - 1).Item(7), 2)
                                ' Same interpolation as the line above, applied to the no-bore
                                ' Rult in column 10, so cell 18 holds the no-bore value at the
                                ' same tip elevation.
                                h.Cells(18).Value = Math.Round((h.Cells(14).Value - datBent.Rows(RowJ - 1).Item("Elevation")) / (datBent.Rows(RowJ).Item("Elevation") - datBent.Rows(RowJ - 1).Item("Elevation")) * (datBent.Rows(RowJ).Item(10) - datBent.Rows(RowJ - 1).Item(10)) + datBent.Rows(RowJ - 1).Item(10), 2)
                                Exit For
                            End If
                        End If
                    Next RowJ
                End If
            End If
            ' Pile length is the cutoff elevation minus the tip elevation, rounded up to a whole
            ' unit. A cutoff of 98.2 and a tip of 80.5 give 17.7, stored as 18.
            h.Cells(15).Value = Math.Ceiling(CSng(h.Cells(8).Value) - CSng(h.Cells(14).Value)) ' calculates the pile length 

        Next
        ' Reached only when every bent has gone through the loop. By then dtAllBents holds Depth,
        ' Elevation and nine result columns for each bent.
        Output_worksheets()
    End Sub

End Class
