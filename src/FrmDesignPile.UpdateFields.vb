Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recomputes the design panel from the form inputs and project values. It works out the
    ''' required nominal resistance, the minimum tips for scour and for capacity, the two pile
    ''' lengths and the design length, then the chart marks for the current graph. Each step reads
    ''' text boxes written by earlier steps, so the order of the steps matters. A failed check shows
    ''' a message and returns without running the later steps.
    ''' </summary>
    Public Sub UpdateFields()

        ' Stops before anything is written when no capacity method has been chosen.
        If DesignMethod.Length < 1 Then
            ' Stopping here leaves every text box and chart series as the previous run left them,
            ' because nothing has been written yet in this call.
            MsgBox("Please choose a capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If

        If TxtPileCutoff.Text.Length < 0 Then
            MsgBox("Please enter a numeric value for Pile Cutoff. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If

        ' A resistance factor still being typed, such as "." or "0.", is not yet a number other
        ' than zero, so it gets the message below.
        If IsNumeric(TxtResistance.Text) AndAlso CSng(TxtResistance.Text) <> 0 AndAlso TxtFactoredLoad.Text.Length > 0 Then

            ' Required nominal resistance = factored load / resistance factor, e.g. 300 / 0.75 =
            ' 400. The quotient is kept as text, and the table search below compares against that
            ' text.
            TxtPileLoad.Text = CDec(TxtFactoredLoad.Text) / CDec(TxtResistance.Text)
        Else
            ' Reached when the resistance factor is blank, not numeric or zero, or when the
            ' factored load box is empty. TxtPileLoad is not written on this path, so it keeps the
            ' quotient from the previous run. Every later step is skipped, including the scour
            ' tip, the capacity search, the lengths and both graph updates.
            MsgBox("Please enter numeric values for both Factored Load and Resistance Factor. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub

        End If
        ' The minimum penetration depends on the pile size: 24 or more gives 25, anything smaller
        ' gives 20.
        If SizeChoice >= 24 Then
            ' The penetration is stored as text and read back through CSng when the scour tip is
            ' worked out below, so this text box hands the value from one step to the next. For
            ' example, SizeChoice 30 stores 25, and a channel scour elevation of 85.3 then gives a
            ' tip of 60.3.
            TxtMinScourPenetration.Text = 25
        Else
            TxtMinScourPenetration.Text = 20
        End If

        ' Channel degradation. When a ground elevation has been typed, it is ProjElevation -
        ' ProjGroundSurfElev, e.g. 100 - 90 = 10. Otherwise it is ProjElevation -
        ' ProjChannelScourElev - ProjLocalScour, e.g. 100 - 85 - 5 = 10. The test reads the text
        ' box, but the value subtracted is ProjGroundSurfElev.
        If TxtGroundElev.Text.Length > 0 Then TxtChannelDeg.Text = ProjElevation - ProjGroundSurfElev Else TxtChannelDeg.Text = CDec(ProjElevation) - CDec(ProjChannelScourElev) - CDec(ProjLocalScour)

        ' The scour tip and all MinTip marks are produced only when neither value is Nothing.
        ' Otherwise the method goes straight on to the capacity search. TxtMinTipScour then keeps
        ' whatever text it already held, and the length step and the graph 1 marks read that text
        ' later.
        If IsNothing(ProjChannelScourElev) Or IsNothing(TxtMinScourPenetration.Text) Then
        Else

            ' Minimum tip for scour = channel scour elevation minus the minimum penetration, to
            ' two decimals, e.g. 85.3 - 20 = 65.3. It depends on the penetration set just above.
            TxtMinTipScour.Text = Math.Round(ProjChannelScourElev - CSng(TxtMinScourPenetration.Text), 2)
            ' When the rounded result does not read back as a number, no MinTip mark is drawn on
            ' Chart2, Chart4 or Chart5, and the method goes on with the capacity search.
            If Not IsNumeric(TxtMinTipScour.Text) Then
            Else

                ' Cleared first so that a repeated call replaces the line instead of adding to it.
                Chart2.Series("MinTip").Points.Clear()
                ' The series is enabled before the Y mode branch, so Chart2's MinTip line shows in
                ' either mode. Only its points and legend depend on YToggle.
                Chart2.Series("MinTip").Enabled = True

                ' YToggle = 1 plots depth below ProjElevation instead of elevation, as
                ' ProjElevation - tip, e.g. 100 - 65.3 = 34.7. Every plotted value and legend in
                ' this method follows the same switch.
                If YToggle = 1 Then
                    ' The line runs between Chart2's current X axis limits, so it spans whatever
                    ' range the axis shows when this runs.
                    Chart2.Series("MinTip").Points.AddXY((Chart2.ChartAreas(0).AxisX.Minimum), (CSng(ProjElevation - CSng(TxtMinTipScour.Text))))
                    ' Both points share one Y value, so the series is a horizontal line at the
                    ' scour depth. For example, an X axis from 0 to 800 with a depth of 34.7 gives
                    ' a line from (0, 34.7) to (800, 34.7).
                    Chart2.Series("MinTip").Points.AddXY((Chart2.ChartAreas(0).AxisX.Maximum), (CSng(ProjElevation - CSng(TxtMinTipScour.Text))))

                    ' The legend shows the depth in this mode, not the tip elevation.
                    Chart2.Series("MinTip").LegendText = "Min Tip Scour: " & ProjElevation - CSng(TxtMinTipScour.Text) & " (ft.)"

                    ' Only the first element of the bound X array is written here. The rest of
                    ' fakebrdepth and all of fakebar are bound as they stand.
                    fakebrdepth(0) = ProjElevation - CDbl(TxtMinTipScour.Text)

                    ' DataBindXY replaces this series' points with pairs taken from the two
                    ' arrays, so unlike Chart2's series it needs no Clear before a repeat call.
                    Chart4.Series("MinTip").Points.DataBindXY(fakebrdepth, fakebar)
                    Chart4.Series("MinTip").Enabled = True

                    ' Chart5 puts the tip on X and the resistance range on Y, the reverse of
                    ' Chart2. It takes that range from Chart2's X axis limits.
                    Chart5.Series("MinTip").Points.AddXY(CSng(ProjElevation - CSng(TxtMinTipScour.Text)), (Chart2.ChartAreas(0).AxisX.Minimum))
                    ' The two points share one X value, which makes a vertical segment. For
                    ' example, depth 34.7 with a Chart2 X range of 0 to 800 gives (34.7, 0) to
                    ' (34.7, 800). These calls add to Chart5's series, and this method never
                    ' clears that series.
                    Chart5.Series("MinTip").Points.AddXY(CSng(ProjElevation - CSng(TxtMinTipScour.Text)), (Chart2.ChartAreas(0).AxisX.Maximum))
                    Chart5.Series("MinTip").Enabled = True
                Else
                    ' Elevation mode plots the tip elevation itself with no subtraction, for
                    ' example a horizontal line at 65.3. The Y value is passed as the text box
                    ' string, where the depth branch passes a converted number.
                    Chart2.Series("MinTip").Points.AddXY((Chart2.ChartAreas(0).AxisX.Minimum), TxtMinTipScour.Text)
                    Chart2.Series("MinTip").Points.AddXY((Chart2.ChartAreas(0).AxisX.Maximum), TxtMinTipScour.Text)
                    Chart2.Series("MinTip").LegendText = "Min Tip Scour: " & (TxtMinTipScour.Text) & " (ft.)"

                    ' As in the depth branch, only index 0 of the bound X array changes. Here it
                    ' receives the elevation, for example 65.3, rather than the depth.
                    fakebrdepth(0) = CSng(TxtMinTipScour.Text)
                    Chart4.Series("MinTip").Points.DataBindXY(fakebrdepth, fakebar)
                    Chart4.Series("MinTip").Enabled = True

                    ' This is the same vertical segment as in the depth branch, placed at the
                    ' elevation: for example X = 65.3, from the X axis minimum to its maximum.
                    Chart5.Series("MinTip").Points.AddXY(CSng(TxtMinTipScour.Text), (Chart2.ChartAreas(0).AxisX.Minimum))
                    Chart5.Series("MinTip").Points.AddXY(CSng(TxtMinTipScour.Text), (Chart2.ChartAreas(0).AxisX.Maximum))
                    Chart5.Series("MinTip").Enabled = True
                End If

            End If
        End If

        ' The search below looks for TxtPileLoad, the quotient written at the top of this method,
        ' in the Ult column picked by the selected label. DesignMethod only has to be non-empty
        ' here. It plays no part in choosing the column.
        If TxtPileLoad.Text.Length > 0 And DesignMethod.Length > 0 Then

            ' The case key is the selected combo item, not DesignMethod. So a selection must
            ' exist, and its text must match a case label exactly, spaces included. A label ending
            ' in _Nobore, _Design or _Prebore selects the column of that method ending in _Ult,
            ' _Ult_Design or _Ult_Prebore.
            Select Case cmbxDesign.SelectedItem.ToString

                ' LCPC_Ult is the column with no suffix. The text report prints the same column
                ' under the LCPC_End/Side/Ult_Nobore headings.
                Case "LCPC_Nobore"
                    ' Compute returns the column maximum as an Object, and the comparison converts
                    ' it. A required resistance above the largest tabulated value cannot be
                    ' reached at any tip elevation. In that case the panel is cleared and the
                    ' method stops before searching. A value equal to the maximum passes and is
                    ' left to the search.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(LCPC_Ult)", "") Then
                        ' For example, a required resistance of 400 against a column maximum of
                        ' 380 ends here. Clear_Design_Panel runs before leaving, and the length,
                        ' design length and graph steps are all skipped for this load.
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    ' Scans from the last row toward row 0. The scan stops at its first hit, so
                    ' the row used is the one nearest the end of the table where this column meets
                    ' or brackets the required resistance.
                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        ' The exact hit is tested on text, not on the number: the cell's ToString
                        ' must equal the text box character for character. "400" and "400.0" do
                        ' not match. A quotient such as 300 / 0.7 gives a long Decimal string that
                        ' matches no cell, so it falls to the numeric branch below.
                        If dat.Rows(i)("LCPC_Ult").ToString = TxtPileLoad.Text Then
                            ' The elevation of the matching row becomes the minimum tip for
                            ' capacity. For example, a cell whose text is "400" at Elev 49 writes
                            ' "49". With a cutoff of 100, the length step later turns that into
                            ' 100 - 49 = 51.
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            ' The first exact hit from the bottom wins, and its elevation is
                            ' copied as text without rounding.
                            Exit For
                        ElseIf CSng(dat.Rows(i)("LCPC_Ult")) > CSng(TxtPileLoad.Text) Then

                            ' The required resistance must lie strictly between row i - 1 (below
                            ' it) and row i (above it). Otherwise the scan moves on to the next
                            ' row up.
                            If CSng(dat.Rows(i - 1)("LCPC_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Linear interpolation for the elevation at which this column
                                ' equals the required resistance, between rows i and i - 1.
                                ' Example: load 400, row i 420, row i - 1 380, Elev 50 at row i
                                ' and 52 at row i - 1. (400 - 420) / (380 - 420) = 0.5, times
                                ' (52 - 50) = 1, plus 50 gives 51.00. The text box string and
                                ' the cell objects are combined by late-bound arithmetic, so
                                ' both must convert to numbers.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("LCPC_Ult")) / (dat.Rows(i - 1)("LCPC_Ult") - dat.Rows(i)("LCPC_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                ' Exit For keeps the first bracketing pair found from the end, so
                                ' any pair nearer row 0 is never examined. Math.Round uses its
                                ' default half-to-even rule, so an interpolated 41.125 is stored
                                ' as 41.12.
                                Exit For
                            End If

                        End If

                    Next

                ' Same search as the LCPC_Nobore case, on LCPC_Ult_Design. Every case repeats the
                ' search with its own column name in the Max check, the comparisons and the
                ' interpolation. A change to the search has to be made in all of them, with the
                ' column name kept the same throughout a case.
                Case "LCPC_Design"
                    ' Each label checks only its own column. A load can therefore exceed the
                    ' maximum of LCPC_Ult_Design and stop here while still fitting inside LCPC_Ult
                    ' under the LCPC_Nobore label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(LCPC_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    ' The scan runs from the last row toward row 0, just as in LCPC_Nobore. When
                    ' the column grows with the row index, the first pair met is the one nearest
                    ' the end of the table.
                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("LCPC_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("LCPC_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("LCPC_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example on the design column: load 250, row i holds 270 at Elev
                                ' 30, and row i - 1 holds 230 at Elev 32. (250 - 270) / (230 -
                                ' 270) = 0.5; times (32 - 30) = 1; plus 30 gives 31.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("LCPC_Ult_Design")) / (dat.Rows(i - 1)("LCPC_Ult_Design") - dat.Rows(i)("LCPC_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "LCPC_Prebore"
                    ' The prebore maximum is checked apart from the other two LCPC columns. For
                    ' example, a load of 260 stops here when the largest LCPC_Ult_Prebore value is
                    ' 250, even if the no-bore column reaches higher.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(LCPC_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("LCPC_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("LCPC_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("LCPC_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 150, row i holds 180 at Elev 20, and row i - 1
                                ' holds 120 at Elev 23. (150 - 180) / (120 - 180) = 0.5; times 3 =
                                ' 1.5; plus 20 gives 21.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("LCPC_Ult_Prebore")) / (dat.Rows(i - 1)("LCPC_Ult_Prebore") - dat.Rows(i)("LCPC_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' The Schmertmann labels read the Schmert_ columns.
                Case "Schmertmann_Nobore"
                    ' Compute takes the maximum over every row of dat, so the limit can come from
                    ' any depth in the table, not just the last row.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Schmert_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        ' The exact text test runs before the numeric one. A cell reading "500"
                        ' with a load text of "500" therefore stops the scan on that row and
                        ' copies its Elev without interpolating.
                        If dat.Rows(i)("Schmert_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Schmert_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Schmert_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 500, row i holds 540 at Elev 10, and row i - 1
                                ' holds 440 at Elev 15. (500 - 540) / (440 - 540) = 0.4; times 5 =
                                ' 2; plus 10 gives 12.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Schmert_Ult")) / (dat.Rows(i - 1)("Schmert_Ult") - dat.Rows(i)("Schmert_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads Schmert_Ult_Design.
                Case "Schmertmann_Design"
                    ' For example, a load of 330 passes only if some row of Schmert_Ult_Design
                    ' holds at least 330. A load exactly equal to that maximum also passes on to
                    ' the search.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Schmert_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    ' The scan runs from the last row toward row 0 on Schmert_Ult_Design, stopping
                    ' at the first exact text match or bracketing pair.
                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Schmert_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Schmert_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            ' A row i - 1 value equal to the load fails this strict test, so the
                            ' scan moves up one row. It can then stop on that row through the
                            ' exact text match if the cell's text equals the load text.
                            If CSng(dat.Rows(i - 1)("Schmert_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 330, row i holds 360 at Elev 40, and row i - 1
                                ' holds 300 at Elev 43. (330 - 360) / (300 - 360) = 0.5; times 3 =
                                ' 1.5; plus 40 gives 41.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Schmert_Ult_Design")) / (dat.Rows(i - 1)("Schmert_Ult_Design") - dat.Rows(i)("Schmert_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads Schmert_Ult_Prebore.
                Case "Schmertmann_Prebore"
                    ' For example, a prebore maximum of 240 lets a load of 210 through to the
                    ' search, while a load of 250 stops here with the panel cleared.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Schmert_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Schmert_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Schmert_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Schmert_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 210, row i holds 240 at Elev 55, and row i - 1
                                ' holds 200 at Elev 57. (210 - 240) / (200 - 240) = 0.75; times 2
                                ' = 1.5; plus 55 gives 56.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Schmert_Ult_Prebore")) / (dat.Rows(i - 1)("Schmert_Ult_Prebore") - dat.Rows(i)("Schmert_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' The DeRuiter and Berigen labels read the DeRuiter_ columns.
                Case "DeRuiter and Berigen_Nobore"
                    ' The label must match the combo item word for word, including the spaces in
                    ' "DeRuiter and Berigen". An item text that matched no case would run no
                    ' search, and TxtMinTipCap would keep its earlier text.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(DeRuiter_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("DeRuiter_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("DeRuiter_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("DeRuiter_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 100, row i holds 110 at Elev 70, and row i - 1
                                ' holds 90 at Elev 72. (100 - 110) / (90 - 110) = 0.5; times 2 =
                                ' 1; plus 70 gives 71.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("DeRuiter_Ult")) / (dat.Rows(i - 1)("DeRuiter_Ult") - dat.Rows(i)("DeRuiter_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads DeRuiter_Ult_Design.
                Case "DeRuiter and Berigen_Design"
                    ' As in every case, Clear_Design_Panel runs before Exit Sub, so a load that is
                    ' too high never reaches the length or chart steps.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(DeRuiter_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("DeRuiter_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("DeRuiter_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("DeRuiter_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 275, row i holds 300 at Elev 45, and row i - 1
                                ' holds 250 at Elev 47.5. (275 - 300) / (250 - 300) = 0.5; times
                                ' 2.5 = 1.25; plus 45 gives 46.25.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("DeRuiter_Ult_Design")) / (dat.Rows(i - 1)("DeRuiter_Ult_Design") - dat.Rows(i)("DeRuiter_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads DeRuiter_Ult_Prebore.
                Case "DeRuiter and Berigen_Prebore"
                    ' For example, a load of 160 passes when the largest DeRuiter_Ult_Prebore
                    ' value is 200, and the search below then looks for the pair around 160.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(DeRuiter_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("DeRuiter_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("DeRuiter_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("DeRuiter_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 160, row i holds 200 at Elev 60, and row i - 1
                                ' holds 150 at Elev 62. (160 - 200) / (150 - 200) = 0.8; times 2 =
                                ' 1.6; plus 60 gives 61.60.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("DeRuiter_Ult_Prebore")) / (dat.Rows(i - 1)("DeRuiter_Ult_Prebore") - dat.Rows(i)("DeRuiter_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Probabilistic_Nobore"
                    ' CSng turns the quotient text into a Single before the comparison. For
                    ' example, the long Decimal text from 300 / 0.7 becomes about 428.5714 here.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Probabilistic_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Probabilistic_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Probabilistic_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Probabilistic_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 420, row i holds 450 at Elev 25, and row i - 1
                                ' holds 400 at Elev 27. (420 - 450) / (400 - 450) = 0.6; times 2 =
                                ' 1.2; plus 25 gives 26.20.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Probabilistic_Ult")) / (dat.Rows(i - 1)("Probabilistic_Ult") - dat.Rows(i)("Probabilistic_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Probabilistic_Design"
                    ' Probabilistic_Ult_Design is the column that bounds the load for this label.
                    ' The no-bore and prebore columns of the method are not consulted.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Probabilistic_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Probabilistic_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Probabilistic_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Probabilistic_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 310, row i holds 330 at Elev 35, and row i - 1
                                ' holds 290 at Elev 36. (310 - 330) / (290 - 330) = 0.5; times 1 =
                                ' 0.5; plus 35 gives 35.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Probabilistic_Ult_Design")) / (dat.Rows(i - 1)("Probabilistic_Ult_Design") - dat.Rows(i)("Probabilistic_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Probabilistic_Prebore"
                    ' The prebore column bounds the load for this label. For example, a maximum of
                    ' 200 stops a load of 210 here.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Probabilistic_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Probabilistic_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Probabilistic_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Probabilistic_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 190, row i holds 200 at Elev 50, and row i - 1
                                ' holds 180 at Elev 51. (190 - 200) / (180 - 200) = 0.5; times 1 =
                                ' 0.5; plus 50 gives 50.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Probabilistic_Ult_Prebore")) / (dat.Rows(i - 1)("Probabilistic_Ult_Prebore") - dat.Rows(i)("Probabilistic_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Philipponnat_Nobore"
                    ' Philipponnat_Ult, the column with no suffix, bounds the load for the no-bore
                    ' label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Philipponnat_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Philipponnat_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Philipponnat_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Philipponnat_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 600, row i holds 640 at Elev 0, and row i - 1
                                ' holds 560 at Elev 4. (600 - 640) / (560 - 640) = 0.5; times 4 =
                                ' 2; plus 0 gives 2.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Philipponnat_Ult")) / (dat.Rows(i - 1)("Philipponnat_Ult") - dat.Rows(i)("Philipponnat_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Philipponnat_Design"
                    ' The design column bounds the load for this label. A load at or below its
                    ' maximum goes on to the search.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Philipponnat_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Philipponnat_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Philipponnat_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Philipponnat_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Elevations below zero work the same way. Example: load 350, row
                                ' i holds 380 at Elev -5, and row i - 1 holds 320 at Elev -2. (350
                                ' - 380) / (320 - 380) = 0.5; times 3 = 1.5; plus -5 gives -3.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Philipponnat_Ult_Design")) / (dat.Rows(i - 1)("Philipponnat_Ult_Design") - dat.Rows(i)("Philipponnat_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Philipponnat_Prebore"
                    ' The prebore column bounds the load for this label. This check is independent
                    ' of the other two Philipponnat columns.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Philipponnat_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Philipponnat_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Philipponnat_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Philipponnat_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 230, row i holds 250 at Elev 12, and row i - 1
                                ' holds 200 at Elev 14. (230 - 250) / (200 - 250) = 0.4; times 2 =
                                ' 0.8; plus 12 gives 12.80.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Philipponnat_Ult_Prebore")) / (dat.Rows(i - 1)("Philipponnat_Ult_Prebore") - dat.Rows(i)("Philipponnat_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "ERTC3_Nobore"
                    ' ERTC3_Ult, the column with no suffix, bounds the load for the no-bore label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ERTC3_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ERTC3_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ERTC3_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ERTC3_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 450, row i holds 480 at Elev 18, and row i - 1
                                ' holds 420 at Elev 21. (450 - 480) / (420 - 480) = 0.5; times 3 =
                                ' 1.5; plus 18 gives 19.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ERTC3_Ult")) / (dat.Rows(i - 1)("ERTC3_Ult") - dat.Rows(i)("ERTC3_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "ERTC3_Design"
                    ' The design column bounds the load for this label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ERTC3_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ERTC3_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ERTC3_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ERTC3_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 260, row i holds 270 at Elev 22, and row i - 1
                                ' holds 230 at Elev 24. (260 - 270) / (230 - 270) = 0.25; times 2
                                ' = 0.5; plus 22 gives 22.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ERTC3_Ult_Design")) / (dat.Rows(i - 1)("ERTC3_Ult_Design") - dat.Rows(i)("ERTC3_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "ERTC3_Prebore"
                    ' The prebore column bounds the load for this label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ERTC3_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ERTC3_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ERTC3_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ERTC3_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 140, row i holds 150 at Elev 65, and row i - 1
                                ' holds 130 at Elev 66. (140 - 150) / (130 - 150) = 0.5; times 1 =
                                ' 0.5; plus 65 gives 65.50.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ERTC3_Ult_Prebore")) / (dat.Rows(i - 1)("ERTC3_Ult_Prebore") - dat.Rows(i)("ERTC3_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' The Modified Schmertmann labels read the ModSchmert_ columns, not the Schmert_
                ' ones.
                Case "Modified Schmertmann_Nobore"
                    ' ModSchmert_Ult bounds the load here, so a load that fits Schmert_Ult may
                    ' still stop at this check.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ModSchmert_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ModSchmert_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ModSchmert_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ModSchmert_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 520, row i holds 560 at Elev 8, and row i - 1
                                ' holds 500 at Elev 11. (520 - 560) / (500 - 560) = 2/3; times 3 =
                                ' 2; plus 8 gives 10.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ModSchmert_Ult")) / (dat.Rows(i - 1)("ModSchmert_Ult") - dat.Rows(i)("ModSchmert_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads ModSchmert_Ult_Design.
                Case "Modified Schmertmann_Design"
                    ' The design column bounds the load for this label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ModSchmert_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ModSchmert_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ModSchmert_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ModSchmert_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 300, row i holds 320 at Elev 28, and row i - 1
                                ' holds 280 at Elev 30. (300 - 320) / (280 - 320) = 0.5; times 2 =
                                ' 1; plus 28 gives 29.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ModSchmert_Ult_Design")) / (dat.Rows(i - 1)("ModSchmert_Ult_Design") - dat.Rows(i)("ModSchmert_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                ' Reads ModSchmert_Ult_Prebore.
                Case "Modified Schmertmann_Prebore"
                    ' The prebore column bounds the load for this label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(ModSchmert_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("ModSchmert_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("ModSchmert_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("ModSchmert_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 180, row i holds 195 at Elev 33, and row i - 1
                                ' holds 165 at Elev 35. (180 - 195) / (165 - 195) = 0.5; times 2 =
                                ' 1; plus 33 gives 34.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("ModSchmert_Ult_Prebore")) / (dat.Rows(i - 1)("ModSchmert_Ult_Prebore") - dat.Rows(i)("ModSchmert_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Combined_Nobore"
                    ' Combined_Ult, the column with no suffix, bounds the load for the no-bore
                    ' label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Combined_Ult)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Combined_Ult").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Combined_Ult")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Combined_Ult")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 380, row i holds 400 at Elev 15, and row i - 1
                                ' holds 360 at Elev 17. (380 - 400) / (360 - 400) = 0.5; times 2 =
                                ' 1; plus 15 gives 16.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Combined_Ult")) / (dat.Rows(i - 1)("Combined_Ult") - dat.Rows(i)("Combined_Ult"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Combined_Design"
                    ' The design column bounds the load for this label.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Combined_Ult_Design)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Combined_Ult_Design").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Combined_Ult_Design")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Combined_Ult_Design")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 290, row i holds 305 at Elev 26, and row i - 1
                                ' holds 275 at Elev 28. (290 - 305) / (275 - 305) = 0.5; times 2 =
                                ' 1; plus 26 gives 27.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Combined_Ult_Design")) / (dat.Rows(i - 1)("Combined_Ult_Design") - dat.Rows(i)("Combined_Ult_Design"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

                Case "Combined_Prebore"
                    ' The prebore column bounds the load for this label. This is the last case,
                    ' and no Case Else follows, so an unmatched label runs no search.
                    If CSng(TxtPileLoad.Text) > dat.Compute("Max(Combined_Ult_Prebore)", "") Then
                        MsgBox("Required Nominal Resistance (tons) is larger than the maximum in the chosen capacity method. ", MsgBoxStyle.Critical, " Data Entry Message")
                        Clear_Design_Panel()
                        Exit Sub
                    End If

                    For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                        If dat.Rows(i)("Combined_Ult_Prebore").ToString = TxtPileLoad.Text Then
                            TxtMinTipCap.Text = dat.Rows(i)("Elev").ToString

                            Exit For
                        ElseIf CSng(dat.Rows(i)("Combined_Ult_Prebore")) > CSng(TxtPileLoad.Text) Then

                            If CSng(dat.Rows(i - 1)("Combined_Ult_Prebore")) < CSng(TxtPileLoad.Text) Then

                                ' Example: load 170, row i holds 190 at Elev 38, and row i - 1
                                ' holds 150 at Elev 40. (170 - 190) / (150 - 190) = 0.5; times 2 =
                                ' 1; plus 38 gives 39.00.
                                TxtMinTipCap.Text = Math.Round((((TxtPileLoad.Text - dat.Rows(i)("Combined_Ult_Prebore")) / (dat.Rows(i - 1)("Combined_Ult_Prebore") - dat.Rows(i)("Combined_Ult_Prebore"))) * (dat.Rows(i - 1)("Elev") - dat.Rows(i)("Elev"))) + dat.Rows(i)("Elev"), 2)
                                Exit For
                            End If

                        End If

                    Next

            End Select

        Else
            MsgBox("Please enter numeric values for pile cutoff, factored load and resistance factor. ", MsgBoxStyle.Critical, " Data Entry Message")
            Exit Sub
        End If

        'If the Min Tip Cap elevation calculated from the Load/Resistance factor is at the bottom of the column then there exists no second data point to interpolate from.
        If TxtMinTipCap.Text = "" Then
            ' After Clear_Design_Panel the method leaves, so the overburden, the lengths, the
            ' design length and both graph updates are skipped for this load.
            MsgBox("Required Nominal Resistance (tons) calculated from load/resistance factor is at the bottom of the data column so data interpolation calculations have failed. Please alter the factored load, resistance factor or choose another method. ", MsgBoxStyle.Critical, " Data Entry Message")
            Clear_Design_Panel()
            Exit Sub
        End If

        ' Scour overburden = channel degradation + local scour, e.g. 10 + 5 = 15. The local scour
        ' text box is only tested for presence; the value added is ProjLocalScour.
        If TxtChannelDeg.Text.Length > 0 And TxtLocalScour.Text.Length > 0 Then TxtScourOverburden.Text = Math.Round(CSng(TxtChannelDeg.Text) + ProjLocalScour, 2)

        ' Only the length of the cutoff text is tested, while CSng converts it below, so it has to
        ' hold a number by this point.
        If TxtPileCutoff.Text.Length > 0 Then
            ' Length needed for capacity = pile cutoff elevation - minimum tip for capacity, e.g.
            ' 100 - 49 = 51.
            If TxtMinTipCap.Text.Length > 0 Then txtPileLengthforCapacity.Text = Math.Round(CSng(TxtPileCutoff.Text) - CSng(TxtMinTipCap.Text), 2)
        Else
            ' By the time this message appears, the scour overburden has already been written for
            ' this run, while both pile lengths and the design length keep their earlier text.
            MsgBox("Please enter a numeric value for Pile Cutoff. ", MsgBoxStyle.Critical, " Data Entry Message")
            TxtPileCutoff.Focus()
            Exit Sub
        End If

        ' Length needed for scour, e.g. 100 - 65.3 = 34.7.
        If TxtPileCutoff.Text.Length > 0 And TxtMinTipScour.Text.Length > 0 Then txtPileLengthforScour.Text = Math.Round(CSng(TxtPileCutoff.Text) - CSng(TxtMinTipScour.Text), 2)
        ' The design length is written only when both lengths exist.
        If txtPileLengthforCapacity.Text.Length > 0 And txtPileLengthforScour.Text.Length > 0 Then

            ' The longer length governs, since it puts the tip at the lower of the two minimum
            ' tips and so meets both. The result is rounded up to a whole number: max(51, 34.7) =
            ' 51 gives 51, while 51.2 would give 52.
            Dim MaxPileLength As Double = Math.Max(CDec(txtPileLengthforCapacity.Text), CDec(txtPileLengthforScour.Text))
            ' When either length is missing, TxtDesign is not written at all and keeps its
            ' previous text.
            TxtDesign.Text = Math.Ceiling(CDbl(MaxPileLength))

        End If

        'Graph 2 Updates: Tip Elevation against Cutoff Elevation and Pile Penetration.

        If graph = 2 Then
            ' All three entries must be non-empty. Otherwise TxtGrade is blanked, so no grade from
            ' an earlier tip is left showing.
            If TxtCutoff.Text.Length > 0 And TxtPileCutoff.Text.Length > 0 And TxtGroundElev.Text.Length > 0 Then
                ' Grade = TxtCutoff less the height of the pile cutoff above ProjGroundSurfElev,
                ' e.g. 60 - (100 - 90) = 50. The text box is only tested for presence; the value
                ' used is ProjGroundSurfElev.
                TxtGrade.Text = CSng(TxtCutoff.Text) - (CSng(TxtPileCutoff.Text) - ProjGroundSurfElev)
            Else
                TxtGrade.Text = ""

            End If
            ' ProjElevation must be numeric. When it is not, TxtPenetrationDatum is blanked
            ' instead of showing a value from an earlier run.
            If TxtCutoff.Text.Length > 0 And TxtPileCutoff.Text.Length > 0 And IsNumeric(ProjElevation) Then
                ' Same measure taken against ProjElevation, e.g. 60 - (100 - 95) = 55.
                TxtPenetrationDatum.Text = CSng(TxtCutoff.Text) - (CSng(TxtPileCutoff.Text) - ProjElevation)
            Else
                TxtPenetrationDatum.Text = ""

            End If

            If TxtCutoff.Text.Length > 0 And TxtPileCutoff.Text.Length > 0 Then
                ' Tip elevation = pile cutoff elevation - TxtCutoff, e.g. 100 - 60 = 40, so
                ' TxtCutoff acts as a distance measured down from the cutoff elevation. This has
                ' to be set before the capacity lookup below, which reads it.
                TxtTipElev.Text = CSng(TxtPileCutoff.Text) - CSng(TxtCutoff.Text)
            Else
                ' Blanking the tip also stops the capacity lookup below, because its guard needs a
                ' non-empty tip.
                TxtTipElev.Text = ""

            End If

            ' As in the search above, the selected label picks the columns, not DesignMethod. Only
            ' the labels ending in _Design run a tip lookup here.
            If TxtCutoff.Text.Length > 0 And TxtTipElev.Text.Length > 0 And DesignMethod.Length > 0 Then

                ' Each _Design case reads all three columns of its method at the tip elevation.
                ' The _Ult_Design value goes to TxtUltimate, _Ult_Prebore to TxtPrebore and _Ult
                ' to TxtNobore.
                Select Case cmbxDesign.SelectedItem.ToString

                    Case "LCPC_Nobore"


                    Case "LCPC_Design"
                        ' This scan expects elevation to fall as the row index rises. It runs from
                        ' row Count - 1 toward row 0 and stops at the first exact text match or
                        ' bracketing pair.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            ' The match is on text, so "40" and "40.0" differ. An exact match
                            ' copies the three cells unrounded and does not touch the WithPD and
                            ' WithoutPD series, which only the interpolated branch updates.
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                ' Example: Elev text "40" at a row holding 320, 280 and 300 in the
                                ' design, prebore and no-bore columns fills TxtUltimate with 320,
                                ' TxtPrebore with 280 and TxtNobore with 300.
                                TxtUltimate.Text = dat.Rows(i)("LCPC_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("LCPC_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("LCPC_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                ' The tip must lie strictly between row i (below it) and row i - 1
                                ' (above it).
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then
                                    ' Linear interpolation from row i - 1 toward row i. Example:
                                    ' Elev 42 at row i - 1 and 38 at row i, tip 40, so the
                                    ' fraction is (40 - 42) / (38 - 42) = 0.5. With design values
                                    ' 300 and 340 this gives 300 + 0.5 × 40 = 320.00. The prebore
                                    ' and no-bore lines use the same fraction on their own
                                    ' columns.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("LCPC_Ult_Design") - dat.Rows(i - 1)("LCPC_Ult_Design")) + dat.Rows(i - 1)("LCPC_Ult_Design"))), 2)
                                    ' The prebore value uses the same fraction on its own column.
                                    ' For example, 260 at row i - 1 and 300 at row i with fraction
                                    ' 0.5 give 280.00.
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("LCPC_Ult_Prebore") - dat.Rows(i - 1)("LCPC_Ult_Prebore")) + dat.Rows(i - 1)("LCPC_Ult_Prebore"))), 2)
                                    ' The no-bore value does the same. For example, 280 and 320
                                    ' with fraction 0.5 give 300.00. Each of the three results is
                                    ' rounded to two decimals on its own.
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("LCPC_Ult") - dat.Rows(i - 1)("LCPC_Ult")) + dat.Rows(i - 1)("LCPC_Ult"))), 2)

                                    ' These two series are also enabled in the graph = 2 block
                                    ' further down, which turns them off again when no plot can be
                                    ' made.
                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    ' Cleared so that only the current tip's points are shown.
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    ' Marker borders take the colour of the design curve. Chart2
                                    ' must hold a series named after the design column, since the
                                    ' series is looked up by that name.
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("LCPC_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("LCPC_Ult_Design").Color


                                    ' Depth mode: Y is ProjElevation minus the tip, for example
                                    ' 100 - 40 = 60. X is the capacity read back from the text box
                                    ' just written, so WithPD goes to (280, 60).
                                    If YToggle = 1 Then
                                        ' "With PD" plots the prebore capacity and "W/O PD" the
                                        ' no-bore capacity, both at the same tip.
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        ' In the same example WithoutPD goes to (300, 60), so both
                                        ' markers sit on one horizontal line at the tip depth.
                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        ' Elevation mode plots the tip itself, for example (280,
                                        ' 40) for WithPD and (300, 40) for WithoutPD.
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next


                    Case "Schmertmann_Nobore"


                    Case "Schmertmann_Design"
                        ' Same lookup as LCPC_Design, on the Schmert_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("Schmert_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("Schmert_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("Schmert_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then
                                    ' Example: Elev 36 at row i - 1 and 34 at row i, with a tip of
                                    ' 35.5: (35.5 - 36) / (34 - 36) = 0.25. With design values 200
                                    ' at row i - 1 and 240 at row i, this gives 200 + 0.25 × 40 =
                                    ' 210.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Schmert_Ult_Design") - dat.Rows(i - 1)("Schmert_Ult_Design")) + dat.Rows(i - 1)("Schmert_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Schmert_Ult_Prebore") - dat.Rows(i - 1)("Schmert_Ult_Prebore")) + dat.Rows(i - 1)("Schmert_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Schmert_Ult") - dat.Rows(i - 1)("Schmert_Ult")) + dat.Rows(i - 1)("Schmert_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    ' The marker borders take the colour of the Schmert_Ult_Design
                                    ' series, so Chart2 must hold a series of that name.
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("Schmert_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("Schmert_Ult_Design").Color


                                    ' Depth mode: for example, ProjElevation 100 and a tip of 35.5
                                    ' place both markers at Y = 64.5.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next

                    Case "Schmertmann_Prebore"

                    Case "DeRuiter and Berigen_Nobore"

                    Case "DeRuiter and Berigen_Design"
                        ' Same lookup as LCPC_Design, on the DeRuiter_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then
                                TxtUltimate.Text = dat.Rows(i)("DeRuiter_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("DeRuiter_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("DeRuiter_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then
                                    ' Example: Elev 50 at row i - 1 and 45 at row i, with a tip of
                                    ' 48: (48 - 50) / (45 - 50) = 0.4. With design values 150 and
                                    ' 200, this gives 150 + 0.4 × 50 = 170.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("DeRuiter_Ult_Design") - dat.Rows(i - 1)("DeRuiter_Ult_Design")) + dat.Rows(i - 1)("DeRuiter_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("DeRuiter_Ult_Prebore") - dat.Rows(i - 1)("DeRuiter_Ult_Prebore")) + dat.Rows(i - 1)("DeRuiter_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("DeRuiter_Ult") - dat.Rows(i - 1)("DeRuiter_Ult")) + dat.Rows(i - 1)("DeRuiter_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    ' Chart2 must hold a series named DeRuiter_Ult_Design, because
                                    ' its colour is read by that name.
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("DeRuiter_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("DeRuiter_Ult_Design").Color


                                    ' Depth mode: for example, ProjElevation 100 and a tip of 48
                                    ' place both markers at Y = 52.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next

                    Case "DeRuiter and Berigen_Prebore"

                    Case "Probabilistic_Nobore"

                    Case "Probabilistic_Design"
                        ' Same lookup as LCPC_Design, on the Probabilistic_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("Probabilistic_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("Probabilistic_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("Probabilistic_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then

                                    ' Example: Elev 20 at row i - 1 and 18 at row i, with a tip of
                                    ' 19, gives a fraction of 0.5. With design values 400 and 460,
                                    ' this gives 400 + 0.5 × 60 = 430.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Probabilistic_Ult_Design") - dat.Rows(i - 1)("Probabilistic_Ult_Design")) + dat.Rows(i - 1)("Probabilistic_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Probabilistic_Ult_Prebore") - dat.Rows(i - 1)("Probabilistic_Ult_Prebore")) + dat.Rows(i - 1)("Probabilistic_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Probabilistic_Ult") - dat.Rows(i - 1)("Probabilistic_Ult")) + dat.Rows(i - 1)("Probabilistic_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("Probabilistic_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("Probabilistic_Ult_Design").Color

                                    ' Depth mode: for example, ProjElevation 100 and a tip of 19
                                    ' place both markers at Y = 81.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next

                    Case "Probabilistic_Prebore"

                    Case "Philipponnat_Nobore"

                    Case "Philipponnat_Design"
                        ' Same lookup as LCPC_Design, on the Philipponnat_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("Philipponnat_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("Philipponnat_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("Philipponnat_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then

                                    ' Example: Elev 12 at row i - 1 and 8 at row i, with a tip of
                                    ' 11: (11 - 12) / (8 - 12) = 0.25. With design values 100 and
                                    ' 180, this gives 100 + 0.25 × 80 = 120.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Philipponnat_Ult_Design") - dat.Rows(i - 1)("Philipponnat_Ult_Design")) + dat.Rows(i - 1)("Philipponnat_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Philipponnat_Ult_Prebore") - dat.Rows(i - 1)("Philipponnat_Ult_Prebore")) + dat.Rows(i - 1)("Philipponnat_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Philipponnat_Ult") - dat.Rows(i - 1)("Philipponnat_Ult")) + dat.Rows(i - 1)("Philipponnat_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("Philipponnat_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("Philipponnat_Ult_Design").Color

                                    ' Depth mode: for example, ProjElevation 100 and a tip of 11
                                    ' place both markers at Y = 89.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next
                    Case "Philipponnat_Prebore"


                    Case "ERTC3_Nobore"


                    Case "ERTC3_Design"
                        ' Same lookup as LCPC_Design, on the ERTC3_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("ERTC3_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("ERTC3_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("ERTC3_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then
                                    ' Example: Elev 60 at row i - 1 and 57 at row i, with a tip of
                                    ' 58: (58 - 60) / (57 - 60) = 2/3. With design values 90 and
                                    ' 120, this gives 90 + 2/3 × 30 = 110.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ERTC3_Ult_Design") - dat.Rows(i - 1)("ERTC3_Ult_Design")) + dat.Rows(i - 1)("ERTC3_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ERTC3_Ult_Prebore") - dat.Rows(i - 1)("ERTC3_Ult_Prebore")) + dat.Rows(i - 1)("ERTC3_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ERTC3_Ult") - dat.Rows(i - 1)("ERTC3_Ult")) + dat.Rows(i - 1)("ERTC3_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("ERTC3_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("ERTC3_Ult_Design").Color

                                    ' Depth mode: for example, ProjElevation 100 and a tip of 58
                                    ' place both markers at Y = 42.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next

                    Case "ERTC3_Prebore"


                    Case "Modified Schmertmann_Nobore"


                    Case "Modified Schmertmann_Design"
                        ' Same lookup as LCPC_Design, on the ModSchmert_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("ModSchmert_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("ModSchmert_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("ModSchmert_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then
                                    ' Example: Elev 5 at row i - 1 and 1 at row i, with a tip of
                                    ' 2: (2 - 5) / (1 - 5) = 0.75. With design values 500 and 540,
                                    ' this gives 500 + 0.75 × 40 = 530.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ModSchmert_Ult_Design") - dat.Rows(i - 1)("ModSchmert_Ult_Design")) + dat.Rows(i - 1)("ModSchmert_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ModSchmert_Ult_Prebore") - dat.Rows(i - 1)("ModSchmert_Ult_Prebore")) + dat.Rows(i - 1)("ModSchmert_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("ModSchmert_Ult") - dat.Rows(i - 1)("ModSchmert_Ult")) + dat.Rows(i - 1)("ModSchmert_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("ModSchmert_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("ModSchmert_Ult_Design").Color

                                    ' Depth mode: for example, ProjElevation 100 and a tip of 2
                                    ' place both markers at Y = 98.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next


                    Case "Modified Schmertmann_Prebore"

                    Case "Combined_Nobore"

                    Case "Combined_Design"
                        ' Same lookup as LCPC_Design, on the Combined_ columns.
                        For i As Integer = dat.Rows.Count - 1 To 0 Step -1
                            If dat.Rows(i)("Elev").ToString = TxtTipElev.Text Then


                                TxtUltimate.Text = dat.Rows(i)("Combined_Ult_Design").ToString
                                TxtPrebore.Text = dat.Rows(i)("Combined_Ult_Prebore").ToString
                                TxtNobore.Text = dat.Rows(i)("Combined_Ult").ToString

                                Exit For
                            ElseIf CSng(dat.Rows(i)("Elev")) < CSng(TxtTipElev.Text) Then
                                If CSng(dat.Rows(i - 1)("Elev")) > CSng(TxtTipElev.Text) Then


                                    ' Example: Elev 30 at row i - 1 and 28 at row i, with a tip of
                                    ' 29.5: (29.5 - 30) / (28 - 30) = 0.25. With design values 260
                                    ' and 300, this gives 260 + 0.25 × 40 = 270.00.
                                    TxtUltimate.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Combined_Ult_Design") - dat.Rows(i - 1)("Combined_Ult_Design")) + dat.Rows(i - 1)("Combined_Ult_Design"))), 2)
                                    TxtPrebore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Combined_Ult_Prebore") - dat.Rows(i - 1)("Combined_Ult_Prebore")) + dat.Rows(i - 1)("Combined_Ult_Prebore"))), 2)
                                    TxtNobore.Text = Math.Round(((((TxtTipElev.Text - dat.Rows(i - 1)("Elev")) / (dat.Rows(i)("Elev") - dat.Rows(i - 1)("Elev"))) * (dat.Rows(i)("Combined_Ult") - dat.Rows(i - 1)("Combined_Ult")) + dat.Rows(i - 1)("Combined_Ult"))), 2)

                                    Chart2.Series("WithPD").Enabled = True
                                    Chart2.Series("WithoutPD").Enabled = True
                                    Chart2.Series("WithPD").ClearPoints()
                                    Chart2.Series("WithoutPD").ClearPoints()
                                    Chart2.Series("WithPD").MarkerBorderColor = Chart2.Series("Combined_Ult_Design").Color
                                    Chart2.Series("WithoutPD").MarkerBorderColor = Chart2.Series("Combined_Ult_Design").Color

                                    ' Depth mode: for example, ProjElevation 100 and a tip of 29.5
                                    ' place both markers at Y = 70.5.
                                    If YToggle = 1 Then
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & ProjElevation - CDec(TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"

                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), (CSng(ProjElevation - CDec(TxtTipElev.Text))))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & ProjElevation - CSng(TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    Else
                                        Chart2.Series("WithPD").Points.AddXY(CDec(TxtPrebore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in with PD capacity " & TxtPrebore.Text & " (tons)"


                                        Chart2.Series("WithoutPD").Points.AddXY(CDec(TxtNobore.Text), CDec(TxtTipElev.Text))
                                        Chart2.Series("WithoutPD").LegendText = "Tip Elevation: " & (TxtTipElev.Text) & " (ft.) results in W/O PD capacity " & TxtNobore.Text & " (tons)"

                                    End If

                                End If

                            End If

                        Next

                    Case "Combined_Prebore"

                End Select

            End If


        End If

        ' graph = 1 marks the governing minimum tip against the required nominal resistance with
        ' two legs. One runs across from the X axis minimum to the resistance; the other runs
        ' along the resistance from the edge of the Y axis to the same point.
        If graph = 1 Then

            ' Both legs are enabled before the checks, and each failure branch below turns them
            ' off again before its message.
            Chart2.Series("ReqPileLength").Enabled = True
            Chart2.Series("ReqPileLength2").Enabled = True

            ' Nothing is drawn unless Chart2 is visible. Otherwise both legs are hidden and a
            ' message is shown.
            If IsNumeric(TxtPileLoad.Text) And (IsNumeric(TxtMinTipScour.Text) Or IsNumeric(TxtMinTipCap.Text)) And Chart2.Visible = True Then

                ' The lower of the two minimum tips governs, which matches the longer design
                ' length above. Both texts are converted here, so both must be numeric at this
                ' point.
                If CSng(TxtMinTipScour.Text) < CSng(TxtMinTipCap.Text) Then
                    ' Scour governs in this branch. Example: ProjElevation 100, a scour tip of
                    ' 65.3 below a capacity tip of 70, and a load of 400. The horizontal leg runs
                    ' from (AxisX.Minimum, 34.7) to (400, 34.7).
                    If YToggle = 1 Then
                        Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, (CSng(ProjElevation - CSng(TxtMinTipScour.Text))))
                        Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtPileLoad.Text), CSng((ProjElevation - CSng(TxtMinTipScour.Text))))

                        ' The vertical leg rises from the Y axis minimum to the same corner, from
                        ' (400, AxisY.Minimum) to (400, 34.7), so the two legs meet at the load
                        ' and the tip depth.
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (Chart2.ChartAreas(0).AxisY.Minimum))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (CSng(ProjElevation - CSng(TxtMinTipScour.Text))))

                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Scour: " & (ProjElevation - CSng(TxtMinTipScour.Text)) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"
                    Else
                        ' Elevation mode draws the horizontal leg at the tip elevation itself, for
                        ' example from (AxisX.Minimum, 65.3) to (400, 65.3).
                        Chart2.Series("ReqPileLength").Points.AddXY((Chart2.ChartAreas(0).AxisX.Minimum), CSng(TxtMinTipScour.Text))
                        Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtPileLoad.Text), CSng(TxtMinTipScour.Text))

                        ' In elevation mode the vertical leg starts from the Y axis maximum rather
                        ' than the minimum, for example from (400, AxisY.Maximum) to (400, 65.3).
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (Chart2.ChartAreas(0).AxisY.Maximum))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), CSng(TxtMinTipScour.Text))

                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Scour: " & (TxtMinTipScour.Text) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"
                    End If

                ElseIf CSng(TxtMinTipCap.Text) < CSng(TxtMinTipScour.Text) Then

                    ' Capacity governs when its tip is lower, for example a capacity tip of 49
                    ' against a scour tip of 65.3. With ProjElevation 100 and a load of 400, the
                    ' legs meet at (400, 51).
                    If YToggle = 1 Then
                        Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, (CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtPileLoad.Text), (CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (Chart2.ChartAreas(0).AxisY.Minimum))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Capacity: " & (ProjElevation - CDec(TxtMinTipCap.Text)) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"

                    Else
                        ' Elevation mode for the same example: the legs meet at (400, 49), and the
                        ' vertical leg again starts from the Y axis maximum.
                        Chart2.Series("ReqPileLength").Points.AddXY((Chart2.ChartAreas(0).AxisX.Minimum), CSng(TxtMinTipCap.Text))
                        Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtPileLoad.Text), CSng(TxtMinTipCap.Text))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), (Chart2.ChartAreas(0).AxisY.Maximum))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtPileLoad.Text), CSng(TxtMinTipCap.Text))

                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Capacity: " & (TxtMinTipCap.Text) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"

                    End If

                ElseIf Chart2.Visible = True And CSng(TxtMinTipCap.Text) = CSng(TxtMinTipScour.Text) Then
                    ' Equal tips, for example 49 and 49, draw the capacity values and label them
                    ' Min Tip Capacity. The extra CDbl wraps only change the numeric type handed
                    ' to AddXY.
                    If YToggle = 1 Then
                        Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, CDbl(CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), CDbl(CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), Chart2.ChartAreas(0).AxisY.Minimum)
                        Chart2.Series("ReqPileLength2").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), CDbl(CSng(ProjElevation - CSng(TxtMinTipCap.Text))))
                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Capacity: " & (ProjElevation - CDec(TxtMinTipCap.Text)) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"

                    Else
                        Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, CDbl(CSng(TxtMinTipCap.Text)))
                        Chart2.Series("ReqPileLength").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), CDbl(CSng(TxtMinTipCap.Text)))
                        Chart2.Series("ReqPileLength2").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), Chart2.ChartAreas(0).AxisY.Maximum)
                        Chart2.Series("ReqPileLength2").Points.AddXY(CDbl(CSng(TxtPileLoad.Text)), CDbl(CSng(TxtMinTipCap.Text)))
                        Chart2.Series("ReqPileLength").LegendText = "Min Tip Capacity: " & (TxtMinTipCap.Text) & " (ft.)  at Rult of " & TxtPileLoad.Text & " (tons)"
                    End If


                Else
                    ' Reached only when none of the three comparisons holds. Both legs are hidden,
                    ' and the method ends after the message.
                    Chart2.Series("ReqPileLength").Enabled = False
                    Chart2.Series("ReqPileLength2").Enabled = False

                    MsgBox("Required Nominal Resistance  against Minimum Tip Elevation can not be graphed. Required Nominal Resistance and Minimum Tip Scour or Minimum Tip Capacity must be calculated.", MsgBoxStyle.Critical, " Data Entry Message")
                    Exit Sub
                End If

            Else
                ' Reached when the load is not numeric, when neither tip is numeric, or when
                ' Chart2 is hidden. The message text is the same as in the branch above.
                Chart2.Series("ReqPileLength").Enabled = False
                Chart2.Series("ReqPileLength2").Enabled = False

                MsgBox("Required Nominal Resistance against Minimum Tip Elevation can not be graphed. Required Nominal Resistance and Minimum Tip Scour or Minimum Tip Capacity must be calculated.", MsgBoxStyle.Critical, " Data Entry Message")
                Exit Sub
            End If


        ElseIf graph = 2 Then
            ' graph = 2 marks the chosen tip against TxtUltimate, the design-column capacity,
            ' using the same two legs as graph 1.
            Chart2.Series("ReqPileLength").Enabled = True
            ' All four series are enabled first, and the failure branch below turns all four off
            ' again.
            Chart2.Series("ReqPileLength2").Enabled = True
            Chart2.Series("WithPD").Enabled = True
            Chart2.Series("WithoutPD").Enabled = True


            ' TxtUltimate must hold the value from the lookup above. When it or the tip is not
            ' numeric, all four marks are hidden and a message is shown.
            If IsNumeric(TxtUltimate.Text) And IsNumeric(TxtTipElev.Text) And Chart2.Visible = True Then
                ' Example: ProjElevation 100, a tip of 40 and TxtUltimate 320. The horizontal leg
                ' runs from (AxisX.Minimum, 60) to (320, 60), and the vertical leg from (320,
                ' AxisY.Minimum) to (320, 60).
                If YToggle = 1 Then
                    Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, (CSng(ProjElevation - CSng(TxtTipElev.Text))))
                    Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtUltimate.Text), (CSng(ProjElevation - CSng(TxtTipElev.Text))))


                    Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtUltimate.Text), (Chart2.ChartAreas(0).AxisY.Minimum))
                    Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtUltimate.Text), (CSng(ProjElevation - CSng(TxtTipElev.Text))))
                    Chart2.Series("ReqPileLength").LegendText = "Tip Elevation: " & (ProjElevation - CSng(TxtTipElev.Text)) & " (ft.) results in " & TxtUltimate.Text & " (tons)"

                Else
                    ' Elevation mode for the same example: the legs meet at (320, 40), and the
                    ' vertical leg starts at the Y axis maximum, as in graph 1.
                    Chart2.Series("ReqPileLength").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, CSng(TxtTipElev.Text))
                    Chart2.Series("ReqPileLength").Points.AddXY(CSng(TxtUltimate.Text), CSng(TxtTipElev.Text))

                    Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtUltimate.Text), (Chart2.ChartAreas(0).AxisY.Maximum))
                    Chart2.Series("ReqPileLength2").Points.AddXY(CSng(TxtUltimate.Text), CSng(TxtTipElev.Text))

                    ' The legend repeats both text boxes as they stand, for example "Tip
                    ' Elevation: 40 (ft.) results in 320 (tons)".
                    Chart2.Series("ReqPileLength").LegendText = "Tip Elevation: " & TxtTipElev.Text & " (ft.) results in " & TxtUltimate.Text & " (tons)"

                End If

            Else
                ' WithPD and WithoutPD are turned off too, even when the lookup above has just
                ' filled them with points.
                Chart2.Series("ReqPileLength").Enabled = False
                Chart2.Series("ReqPileLength2").Enabled = False
                Chart2.Series("WithPD").Enabled = False
                Chart2.Series("WithoutPD").Enabled = False

                ' No Exit Sub follows this message, but nothing runs after this block in either
                ' case.
                MsgBox("Ultimate Pile Capacity against Tip Elevation can not be graphed. Tip Elevation or Ultimate Pile Capacity must be calculated.", MsgBoxStyle.Critical, " Data Entry Message")


            End If

        Else
            ' Any other graph value draws nothing more.
            Exit Sub
        End If
    End Sub


End Class
