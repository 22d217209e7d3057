Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FrmDesignPile
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Builds the capacity-versus-depth view in one pass. It copies each increment's results for
	''' the three cases into dat, binds dat to Chart2 and sets both axis ranges. It adds nine line
	''' series for each checked method and draws the datum, zero, scour, water table and ground
	''' surface lines on Chart2 and Chart5. It fills Chart4's single-bar series, rewrites the level
	''' boxes and captions, applies the cmbxGraphing filter and rebuilds the Methods menu. The steps
	''' share dat, the X range and the series list, so axes come before the reference lines, series
	''' before the filter, and the filter before the menu.
	''' </summary>
	Sub PlotData()
		' Row counter for the fill loop. It indexes DT, Elev and every result array at the same
		' position, so one value of idx is one depth increment across all values of a row.
		Dim idx As Integer
		' A hidden Chart2 is taken to mean dat has no columns yet. Chart2 is made visible after
		' the rows are filled, so every later call only clears the rows. If Chart2 is hidden again
		' while dat still has its columns, the next call adds them a second time and
		' DataColumnCollection.Add throws DuplicateNameException.
		If Chart2.Visible = False Then
			' add the Data columns
			dat.Columns.Add("Depth", GetType(Single))
			' Elev holds each increment's elevation, row by row beside Depth. Series start bound
			' to Depth and move to this column only when YToggle is -1, so both columns must exist
			' even though one plot uses only one of them.
			dat.Columns.Add("Elev", GetType(Single))

			' Each method gets three groups of three columns in the order Design, Prebore, then no
			' suffix, and inside each group Tip, Sleeve, Ult. Rows.Add fills by position in
			' exactly this order. Inserting or moving a column here without matching that call
			' shifts every later value into the wrong column.
			dat.Columns.Add("Combined_Tip_Design", GetType(Single))
			dat.Columns.Add("Combined_Sleeve_Design", GetType(Single))
			dat.Columns.Add("Combined_Ult_Design", GetType(Single))

			dat.Columns.Add("Combined_Tip_Prebore", GetType(Single))
			dat.Columns.Add("Combined_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("Combined_Ult_Prebore", GetType(Single))

			' The unsuffixed trio holds the Nobore results. Combined_Ult is one of the eight
			' columns read by Compute further down, so its largest value can set the right end of
			' the X axis.
			dat.Columns.Add("Combined_Tip", GetType(Single))
			dat.Columns.Add("Combined_Sleeve", GetType(Single))
			dat.Columns.Add("Combined_Ult", GetType(Single))

			' The DeRuiter block fills column positions 11 to 19, counting Depth as 0 and Elev as
			' 1. Each later method block starts nine positions further on: ERTC3 at 20, LCPC at
			' 29, ModSchmert at 38, Philipponnat at 47, Probabilistic at 56 and Schmert at 65.
			' These match the argument positions in Rows.Add.
			dat.Columns.Add("DeRuiter_Tip_Design", GetType(Single))
			dat.Columns.Add("DeRuiter_Sleeve_Design", GetType(Single))
			dat.Columns.Add("DeRuiter_Ult_Design", GetType(Single))

			dat.Columns.Add("DeRuiter_Tip_Prebore", GetType(Single))
			dat.Columns.Add("DeRuiter_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("DeRuiter_Ult_Prebore", GetType(Single))

			dat.Columns.Add("DeRuiter_Tip", GetType(Single))
			dat.Columns.Add("DeRuiter_Sleeve", GetType(Single))
			dat.Columns.Add("DeRuiter_Ult", GetType(Single))

			' ERTC3 fills positions 20 to 28. These names must match the XValueMember strings in
			' the ERTC3 series block exactly, because the chart finds bound columns by name, not
			' by position.
			dat.Columns.Add("ERTC3_Tip_Design", GetType(Single))
			dat.Columns.Add("ERTC3_Sleeve_Design", GetType(Single))
			dat.Columns.Add("ERTC3_Ult_Design", GetType(Single))

			dat.Columns.Add("ERTC3_Tip_Prebore", GetType(Single))
			dat.Columns.Add("ERTC3_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("ERTC3_Ult_Prebore", GetType(Single))

			dat.Columns.Add("ERTC3_Tip", GetType(Single))
			dat.Columns.Add("ERTC3_Sleeve", GetType(Single))
			dat.Columns.Add("ERTC3_Ult", GetType(Single))

			' LCPC fills positions 29 to 37. LCPC_Ult is the first column read by Compute when the
			' X range is worked out, though the order of the eight maxima does not change the
			' result.
			dat.Columns.Add("LCPC_Tip_Design", GetType(Single))
			dat.Columns.Add("LCPC_Sleeve_Design", GetType(Single))
			dat.Columns.Add("LCPC_Ult_Design", GetType(Single))

			dat.Columns.Add("LCPC_Tip_Prebore", GetType(Single))
			dat.Columns.Add("LCPC_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("LCPC_Ult_Prebore", GetType(Single))

			dat.Columns.Add("LCPC_Tip", GetType(Single))
			dat.Columns.Add("LCPC_Sleeve", GetType(Single))
			dat.Columns.Add("LCPC_Ult", GetType(Single))

			' These columns are named ModSchmert, while the arrays that fill them are named
			' Modify_Schmert. Only the argument position in Rows.Add links the two. The series
			' block and the Compute call must use the ModSchmert spelling, or they name a column
			' that does not exist.
			dat.Columns.Add("ModSchmert_Tip_Design", GetType(Single))
			dat.Columns.Add("ModSchmert_Sleeve_Design", GetType(Single))
			dat.Columns.Add("ModSchmert_Ult_Design", GetType(Single))

			dat.Columns.Add("ModSchmert_Tip_Prebore", GetType(Single))
			dat.Columns.Add("ModSchmert_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("ModSchmert_Ult_Prebore", GetType(Single))

			dat.Columns.Add("ModSchmert_Tip", GetType(Single))
			dat.Columns.Add("ModSchmert_Sleeve", GetType(Single))
			dat.Columns.Add("ModSchmert_Ult", GetType(Single))

			' Philipponnat fills positions 47 to 55. Rows.Add stores the numbers inside each
			' DataRow, so a later change to the Philipponnat arrays reaches dat and the chart only
			' when PlotData runs again.
			dat.Columns.Add("Philipponnat_Tip_Design", GetType(Single))
			dat.Columns.Add("Philipponnat_Sleeve_Design", GetType(Single))
			dat.Columns.Add("Philipponnat_Ult_Design", GetType(Single))

			dat.Columns.Add("Philipponnat_Tip_Prebore", GetType(Single))
			dat.Columns.Add("Philipponnat_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("Philipponnat_Ult_Prebore", GetType(Single))

			dat.Columns.Add("Philipponnat_Tip", GetType(Single))
			dat.Columns.Add("Philipponnat_Sleeve", GetType(Single))
			dat.Columns.Add("Philipponnat_Ult", GetType(Single))

			' Probabilistic fills positions 56 to 64. Probabilistic_Ult is among the eight maxima
			' that size the X axis, so a large no-bore ultimate here widens the plot for every
			' method, even when this one is unchecked.
			dat.Columns.Add("Probabilistic_Tip_Design", GetType(Single))
			dat.Columns.Add("Probabilistic_Sleeve_Design", GetType(Single))
			dat.Columns.Add("Probabilistic_Ult_Design", GetType(Single))

			dat.Columns.Add("Probabilistic_Tip_Prebore", GetType(Single))
			dat.Columns.Add("Probabilistic_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("Probabilistic_Ult_Prebore", GetType(Single))

			dat.Columns.Add("Probabilistic_Tip", GetType(Single))
			dat.Columns.Add("Probabilistic_Sleeve", GetType(Single))
			dat.Columns.Add("Probabilistic_Ult", GetType(Single))

			' Schmert fills positions 65 to 73. It is the last method that has both a checkbox and
			' a series block in this method.
			dat.Columns.Add("Schmert_Tip_Design", GetType(Single))
			dat.Columns.Add("Schmert_Sleeve_Design", GetType(Single))
			dat.Columns.Add("Schmert_Ult_Design", GetType(Single))

			dat.Columns.Add("Schmert_Tip_Prebore", GetType(Single))
			dat.Columns.Add("Schmert_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("Schmert_Ult_Prebore", GetType(Single))

			dat.Columns.Add("Schmert_Tip", GetType(Single))
			dat.Columns.Add("Schmert_Sleeve", GetType(Single))
			dat.Columns.Add("Schmert_Ult", GetType(Single))

			' SelAvg fills positions 74 to 82, the last values Rows.Add supplies. These come from
			' the form's SelectedAvg_ arrays rather than from the three case objects, and none of
			' the eight X-range maxima reads them.
			dat.Columns.Add("SelAvg_Tip_Design", GetType(Single))
			dat.Columns.Add("SelAvg_Sleeve_Design", GetType(Single))
			dat.Columns.Add("SelAvg_Ult_Design", GetType(Single))

			dat.Columns.Add("SelAvg_Tip_Prebore", GetType(Single))
			dat.Columns.Add("SelAvg_Sleeve_Prebore", GetType(Single))
			dat.Columns.Add("SelAvg_Ult_Prebore", GetType(Single))

			dat.Columns.Add("SelAvg_Tip", GetType(Single))
			dat.Columns.Add("SelAvg_Sleeve", GetType(Single))
			' SelAvg_Ult is position 82. The caption column added next is position 83, one past
			' the last value Rows.Add passes.
			dat.Columns.Add("SelAvg_Ult", GetType(Single))

			' The caption is built from SelectedMethods only when the column is created. Later
			' calls clear rows without recreating columns, so they keep this first caption. This
			' column is String, unlike the Single capacity columns.
			dat.Columns.Add("Selected Methods Averaged: " & SelectedMethods, GetType(String))
		Else
			' Clear removes rows only. The columns, including the caption of the last one, stay as
			' they were created on the first call.
			dat.Clear()
		End If

		' Rows run from 0 to NumOfIncr - 1. DT, Elev and every result array read here need at
		' least NumOfIncr entries, or the indexer throws IndexOutOfRangeException. With NumOfIncr
		' of 0, no rows are added.
		For idx = 0 To NumOfIncr - 1
			' Values go in by position and must follow the column order created above. After Depth
			' and Elev, each method takes nine slots. The _Design columns get the LongTermScour
			' "_lt" arrays, the _Prebore columns get the ShortTermCasing "_sc" arrays, and the
			' unsuffixed columns get the Nobore arrays. Moving a group here puts one condition's
			' numbers under another condition's column name without any error. Only 83 values are
			' passed for 84 columns, so the trailing "Selected Methods Averaged" column is DBNull
			' in every row.
			dat.Rows.Add(DT(idx),
				  Elev(idx),
				  LongTermScour.Combined_Tip_lt(idx), LongTermScour.Combined_Sleeve_lt(idx), LongTermScour.Combined_Ult_lt(idx),
				  ShortTermCasing.Combined_Tip_sc(idx), ShortTermCasing.Combined_Sleeve_sc(idx), ShortTermCasing.Combined_Ult_sc(idx),
				  Nobore.Combined_Tip(idx), Nobore.Combined_Sleeve(idx), Nobore.Combined_Ult(idx),
				  LongTermScour.DeRuiter_Tip_lt(idx), LongTermScour.DeRuiter_Sleeve_lt(idx), LongTermScour.DeRuiter_Ult_lt(idx),
				  ShortTermCasing.DeRuiter_Tip_sc(idx), ShortTermCasing.DeRuiter_Sleeve_sc(idx), ShortTermCasing.DeRuiter_Ult_sc(idx),
				  Nobore.DeRuiter_Tip(idx), Nobore.DeRuiter_Sleeve(idx), Nobore.DeRuiter_Ult(idx),
				  LongTermScour.ERTC3_Tip_lt(idx), LongTermScour.ERTC3_Sleeve_lt(idx), LongTermScour.ERTC3_Ult_lt(idx),
				  ShortTermCasing.ERTC3_Tip_sc(idx), ShortTermCasing.ERTC3_Sleeve_sc(idx), ShortTermCasing.ERTC3_Ult_sc(idx),
				  Nobore.ERTC3_Tip(idx), Nobore.ERTC3_Sleeve(idx), Nobore.ERTC3_Ult(idx),
				  LongTermScour.LCPC_Tip_lt(idx), LongTermScour.LCPC_Sleeve_lt(idx), LongTermScour.LCPC_Ult_lt(idx),
				  ShortTermCasing.LCPC_Tip_sc(idx), ShortTermCasing.LCPC_Sleeve_sc(idx), ShortTermCasing.LCPC_Ult_sc(idx),
				  Nobore.LCPC_Tip(idx), Nobore.LCPC_Sleeve(idx), Nobore.LCPC_Ult(idx),
				  LongTermScour.Modify_Schmert_Tip_lt(idx), LongTermScour.Modify_Schmert_Sleeve_lt(idx), LongTermScour.Modify_Schmert_Ult_lt(idx),
				  ShortTermCasing.Modify_Schmert_Tip_sc(idx), ShortTermCasing.Modify_Schmert_Sleeve_sc(idx), ShortTermCasing.Modify_Schmert_Ult_sc(idx),
				  Nobore.Modify_Schmert_Tip(idx), Nobore.Modify_Schmert_Sleeve(idx), Nobore.Modify_Schmert_Ult(idx),
				  LongTermScour.Philipponnat_Tip_lt(idx), LongTermScour.Philipponnat_Sleeve_lt(idx), LongTermScour.Philipponnat_Ult_lt(idx),
				  ShortTermCasing.Philipponnat_Tip_sc(idx), ShortTermCasing.Philipponnat_Sleeve_sc(idx), ShortTermCasing.Philipponnat_Ult_sc(idx),
				  Nobore.Philipponnat_Tip(idx), Nobore.Philipponnat_Sleeve(idx), Nobore.Philipponnat_Ult(idx),
				  LongTermScour.Probabilistic_Tip_lt(idx), LongTermScour.Probabilistic_Sleeve_lt(idx), LongTermScour.Probabilistic_Ult_lt(idx),
				  ShortTermCasing.Probabilistic_Tip_sc(idx), ShortTermCasing.Probabilistic_Sleeve_sc(idx), ShortTermCasing.Probabilistic_Ult_sc(idx),
				  Nobore.Probabilistic_Tip(idx), Nobore.Probabilistic_Sleeve(idx), Nobore.Probabilistic_Ult(idx),
				  LongTermScour.Schmert_Tip_lt(idx), LongTermScour.Schmert_Sleeve_lt(idx), LongTermScour.Schmert_Ult_lt(idx),
				  ShortTermCasing.Schmert_Tip_sc(idx), ShortTermCasing.Schmert_Sleeve_sc(idx), ShortTermCasing.Schmert_Ult_sc(idx),
				  Nobore.Schmert_Tip(idx), Nobore.Schmert_Sleeve(idx), Nobore.Schmert_Ult(idx),
				  SelectedAvg_Tip_Design(idx), SelectedAvg_Sleeve_Design(idx), SelectedAvg_Ult_Design(idx),
				  SelectedAvg_Tip_Prebore(idx), SelectedAvg_Sleeve_Prebore(idx), SelectedAvg_Ult_Prebore(idx),
				  SelectedAvg_Tip(idx), SelectedAvg_Sleeve(idx), SelectedAvg_Ult(idx))
		Next idx

		' Making Chart2 visible is what sends later calls to the Clear branch at the top instead
		' of adding columns again.
		Chart2.Visible = True
		' dat is bound as a whole, and each method series below picks its columns through
		' XValueMember and YValueMembers. Column names here and member names there must match
		' exactly.
		Chart2.DataSource = dat

		' Series from other result views are switched off whenever capacities are plotted.
		Chart2.Series("MinTip").Enabled = False
		' ReqPileLength, ReqPileLength2, WithPD and WithoutPD are disabled, not removed. They keep
		' their points and settings and stay reachable by name for whatever view switches them
		' back on.
		Chart2.Series("ReqPileLength").Enabled = False
		Chart2.Series("ReqPileLength2").Enabled = False
		Chart2.Series("WithPD").Enabled = False
		Chart2.Series("WithoutPD").Enabled = False

		' Everything from index 10 on is a per-method series added on the previous call. These are
		' removed before the checked methods are added again, because Series.Add with a name that
		' already exists throws ArgumentException. This method looks up MinTip, ReqPileLength,
		' ReqPileLength2, WithPD, WithoutPD, Datum, Zero line, Scour, Water Table and Ground
		' Surface by name. Those fixed series must sit below index 10, or they are deleted here
		' and the later lookups fail.
		If Chart2.Series.Count > 10 Then
			' Each RemoveAt(10) shifts the next series down into slot 10, so the loop keeps
			' deleting the same index until exactly ten remain. If all eight methods were plotted
			' last time, there were 10 + 8 × 9 = 82 series, so 72 removals happen here.
			Do While Chart2.Series.Count > 10
				Chart2.Series.RemoveAt(10)
			Loop
		End If

		' compute max pile capacity to define max value on x-axis
		Dim Maxs As Integer() = {dat.Compute("Max(LCPC_Ult)", ""), dat.Compute("Max(Schmert_Ult)", ""), dat.Compute("Max(DeRuiter_Ult)", ""),
				  dat.Compute("Max(Probabilistic_Ult)", ""), dat.Compute("Max(Philipponnat_Ult)", ""), dat.Compute("Max(ERTC3_Ult)", ""),
				  dat.Compute("Max(ModSchmert_Ult)", ""), dat.Compute("Max(Combined_Ult)", "")}
		' Maxs above holds only the no-bore ultimate columns of the eight methods, so the X range
		' follows the largest no-bore ultimate value. Design, Prebore and SelAvg columns are not
		' considered. Each Single maximum is converted to Integer with round-half-to-even, so
		' 412.5 becomes 412 and 413.5 becomes 414. With no rows, Compute returns DBNull, which
		' does not convert to Integer, so NumOfIncr must be at least 1.
		temp = Maxs.Max()

		' YToggle 1 plots against depth below the datum, and -1 against elevation. Any other value
		' leaves the Y axis as the previous call set it.
		If YToggle = 1 Then 'if relative depths
			' In depth mode the axis starts at 0, the datum. With the reversal below, 0 sits at
			' the top and larger depths run down the plot.
			Chart2.ChartAreas(0).AxisY.Minimum = 0
			Chart2.ChartAreas(0).AxisY.Title = " Depth (ft.)"
			' "#.#" prints whole numbers without a decimal point (10 shows as "10") and other
			' values to one decimal.
			Chart2.ChartAreas(0).AxisY.LabelStyle.Format = "#.#"

			' Setting Maximum to NaN returns it to automatic before the reversed, zero-based
			' settings are applied. It is then fixed at the deepest increment plus 5 ft, so a
			' DT.Max of 87.5 gives 92.5.
			Chart2.ChartAreas(0).AxisY.Maximum = Double.NaN
			' Reversed so depth grows downward from 0 at the top.
			Chart2.ChartAreas(0).AxisY.IsReversed = True
			Chart2.ChartAreas(0).AxisY.IsStartedFromZero = True
			Chart2.ChartAreas(0).AxisY.Maximum = DT.Max + 5

			' Depth labels fall every 10 ft from 0. With a Maximum of 92.5 they read 0, 10, 20 and
			' so on up to 90, and the last 2.5 ft has no label.
			Chart2.ChartAreas(0).AxisY.Interval = 10
		ElseIf YToggle = -1 Then 'if elevations
			' The Minimum set here is replaced by the rounded value below; only the Maximum from
			' this pair stays. Maximum is the highest elevation rounded to a whole foot plus 0.01,
			' so 12.6 gives 13.01.
			Chart2.ChartAreas(0).AxisY.Minimum = Math.Round(Elev.Min, 0) - 1
			Chart2.ChartAreas(0).AxisY.Maximum = Math.Round(Elev.Max, 0) + 0.01
			' The minimum is floored to a multiple of 10, so -43.2 gives -50 and 12.6 gives 10, and
			' the lowest point lies inside the axis.
			Chart2.ChartAreas(0).AxisY.Minimum = Math.Floor(Elev.Min / 10) * 10
			' Labels step by 10 from the floored minimum. With a minimum of -50 and a maximum of
			' 13.01, they fall at -50, -40, and so on up to 10.
			Chart2.ChartAreas(0).AxisY.Interval = 10
			Chart2.ChartAreas(0).AxisY.Title = " Elevation (ft.)"
			' Same label format as the depth axis. A whole elevation such as -40 shows as "-40"
			' and a fractional one to one decimal.
			Chart2.ChartAreas(0).AxisY.LabelStyle.Format = "#.#"

			' Not reversed, so higher elevations sit at the top, opposite to the depth view.
			Chart2.ChartAreas(0).AxisY.IsReversed = False
			' Turned off because an elevation axis need not include 0, while the depth branch
			' turns it on. Switching modes back and forth flips it each time.
			Chart2.ChartAreas(0).AxisY.IsStartedFromZero = False
			' The depth branch never sets this property. After one elevation plot it stays True
			' for later depth plots as well.
			Chart2.ChartAreas(0).AxisY.LabelStyle.IsEndLabelVisible = True
		End If

		' The major spacing aims at about eight steps across the smallest of the eight maxima,
		' rounded to a multiple of 20. For example, a smallest maximum of 850 gives 850 / 8 / 20 =
		' 5.31, which rounds to 5, so the interval is 100 tons. A smallest maximum of 80 or less
		' rounds to 0, since Math.Round sends 0.5 to the even value 0.
		Chart2.ChartAreas(0).AxisX.Interval = Math.Round(Maxs.Min / 8 / 20) * 20
		' Minor ticks are switched on on every call. Their spacing comes from the major X interval
		' on the next lines.
		Chart2.ChartAreas(0).AxisX.MinorTickMark.Enabled = True
		' Minor ticks fall halfway between major steps, for example 50 tons when the interval is
		' 100.
		Chart2.ChartAreas(0).AxisX.MinorTickMark.Interval = Chart2.ChartAreas(0).AxisX.Interval / 2
		' Together with Minimum 0 on the next line, capacity 0 is pinned to the left edge whatever
		' the data range. A negative capacity value would fall outside the plot.
		Chart2.ChartAreas(0).AxisX.IsStartedFromZero = True
		Chart2.ChartAreas(0).AxisX.Minimum = 0
		' The title names tons. All capacity columns share this one primary X axis, so every
		' method and case is read on the same scale.
		Chart2.ChartAreas(0).AxisX.Title = " Pile Capacity Prediction (tons) "
		' Under "#.#" a value of 0 formats as an empty string. The origin of the capacity axis
		' therefore carries no printed number, while 100 prints as "100" and 12.5 as "12.5".
		Chart2.ChartAreas(0).AxisX.LabelStyle.Format = "#.#"

		' The right end is the largest no-bore ultimate plus 1 ton, so a maximum of 637 gives 638.
		' The datum, zero, scour, water table and ground surface lines read AxisX.Minimum and
		' AxisX.Maximum. This range must therefore be set before those lines are built.
		Chart2.ChartAreas(0).AxisX.Maximum = temp + 1

		' Y tick marks fall every 2 ft between the 10 ft labels.
		Chart2.ChartAreas(0).AxisY.MajorTickMark.Interval = 2
		'labels
		Dim labl As CustomLabel
		' This custom label spans -1 to 1 on the second label row (RowIndex 1). It is drawn
		' Transparent, so its "0" text does not show.
		labl = New CustomLabel
		' From -1 to 1 centres the label on axis value 0 with a span of two axis units, which is
		' the datum in depth mode.
		labl.FromPosition = -1
		labl.ToPosition = 1
		labl.Text = "0"
		' RowIndex 1 puts the label on the second label row, so it does not share a row with the
		' automatic numeric labels.
		labl.RowIndex = 1
		labl.ForeColor = Color.Transparent

		' Cleared first so repeated calls do not pile up custom labels.
		Chart2.ChartAreas(0).AxisY.CustomLabels.Clear()
		' Added right after the clear. After each call the Y axis holds this label plus lbl2 when
		' that one is created below.
		Chart2.ChartAreas(0).AxisY.CustomLabels.Add(labl)

		Dim lbl2 As CustomLabel

		' Elev.Max Mod 10 is tested in both Y modes. For example, 12.4 gives 2.4 and adds the
		' label, while 20 gives 0 and adds none. The label spans ±1 around whatever AxisY.Maximum
		' the current mode set, and it is transparent like the one above.
		If Elev.Max Mod 10 = 0 Then
		Else
			lbl2 = New CustomLabel
			lbl2.FromPosition = Chart2.ChartAreas(0).AxisY.Maximum - 1
			lbl2.ToPosition = Chart2.ChartAreas(0).AxisY.Maximum + 1
			' The text is Elev.Max converted with the current culture, so 12.4 becomes "12.4". In
			' depth mode the label still shows an elevation, while its position comes from the
			' depth axis maximum.
			lbl2.Text = Elev.Max
			lbl2.RowIndex = 1
			lbl2.ForeColor = Color.Transparent

			Chart2.ChartAreas(0).AxisY.CustomLabels.Add(lbl2)
		End If

		' Both lines are cleared on every call but refilled only in elevation mode, so in depth
		' mode they hold no points.
		Chart2.Series.Item("Datum").Points.Clear()
		Chart2.Series.Item("Zero line").Points.Clear()
		If YToggle = -1 Then
			' The datum is a horizontal line at ProjElevation across the full X range, and the
			' zero line marks elevation 0.
			Chart2.Series.Item("Datum").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjElevation)
			' Both ends use the X range set above, so the line runs from 0 to the largest no-bore
			' ultimate plus 1. A range of 0 to 638 gives a datum line from (0, ProjElevation) to
			' (638, ProjElevation).
			Chart2.Series.Item("Datum").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjElevation)
			' This method never disables Datum or Zero line. If an elevation plot enabled them, a
			' later depth plot leaves them enabled but without points.
			Chart2.Series.Item("Datum").Enabled = True
			Chart2.Series.Item("Zero line").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, 0)
			Chart2.Series.Item("Zero line").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, 0)
			Chart2.Series.Item("Zero line").Enabled = True
		End If

		' From MSChartExtension; it adds zoom and pan controls to Chart2.
		Chart2.EnableZoomAndPanControls()

		' Each checked method adds nine series: tip, side (Sleeve) and ultimate for the no-bore,
		' prebore and design cases. Marker shape gives the component: square for tip, circle for
		' side, diamond for ultimate. Marker fill gives the case: black for no-bore, white for
		' prebore, the method color for design. Design series put a marker on every 5th point, the
		' others on every 10th. The same layout repeats for every method below.
		If chbxCombined.Checked = True Then
			' Nobore series read the unsuffixed columns, which hold the Nobore arrays.
			Chart2.Series.Add("Combined_Tip_Nobore")
			' Combined is the first block added after the removal loop. When checked, its nine
			' series always take indices 10 to 18, and every later block is placed after it.
			Chart2.Series("Combined_Tip_Nobore").Enabled = True
			' A series made by Series.Add does not start as a line chart, so each one is switched
			' to Line. Points are joined in dat's row order, which is increment order from idx 0,
			' not sorted by capacity.
			Chart2.Series("Combined_Tip_Nobore").ChartType = SeriesChartType.Line
			' X comes from a capacity column and Y from Depth. Each curve therefore runs down the
			' plot, with capacity read across.
			Chart2.Series("Combined_Tip_Nobore").XValueMember = "Combined_Tip"
			' Every series is first bound to Depth. The YToggle block at the end of this method
			' rebinds all nine to Depth or Elev together.
			Chart2.Series("Combined_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("Combined_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Tip_Nobore").BorderWidth = 1
			' This is the method's color. The Prebore and Design series copy it from the Nobore
			' series, so changing it here recolors all nine Combined series.
			Chart2.Series("Combined_Tip_Nobore").Color = Color.DimGray
			' Both primary axes are the only ones whose ranges this method sets. A series moved to
			' a secondary axis would not follow those ranges.
			Chart2.Series("Combined_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("Combined_Tip_Nobore").MarkerColor = Color.Black
			' Sizes are in pixels. The tip and side markers are 6 and the ultimate diamonds are 7,
			' so the diamonds stand out slightly.
			Chart2.Series("Combined_Tip_Nobore").MarkerSize = 6
			Chart2.Series("Combined_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Combined_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Tip_Nobore").MarkerBorderWidth = 1
			' A MarkerStep of 10 draws a marker on every tenth point starting at the first. With
			' 50 increments, markers appear on rows 0, 10, 20, 30 and 40, five in all.
			Chart2.Series("Combined_Tip_Nobore").MarkerStep = 10
			' Legend text uses Rtip, Rside and Rult, while series and column names use Tip, Sleeve
			' and Ult. Only the names are used for binding and filtering.
			Chart2.Series("Combined_Tip_Nobore").LegendText = "Combined_Rtip_Nobore"

			' The side series mirrors the tip series, with a circle marker and the Combined_Sleeve
			' column. Its legend and tooltip say Rside, but the filter reads the name, which says
			' Sleeve.
			Chart2.Series.Add("Combined_Sleeve_Nobore")
			Chart2.Series("Combined_Sleeve_Nobore").Enabled = True
			Chart2.Series("Combined_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Combined_Sleeve_Nobore").XValueMember = "Combined_Sleeve"
			Chart2.Series("Combined_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("Combined_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("Combined_Sleeve_Nobore").Color = Color.DimGray
			Chart2.Series("Combined_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("Combined_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("Combined_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("Combined_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Combined_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Combined_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("Combined_Sleeve_Nobore").LegendText = "Combined_Rside_Nobore"

			' Enabled is not set for the ultimate no-bore series. A new Series starts enabled, and
			' the graphing filter below decides its final state.
			Chart2.Series.Add("Combined_Ult_Nobore")
			' The ultimate no-bore series gets the same line type as its siblings. Without this
			' line it would draw in the default chart type.
			Chart2.Series("Combined_Ult_Nobore").ChartType = SeriesChartType.Line
			' Combined_Ult is also one of the columns whose maximum sets the X range. When
			' Combined has the largest no-bore ultimate, this curve reaches within 1 ton of the
			' right edge.
			Chart2.Series("Combined_Ult_Nobore").XValueMember = "Combined_Ult"
			Chart2.Series("Combined_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("Combined_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Ult_Nobore").BorderWidth = 1
			Chart2.Series("Combined_Ult_Nobore").Color = Color.DimGray
			Chart2.Series("Combined_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("Combined_Ult_Nobore").MarkerColor = Color.Black
			' The diamond is 7 pixels, one more than the square and circle. All ultimate series
			' use this size, in every case and for every method.
			Chart2.Series("Combined_Ult_Nobore").MarkerSize = 7
			Chart2.Series("Combined_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Combined_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Combined_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Ult_Nobore").MarkerStep = 10
			Chart2.Series("Combined_Ult_Nobore").LegendText = "Combined_Rult_Nobore"

			' Prebore series read the _Prebore columns, which hold the ShortTermCasing values.
			Chart2.Series.Add("Combined_Tip_Prebore")
			' Prebore series are enabled explicitly. The cmbxGraphing filter later may still turn
			' them off.
			Chart2.Series("Combined_Tip_Prebore").Enabled = True
			Chart2.Series("Combined_Tip_Prebore").ChartType = SeriesChartType.Line
			' Prebore series names and column names carry the same _Prebore suffix. The no-bore
			' series differ, since their columns have no suffix.
			Chart2.Series("Combined_Tip_Prebore").XValueMember = "Combined_Tip_Prebore"
			Chart2.Series("Combined_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("Combined_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Tip_Prebore").BorderWidth = 1
			' The color is read back from the tip no-bore series, so that series must be added
			' first. Series("name") throws if the name is not yet in the collection, so moving
			' this block above the no-bore block breaks the copy.
			Chart2.Series("Combined_Tip_Prebore").Color = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Prebore").IsVisibleInLegend = True
			' A white fill with a black border sets prebore markers apart on a line of the same
			' color as the black-filled no-bore markers.
			Chart2.Series("Combined_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("Combined_Tip_Prebore").MarkerSize = 6
			Chart2.Series("Combined_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Combined_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Combined_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Tip_Prebore").MarkerStep = 10
			Chart2.Series("Combined_Tip_Prebore").LegendText = "Combined_Rtip_Prebore"

			Chart2.Series.Add("Combined_Sleeve_Prebore")
			Chart2.Series("Combined_Sleeve_Prebore").Enabled = True
			Chart2.Series("Combined_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Combined_Sleeve_Prebore").XValueMember = "Combined_Sleeve_Prebore"
			Chart2.Series("Combined_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("Combined_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Sleeve_Prebore").BorderWidth = 1
			' Copies from the side no-bore series, which holds the same DimGray. The three prebore
			' lines match their no-bore partners exactly.
			Chart2.Series("Combined_Sleeve_Prebore").Color = Chart2.Series("Combined_Sleeve_Nobore").Color
			Chart2.Series("Combined_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("Combined_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("Combined_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("Combined_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Combined_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Combined_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("Combined_Sleeve_Prebore").LegendText = "Combined_Rside_Prebore"

			Chart2.Series.Add("Combined_Ult_Prebore")
			Chart2.Series("Combined_Ult_Prebore").Enabled = True
			Chart2.Series("Combined_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Combined_Ult_Prebore").XValueMember = "Combined_Ult_Prebore"
			Chart2.Series("Combined_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("Combined_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Ult_Prebore").BorderWidth = 1
			' The ultimate prebore series copies the tip series' color. All three no-bore series
			' share one color, so the result matches the ultimate no-bore line.
			Chart2.Series("Combined_Ult_Prebore").Color = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("Combined_Ult_Prebore").MarkerColor = Color.White
			' 7-pixel diamond, as for every ultimate series.
			Chart2.Series("Combined_Ult_Prebore").MarkerSize = 7
			Chart2.Series("Combined_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			' Set before the border properties, unlike the tip and side series. The order of these
			' property sets does not change the result.
			Chart2.Series("Combined_Ult_Prebore").MarkerStep = 10
			Chart2.Series("Combined_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Combined_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Combined_Ult_Prebore").LegendText = "Combined_Rult_Prebore"

			' Design series read the _Design columns, which hold the LongTermScour values.
			Chart2.Series.Add("Combined_Tip_Design")
			' Design series are enabled explicitly. The cmbxGraphing filter later may still turn
			' them off.
			Chart2.Series("Combined_Tip_Design").Enabled = True
			Chart2.Series("Combined_Tip_Design").ChartType = SeriesChartType.Line
			' Reads the _Design column. Rows.Add fills these columns from the LongTermScour
			' arrays, the first group of each method.
			Chart2.Series("Combined_Tip_Design").XValueMember = "Combined_Tip_Design"
			Chart2.Series("Combined_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("Combined_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Tip_Design").BorderWidth = 1
			' Line color also comes from the tip no-bore series. Changing Combined's color at the
			' top recolors this line too.
			Chart2.Series("Combined_Tip_Design").Color = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Tip_Design").IsVisibleInLegend = True
			' Design markers are filled with the line color and keep the default border color,
			' unlike the black or white markers of the other two cases.
			Chart2.Series("Combined_Tip_Design").MarkerColor = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Tip_Design").MarkerSize = 6
			Chart2.Series("Combined_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Combined_Tip_Design").MarkerBorderWidth = 1
			' A step of 5 doubles the marker density of the other cases. With 50 increments,
			' design curves carry ten markers against five on no-bore and prebore curves.
			Chart2.Series("Combined_Tip_Design").MarkerStep = 5
			Chart2.Series("Combined_Tip_Design").LegendText = "Combined_Rtip_Design"

			Chart2.Series.Add("Combined_Sleeve_Design")
			Chart2.Series("Combined_Sleeve_Design").Enabled = True
			Chart2.Series("Combined_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Combined_Sleeve_Design").XValueMember = "Combined_Sleeve_Design"
			Chart2.Series("Combined_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("Combined_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Sleeve_Design").BorderWidth = 1
			Chart2.Series("Combined_Sleeve_Design").Color = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("Combined_Sleeve_Design").MarkerColor = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Sleeve_Design").MarkerSize = 6
			Chart2.Series("Combined_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Combined_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("Combined_Sleeve_Design").MarkerStep = 5
			Chart2.Series("Combined_Sleeve_Design").LegendText = "Combined_Rside_Design"

			' The ultimate design series, the last of Combined's nine, always sits at index 18
			' when Combined is checked.
			Chart2.Series.Add("Combined_Ult_Design")
			Chart2.Series("Combined_Ult_Design").Enabled = True
			Chart2.Series("Combined_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Combined_Ult_Design").XValueMember = "Combined_Ult_Design"
			Chart2.Series("Combined_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("Combined_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Combined_Ult_Design").BorderWidth = 1
			Chart2.Series("Combined_Ult_Design").Color = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("Combined_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("Combined_Ult_Design").MarkerColor = Chart2.Series("Combined_Tip_Nobore").Color
			Chart2.Series("Combined_Ult_Design").MarkerSize = 7
			Chart2.Series("Combined_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' A border width of 2 appears only on the ultimate design diamonds. Every other marker
			' in this method uses 1, so these markers draw heavier.
			Chart2.Series("Combined_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("Combined_Ult_Design").MarkerStep = 5
			Chart2.Series("Combined_Ult_Design").LegendText = "Combined_Rult_Design"

			' Combined_Tip_Design was added just above, so the name is never unique here and the
			' Else branch always runs. That branch rebinds all nine Combined series to Depth or
			' Elev according to YToggle and sets their tooltips. For any YToggle other than 1 or
			' -1, they stay bound to Depth with no tooltip.
			If Chart2.Series.IsUniqueName("Combined_Tip_Design") Then
			Else
				' With YToggle 1 the series are rebound to Depth, which each already had from
				' setup. This step mainly adds the Depth tooltips.
				If YToggle = 1 Then    '  if relative depth toggle
					Chart2.Series("Combined_Tip_Nobore").YValueMembers = "Depth"
					' #VALX{N2} and #VALY{N2} show the point's capacity and depth to two decimals,
					' on two lines joined with CrLf.
					Chart2.Series("Combined_Tip_Nobore").ToolTip = "Combined Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Nobore").YValueMembers = "Depth"
					' The tooltip text says Rside, as the legend does, even though the series and
					' column names say Sleeve.
					Chart2.Series("Combined_Sleeve_Nobore").ToolTip = "Combined Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Ult_Nobore").YValueMembers = "Depth"
					' A point at 1234.5 tons and depth 40 shows "Combined Rult Nobore = 1,234.50"
					' then "Depth = 40.00" under a culture with comma grouping, since N2 adds
					' group separators.
					Chart2.Series("Combined_Ult_Nobore").ToolTip = "Combined Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Combined_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("Combined_Tip_Prebore").ToolTip = "Combined Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("Combined_Sleeve_Prebore").ToolTip = "Combined Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("Combined_Ult_Prebore").ToolTip = "Combined Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Combined_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("Combined_Tip_Design").ToolTip = "Combined Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("Combined_Sleeve_Design").ToolTip = "Combined Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Combined_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("Combined_Ult_Design").ToolTip = "Combined Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' In elevation mode the Y binding moves to Elev, so the curves line up with
					' the elevation axis set above.
					Chart2.Series("Combined_Tip_Nobore").YValueMembers = "Elev"
					' Only YValueMembers changes. XValueMember keeps the capacity column, so a
					' mode switch moves curves vertically but keeps the same capacities.
					Chart2.Series("Combined_Tip_Nobore").ToolTip = "Combined Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("Combined_Sleeve_Nobore").ToolTip = "Combined Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					' A point at 245.678 tons and elevation -12.3 shows "Combined Rult Nobore =
					' 245.68" then "Elev = -12.30".
					Chart2.Series("Combined_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("Combined_Ult_Nobore").ToolTip = "Combined Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Combined_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("Combined_Tip_Prebore").ToolTip = "Combined Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("Combined_Sleeve_Prebore").ToolTip = "Combined Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Combined_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("Combined_Ult_Prebore").ToolTip = "Combined Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Combined_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("Combined_Tip_Design").ToolTip = "Combined Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Combined_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("Combined_Sleeve_Design").ToolTip = "Combined Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Combined_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("Combined_Ult_Design").ToolTip = "Combined Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' DeRuiter uses red, with the same nine-series layout and column mapping as Combined.
		If chbxdeRuiter.Checked = True Then
			' Reads DeRuiter_Tip, the Nobore tip values.
			Chart2.Series.Add("DeRuiter_Tip_Nobore")
			' If Combined is checked too, DeRuiter's nine series sit at indices 19 to 27;
			' otherwise at 10 to 18. Every later block shifts the same way, by nine for each
			' checked block above it.
			Chart2.Series("DeRuiter_Tip_Nobore").Enabled = True
			Chart2.Series("DeRuiter_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Tip_Nobore").XValueMember = "DeRuiter_Tip"
			Chart2.Series("DeRuiter_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Tip_Nobore").BorderWidth = 1
			' Red is set on the three no-bore series. The other six copy it from
			' DeRuiter_Tip_Nobore, so this is the one place to change it.
			Chart2.Series("DeRuiter_Tip_Nobore").Color = Color.Red
			Chart2.Series("DeRuiter_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerSize = 6
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Tip_Nobore").MarkerStep = 10
			Chart2.Series("DeRuiter_Tip_Nobore").LegendText = "DeRuiter_Rtip_Nobore"

			Chart2.Series.Add("DeRuiter_Sleeve_Nobore")
			Chart2.Series("DeRuiter_Sleeve_Nobore").Enabled = True
			Chart2.Series("DeRuiter_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Sleeve_Nobore").XValueMember = "DeRuiter_Sleeve"
			Chart2.Series("DeRuiter_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("DeRuiter_Sleeve_Nobore").Color = Color.Red
			Chart2.Series("DeRuiter_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("DeRuiter_Sleeve_Nobore").LegendText = "DeRuiter_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("DeRuiter_Ult_Nobore")
			Chart2.Series("DeRuiter_Ult_Nobore").ChartType = SeriesChartType.Line
			' DeRuiter_Ult is one of the eight maxima behind the X axis. A large DeRuiter value
			' widens the axis even when other methods are plotted alone.
			Chart2.Series("DeRuiter_Ult_Nobore").XValueMember = "DeRuiter_Ult"
			Chart2.Series("DeRuiter_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Ult_Nobore").BorderWidth = 1
			Chart2.Series("DeRuiter_Ult_Nobore").Color = Color.Red
			Chart2.Series("DeRuiter_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerSize = 7
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Ult_Nobore").MarkerStep = 10
			Chart2.Series("DeRuiter_Ult_Nobore").LegendText = "DeRuiter_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("DeRuiter_Tip_Prebore")
			Chart2.Series("DeRuiter_Tip_Prebore").Enabled = True
			Chart2.Series("DeRuiter_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Tip_Prebore").XValueMember = "DeRuiter_Tip_Prebore"
			Chart2.Series("DeRuiter_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Tip_Prebore").BorderWidth = 1
			' Read back from DeRuiter_Tip_Nobore, which must already be in the collection. Moving
			' this block before the no-bore block throws on the lookup.
			Chart2.Series("DeRuiter_Tip_Prebore").Color = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerSize = 6
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Tip_Prebore").MarkerStep = 10
			Chart2.Series("DeRuiter_Tip_Prebore").LegendText = "DeRuiter_Rtip_Prebore"

			Chart2.Series.Add("DeRuiter_Sleeve_Prebore")
			Chart2.Series("DeRuiter_Sleeve_Prebore").Enabled = True
			Chart2.Series("DeRuiter_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Sleeve_Prebore").XValueMember = "DeRuiter_Sleeve_Prebore"
			Chart2.Series("DeRuiter_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Sleeve_Prebore").BorderWidth = 1
			' Copies from the side no-bore series, which is also Red.
			Chart2.Series("DeRuiter_Sleeve_Prebore").Color = Chart2.Series("DeRuiter_Sleeve_Nobore").Color
			Chart2.Series("DeRuiter_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("DeRuiter_Sleeve_Prebore").LegendText = "DeRuiter_Rside_Prebore"

			Chart2.Series.Add("DeRuiter_Ult_Prebore")
			Chart2.Series("DeRuiter_Ult_Prebore").Enabled = True
			Chart2.Series("DeRuiter_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Ult_Prebore").XValueMember = "DeRuiter_Ult_Prebore"
			Chart2.Series("DeRuiter_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Ult_Prebore").BorderWidth = 1
			' The ultimate prebore series copies the tip series' color, as in the Combined block.
			Chart2.Series("DeRuiter_Ult_Prebore").Color = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerSize = 7
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerStep = 10
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("DeRuiter_Ult_Prebore").LegendText = "DeRuiter_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("DeRuiter_Tip_Design")
			Chart2.Series("DeRuiter_Tip_Design").Enabled = True
			Chart2.Series("DeRuiter_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Tip_Design").XValueMember = "DeRuiter_Tip_Design"
			Chart2.Series("DeRuiter_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Tip_Design").BorderWidth = 1
			Chart2.Series("DeRuiter_Tip_Design").Color = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Tip_Design").IsVisibleInLegend = True
			' Design markers are filled with the line color, Red, instead of the white or black
			' fills of the other cases.
			Chart2.Series("DeRuiter_Tip_Design").MarkerColor = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Tip_Design").MarkerSize = 6
			Chart2.Series("DeRuiter_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("DeRuiter_Tip_Design").MarkerBorderWidth = 1
			' Markers every fifth point. With 30 increments, that puts them on rows 0, 5, 10, 15,
			' 20 and 25.
			Chart2.Series("DeRuiter_Tip_Design").MarkerStep = 5
			Chart2.Series("DeRuiter_Tip_Design").LegendText = "DeRuiter_Rtip_Design"

			Chart2.Series.Add("DeRuiter_Sleeve_Design")
			Chart2.Series("DeRuiter_Sleeve_Design").Enabled = True
			Chart2.Series("DeRuiter_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Sleeve_Design").XValueMember = "DeRuiter_Sleeve_Design"
			Chart2.Series("DeRuiter_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Sleeve_Design").BorderWidth = 1
			Chart2.Series("DeRuiter_Sleeve_Design").Color = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Sleeve_Design").MarkerColor = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Sleeve_Design").MarkerSize = 6
			Chart2.Series("DeRuiter_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("DeRuiter_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("DeRuiter_Sleeve_Design").MarkerStep = 5
			Chart2.Series("DeRuiter_Sleeve_Design").LegendText = "DeRuiter_Rside_Design"

			Chart2.Series.Add("DeRuiter_Ult_Design")
			Chart2.Series("DeRuiter_Ult_Design").Enabled = True
			Chart2.Series("DeRuiter_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("DeRuiter_Ult_Design").XValueMember = "DeRuiter_Ult_Design"
			Chart2.Series("DeRuiter_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("DeRuiter_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("DeRuiter_Ult_Design").BorderWidth = 1
			Chart2.Series("DeRuiter_Ult_Design").Color = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("DeRuiter_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("DeRuiter_Ult_Design").MarkerColor = Chart2.Series("DeRuiter_Tip_Nobore").Color
			Chart2.Series("DeRuiter_Ult_Design").MarkerSize = 7
			Chart2.Series("DeRuiter_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' The heavier 2-pixel border on the ultimate design diamond matches the other methods.
			Chart2.Series("DeRuiter_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("DeRuiter_Ult_Design").MarkerStep = 5
			Chart2.Series("DeRuiter_Ult_Design").LegendText = "DeRuiter_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("DeRuiter_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' In depth mode all nine DeRuiter series are rebound to Depth and given Depth
					' tooltips. They already had Depth from setup.
					Chart2.Series("DeRuiter_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Tip_Nobore").ToolTip = "DeRuiter Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Sleeve_Nobore").ToolTip = "DeRuiter Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Ult_Nobore").ToolTip = "DeRuiter Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("DeRuiter_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Tip_Prebore").ToolTip = "DeRuiter Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Sleeve_Prebore").ToolTip = "DeRuiter Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Ult_Prebore").ToolTip = "DeRuiter Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("DeRuiter_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Tip_Design").ToolTip = "DeRuiter Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Sleeve_Design").ToolTip = "DeRuiter Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("DeRuiter_Ult_Design").ToolTip = "DeRuiter Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode rebinds Y to Elev so the curves follow the elevation axis.
					Chart2.Series("DeRuiter_Tip_Nobore").YValueMembers = "Elev"
					' Tooltip example: a point at 512.345 tons and elevation 8.5 shows "DeRuiter
					' Rtip Nobore = 512.35" then "Elev = 8.50".
					Chart2.Series("DeRuiter_Tip_Nobore").ToolTip = "DeRuiter Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Sleeve_Nobore").ToolTip = "DeRuiter Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Ult_Nobore").ToolTip = "DeRuiter Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("DeRuiter_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Tip_Prebore").ToolTip = "DeRuiter Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Sleeve_Prebore").ToolTip = "DeRuiter Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Ult_Prebore").ToolTip = "DeRuiter Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("DeRuiter_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Tip_Design").ToolTip = "DeRuiter Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Sleeve_Design").ToolTip = "DeRuiter Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("DeRuiter_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("DeRuiter_Ult_Design").ToolTip = "DeRuiter Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' ERTC3 uses DarkTurquoise, with the same nine-series layout and column mapping as
		' Combined.
		If chbxERTC3.Checked = True Then
			' Reads ERTC3_Tip, the Nobore tip values.
			Chart2.Series.Add("ERTC3_Tip_Nobore")
			' ERTC3's start index depends on the two blocks above it. With Combined and DeRuiter
			' both checked it starts at 28 (10 + 2 × 9); with neither, at 10.
			Chart2.Series("ERTC3_Tip_Nobore").Enabled = True
			Chart2.Series("ERTC3_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Tip_Nobore").XValueMember = "ERTC3_Tip"
			Chart2.Series("ERTC3_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Tip_Nobore").BorderWidth = 1
			' DarkTurquoise is the ERTC3 color. Only the three no-bore series set it directly; the
			' rest copy it.
			Chart2.Series("ERTC3_Tip_Nobore").Color = Color.DarkTurquoise
			Chart2.Series("ERTC3_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("ERTC3_Tip_Nobore").MarkerSize = 6
			Chart2.Series("ERTC3_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ERTC3_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Tip_Nobore").MarkerStep = 10
			Chart2.Series("ERTC3_Tip_Nobore").LegendText = "ERTC3_Rtip_Nobore"

			Chart2.Series.Add("ERTC3_Sleeve_Nobore")
			Chart2.Series("ERTC3_Sleeve_Nobore").Enabled = True
			Chart2.Series("ERTC3_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Sleeve_Nobore").XValueMember = "ERTC3_Sleeve"
			Chart2.Series("ERTC3_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Nobore").Color = Color.DarkTurquoise
			Chart2.Series("ERTC3_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("ERTC3_Sleeve_Nobore").LegendText = "ERTC3_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("ERTC3_Ult_Nobore")
			Chart2.Series("ERTC3_Ult_Nobore").ChartType = SeriesChartType.Line
			' ERTC3_Ult also enters the X-range maxima. Its largest value can set the right end of
			' the axis.
			Chart2.Series("ERTC3_Ult_Nobore").XValueMember = "ERTC3_Ult"
			Chart2.Series("ERTC3_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Ult_Nobore").BorderWidth = 1
			Chart2.Series("ERTC3_Ult_Nobore").Color = Color.DarkTurquoise
			Chart2.Series("ERTC3_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("ERTC3_Ult_Nobore").MarkerSize = 7
			Chart2.Series("ERTC3_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("ERTC3_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Ult_Nobore").MarkerStep = 10
			Chart2.Series("ERTC3_Ult_Nobore").LegendText = "ERTC3_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("ERTC3_Tip_Prebore")
			Chart2.Series("ERTC3_Tip_Prebore").Enabled = True
			Chart2.Series("ERTC3_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Tip_Prebore").XValueMember = "ERTC3_Tip_Prebore"
			Chart2.Series("ERTC3_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Tip_Prebore").BorderWidth = 1
			' The color lookup by name needs ERTC3_Tip_Nobore to exist already.
			Chart2.Series("ERTC3_Tip_Prebore").Color = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("ERTC3_Tip_Prebore").MarkerSize = 6
			Chart2.Series("ERTC3_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ERTC3_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Tip_Prebore").MarkerStep = 10
			Chart2.Series("ERTC3_Tip_Prebore").LegendText = "ERTC3_Rtip_Prebore"

			Chart2.Series.Add("ERTC3_Sleeve_Prebore")
			Chart2.Series("ERTC3_Sleeve_Prebore").Enabled = True
			Chart2.Series("ERTC3_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Sleeve_Prebore").XValueMember = "ERTC3_Sleeve_Prebore"
			Chart2.Series("ERTC3_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Prebore").Color = Chart2.Series("ERTC3_Sleeve_Nobore").Color
			Chart2.Series("ERTC3_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("ERTC3_Sleeve_Prebore").LegendText = "ERTC3_Rside_Prebore"

			Chart2.Series.Add("ERTC3_Ult_Prebore")
			Chart2.Series("ERTC3_Ult_Prebore").Enabled = True
			Chart2.Series("ERTC3_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Ult_Prebore").XValueMember = "ERTC3_Ult_Prebore"
			Chart2.Series("ERTC3_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Ult_Prebore").BorderWidth = 1
			' The ultimate prebore line takes the tip series' color. All three ERTC3 no-bore
			' series share DarkTurquoise, so the result is the same.
			Chart2.Series("ERTC3_Ult_Prebore").Color = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("ERTC3_Ult_Prebore").MarkerSize = 7
			Chart2.Series("ERTC3_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("ERTC3_Ult_Prebore").MarkerStep = 10
			Chart2.Series("ERTC3_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ERTC3_Ult_Prebore").LegendText = "ERTC3_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("ERTC3_Tip_Design")
			Chart2.Series("ERTC3_Tip_Design").Enabled = True
			Chart2.Series("ERTC3_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Tip_Design").XValueMember = "ERTC3_Tip_Design"
			Chart2.Series("ERTC3_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Tip_Design").BorderWidth = 1
			Chart2.Series("ERTC3_Tip_Design").Color = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Tip_Design").IsVisibleInLegend = True
			' Design markers take the line color instead of black or white.
			Chart2.Series("ERTC3_Tip_Design").MarkerColor = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Tip_Design").MarkerSize = 6
			Chart2.Series("ERTC3_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ERTC3_Tip_Design").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Tip_Design").MarkerStep = 5
			Chart2.Series("ERTC3_Tip_Design").LegendText = "ERTC3_Rtip_Design"

			Chart2.Series.Add("ERTC3_Sleeve_Design")
			Chart2.Series("ERTC3_Sleeve_Design").Enabled = True
			Chart2.Series("ERTC3_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Sleeve_Design").XValueMember = "ERTC3_Sleeve_Design"
			Chart2.Series("ERTC3_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Sleeve_Design").BorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Design").Color = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Sleeve_Design").MarkerColor = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Sleeve_Design").MarkerSize = 6
			Chart2.Series("ERTC3_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ERTC3_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("ERTC3_Sleeve_Design").MarkerStep = 5
			Chart2.Series("ERTC3_Sleeve_Design").LegendText = "ERTC3_Rside_Design"

			Chart2.Series.Add("ERTC3_Ult_Design")
			Chart2.Series("ERTC3_Ult_Design").Enabled = True
			Chart2.Series("ERTC3_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ERTC3_Ult_Design").XValueMember = "ERTC3_Ult_Design"
			Chart2.Series("ERTC3_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("ERTC3_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ERTC3_Ult_Design").BorderWidth = 1
			Chart2.Series("ERTC3_Ult_Design").Color = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("ERTC3_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("ERTC3_Ult_Design").MarkerColor = Chart2.Series("ERTC3_Tip_Nobore").Color
			Chart2.Series("ERTC3_Ult_Design").MarkerSize = 7
			Chart2.Series("ERTC3_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' The ultimate design diamond gets the 2-pixel border, as for every method.
			Chart2.Series("ERTC3_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("ERTC3_Ult_Design").MarkerStep = 5
			Chart2.Series("ERTC3_Ult_Design").LegendText = "ERTC3_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("ERTC3_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode: ERTC3's nine series keep Depth and get Depth tooltips.
					Chart2.Series("ERTC3_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Tip_Nobore").ToolTip = "ERTC3 Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Sleeve_Nobore").ToolTip = "ERTC3 Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Ult_Nobore").ToolTip = "ERTC3 Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("ERTC3_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Tip_Prebore").ToolTip = "ERTC3 Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Sleeve_Prebore").ToolTip = "ERTC3 Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Ult_Prebore").ToolTip = "ERTC3 Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("ERTC3_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Tip_Design").ToolTip = "ERTC3 Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Sleeve_Design").ToolTip = "ERTC3 Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("ERTC3_Ult_Design").ToolTip = "ERTC3 Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' In elevation mode ERTC3 is rebound to Elev. The Y axis set earlier runs from
					' the floored lowest elevation up to the rounded highest one.
					Chart2.Series("ERTC3_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Tip_Nobore").ToolTip = "ERTC3 Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Sleeve_Nobore").ToolTip = "ERTC3 Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Ult_Nobore").ToolTip = "ERTC3 Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("ERTC3_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Tip_Prebore").ToolTip = "ERTC3 Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Sleeve_Prebore").ToolTip = "ERTC3 Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Ult_Prebore").ToolTip = "ERTC3 Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("ERTC3_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Tip_Design").ToolTip = "ERTC3 Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Sleeve_Design").ToolTip = "ERTC3 Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ERTC3_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("ERTC3_Ult_Design").ToolTip = "ERTC3 Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' LCPC uses blue, with the same nine-series layout and column mapping as Combined.
		If chbxLCPC.Checked = True Then
			' Reads LCPC_Tip, the Nobore tip values.
			Chart2.Series.Add("LCPC_Tip_Nobore")
			' With only LCPC checked, its series take indices 10 to 18. With every box checked,
			' they take 37 to 45.
			Chart2.Series("LCPC_Tip_Nobore").Enabled = True
			Chart2.Series("LCPC_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Tip_Nobore").XValueMember = "LCPC_Tip"
			Chart2.Series("LCPC_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Tip_Nobore").BorderWidth = 1
			' Blue is the LCPC color. It is set on the no-bore series and copied by the prebore
			' and design series.
			Chart2.Series("LCPC_Tip_Nobore").Color = Color.Blue
			Chart2.Series("LCPC_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("LCPC_Tip_Nobore").MarkerSize = 6
			Chart2.Series("LCPC_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("LCPC_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Tip_Nobore").MarkerStep = 10
			Chart2.Series("LCPC_Tip_Nobore").LegendText = "LCPC_Rtip_Nobore"

			Chart2.Series.Add("LCPC_Sleeve_Nobore")
			Chart2.Series("LCPC_Sleeve_Nobore").Enabled = True
			Chart2.Series("LCPC_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Sleeve_Nobore").XValueMember = "LCPC_Sleeve"
			Chart2.Series("LCPC_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Nobore").Color = Color.Blue
			Chart2.Series("LCPC_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("LCPC_Sleeve_Nobore").LegendText = "LCPC_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("LCPC_Ult_Nobore")
			Chart2.Series("LCPC_Ult_Nobore").ChartType = SeriesChartType.Line
			' LCPC_Ult is the first of the eight Compute calls behind the X range.
			Chart2.Series("LCPC_Ult_Nobore").XValueMember = "LCPC_Ult"
			Chart2.Series("LCPC_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Ult_Nobore").BorderWidth = 1
			Chart2.Series("LCPC_Ult_Nobore").Color = Color.Blue
			Chart2.Series("LCPC_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("LCPC_Ult_Nobore").MarkerSize = 7
			Chart2.Series("LCPC_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("LCPC_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Ult_Nobore").MarkerStep = 10
			Chart2.Series("LCPC_Ult_Nobore").LegendText = "LCPC_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("LCPC_Tip_Prebore")
			Chart2.Series("LCPC_Tip_Prebore").Enabled = True
			Chart2.Series("LCPC_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Tip_Prebore").XValueMember = "LCPC_Tip_Prebore"
			Chart2.Series("LCPC_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Tip_Prebore").BorderWidth = 1
			' Read back from LCPC_Tip_Nobore. That name must already be in the collection, or the
			' lookup throws.
			Chart2.Series("LCPC_Tip_Prebore").Color = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("LCPC_Tip_Prebore").MarkerSize = 6
			Chart2.Series("LCPC_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("LCPC_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Tip_Prebore").MarkerStep = 10
			Chart2.Series("LCPC_Tip_Prebore").LegendText = "LCPC_Rtip_Prebore"

			Chart2.Series.Add("LCPC_Sleeve_Prebore")
			Chart2.Series("LCPC_Sleeve_Prebore").Enabled = True
			Chart2.Series("LCPC_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Sleeve_Prebore").XValueMember = "LCPC_Sleeve_Prebore"
			Chart2.Series("LCPC_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Prebore").Color = Chart2.Series("LCPC_Sleeve_Nobore").Color
			Chart2.Series("LCPC_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("LCPC_Sleeve_Prebore").LegendText = "LCPC_Rside_Prebore"

			Chart2.Series.Add("LCPC_Ult_Prebore")
			Chart2.Series("LCPC_Ult_Prebore").Enabled = True
			Chart2.Series("LCPC_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Ult_Prebore").XValueMember = "LCPC_Ult_Prebore"
			Chart2.Series("LCPC_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("LCPC_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Ult_Prebore").BorderWidth = 1
			' The ultimate prebore series copies the tip series' color, which is Blue like the
			' ultimate no-bore line.
			Chart2.Series("LCPC_Ult_Prebore").Color = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("LCPC_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("LCPC_Ult_Prebore").MarkerSize = 7
			Chart2.Series("LCPC_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("LCPC_Ult_Prebore").MarkerStep = 10
			Chart2.Series("LCPC_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("LCPC_Ult_Prebore").LegendText = "LCPC_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("LCPC_Tip_Design")
			Chart2.Series("LCPC_Tip_Design").Enabled = True
			Chart2.Series("LCPC_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Tip_Design").XValueMember = "LCPC_Tip_Design"
			Chart2.Series("LCPC_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("LCPC_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Tip_Design").BorderWidth = 1
			Chart2.Series("LCPC_Tip_Design").Color = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Tip_Design").IsVisibleInLegend = True
			' Filled with the line color, as for every design marker.
			Chart2.Series("LCPC_Tip_Design").MarkerColor = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Tip_Design").MarkerSize = 6
			Chart2.Series("LCPC_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("LCPC_Tip_Design").MarkerBorderWidth = 1
			' Markers every fifth increment, so design curves carry twice as many as the other two
			' cases.
			Chart2.Series("LCPC_Tip_Design").MarkerStep = 5
			Chart2.Series("LCPC_Tip_Design").LegendText = "LCPC_Rtip_Design"

			Chart2.Series.Add("LCPC_Sleeve_Design")
			Chart2.Series("LCPC_Sleeve_Design").Enabled = True
			Chart2.Series("LCPC_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Sleeve_Design").XValueMember = "LCPC_Sleeve_Design"
			Chart2.Series("LCPC_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("LCPC_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Sleeve_Design").BorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Design").Color = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("LCPC_Sleeve_Design").MarkerColor = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Sleeve_Design").MarkerSize = 6
			Chart2.Series("LCPC_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("LCPC_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("LCPC_Sleeve_Design").MarkerStep = 5
			Chart2.Series("LCPC_Sleeve_Design").LegendText = "LCPC_Rside_Design"

			Chart2.Series.Add("LCPC_Ult_Design")
			Chart2.Series("LCPC_Ult_Design").Enabled = True
			Chart2.Series("LCPC_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("LCPC_Ult_Design").XValueMember = "LCPC_Ult_Design"
			Chart2.Series("LCPC_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("LCPC_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("LCPC_Ult_Design").BorderWidth = 1
			Chart2.Series("LCPC_Ult_Design").Color = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("LCPC_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("LCPC_Ult_Design").MarkerColor = Chart2.Series("LCPC_Tip_Nobore").Color
			Chart2.Series("LCPC_Ult_Design").MarkerSize = 7
			Chart2.Series("LCPC_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' 2-pixel border on the ultimate design diamond only.
			Chart2.Series("LCPC_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("LCPC_Ult_Design").MarkerStep = 5
			Chart2.Series("LCPC_Ult_Design").LegendText = "LCPC_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("LCPC_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode rebinds LCPC's nine series to Depth and attaches Depth tooltips.
					Chart2.Series("LCPC_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Tip_Nobore").ToolTip = "LCPC Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Sleeve_Nobore").ToolTip = "LCPC Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Ult_Nobore").ToolTip = "LCPC Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("LCPC_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Tip_Prebore").ToolTip = "LCPC Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Sleeve_Prebore").ToolTip = "LCPC Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("LCPC_Ult_Prebore").ToolTip = "LCPC Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("LCPC_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("LCPC_Tip_Design").ToolTip = "LCPC Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("LCPC_Sleeve_Design").ToolTip = "LCPC Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("LCPC_Ult_Design").ToolTip = "LCPC Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode: the nine LCPC series read Elev instead of Depth, and their
					' tooltips label the Y value as Elev.
					Chart2.Series("LCPC_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Tip_Nobore").ToolTip = "LCPC Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Sleeve_Nobore").ToolTip = "LCPC Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Ult_Nobore").ToolTip = "LCPC Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("LCPC_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Tip_Prebore").ToolTip = "LCPC Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Sleeve_Prebore").ToolTip = "LCPC Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("LCPC_Ult_Prebore").ToolTip = "LCPC Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("LCPC_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("LCPC_Tip_Design").ToolTip = "LCPC Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("LCPC_Sleeve_Design").ToolTip = "LCPC Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("LCPC_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("LCPC_Ult_Design").ToolTip = "LCPC Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' ModSchmert uses DeepPink. Its series and columns are named ModSchmert, while the source
		' arrays are named Modify_Schmert.
		If chbxModSchmert.Checked = True Then
			' Reads ModSchmert_Tip, filled from the Nobore Modify_Schmert tip array.
			Chart2.Series.Add("ModSchmert_Tip_Nobore")
			' With every box checked, ModSchmert's series take indices 46 to 54. Each block above
			' adds nine, whatever the filter does with them later.
			Chart2.Series("ModSchmert_Tip_Nobore").Enabled = True
			Chart2.Series("ModSchmert_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Tip_Nobore").XValueMember = "ModSchmert_Tip"
			Chart2.Series("ModSchmert_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Tip_Nobore").BorderWidth = 1
			' DeepPink is the ModSchmert color. It is set here and copied by the prebore and
			' design series.
			Chart2.Series("ModSchmert_Tip_Nobore").Color = Color.DeepPink
			Chart2.Series("ModSchmert_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerSize = 6
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Tip_Nobore").MarkerStep = 10
			Chart2.Series("ModSchmert_Tip_Nobore").LegendText = "ModSchmert_Rtip_Nobore"

			Chart2.Series.Add("ModSchmert_Sleeve_Nobore")
			Chart2.Series("ModSchmert_Sleeve_Nobore").Enabled = True
			Chart2.Series("ModSchmert_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Sleeve_Nobore").XValueMember = "ModSchmert_Sleeve"
			Chart2.Series("ModSchmert_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Nobore").Color = Color.DeepPink
			Chart2.Series("ModSchmert_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("ModSchmert_Sleeve_Nobore").LegendText = "ModSchmert_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("ModSchmert_Ult_Nobore")
			Chart2.Series("ModSchmert_Ult_Nobore").ChartType = SeriesChartType.Line
			' ModSchmert_Ult is one of the eight Compute maxima. That call must use this spelling,
			' not Modify_Schmert.
			Chart2.Series("ModSchmert_Ult_Nobore").XValueMember = "ModSchmert_Ult"
			Chart2.Series("ModSchmert_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Ult_Nobore").BorderWidth = 1
			Chart2.Series("ModSchmert_Ult_Nobore").Color = Color.DeepPink
			Chart2.Series("ModSchmert_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerSize = 7
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Ult_Nobore").MarkerStep = 10
			Chart2.Series("ModSchmert_Ult_Nobore").LegendText = "ModSchmert_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("ModSchmert_Tip_Prebore")
			Chart2.Series("ModSchmert_Tip_Prebore").Enabled = True
			Chart2.Series("ModSchmert_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Tip_Prebore").XValueMember = "ModSchmert_Tip_Prebore"
			Chart2.Series("ModSchmert_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Tip_Prebore").BorderWidth = 1
			' Copies the tip no-bore color. The lookup needs that series to be added first.
			Chart2.Series("ModSchmert_Tip_Prebore").Color = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerSize = 6
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Tip_Prebore").MarkerStep = 10
			Chart2.Series("ModSchmert_Tip_Prebore").LegendText = "ModSchmert_Rtip_Prebore"

			Chart2.Series.Add("ModSchmert_Sleeve_Prebore")
			Chart2.Series("ModSchmert_Sleeve_Prebore").Enabled = True
			Chart2.Series("ModSchmert_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Sleeve_Prebore").XValueMember = "ModSchmert_Sleeve_Prebore"
			Chart2.Series("ModSchmert_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Prebore").Color = Chart2.Series("ModSchmert_Sleeve_Nobore").Color
			Chart2.Series("ModSchmert_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("ModSchmert_Sleeve_Prebore").LegendText = "ModSchmert_Rside_Prebore"

			Chart2.Series.Add("ModSchmert_Ult_Prebore")
			Chart2.Series("ModSchmert_Ult_Prebore").Enabled = True
			Chart2.Series("ModSchmert_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Ult_Prebore").XValueMember = "ModSchmert_Ult_Prebore"
			Chart2.Series("ModSchmert_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Ult_Prebore").BorderWidth = 1
			' Ultimate prebore takes the tip series' color, DeepPink like the others.
			Chart2.Series("ModSchmert_Ult_Prebore").Color = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerSize = 7
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerStep = 10
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("ModSchmert_Ult_Prebore").LegendText = "ModSchmert_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("ModSchmert_Tip_Design")
			Chart2.Series("ModSchmert_Tip_Design").Enabled = True
			Chart2.Series("ModSchmert_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Tip_Design").XValueMember = "ModSchmert_Tip_Design"
			Chart2.Series("ModSchmert_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Tip_Design").BorderWidth = 1
			Chart2.Series("ModSchmert_Tip_Design").Color = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Tip_Design").IsVisibleInLegend = True
			' Design markers take the line color, DeepPink.
			Chart2.Series("ModSchmert_Tip_Design").MarkerColor = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Tip_Design").MarkerSize = 6
			Chart2.Series("ModSchmert_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("ModSchmert_Tip_Design").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Tip_Design").MarkerStep = 5
			Chart2.Series("ModSchmert_Tip_Design").LegendText = "ModSchmert_Rtip_Design"

			Chart2.Series.Add("ModSchmert_Sleeve_Design")
			Chart2.Series("ModSchmert_Sleeve_Design").Enabled = True
			Chart2.Series("ModSchmert_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Sleeve_Design").XValueMember = "ModSchmert_Sleeve_Design"
			Chart2.Series("ModSchmert_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Sleeve_Design").BorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Design").Color = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Sleeve_Design").MarkerColor = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Sleeve_Design").MarkerSize = 6
			Chart2.Series("ModSchmert_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("ModSchmert_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("ModSchmert_Sleeve_Design").MarkerStep = 5
			Chart2.Series("ModSchmert_Sleeve_Design").LegendText = "ModSchmert_Rside_Design"

			Chart2.Series.Add("ModSchmert_Ult_Design")
			Chart2.Series("ModSchmert_Ult_Design").Enabled = True
			Chart2.Series("ModSchmert_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("ModSchmert_Ult_Design").XValueMember = "ModSchmert_Ult_Design"
			Chart2.Series("ModSchmert_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("ModSchmert_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("ModSchmert_Ult_Design").BorderWidth = 1
			Chart2.Series("ModSchmert_Ult_Design").Color = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("ModSchmert_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("ModSchmert_Ult_Design").MarkerColor = Chart2.Series("ModSchmert_Tip_Nobore").Color
			Chart2.Series("ModSchmert_Ult_Design").MarkerSize = 7
			Chart2.Series("ModSchmert_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' 2-pixel border on the ultimate design diamond, as in the other blocks.
			Chart2.Series("ModSchmert_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("ModSchmert_Ult_Design").MarkerStep = 5
			Chart2.Series("ModSchmert_Ult_Design").LegendText = "ModSchmert_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("ModSchmert_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode: ModSchmert's nine series keep Depth and receive Depth tooltips.
					Chart2.Series("ModSchmert_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Tip_Nobore").ToolTip = "ModSchmert Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Sleeve_Nobore").ToolTip = "ModSchmert Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Ult_Nobore").ToolTip = "ModSchmert Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("ModSchmert_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Tip_Prebore").ToolTip = "ModSchmert Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Sleeve_Prebore").ToolTip = "ModSchmert Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Ult_Prebore").ToolTip = "ModSchmert Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("ModSchmert_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Tip_Design").ToolTip = "ModSchmert Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Sleeve_Design").ToolTip = "ModSchmert Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("ModSchmert_Ult_Design").ToolTip = "ModSchmert Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode rebinds the nine ModSchmert series to Elev. Tooltip text uses
					' the ModSchmert spelling.
					Chart2.Series("ModSchmert_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Tip_Nobore").ToolTip = "ModSchmert Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Sleeve_Nobore").ToolTip = "ModSchmert Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Ult_Nobore").ToolTip = "ModSchmert Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("ModSchmert_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Tip_Prebore").ToolTip = "ModSchmert Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Sleeve_Prebore").ToolTip = "ModSchmert Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Ult_Prebore").ToolTip = "ModSchmert Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("ModSchmert_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Tip_Design").ToolTip = "ModSchmert Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Sleeve_Design").ToolTip = "ModSchmert Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("ModSchmert_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("ModSchmert_Ult_Design").ToolTip = "ModSchmert Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' Philipponnat uses orange, with the same nine-series layout and column mapping as
		' Combined.
		If chbxPhilipponnat.Checked = True Then
			' Reads Philipponnat_Tip, the Nobore tip values.
			Chart2.Series.Add("Philipponnat_Tip_Nobore")
			' With every box checked, Philipponnat's series take indices 55 to 63.
			Chart2.Series("Philipponnat_Tip_Nobore").Enabled = True
			Chart2.Series("Philipponnat_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Tip_Nobore").XValueMember = "Philipponnat_Tip"
			Chart2.Series("Philipponnat_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Tip_Nobore").BorderWidth = 1
			' Orange is the Philipponnat color, set on the no-bore series and copied by the other
			' six.
			Chart2.Series("Philipponnat_Tip_Nobore").Color = Color.Orange
			Chart2.Series("Philipponnat_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerSize = 6
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Tip_Nobore").MarkerStep = 10
			Chart2.Series("Philipponnat_Tip_Nobore").LegendText = "Philipponnat_Rtip_Nobore"

			Chart2.Series.Add("Philipponnat_Sleeve_Nobore")
			Chart2.Series("Philipponnat_Sleeve_Nobore").Enabled = True
			Chart2.Series("Philipponnat_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Sleeve_Nobore").XValueMember = "Philipponnat_Sleeve"
			Chart2.Series("Philipponnat_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Nobore").Color = Color.Orange
			Chart2.Series("Philipponnat_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("Philipponnat_Sleeve_Nobore").LegendText = "Philipponnat_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("Philipponnat_Ult_Nobore")
			Chart2.Series("Philipponnat_Ult_Nobore").ChartType = SeriesChartType.Line
			' Philipponnat_Ult is one of the eight X-range maxima.
			Chart2.Series("Philipponnat_Ult_Nobore").XValueMember = "Philipponnat_Ult"
			Chart2.Series("Philipponnat_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Ult_Nobore").BorderWidth = 1
			Chart2.Series("Philipponnat_Ult_Nobore").Color = Color.Orange
			Chart2.Series("Philipponnat_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerSize = 7
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Ult_Nobore").MarkerStep = 10
			Chart2.Series("Philipponnat_Ult_Nobore").LegendText = "Philipponnat_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("Philipponnat_Tip_Prebore")
			Chart2.Series("Philipponnat_Tip_Prebore").Enabled = True
			Chart2.Series("Philipponnat_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Tip_Prebore").XValueMember = "Philipponnat_Tip_Prebore"
			Chart2.Series("Philipponnat_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Tip_Prebore").BorderWidth = 1
			' Copies the tip no-bore color. The lookup needs that series already added.
			Chart2.Series("Philipponnat_Tip_Prebore").Color = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerSize = 6
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Tip_Prebore").MarkerStep = 10
			Chart2.Series("Philipponnat_Tip_Prebore").LegendText = "Philipponnat_Rtip_Prebore"

			Chart2.Series.Add("Philipponnat_Sleeve_Prebore")
			Chart2.Series("Philipponnat_Sleeve_Prebore").Enabled = True
			Chart2.Series("Philipponnat_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Sleeve_Prebore").XValueMember = "Philipponnat_Sleeve_Prebore"
			Chart2.Series("Philipponnat_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Prebore").Color = Chart2.Series("Philipponnat_Sleeve_Nobore").Color
			Chart2.Series("Philipponnat_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("Philipponnat_Sleeve_Prebore").LegendText = "Philipponnat_Rside_Prebore"

			Chart2.Series.Add("Philipponnat_Ult_Prebore")
			Chart2.Series("Philipponnat_Ult_Prebore").Enabled = True
			Chart2.Series("Philipponnat_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Ult_Prebore").XValueMember = "Philipponnat_Ult_Prebore"
			Chart2.Series("Philipponnat_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Ult_Prebore").BorderWidth = 1
			' Ultimate prebore takes the tip series' color, Orange.
			Chart2.Series("Philipponnat_Ult_Prebore").Color = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerSize = 7
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerStep = 10
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Philipponnat_Ult_Prebore").LegendText = "Philipponnat_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("Philipponnat_Tip_Design")
			Chart2.Series("Philipponnat_Tip_Design").Enabled = True
			Chart2.Series("Philipponnat_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Tip_Design").XValueMember = "Philipponnat_Tip_Design"
			Chart2.Series("Philipponnat_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Tip_Design").BorderWidth = 1
			Chart2.Series("Philipponnat_Tip_Design").Color = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Tip_Design").IsVisibleInLegend = True
			' Design markers filled with Orange, the line color.
			Chart2.Series("Philipponnat_Tip_Design").MarkerColor = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Tip_Design").MarkerSize = 6
			Chart2.Series("Philipponnat_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Philipponnat_Tip_Design").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Tip_Design").MarkerStep = 5
			Chart2.Series("Philipponnat_Tip_Design").LegendText = "Philipponnat_Rtip_Design"

			Chart2.Series.Add("Philipponnat_Sleeve_Design")
			Chart2.Series("Philipponnat_Sleeve_Design").Enabled = True
			Chart2.Series("Philipponnat_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Sleeve_Design").XValueMember = "Philipponnat_Sleeve_Design"
			Chart2.Series("Philipponnat_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Sleeve_Design").BorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Design").Color = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Sleeve_Design").MarkerColor = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Sleeve_Design").MarkerSize = 6
			Chart2.Series("Philipponnat_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Philipponnat_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("Philipponnat_Sleeve_Design").MarkerStep = 5
			Chart2.Series("Philipponnat_Sleeve_Design").LegendText = "Philipponnat_Rside_Design"

			Chart2.Series.Add("Philipponnat_Ult_Design")
			Chart2.Series("Philipponnat_Ult_Design").Enabled = True
			Chart2.Series("Philipponnat_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Philipponnat_Ult_Design").XValueMember = "Philipponnat_Ult_Design"
			Chart2.Series("Philipponnat_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("Philipponnat_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Philipponnat_Ult_Design").BorderWidth = 1
			Chart2.Series("Philipponnat_Ult_Design").Color = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("Philipponnat_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("Philipponnat_Ult_Design").MarkerColor = Chart2.Series("Philipponnat_Tip_Nobore").Color
			Chart2.Series("Philipponnat_Ult_Design").MarkerSize = 7
			Chart2.Series("Philipponnat_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' 2-pixel border on the ultimate design diamond.
			Chart2.Series("Philipponnat_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("Philipponnat_Ult_Design").MarkerStep = 5
			Chart2.Series("Philipponnat_Ult_Design").LegendText = "Philipponnat_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("Philipponnat_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode: Philipponnat's nine series keep Depth and get Depth tooltips.
					Chart2.Series("Philipponnat_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Tip_Nobore").ToolTip = "Philipponnat Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Sleeve_Nobore").ToolTip = "Philipponnat Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Ult_Nobore").ToolTip = "Philipponnat Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Philipponnat_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Tip_Prebore").ToolTip = "Philipponnat Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Sleeve_Prebore").ToolTip = "Philipponnat Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Ult_Prebore").ToolTip = "Philipponnat Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Philipponnat_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Tip_Design").ToolTip = "Philipponnat Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Sleeve_Design").ToolTip = "Philipponnat Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("Philipponnat_Ult_Design").ToolTip = "Philipponnat Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode rebinds Philipponnat's nine series to Elev and relabels their
					' tooltips.
					Chart2.Series("Philipponnat_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Tip_Nobore").ToolTip = "Philipponnat Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Sleeve_Nobore").ToolTip = "Philipponnat Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Ult_Nobore").ToolTip = "Philipponnat Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Philipponnat_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Tip_Prebore").ToolTip = "Philipponnat Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Sleeve_Prebore").ToolTip = "Philipponnat Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Ult_Prebore").ToolTip = "Philipponnat Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Philipponnat_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Tip_Design").ToolTip = "Philipponnat Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Sleeve_Design").ToolTip = "Philipponnat Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Philipponnat_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("Philipponnat_Ult_Design").ToolTip = "Philipponnat Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' Probabilistic uses purple, with the same nine-series layout and column mapping as
		' Combined.
		If chbxProbabilistic.Checked = True Then
			' Reads Probabilistic_Tip, the Nobore tip values.
			Chart2.Series.Add("Probabilistic_Tip_Nobore")
			' With every box checked, Probabilistic's series take indices 64 to 72.
			Chart2.Series("Probabilistic_Tip_Nobore").Enabled = True
			Chart2.Series("Probabilistic_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Tip_Nobore").XValueMember = "Probabilistic_Tip"
			Chart2.Series("Probabilistic_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Tip_Nobore").BorderWidth = 1
			' Purple is the Probabilistic color. It is set here and copied by the prebore and
			' design series.
			Chart2.Series("Probabilistic_Tip_Nobore").Color = Color.Purple
			Chart2.Series("Probabilistic_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerSize = 6
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Tip_Nobore").MarkerStep = 10
			Chart2.Series("Probabilistic_Tip_Nobore").LegendText = "Probabilistic_Rtip_Nobore"

			Chart2.Series.Add("Probabilistic_Sleeve_Nobore")
			Chart2.Series("Probabilistic_Sleeve_Nobore").Enabled = True
			Chart2.Series("Probabilistic_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Sleeve_Nobore").XValueMember = "Probabilistic_Sleeve"
			Chart2.Series("Probabilistic_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Nobore").Color = Color.Purple
			Chart2.Series("Probabilistic_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("Probabilistic_Sleeve_Nobore").LegendText = "Probabilistic_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("Probabilistic_Ult_Nobore")
			Chart2.Series("Probabilistic_Ult_Nobore").ChartType = SeriesChartType.Line
			' Probabilistic_Ult is one of the eight X-range maxima.
			Chart2.Series("Probabilistic_Ult_Nobore").XValueMember = "Probabilistic_Ult"
			Chart2.Series("Probabilistic_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Ult_Nobore").BorderWidth = 1
			Chart2.Series("Probabilistic_Ult_Nobore").Color = Color.Purple
			Chart2.Series("Probabilistic_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerSize = 7
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Ult_Nobore").MarkerStep = 10
			Chart2.Series("Probabilistic_Ult_Nobore").LegendText = "Probabilistic_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("Probabilistic_Tip_Prebore")
			Chart2.Series("Probabilistic_Tip_Prebore").Enabled = True
			Chart2.Series("Probabilistic_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Tip_Prebore").XValueMember = "Probabilistic_Tip_Prebore"
			Chart2.Series("Probabilistic_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Tip_Prebore").BorderWidth = 1
			' Copies the tip no-bore color. The lookup needs that series already added.
			Chart2.Series("Probabilistic_Tip_Prebore").Color = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerSize = 6
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Tip_Prebore").MarkerStep = 10
			Chart2.Series("Probabilistic_Tip_Prebore").LegendText = "Probabilistic_Rtip_Prebore"

			Chart2.Series.Add("Probabilistic_Sleeve_Prebore")
			Chart2.Series("Probabilistic_Sleeve_Prebore").Enabled = True
			Chart2.Series("Probabilistic_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Sleeve_Prebore").XValueMember = "Probabilistic_Sleeve_Prebore"
			Chart2.Series("Probabilistic_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Prebore").Color = Chart2.Series("Probabilistic_Sleeve_Nobore").Color
			Chart2.Series("Probabilistic_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("Probabilistic_Sleeve_Prebore").LegendText = "Probabilistic_Rside_Prebore"

			Chart2.Series.Add("Probabilistic_Ult_Prebore")
			Chart2.Series("Probabilistic_Ult_Prebore").Enabled = True
			Chart2.Series("Probabilistic_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Ult_Prebore").XValueMember = "Probabilistic_Ult_Prebore"
			Chart2.Series("Probabilistic_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Ult_Prebore").BorderWidth = 1
			' Ultimate prebore takes the tip series' color, Purple.
			Chart2.Series("Probabilistic_Ult_Prebore").Color = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerSize = 7
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerStep = 10
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Probabilistic_Ult_Prebore").LegendText = "Probabilistic_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("Probabilistic_Tip_Design")
			Chart2.Series("Probabilistic_Tip_Design").Enabled = True
			Chart2.Series("Probabilistic_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Tip_Design").XValueMember = "Probabilistic_Tip_Design"
			Chart2.Series("Probabilistic_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Tip_Design").BorderWidth = 1
			Chart2.Series("Probabilistic_Tip_Design").Color = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Tip_Design").IsVisibleInLegend = True
			' Design markers filled with Purple, the line color.
			Chart2.Series("Probabilistic_Tip_Design").MarkerColor = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Tip_Design").MarkerSize = 6
			Chart2.Series("Probabilistic_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Probabilistic_Tip_Design").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Tip_Design").MarkerStep = 5
			Chart2.Series("Probabilistic_Tip_Design").LegendText = "Probabilistic_Rtip_Design"

			Chart2.Series.Add("Probabilistic_Sleeve_Design")
			Chart2.Series("Probabilistic_Sleeve_Design").Enabled = True
			Chart2.Series("Probabilistic_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Sleeve_Design").XValueMember = "Probabilistic_Sleeve_Design"
			Chart2.Series("Probabilistic_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Sleeve_Design").BorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Design").Color = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Sleeve_Design").MarkerColor = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Sleeve_Design").MarkerSize = 6
			Chart2.Series("Probabilistic_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Probabilistic_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("Probabilistic_Sleeve_Design").MarkerStep = 5
			Chart2.Series("Probabilistic_Sleeve_Design").LegendText = "Probabilistic_Rside_Design"

			Chart2.Series.Add("Probabilistic_Ult_Design")
			Chart2.Series("Probabilistic_Ult_Design").Enabled = True
			Chart2.Series("Probabilistic_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Probabilistic_Ult_Design").XValueMember = "Probabilistic_Ult_Design"
			Chart2.Series("Probabilistic_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("Probabilistic_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Probabilistic_Ult_Design").BorderWidth = 1
			Chart2.Series("Probabilistic_Ult_Design").Color = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("Probabilistic_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("Probabilistic_Ult_Design").MarkerColor = Chart2.Series("Probabilistic_Tip_Nobore").Color
			Chart2.Series("Probabilistic_Ult_Design").MarkerSize = 7
			Chart2.Series("Probabilistic_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' 2-pixel border on the ultimate design diamond.
			Chart2.Series("Probabilistic_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("Probabilistic_Ult_Design").MarkerStep = 5
			Chart2.Series("Probabilistic_Ult_Design").LegendText = "Probabilistic_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("Probabilistic_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode: Probabilistic's nine series keep Depth and get Depth tooltips.
					Chart2.Series("Probabilistic_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Tip_Nobore").ToolTip = "Probabilistic Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Sleeve_Nobore").ToolTip = "Probabilistic Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Ult_Nobore").ToolTip = "Probabilistic Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Probabilistic_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Tip_Prebore").ToolTip = "Probabilistic Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Sleeve_Prebore").ToolTip = "Probabilistic Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Ult_Prebore").ToolTip = "Probabilistic Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Probabilistic_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Tip_Design").ToolTip = "Probabilistic Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Sleeve_Design").ToolTip = "Probabilistic Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("Probabilistic_Ult_Design").ToolTip = "Probabilistic Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode rebinds Probabilistic's nine series to Elev.
					Chart2.Series("Probabilistic_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Tip_Nobore").ToolTip = "Probabilistic Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Sleeve_Nobore").ToolTip = "Probabilistic Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Ult_Nobore").ToolTip = "Probabilistic Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Probabilistic_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Tip_Prebore").ToolTip = "Probabilistic Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Sleeve_Prebore").ToolTip = "Probabilistic Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Ult_Prebore").ToolTip = "Probabilistic Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Probabilistic_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Tip_Design").ToolTip = "Probabilistic Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Sleeve_Design").ToolTip = "Probabilistic Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Probabilistic_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("Probabilistic_Ult_Design").ToolTip = "Probabilistic Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' Schmert uses green, with the same nine-series layout and column mapping as Combined.
		If chbxSchmert.Checked = True Then
			' Reads Schmert_Tip, the Nobore tip values.
			Chart2.Series.Add("Schmert_Tip_Nobore")
			' Schmert is the last block. With every box checked its series take indices 73 to 81,
			' bringing the collection to 82 series.
			Chart2.Series("Schmert_Tip_Nobore").Enabled = True
			Chart2.Series("Schmert_Tip_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Tip_Nobore").XValueMember = "Schmert_Tip"
			Chart2.Series("Schmert_Tip_Nobore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Tip_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Tip_Nobore").BorderWidth = 1
			' Green is the Schmert color. It is set on the no-bore series and copied by the other
			' six.
			Chart2.Series("Schmert_Tip_Nobore").Color = Color.Green
			Chart2.Series("Schmert_Tip_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Nobore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Tip_Nobore").MarkerColor = Color.Black
			Chart2.Series("Schmert_Tip_Nobore").MarkerSize = 6
			Chart2.Series("Schmert_Tip_Nobore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Schmert_Tip_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Tip_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Tip_Nobore").MarkerStep = 10
			Chart2.Series("Schmert_Tip_Nobore").LegendText = "Schmert_Rtip_Nobore"

			Chart2.Series.Add("Schmert_Sleeve_Nobore")
			Chart2.Series("Schmert_Sleeve_Nobore").Enabled = True
			Chart2.Series("Schmert_Sleeve_Nobore").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Sleeve_Nobore").XValueMember = "Schmert_Sleeve"
			Chart2.Series("Schmert_Sleeve_Nobore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Sleeve_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Sleeve_Nobore").BorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Nobore").Color = Color.Green
			Chart2.Series("Schmert_Sleeve_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Nobore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerColor = Color.Black
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerSize = 6
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Sleeve_Nobore").MarkerStep = 10
			Chart2.Series("Schmert_Sleeve_Nobore").LegendText = "Schmert_Rside_Nobore"

			' Enabled is left at the Series default of True; the graphing filter sets the final
			' state.
			Chart2.Series.Add("Schmert_Ult_Nobore")
			Chart2.Series("Schmert_Ult_Nobore").ChartType = SeriesChartType.Line
			' Schmert_Ult is one of the eight X-range maxima.
			Chart2.Series("Schmert_Ult_Nobore").XValueMember = "Schmert_Ult"
			Chart2.Series("Schmert_Ult_Nobore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Ult_Nobore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Ult_Nobore").BorderWidth = 1
			Chart2.Series("Schmert_Ult_Nobore").Color = Color.Green
			Chart2.Series("Schmert_Ult_Nobore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Nobore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Nobore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Ult_Nobore").MarkerColor = Color.Black
			Chart2.Series("Schmert_Ult_Nobore").MarkerSize = 7
			Chart2.Series("Schmert_Ult_Nobore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Schmert_Ult_Nobore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Ult_Nobore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Ult_Nobore").MarkerStep = 10
			Chart2.Series("Schmert_Ult_Nobore").LegendText = "Schmert_Rult_Nobore"

			' Reads the _Prebore column, which holds the ShortTermCasing values.
			Chart2.Series.Add("Schmert_Tip_Prebore")
			Chart2.Series("Schmert_Tip_Prebore").Enabled = True
			Chart2.Series("Schmert_Tip_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Tip_Prebore").XValueMember = "Schmert_Tip_Prebore"
			Chart2.Series("Schmert_Tip_Prebore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Tip_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Tip_Prebore").BorderWidth = 1
			' Copies the tip no-bore color. The lookup needs that series already added.
			Chart2.Series("Schmert_Tip_Prebore").Color = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Tip_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Prebore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Tip_Prebore").MarkerColor = Color.White
			Chart2.Series("Schmert_Tip_Prebore").MarkerSize = 6
			Chart2.Series("Schmert_Tip_Prebore").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Schmert_Tip_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Tip_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Tip_Prebore").MarkerStep = 10
			Chart2.Series("Schmert_Tip_Prebore").LegendText = "Schmert_Rtip_Prebore"

			Chart2.Series.Add("Schmert_Sleeve_Prebore")
			Chart2.Series("Schmert_Sleeve_Prebore").Enabled = True
			Chart2.Series("Schmert_Sleeve_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Sleeve_Prebore").XValueMember = "Schmert_Sleeve_Prebore"
			Chart2.Series("Schmert_Sleeve_Prebore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Sleeve_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Sleeve_Prebore").BorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Prebore").Color = Chart2.Series("Schmert_Sleeve_Nobore").Color
			Chart2.Series("Schmert_Sleeve_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Prebore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerColor = Color.White
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerSize = 6
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Sleeve_Prebore").MarkerStep = 10
			Chart2.Series("Schmert_Sleeve_Prebore").LegendText = "Schmert_Rside_Prebore"

			Chart2.Series.Add("Schmert_Ult_Prebore")
			Chart2.Series("Schmert_Ult_Prebore").Enabled = True
			Chart2.Series("Schmert_Ult_Prebore").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Ult_Prebore").XValueMember = "Schmert_Ult_Prebore"
			Chart2.Series("Schmert_Ult_Prebore").YValueMembers = "Depth"
			Chart2.Series("Schmert_Ult_Prebore").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Ult_Prebore").BorderWidth = 1
			' Ultimate prebore takes the tip series' color, Green.
			Chart2.Series("Schmert_Ult_Prebore").Color = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Ult_Prebore").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Prebore").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Prebore").IsVisibleInLegend = True
			Chart2.Series("Schmert_Ult_Prebore").MarkerColor = Color.White
			Chart2.Series("Schmert_Ult_Prebore").MarkerSize = 7
			Chart2.Series("Schmert_Ult_Prebore").MarkerStyle = MarkerStyle.Diamond
			Chart2.Series("Schmert_Ult_Prebore").MarkerStep = 10
			Chart2.Series("Schmert_Ult_Prebore").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Ult_Prebore").MarkerBorderColor = Color.Black
			Chart2.Series("Schmert_Ult_Prebore").LegendText = "Schmert_Rult_Prebore"

			' Reads the _Design column, which holds the LongTermScour values.
			Chart2.Series.Add("Schmert_Tip_Design")
			Chart2.Series("Schmert_Tip_Design").Enabled = True
			Chart2.Series("Schmert_Tip_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Tip_Design").XValueMember = "Schmert_Tip_Design"
			Chart2.Series("Schmert_Tip_Design").YValueMembers = "Depth"
			Chart2.Series("Schmert_Tip_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Tip_Design").BorderWidth = 1
			Chart2.Series("Schmert_Tip_Design").Color = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Tip_Design").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Design").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Tip_Design").IsVisibleInLegend = True
			' Design markers filled with Green, the line color.
			Chart2.Series("Schmert_Tip_Design").MarkerColor = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Tip_Design").MarkerSize = 6
			Chart2.Series("Schmert_Tip_Design").MarkerStyle = MarkerStyle.Square
			Chart2.Series("Schmert_Tip_Design").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Tip_Design").MarkerStep = 5
			Chart2.Series("Schmert_Tip_Design").LegendText = "Schmert_Rtip_Design"

			Chart2.Series.Add("Schmert_Sleeve_Design")
			Chart2.Series("Schmert_Sleeve_Design").Enabled = True
			Chart2.Series("Schmert_Sleeve_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Sleeve_Design").XValueMember = "Schmert_Sleeve_Design"
			Chart2.Series("Schmert_Sleeve_Design").YValueMembers = "Depth"
			Chart2.Series("Schmert_Sleeve_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Sleeve_Design").BorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Design").Color = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Sleeve_Design").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Design").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Sleeve_Design").IsVisibleInLegend = True
			Chart2.Series("Schmert_Sleeve_Design").MarkerColor = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Sleeve_Design").MarkerSize = 6
			Chart2.Series("Schmert_Sleeve_Design").MarkerStyle = MarkerStyle.Circle
			Chart2.Series("Schmert_Sleeve_Design").MarkerBorderWidth = 1
			Chart2.Series("Schmert_Sleeve_Design").MarkerStep = 5
			Chart2.Series("Schmert_Sleeve_Design").LegendText = "Schmert_Rside_Design"

			Chart2.Series.Add("Schmert_Ult_Design")
			Chart2.Series("Schmert_Ult_Design").Enabled = True
			Chart2.Series("Schmert_Ult_Design").ChartType = SeriesChartType.Line
			Chart2.Series("Schmert_Ult_Design").XValueMember = "Schmert_Ult_Design"
			Chart2.Series("Schmert_Ult_Design").YValueMembers = "Depth"
			Chart2.Series("Schmert_Ult_Design").BorderDashStyle = ChartDashStyle.Solid
			Chart2.Series("Schmert_Ult_Design").BorderWidth = 1
			Chart2.Series("Schmert_Ult_Design").Color = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Ult_Design").XAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Design").YAxisType = AxisType.Primary
			Chart2.Series("Schmert_Ult_Design").IsVisibleInLegend = True
			Chart2.Series("Schmert_Ult_Design").MarkerColor = Chart2.Series("Schmert_Tip_Nobore").Color
			Chart2.Series("Schmert_Ult_Design").MarkerSize = 7
			Chart2.Series("Schmert_Ult_Design").MarkerStyle = MarkerStyle.Diamond
			' 2-pixel border on the ultimate design diamond.
			Chart2.Series("Schmert_Ult_Design").MarkerBorderWidth = 2
			Chart2.Series("Schmert_Ult_Design").MarkerStep = 5
			Chart2.Series("Schmert_Ult_Design").LegendText = "Schmert_Rult_Design"

			' The name was just added, so this Else branch always runs, as for Combined.
			If Chart2.Series.IsUniqueName("Schmert_Tip_Design") Then
			Else
				If YToggle = 1 Then    '  if relative depth toggle
					' Depth mode: Schmert's nine series keep Depth and get Depth tooltips.
					Chart2.Series("Schmert_Tip_Nobore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Tip_Nobore").ToolTip = "Schmert Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Nobore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Sleeve_Nobore").ToolTip = "Schmert Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Nobore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Ult_Nobore").ToolTip = "Schmert Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Schmert_Tip_Prebore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Tip_Prebore").ToolTip = "Schmert Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Prebore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Sleeve_Prebore").ToolTip = "Schmert Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Prebore").YValueMembers = "Depth"
					Chart2.Series("Schmert_Ult_Prebore").ToolTip = "Schmert Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"

					Chart2.Series("Schmert_Tip_Design").YValueMembers = "Depth"
					Chart2.Series("Schmert_Tip_Design").ToolTip = "Schmert Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Design").YValueMembers = "Depth"
					Chart2.Series("Schmert_Sleeve_Design").ToolTip = "Schmert Rside Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Design").YValueMembers = "Depth"
					Chart2.Series("Schmert_Ult_Design").ToolTip = "Schmert Rult Design = #VALX{N2}" & ControlChars.CrLf & "Depth = #VALY{N2}"
				ElseIf YToggle = -1 Then    '  next toggle option
					' Elevation mode rebinds Schmert's nine series to Elev. After this block,
					' every checked method is bound to the same Y column.
					Chart2.Series("Schmert_Tip_Nobore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Tip_Nobore").ToolTip = "Schmert Rtip Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Nobore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Sleeve_Nobore").ToolTip = "Schmert Rside Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Nobore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Ult_Nobore").ToolTip = "Schmert Rult Nobore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Schmert_Tip_Prebore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Tip_Prebore").ToolTip = "Schmert Rtip Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Prebore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Sleeve_Prebore").ToolTip = "Schmert Rside Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Prebore").YValueMembers = "Elev"
					Chart2.Series("Schmert_Ult_Prebore").ToolTip = "Schmert Rult Prebore = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"

					Chart2.Series("Schmert_Tip_Design").YValueMembers = "Elev"
					Chart2.Series("Schmert_Tip_Design").ToolTip = "Schmert Rtip Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Sleeve_Design").YValueMembers = "Elev"
					Chart2.Series("Schmert_Sleeve_Design").ToolTip = "Schmert Rside Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
					Chart2.Series("Schmert_Ult_Design").YValueMembers = "Elev"
					Chart2.Series("Schmert_Ult_Design").ToolTip = "Schmert Rult Design = #VALX{N2}" & ControlChars.CrLf & "Elev = #VALY{N2}"
				End If
			End If
		End If

		' ReDim without Preserve resets all four arrays to DT.Count zeros, and only element 0 is
		' filled below. Chart4 therefore receives DT.Count points per series: one at the level
		' with height 100, and the rest at (0, 0).
		ReDim fakewtdepth(DT.Count - 1)
		' DT.Count - 1 is the upper bound, so a DT.Count of 48 gives indices 0 to 47. Each depth
		' array is later paired element by element with fakebar, so all four are sized from the
		' same DT.Count.
		ReDim fakebrdepth(DT.Count - 1)
		ReDim fakegsdepth(DT.Count - 1)
		ReDim fakebar(DT.Count - 1)
		' Only -1 selects elevations here. Every other YToggle value, including 1 and unexpected
		' values, takes the depth branch, while the Y-axis code above changes nothing for values
		' other than 1 and -1.
		If YToggle = -1 Then
			' In elevation mode, element 0 of each array holds the raw project level, which
			' becomes the X position of that Chart4 bar.
			fakegsdepth(0) = ProjGroundSurfElev
			fakewtdepth(0) = ProjWaterTable
			fakebrdepth(0) = ProjChannelScourElev
			' 100 is the height of the single bar each Chart4 series shows.
			fakebar(0) = 100
			' The datum box shows ProjElevation itself. Assigning a number to Text converts it
			' with the current culture, so 100.5 shows as "100.5" under a period-decimal culture.
			TxtElevation.Text = ProjElevation
			' In elevation mode the boxes show the project levels as entered.
			TxtWaterTable.Text = ProjWaterTable
			' Ground surface and channel scour boxes show the levels as stored, not depths.
			TxtGroundElev.Text = ProjGroundSurfElev
			TxtChannelScourElev.Text = ProjChannelScourElev
			' Local scour appears only in this text box; this method draws no chart line for it.
			TxtLocalScour.Text = ProjLocalScour
			' Group and label captions switch with the mode, so the same boxes read as elevations
			' here and as depths in the other branch.
			GroupBox1.Text = "Elevations And Scour (ft.)"
			' The datum caption reads Elevation in this mode and Depth in the other. The same text
			' box serves both.
			LblElevation.Text = "Datum Elevation"
			LblWaterTable.Text = "Water Table Elevation "
			LblGroundSurf.Text = "Ground Surface Elevation "
			LblChannelScour.Text = "Channel Scour Elevation "
			LblLocalScour.Text = "Local Scour \ Casing Elevation "
		Else
			' Depths are measured down from the datum as ProjElevation minus the level. A datum of
			' 100 with ground at 92 gives 8 ft.
			fakegsdepth(0) = ProjElevation - ProjGroundSurfElev
			' Water table depth below the datum: a datum of 100 with water at 95 gives 5.
			fakewtdepth(0) = ProjElevation - ProjWaterTable
			' Channel scour depth below the datum: a datum of 100 with scour at 85 gives 15.
			fakebrdepth(0) = ProjElevation - ProjChannelScourElev
			' The bar height is 100 in both modes. Only the X position differs between the
			' branches.
			fakebar(0) = 100
			' The datum depth box shows the first depth increment DT(0), not 0.
			TxtElevation.Text = DT(0)
			' In depth mode each box shows depth below the datum, for example 100 - 95 = 5 for the
			' water table.
			TxtWaterTable.Text = (ProjElevation - ProjWaterTable)
			' Ground depth below the datum: 100 minus 92 gives 8.
			TxtGroundElev.Text = (ProjElevation - ProjGroundSurfElev)
			TxtChannelScourElev.Text = (ProjElevation - ProjChannelScourElev)
			' Local scour depth below the datum: 100 minus 70 gives 30. It is shown in the box
			' only.
			TxtLocalScour.Text = (ProjElevation - ProjLocalScour)
			' The captions switch with the mode, so the boxes read as depths here.
			GroupBox1.Text = "Relative Depths And Scour (ft.)"
			LblElevation.Text = "Datum Depth"
			LblWaterTable.Text = "Water Table Depth"
			LblGroundSurf.Text = "Ground Surface Depth"
			LblChannelScour.Text = "Channel Scour Depth"
			LblLocalScour.Text = "Local Scour\Casing Depth"
		End If

		' Cleared before the branch so both modes start from an empty series.
		Chart2.Series.Item("Scour").Points.Clear()
		If YToggle = -1 Then
			' In elevation mode the scour line sits at ProjChannelScourElev and spans the full X
			' range, from 0 to the largest no-bore ultimate plus 1.
			Chart2.Series.Item("Scour").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjChannelScourElev)
			Chart2.Series.Item("Scour").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjChannelScourElev)
			' The level is turned into text with the current culture's number format.
			Chart2.Series.Item("Scour").LegendText = "Channel Scour: " & ProjChannelScourElev & " (ft.)"
			' Chart5's Scour series is cleared inside each branch before its two points go in, so
			' the line is not drawn twice.
			Chart5.Series.Item("Scour").Points.Clear()
			' Chart5 has the axes swapped. The level goes on X and Chart2's capacity range on Y,
			' so the marker is a vertical line there. Chart2's X range must be final before this
			' point.
			Chart5.Series.Item("Scour").Points.AddXY(ProjChannelScourElev, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Scour").Points.AddXY(ProjChannelScourElev, Chart2.ChartAreas(0).AxisX.Maximum)
		Else
			' In depth mode the line sits at the scour depth below the datum, across the same X
			' range.
			Chart2.Series.Item("Scour").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjElevation - ProjChannelScourElev)
			Chart2.Series.Item("Scour").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjElevation - ProjChannelScourElev)
			' In depth mode the legend shows depth below the datum. A datum of 100 and a scour
			' elevation of 85 gives "Channel Scour: 15 (ft.)".
			Chart2.Series.Item("Scour").LegendText = "Channel Scour: " & ProjElevation - ProjChannelScourElev & " (ft.)"
			Chart5.Series.Item("Scour").Points.Clear()
			' Chart5's depth-mode line stands at X equal to the scour depth, for example 15, and
			' runs vertically through Chart2's capacity range.
			Chart5.Series.Item("Scour").Points.AddXY(ProjElevation - ProjChannelScourElev, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Scour").Points.AddXY(ProjElevation - ProjChannelScourElev, Chart2.ChartAreas(0).AxisX.Maximum)
		End If
		' Chart4 shows the scour level as a single bar at the first point.
		Chart4.Series("Scour").Points.DataBindXY(fakebrdepth, fakebar)

		' Cleared before either branch, so the water table line never keeps points from an earlier
		' mode.
		Chart2.Series.Item("Water Table").Points.Clear()
		If YToggle = -1 Then
			' In elevation mode the water table is drawn at its own elevation across the full X
			' range.
			Chart2.Series.Item("Water Table").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjWaterTable)
			Chart2.Series.Item("Water Table").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjWaterTable)
			' Example: a ProjWaterTable of 95.5 gives the legend "Water Table: 95.5 (ft.)".
			Chart2.Series.Item("Water Table").LegendText = "Water Table: " & ProjWaterTable & " (ft.)"
			Chart5.Series.Item("Water Table").Points.Clear()
			' Chart5 takes the water table elevation on X and Chart2's capacity range on Y, so it
			' draws a vertical line.
			Chart5.Series.Item("Water Table").Points.AddXY(ProjWaterTable, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Water Table").Points.AddXY(ProjWaterTable, Chart2.ChartAreas(0).AxisX.Maximum)
		Else
			' In depth mode the water table line sits at the depth below the datum across the full
			' X range.
			Chart2.Series.Item("Water Table").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjElevation - ProjWaterTable)
			Chart2.Series.Item("Water Table").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjElevation - ProjWaterTable)
			' In depth mode the legend shows depth below the datum. A datum of 100 and a water
			' table at 95 gives "Water Table: 5 (ft.)".
			Chart2.Series.Item("Water Table").LegendText = "Water Table: " & ProjElevation - ProjWaterTable & " (ft.)"
			Chart5.Series.Item("Water Table").Points.Clear()
			' Chart5's depth-mode water table stands at that same depth on its X axis.
			Chart5.Series.Item("Water Table").Points.AddXY(ProjElevation - ProjWaterTable, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Water Table").Points.AddXY(ProjElevation - ProjWaterTable, Chart2.ChartAreas(0).AxisX.Maximum)
		End If
		' Chart4 shows the water table as a single bar at the first point.
		Chart4.Series("Water Table").Points.DataBindXY(fakewtdepth, fakebar)

		' Cleared before either branch, as for the water table.
		Chart2.Series.Item("Ground Surface").Points.Clear()
		If YToggle = -1 Then
			' In elevation mode the ground surface is drawn at its own elevation across the full X
			' range.
			Chart2.Series.Item("Ground Surface").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjGroundSurfElev)
			Chart2.Series.Item("Ground Surface").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjGroundSurfElev)
			' Example: a ProjGroundSurfElev of 92 gives "Ground Surface: 92 (ft.)".
			Chart2.Series.Item("Ground Surface").LegendText = "Ground Surface: " & ProjGroundSurfElev & " (ft.)"
			Chart5.Series.Item("Ground Surface").Points.Clear()
			' Chart5 gets a vertical ground-surface line at the elevation, spanning Chart2's
			' capacity range.
			Chart5.Series.Item("Ground Surface").Points.AddXY(ProjGroundSurfElev, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Ground Surface").Points.AddXY(ProjGroundSurfElev, Chart2.ChartAreas(0).AxisX.Maximum)
		Else
			' In depth mode the ground surface is drawn at its depth below the datum, for example
			' 100 - 92 = 8 ft.
			Chart2.Series.Item("Ground Surface").Points.AddXY(Chart2.ChartAreas(0).AxisX.Minimum, ProjElevation - ProjGroundSurfElev)
			Chart2.Series.Item("Ground Surface").Points.AddXY(Chart2.ChartAreas(0).AxisX.Maximum, ProjElevation - ProjGroundSurfElev)
			Chart2.Series.Item("Ground Surface").LegendText = "Ground Surface: " & ProjElevation - ProjGroundSurfElev & " (ft.)"
			Chart5.Series.Item("Ground Surface").Points.Clear()
			' Chart5's depth-mode ground line stands at the ground depth below the datum, for
			' example 8.
			Chart5.Series.Item("Ground Surface").Points.AddXY(ProjElevation - ProjGroundSurfElev, Chart2.ChartAreas(0).AxisX.Minimum)
			Chart5.Series.Item("Ground Surface").Points.AddXY(ProjElevation - ProjGroundSurfElev, Chart2.ChartAreas(0).AxisX.Maximum)
		End If
		' Chart4 shows the ground surface as a single bar at the first point.
		Chart4.Series("Ground Surface").Points.DataBindXY(fakegsdepth, fakebar)

		' sfx holds the name fragment to keep visible. Cases 2 and 4 write their fragments inline
		' and leave it empty.
		Dim sfx As String = ""
		' SelectedIndex is an Integer compared with string cases, and VB converts the strings to
		' numbers for the comparison. With no selection (-1), no case runs, and every method
		' series keeps the enabled state it was added with.
		Select Case cmbxGraphing.SelectedIndex
			' Index 0 keeps only the ultimate design curves, at most one per checked method.
			Case "0"
				sfx = "Ult_Design"
				' The loop starts at 10, so the fixed series are never switched and only
				' per-method series are affected. Matching is a case-sensitive substring test on
				' the series Name, not on LegendText. Any later series whose name contains the
				' suffix is switched with them.
				For y As Integer = 10 To Chart2.Series.Count - 1
					' Name is already a String, so ToString returns it unchanged. The test is
					' whether the fragment appears anywhere in the name.
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						' Enabled is set both ways in each pass, so the visibility left by the
						' previous filter does not carry over.
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Only prebore ultimate curves stay on.
			Case "1"
				' Index 1 keeps only series whose names contain "Ult_Prebore", one per checked
				' method.
				sfx = "Ult_Prebore"
				For y As Integer = 10 To Chart2.Series.Count - 1
					' Same substring test as case 0, with the Ult_Prebore fragment.
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Only no-bore ultimate curves stay on; the suffix is written inline instead of
			' through sfx.
			Case "2"
				' Index 2 walks the same per-method range as the other cases.
				For y As Integer = 10 To Chart2.Series.Count - 1
					If Chart2.Series(y).Name.ToString.Contains("Ult_Nobore") Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Index 3 has the broadest ultimate filter. With all eight methods checked, 24 of the
			' 72 method series stay on.
			Case "3"
				' "Ult" matches Ult_Nobore, Ult_Prebore and Ult_Design. All ultimate curves show,
				' and every tip and side curve is hidden.
				sfx = "Ult"
				' Starts at 10, so the fixed series keep whatever Enabled state was set for them
				' above.
				For y As Integer = 10 To Chart2.Series.Count - 1
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Index 4 keeps tip and side curves and hides every ultimate.
			Case "4"
				For y As Integer = 10 To Chart2.Series.Count - 1
					' Tip and side curves of all three cases show, and the ultimate curves are
					' hidden. Side series are named Sleeve even though their legend says Rside,
					' and the test reads the name.
					If Chart2.Series(y).Name.ToString.Contains("Tip") Or Chart2.Series(y).Name.ToString.Contains("Sleeve") Then
						' With all eight methods checked, 48 series stay on here: two components
						' times three cases times eight methods.
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Index 5 keeps the design case. Its names all end in _Design, so no other series
			' matches.
			Case "5"
				' All three design curves of each method show: tip, side and ultimate.
				sfx = "Design"
				For y As Integer = 10 To Chart2.Series.Count - 1
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Index 6 keeps the prebore case, three series per method.
			Case "6"
				' All three prebore curves of each method show.
				sfx = "Prebore"
				For y As Integer = 10 To Chart2.Series.Count - 1
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
			' Index 7 keeps the no-bore case, three series per method.
			Case "7"
				' All three no-bore curves of each method show.
				sfx = "Nobore"
				' "Nobore" is matched case-sensitively. A series named with "NoBore" would be
				' hidden here.
				For y As Integer = 10 To Chart2.Series.Count - 1
					If Chart2.Series(y).Name.ToString.Contains(sfx) Then
						Chart2.Series(y).Enabled = True
					Else
						Chart2.Series(y).Enabled = False
					End If
				Next
		End Select

		' Chart2's right-click menu keeps Zoom Out and lists the curves just plotted under Methods,
		' checked while shown. ChartContext_ItemClicked hides or shows the one clicked.
		Dim methods As New ToolStripMenuItem("Methods") With {.Name = "Methods"}
		' Only series from index 10 on are listed, so the fixed series never appear under Methods.
		' With all eight methods checked and filter 3, the submenu gets 24 entries.
		For y As Integer = 10 To Chart2.Series.Count - 1
			' The menu text is the series name, not the legend text. ChartContext_ItemClicked
			' therefore gets a name it can look up in Chart2.Series.
			If Chart2.Series(y).Enabled Then methods.DropDownItems.Add(New ToolStripMenuItem(Chart2.Series(y).Name) With {.Checked = True, .CheckOnClick = True})
		Next
		' The handler is attached to the new Methods item created on this call. Each call builds a
		' fresh item and wires it again.
		AddHandler methods.DropDownItemClicked, AddressOf ChartContext_ItemClicked
		' Removes the item whose Name is "Methods", the one from the previous call, before the new
		' one goes in, so the menu holds at most one. On the first call nothing matches and
		' nothing is removed. Chart2 must already have a ContextMenuStrip.
		Chart2.ContextMenuStrip.Items.RemoveByKey("Methods")
		' Added at the end of the menu, after the items that are kept, such as Zoom Out.
		Chart2.ContextMenuStrip.Items.Add(methods)

		' The toggle button appears only after the first plot.
		btnToggle.Visible = True
	End Sub

End Class
