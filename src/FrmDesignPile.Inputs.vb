' Handles the pile design form's input events and soil charts. It switches the charts between
' elevation and depth-from-zero, checks typed resistance factor, factored load and cutoff values,
' and turns shape and size choices into a diameter. YToggle is shared state: 1 means depth and -1
' means elevation, and PlotData, PlotData_Legend and PlotSoilChart all read it, so it must change
' before they run. Picking a shape rebuilds the size list, which fires the size handler that sets
' SizeChoice and Diam. The shape, size and number-box handlers each rerun CalculateMethods once
' Chart2 is showing. PlotSoilChart copies Chart2's Y axis range onto Chart4 and Chart5 so all
' charts line up.
Imports System.Windows.Forms.DataVisualization.Charting
Imports PointF = System.Drawing.PointF
Imports Rectangle = System.Drawing.Rectangle

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    Private Sub btnToggle_Click(sender As Object, e As EventArgs) Handles btnToggle.Click
        ' Multiplying by -1 flips between 1 (depth from zero) and -1 (elevation). The flip must
        ' come before the plotting calls below, since each of them reads YToggle to choose D or
        ' Elev.
        YToggle = -1 * YToggle
        ' The note is hidden first and shown again below only in the cases that need it, so
        ' elevation mode ends with no stale message.
        lblDepth_DesignPanel.Visible = False
        PlotData()
        PlotData_Legend()
        PlotSoilChart()
        ' In depth mode, Chart2's Y axis custom labels are cleared first, so repeated toggles do
        ' not pile up labels. One label spanning -1 to 1 around zero is then added with
        ' transparent text, so it takes space on row 1 without showing.
        If YToggle = 1 Then
            Chart2.ChartAreas(0).AxisY.CustomLabels.Clear()
            Dim custom As CustomLabel
            custom = New CustomLabel()
            custom.FromPosition = -1
            custom.ToPosition = 1
            custom.Text = "0"
            custom.RowIndex = 1
            custom.ForeColor = Color.Transparent
            Chart2.ChartAreas(0).AxisY.CustomLabels.Add(custom)
        End If
        ' While the design panel is open, only the note and the design method view change; the
        ' step 1-4 inputs handled further down are left as they are.
        If PanelDesign.Visible Then
            If YToggle = 1 Then
                lblDepth_DesignPanel.Visible = True
                lblDepth_DesignPanel.Text = "Chart lines were all converted to display relative to depth starting at zero, however step 6 and step 7 parameters remain calculated based on the datum."
            End If
            ' SelectedIndex -1 means no design method is chosen yet, so there is no method view to
            ' rebuild.
            If cmbxDesign.SelectedIndex > -1 Then
                Method_Change_PanelDesign()
            End If
        End If
        ' Outside the design panel, depth mode locks the site, scour, pile and graphing inputs and
        ' hides Switch and Batch, and elevation mode unlocks them again. Inputs can therefore only
        ' be edited against datum elevations.
        If PanelDesign.Visible = False Then
            If YToggle = 1 Then
                TxtElevation.Enabled = False
                TxtWaterTable.Enabled = False
                TxtGroundElev.Enabled = False
                TxtChannelScourElev.Enabled = False
                TxtLocalScour.Enabled = False
                cmbPileType.Enabled = False
                cmbPileShape.Enabled = False
                cmbPileSize.Enabled = False
                NumericUpDown1.Enabled = False
                ' Only controls placed directly on the form are visited; check boxes inside panels
                ' or group boxes are not children of Me.Controls and keep their state.
                For Each c As Control In Me.Controls
                    If TypeOf c Is CheckBox Then
                        c.Enabled = False
                    End If
                Next
                cmbxGraphing.Enabled = False
                LinkLabel2.Enabled = False
                cmdPileDesign.Enabled = False
                btnSwitch.Visible = False
                btnBatch.Visible = False
                lblDepth_DesignPanel.Visible = True
                lblDepth_DesignPanel.Text = "Chart lines and axes were converted to display relative to depth starting at zero. Steps 1 - 4, Pile Design Parameters and Batch will be disabled when graph is set to depth display mode."
            ElseIf YToggle = -1 Then
                TxtElevation.Enabled = True
                TxtWaterTable.Enabled = True
                TxtGroundElev.Enabled = True
                TxtChannelScourElev.Enabled = True
                TxtLocalScour.Enabled = True
                cmbPileType.Enabled = True
                cmbPileShape.Enabled = True
                cmbPileSize.Enabled = True
                NumericUpDown1.Enabled = True
                For Each c As Control In Me.Controls
                    If TypeOf c Is CheckBox Then
                        c.Enabled = True
                    End If
                Next
                cmbxGraphing.Enabled = True
                LinkLabel2.Enabled = True
                cmdPileDesign.Enabled = True
                btnSwitch.Visible = True
                btnBatch.Visible = True
                lblDepth_DesignPanel.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing and disposing the form and then calling Application.Exit ends the whole application,
    ''' not just this window.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
        Me.Dispose()
        Application.Exit()
    End Sub

    Private Sub TxtResistance_TextChanged(sender As Object, e As EventArgs) Handles TxtResistance.TextChanged
        ' skipevent lets other code set the text without this check running.
        If skipevent = True Then
            Exit Sub
        Else
            ' One character is checked at once: only ".", "0" or "1" can begin a factor in the
            ' range above zero up to 1, so typing "2" first is rejected and cleared.
            If TxtResistance.Text.Length = 1 Then
                If TxtResistance.Text = "." Then
                    Exit Sub
                ElseIf TxtResistance.Text = "0" Then
                    Exit Sub
                ElseIf TxtResistance.Text = "1" Then
                    Exit Sub
                Else
                    MsgBox(" Resistance Factor first character must be a zero, decimal point or 1. ", MsgBoxStyle.Critical, " Data Entry Message")
                    TxtResistance.Clear()
                    Exit Sub
                End If
            End If
            ' Splitting on "." leaves the digits after the point in a(1). For example, "0.855"
            ' gives "855", which has three digits and is rejected.
            If TxtResistance.Text.Length > 1 Then
                Dim a As Array
                a = TxtResistance.Text.Split(".")
                ' With a point, range checking waits until at least one digit follows it. "0." can
                ' still be typed, "0.85" passes, and "1.5" is cleared.
                If a.Length > 1 Then
                    If a(1).Length > 2 Then
                        MsgBox(" Resistance Factor can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtResistance.Clear()
                        Exit Sub
                    ElseIf a(1).Length >= 1 Then
                        ' AndAlso keeps CSng from being called on text that IsNumeric rejects.
                        ' With the point and a digit present, "0.85" is in range and stays, while
                        ' "1.5" falls outside and is cleared.
                        If IsNumeric(TxtResistance.Text) AndAlso (CSng(TxtResistance.Text) > 0.0 And CSng(TxtResistance.Text) <= 1.0) Then
                            Exit Sub
                        Else
                            MsgBox(" Resistance Factor must be greater than zero and less than or equal to 1. ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtResistance.Clear()
                            Exit Sub
                        End If
                    End If
                ElseIf IsNumeric(TxtResistance.Text) AndAlso CSng(TxtResistance.Text) > 1.0 Then
                    ' Reached only for text without a point, such as "10", which is numeric and
                    ' above 1 and so is cleared.
                    MsgBox(" Resistance Factor must be greater than zero and less than or equal to 1. ", MsgBoxStyle.Critical, " Data Entry Message")
                    TxtResistance.Clear()
                    Exit Sub
                End If
            End If
        End If
    End Sub

    Private Sub TxtFactoredLoad_TextChanged(sender As Object, e As EventArgs) Handles TxtFactoredLoad.TextChanged
        ' The value must stay numeric after every keystroke; any text IsNumeric rejects is cleared
        ' in the Else branch.
        If IsNumeric(TxtFactoredLoad.Text) Then
            If TxtFactoredLoad.Text.Length > 0 Then
                Dim a As Array
                a = TxtFactoredLoad.Text.Split(".")
                If a.Length > 1 Then
                    If a(1).Length > 2 Then
                        MsgBox(" Factored Load can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtFactoredLoad.Clear()
                        Exit Sub
                    End If
                End If
                ' At most two decimals pass the check above, so the largest value accepted by this
                ' bound is 999.99; 1000 exceeds 999.999 and is cleared.
                If CSng(TxtFactoredLoad.Text) > 999.999 Then
                    MsgBox(" Factored Load can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                    TxtFactoredLoad.Clear()
                    Exit Sub
                End If
                If CSng(TxtFactoredLoad.Text) < 0.0 Then
                    MsgBox(" Factored Load can not be less than 0. ", MsgBoxStyle.Critical, " Data Entry Message")
                    TxtFactoredLoad.Clear()
                    Exit Sub
                End If
            End If
            ' Pile load is the factored load divided by the resistance factor; for example, 100 /
            ' 0.8 gives 125. The division is skipped while the factor is blank, non-numeric or
            ' zero. The Single result is turned into text when assigned.
            If IsNumeric(TxtResistance.Text) AndAlso CSng(TxtResistance.Text) <> 0 Then
                TxtPileLoad.Text = CSng(TxtFactoredLoad.Text) / CSng(TxtResistance.Text)
            End If
        Else
            TxtFactoredLoad.Clear()
        End If
    End Sub

    Private Sub cmbPileSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPileSize.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Maps the size index to SizeChoice for the current shape. Shape 0 offers 14, 16, 18, 24, 30
    ''' and 36, with User Defined at index 6. Shape 1 offers 36 and 54, with User Defined at index
    ''' 2. User Defined only shows the number box; the size then comes from NumericUpDown1_Leave.
    ''' </summary>
    Public Sub cmbPileSize_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbPileSize.SelectedValueChanged
        lblUserDefined.Visible = False
        NumericUpDown1.Visible = False
        ' Changing Value here can raise NumericUpDown1's ValueChanged, so NumericUpDown1_Leave may
        ' run during this handler.
        NumericUpDown1.Value = 0
        Panel3.Visible = False
        Select Case cmbPileShape.SelectedIndex
            Case 0
                Select Case cmbPileSize.SelectedIndex
                    Case 0
                        SizeChoice = 14
                    Case 1
                        SizeChoice = 16
                    Case 2
                        SizeChoice = 18
                    Case 3
                        SizeChoice = 24
                    Case 4
                        SizeChoice = 30
                    Case 5
                        SizeChoice = 36
                    Case 6
                        lblUserDefined.Visible = True
                        NumericUpDown1.Visible = True
                        Panel3.Visible = True
                End Select
            Case 1
                Select Case cmbPileSize.SelectedIndex
                    Case 0
                        SizeChoice = 36
                    Case 1
                        SizeChoice = 54
                    Case 2
                        lblUserDefined.Visible = True
                        NumericUpDown1.Visible = True
                        Panel3.Visible = True
                End Select
        End Select
        ' Diam is the size divided by 12, converted with 0.3048 when Units is not 1. For example,
        ' 18 gives 1.5, or 1.5 × 0.3048 = 0.4572.
        If Units = 1 Then
            Diam = (SizeChoice / 12.0)
        Else
            Diam = (SizeChoice / 12.0) * 0.3048
        End If
        ' Recalculation only runs once results are already charted, and not for a size of 0
        ' (User Defined before a size is typed), which has no capacity to plot.
        If Chart2.Visible = True And SizeChoice > 0 Then
            CalculateMethods()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves value changes, entering and leaving the box.
    ''' </summary>
    Public Sub NumericUpDown1_Leave(sender As Object, e As EventArgs) Handles _
    NumericUpDown1.ValueChanged, NumericUpDown1.Enter, NumericUpDown1.Leave
        ' Mono moves a typed number into Value only on Return. A shown number that differs from the
        ' size already taken is put into Value here, as .NET does on leaving the box, and its
        ' ValueChanged takes it.
        If NumericUpDown1.Value = SizeChoice And Val(NumericUpDown1.Text) <> SizeChoice Then
            ' The typed number is clamped to the box's Minimum and Maximum before it is stored.
            ' Setting Value raises ValueChanged, and that second pass, with Value no longer equal
            ' to SizeChoice, records the size. For example, with SizeChoice 20 and "24" typed, the
            ' first pass sets Value to 24 and the second pass stores 24.
            NumericUpDown1.Value = Math.Max(NumericUpDown1.Minimum, Math.Min(NumericUpDown1.Maximum, CDec(Val(NumericUpDown1.Text))))
            Exit Sub
        End If
        ' The Decimal Value becomes SizeChoice, and Diam below uses the same formula as the size
        ' list, so a size of 24 gives Diam 2.0 or 0.6096.
        SizeChoice = NumericUpDown1.Value
        If Units = 1 Then Diam = SizeChoice / 12.0 Else Diam = SizeChoice / 12.0 * 0.3048
        If Chart2.Visible = True And SizeChoice > 0 Then
            CalculateMethods()
        End If
    End Sub

    Private Sub cmbPileShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPileShape.SelectedIndexChanged
        ' Clearing the items also drops the selection, so selecting the first size below counts as
        ' a change and raises cmbPileSize_SelectedValueChanged, which sets SizeChoice and Diam for
        ' the new shape.
        cmbPileSize.Items.Clear()
        lblUserDefined.Visible = False
        NumericUpDown1.Visible = False
        If cmbPileShape.SelectedIndex = 0 Then
            cmbPileSize.Items.Add("14")
            cmbPileSize.Items.Add("16")
            cmbPileSize.Items.Add("18")
            cmbPileSize.Items.Add("24")
            cmbPileSize.Items.Add("30")
            cmbPileSize.Items.Add("36")
            cmbPileSize.Items.Add("User Defined")
            cmbPileSize.SelectedItem = "14"
        End If
        If cmbPileShape.SelectedIndex = 1 Then
            cmbPileSize.Items.Add("36")
            cmbPileSize.Items.Add("54")
            cmbPileSize.Items.Add("User Defined")
            cmbPileSize.SelectedItem = "36"
        End If
        ' PileShape is stored after the size handler has run. The CalculateMethods call below then
        ' sees both the new size and the new shape.
        PileShape = cmbPileShape.SelectedIndex
        If Chart2.Visible = True Then
            CalculateMethods()
        End If
    End Sub

    Private Sub TxtPileCutoff_TextChanged(sender As Object, e As EventArgs) Handles TxtPileCutoff.TextChanged
        ' Checking starts only at two characters, so a lone first character such as "-" or "." is
        ' left for the user to continue.
        If TxtPileCutoff.Text.Length > 1 Then
            If IsNumeric(TxtPileCutoff.Text) Then
                If TxtPileCutoff.Text.Length > 0 Then
                    Dim a As Array
                    a = TxtPileCutoff.Text.Split(".")
                    If a.Length > 1 Then
                        If a(1).Length > 2 Then
                            MsgBox(" Pile Cutoff can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtPileCutoff.Clear()
                            Exit Sub
                        End If
                    End If
                    ' Only an upper bound is checked for the cutoff, and a value above it is
                    ' cleared.
                    If CSng(TxtPileCutoff.Text) > 999.999 Then
                        MsgBox(" Pile Cutoff can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtPileCutoff.Clear()
                    End If
                End If
            Else
                TxtPileCutoff.Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' SoilClass 1 shows the Zhang panel, with Chart4 holding sand, silt and clay percentages.
    ''' SoilClass 2 shows the Robertson panel, with Chart5, three boxes and nine legend lines. Any
    ''' other SoilClass leaves panel visibility untouched, but both charts are still rebound.
    ''' </summary>
    Sub PlotSoilChart()

        If SoilClass = 1 Then
            ' Both panels are moved to the same location, so whichever one is visible occupies
            ' that spot.
            PanelZhang.Location = New Point(810, 108)
            PanelZhang.Visible = True
            Chart4.Visible = True
            LblZhang.Visible = True
            LblSilt.Visible = True
            LblSand.Visible = True
            LblClay.Visible = True
            txtZhang.Visible = True
            PanelRobertson.Visible = False
            Chart5.Visible = False
            Box1.Visible = False
            Box2.Visible = False
            Box3.Visible = False
            Line1.Visible = False
            Line2.Visible = False
            Line3.Visible = False
            Line4.Visible = False
            Line5.Visible = False
            Line6.Visible = False
            Line7.Visible = False
            Line8.Visible = False
            Line9.Visible = False
        ElseIf SoilClass = 2 Then
            PanelRobertson.Location = New Point(810, 108)
            PanelRobertson.Visible = True
            Chart5.Visible = True
            Box1.Visible = True
            Box2.Visible = True
            Box3.Visible = True
            Line1.Visible = True
            Line2.Visible = True
            Line3.Visible = True
            Line4.Visible = True
            Line5.Visible = True
            Line6.Visible = True
            Line7.Visible = True
            Line8.Visible = True
            Line9.Visible = True

            PanelZhang.Visible = False
            Chart4.Visible = False
            LblZhang.Visible = False
            LblSilt.Visible = False
            LblSand.Visible = False
            LblClay.Visible = False
            txtZhang.Visible = False
        End If

        ' The nine legend colours match, in order, the colours Chart5_Customize gives soil type
        ' codes 1 to 9.
        Line1.BackColor = Color.Black
        Line2.BackColor = Color.Sienna
        Line3.BackColor = Color.FromArgb(32, 64, 96)
        Line4.BackColor = Color.FromArgb(0, 128, 128)
        Line5.BackColor = Color.DarkSeaGreen
        Line6.BackColor = Color.FromArgb(210, 166, 121)
        Line7.BackColor = Color.DarkOrange
        Line8.BackColor = Color.Blue
        Line9.BackColor = Color.Yellow


        ' Depth mode binds the percentages against D on a reversed X axis starting at zero.
        ' Chart2's scale is recalculated first so its Y axis Maximum and Interval hold computed
        ' values before they are read.
        If YToggle = 1 Then
            Chart4.Series("Sand").Points.DataBindXY(D, gp_sm)
            Chart4.Series("Silt").Points.DataBindXY(D, sc_ml)
            Chart4.Series("Clay").Points.DataBindXY(D, cl_ch)
            Chart4.ChartAreas(0).AxisX.Minimum = 0
            Chart2.ChartAreas(0).RecalculateAxesScale()
            Chart4.ChartAreas(0).AxisX.Maximum = Chart2.ChartAreas(0).AxisY.Maximum
            Chart4.ChartAreas(0).AxisX.Interval = Chart2.ChartAreas(0).AxisY.Interval
            Chart4.Series("Sand").ToolTip = "Sand = #VALY{N2}" + vbCrLf + "Depth = #VALX{N2}"
            Chart4.Series("Silt").ToolTip = "Silt = #VALY{N2}" + vbCrLf + "Depth = #VALX{N2}"
            Chart4.Series("Clay").ToolTip = "Clay = #VALY{N2}" + vbCrLf + "Depth = #VALX{N2}"
            Chart4.ChartAreas(0).AxisX.IsReversed = True
            Chart4.ChartAreas(0).AxisX.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart4.Series("Sand").Points.DataBindXY(Elev, gp_sm)
            Chart4.Series("Silt").Points.DataBindXY(Elev, sc_ml)
            Chart4.Series("Clay").Points.DataBindXY(Elev, cl_ch)
            ' Format "#" shows elevation labels as whole numbers, matching the rounded minimum and
            ' maximum.
            Chart4.ChartAreas(0).AxisX.LabelStyle.Format = "#"
            Chart4.ChartAreas(0).AxisX.Minimum = Math.Round(Elev.Min, 0)
            Chart4.ChartAreas(0).AxisX.Maximum = Math.Round(Elev.Max, 0)
            Chart4.Series("Sand").ToolTip = "Sand = #VALY{N2}" + vbCrLf + "Elev = #VALX{N2}"
            Chart4.Series("Silt").ToolTip = "Silt = #VALY{N2}" + vbCrLf + "Elev = #VALX{N2}"
            Chart4.Series("Clay").ToolTip = "Clay = #VALY{N2}" + vbCrLf + "Elev = #VALX{N2}"
            Chart4.ChartAreas(0).AxisX.IsReversed = False
            Chart4.ChartAreas(0).AxisX.IsStartedFromZero = False
        End If

        ' Whichever branch ran, the X range and interval end up equal to Chart2's Y axis, so the
        ' soil chart lines up with the main chart in both modes.
        Chart4.ChartAreas(0).AxisX.Maximum = Chart2.ChartAreas(0).AxisY.Maximum
        Chart4.ChartAreas(0).AxisX.Minimum = Chart2.ChartAreas(0).AxisY.Minimum
        Chart4.ChartAreas(0).AxisX.Interval = Chart2.ChartAreas(0).AxisY.Interval
        ' The percentage axis tops out at 100, with gridlines every 20.
        Chart4.ChartAreas(0).AxisY.Maximum = 100
        Chart4.ChartAreas(0).AxisY.Interval = 20
        Chart4.ChartAreas(0).AxisY.Title = "% Soil Types"

        ' Chart5 follows the same pattern as Chart4, plotting the Robertson2010 type codes against
        ' D or Elev.
        If YToggle = 1 Then
            Chart5.Series("Soil").Points.DataBindXY(D, Robertson2010)
            Chart5.ChartAreas(0).AxisX.LabelStyle.Format = "#.#"
            Chart5.ChartAreas(0).AxisX.Minimum = 0
            Chart2.ChartAreas(0).RecalculateAxesScale()
            Chart5.ChartAreas(0).AxisX.Maximum = Chart2.ChartAreas(0).AxisY.Maximum
            Chart5.ChartAreas(0).AxisX.Interval = Chart2.ChartAreas(0).AxisY.Interval
            Chart5.Series("Soil").ToolTip = "Type = #VALY{N2}" + vbCrLf + "Depth = #VALX{N2}"
            Chart5.ChartAreas(0).AxisX.IsReversed = True
            Chart5.ChartAreas(0).AxisX.IsStartedFromZero = True
        ElseIf YToggle = -1 Then
            Chart5.Series("Soil").Points.DataBindXY(Elev, Robertson2010)
            Chart5.ChartAreas(0).AxisX.LabelStyle.Format = "#"
            Chart5.ChartAreas(0).AxisX.Minimum = Math.Round(Elev.Min, 0)
            Chart5.ChartAreas(0).AxisX.Maximum = Math.Round(Elev.Max, 0)
            Chart5.ChartAreas(0).AxisX.Interval = Chart2.ChartAreas(0).AxisY.Interval
            Chart5.Series("Soil").ToolTip = "Type = #VALY{N2}" + vbCrLf + "Elev = #VALX{N2}"
            Chart5.ChartAreas(0).AxisX.IsReversed = False
            Chart5.ChartAreas(0).AxisX.IsStartedFromZero = False
        End If

        Chart5.ChartAreas(0).AxisX.Maximum = Chart2.ChartAreas(0).AxisY.Maximum
        Chart5.ChartAreas(0).AxisX.Minimum = Chart2.ChartAreas(0).AxisY.Minimum
        Chart5.ChartAreas(0).AxisX.Interval = Chart2.ChartAreas(0).AxisY.Interval
        ' A step of 1 up to 9 gives one axis division for each soil type code.
        Chart5.ChartAreas(0).AxisY.Interval = 1
        Chart5.ChartAreas(0).AxisY.Maximum = 9
        Chart5.ChartAreas(0).AxisY.LabelStyle.Format = "#.#"
        Chart5.ChartAreas(0).AxisY.Title = "Soil Types - Robertson 2010"
    End Sub

    ''' <summary>
    ''' Runs before Chart5 draws and colours each point of the first series by its type code 1 to 9.
    ''' Values outside 1 to 9, or not whole, keep the series colour.
    ''' </summary>
    Private Sub Chart5_Customize(sender As Object, e As EventArgs) Handles Chart5.Customize
        For Each dp As DataPoint In Chart5.Series(0).Points
            If dp.YValues(0) = 1 Then
                dp.Color = Color.Black
            ElseIf dp.YValues(0) = 2 Then
                dp.Color = Color.Sienna
            ElseIf dp.YValues(0) = 3 Then
                dp.Color = Color.FromArgb(32, 64, 96)
            ElseIf dp.YValues(0) = 4 Then
                dp.Color = Color.FromArgb(0, 128, 128)
            ElseIf dp.YValues(0) = 5 Then
                dp.Color = Color.DarkSeaGreen
            ElseIf dp.YValues(0) = 6 Then
                dp.Color = Color.FromArgb(210, 166, 121)
            ElseIf dp.YValues(0) = 7 Then
                dp.Color = Color.DarkOrange
            ElseIf dp.YValues(0) = 8 Then
                dp.Color = Color.Blue
            ElseIf dp.YValues(0) = 9 Then
                dp.Color = Color.Yellow
            End If
        Next
        ' The border colours of the ground surface, water table and scour series are set on every
        ' redraw.
        Chart5.Series("Ground Surface").BorderColor = Color.Black
        Chart5.Series("Water Table").BorderColor = Color.Blue
        Chart5.Series("Scour").BorderColor = Color.Brown
    End Sub

    Private Sub cmdPileDesign_Click(sender As Object, e As EventArgs) Handles cmdPileDesign.Click
        ' CallFromBatch set to False marks this run as started from the button rather than from a
        ' batch.
        CallFromBatch = False
        CalculateMethods()
    End Sub

End Class
