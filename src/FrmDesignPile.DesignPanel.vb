' Handles the pile design panel of the form: it validates the cutoff and groundwater entries,
' enables the design button from the method checkboxes, filters Chart2 to the chosen design
' method, and switches between the capacity view and the design panel. The graph flag is set just
' before each UpdateFields call (1 for required length, 2 for load) and reset or left afterward by
' the caller. The skipevent flag lets Clear_Design_Panel empty fields without the groundwater
' handler validating them or calling UpdateFields. The expected order is btnSwitch_Click filling
' cmbxDesign, then a selection running Method_Change_PanelDesign, then the graph buttons.
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Linq

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Non-numeric text, including the empty text left by Clear, just clears the box again. The
    ''' range checks run only when TxtPileCutoff has text, because the depth limit is built from it.
    ''' </summary>
    Private Sub TxtCutoff_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCutoff.TextChanged
        If IsNumeric(TxtCutoff.Text) Then
            If TxtPileCutoff.Text.Length > 0 Then
                ' "12.345" splits into "12" and "345"; the second part has 3 characters, so the
                ' entry is rejected and cleared.
                Dim AfterCutoff As Array = TxtCutoff.Text.Split(".")
                If AfterCutoff.Length > 1 Then
                    If CStr(AfterCutoff(1)).Length > 2 Then
                        MsgBox(" Pile Length from Cutoff can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtCutoff.Clear()
                        Exit Sub
                    End If

                End If

                ' The bound is 999.999, so 999.99 passes but 1000 is rejected.
                If CSng(TxtCutoff.Text) > 999.999 Then
                    MsgBox(" Pile Length Cutoff can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                    TxtCutoff.Clear()
                Else
                    ' The limit is the last row's Depth minus ProjElevation plus the pile cutoff;
                    ' with Depth 80, ProjElevation 10 and cutoff 5 it is 75. The test is strict,
                    ' so 74.99 is accepted by the empty branch and 75 itself is rejected.
                    If CSng(TxtCutoff.Text) < CSng(dat.Rows(dat.Rows.Count - 1).Item("Depth")) - ProjElevation + CSng(TxtPileCutoff.Text) Then
                    Else
                        MsgBox(" Pile Length Cutoff can not be greater than the maximum depth of " & CSng(dat.Rows(dat.Rows.Count - 1).Item("Depth")) - ProjElevation + CSng(TxtPileCutoff.Text) & " ft.", MsgBoxStyle.Critical, " Data Entry Message")
                        TxtCutoff.Clear()
                    End If
                End If

            End If

        Else
            TxtCutoff.Clear()
        End If
    End Sub
    Private Sub btnTipOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Shown modally, so this handler waits until the tip options form closes.
        FrmTipOptions.ShowDialog()

    End Sub
    Private Sub cmbPileType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPileType.SelectedIndexChanged
        ' Any selection sets PileType to 9, which btnSwitch_Click later shows as "Driven
        ' Concrete".
        PileType = 9
    End Sub

    ''' <summary>
    ''' Only CheckBoxes directly in the form's Controls collection are counted; boxes inside a panel
    ''' or group are children of that container and are skipped. One checked box is enough to enable
    ''' cmdPileDesign and hide the prompt label.
    ''' </summary>
    Private Sub Checkboxes()
        checkedcounter = 0
        'count # of checked checkboxes
        For Each ctrl As Object In Controls
            If TypeOf ctrl Is CheckBox Then
                If CType(ctrl, CheckBox).Checked = True Then
                    checkedcounter = checkedcounter + 1
                End If
            End If
        Next

        If checkedcounter > 0 Then
            cmdPileDesign.Enabled = True
            lblCalculate.Visible = False
        Else
            cmdPileDesign.Enabled = False
            lblCalculate.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Every method checkbox handler below just recounts, so the button state follows the last
    ''' click.
    ''' </summary>
    Private Sub chbxLCPC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxLCPC.CheckedChanged
        Checkboxes()
    End Sub
    Private Sub chbxSchmert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxSchmert.CheckedChanged
        Checkboxes()
    End Sub
    Private Sub chbxdeRuiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxdeRuiter.CheckedChanged
        Checkboxes()
    End Sub
    Private Sub chbxPhilipponnat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxPhilipponnat.CheckedChanged
        Checkboxes()
    End Sub
    Private Sub chbxProbabilistic_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxProbabilistic.CheckedChanged
        Checkboxes()
    End Sub

    Private Sub chbxERTC3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxERTC3.CheckedChanged
        Checkboxes()
    End Sub

    Private Sub chbxModSchmert_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxModSchmert.CheckedChanged
        Checkboxes()
    End Sub

    Private Sub chbxCombined_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbxCombined.CheckedChanged
        Checkboxes()
    End Sub
    Private Sub cmbxDesign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbxDesign.SelectedIndexChanged
        Method_Change_PanelDesign()
    End Sub
    ''' <summary>
    ''' Two passes filter Chart2: first, series from index 8 up are enabled only if their name
    ''' starts with the first three characters of the selection. Then, among enabled series from
    ''' index 6 up, only those ending with the selection's last seven characters stay on. Series
    ''' below index 6 are never touched, and 6 and 7 can only be turned off. For an item such as
    ''' "LCPC_Design", the prefix is "LCP" and the suffix "_Design".
    ''' </summary>
    Private Sub Method_Change_PanelDesign()
        ' Resets the red highlight that btnSwitch_Click sets while no method is chosen.
        cmbxDesign.BackColor = Color.White
        Dim methodname As String

        methodname = cmbxDesign.SelectedItem.ToString.Substring(0, 3)
        For m = 8 To Chart2.Series.Count - 1
            If Chart2.Series(m).Name.ToString.StartsWith(methodname) Then
                Chart2.Series(m).Enabled = True
            Else
                Chart2.Series(m).Enabled = False
            End If
        Next

        methodname = Strings.Right(cmbxDesign.SelectedItem.ToString, 7)
        For m = 6 To Chart2.Series.Count - 1
            If Chart2.Series(m).Enabled Then
                If Chart2.Series(m).Name.ToString.EndsWith(methodname) Then
                    Chart2.Series(m).Enabled = True
                Else
                    Chart2.Series(m).Enabled = False
                End If
            End If
        Next

        ' These two series are forced on whatever the name filter decided.
        Chart2.Series("Zero line").Enabled = True
        Chart2.Series("Datum").Enabled = True

        ' Any previous required-length plot is cleared and hidden before redrawing, and graph
        ' starts at 0 so nothing is drawn unless inputs exist.
        graph = 0
        DesignMethod = cmbxDesign.SelectedItem.ToString
        Chart2.Series("ReqPileLength").Points.Clear()
        Chart2.Series("ReqPileLength2").Points.Clear()
        Chart2.Series("ReqPileLength").Enabled = False
        Chart2.Series("ReqPileLength2").Enabled = False
        btnGraphPileLength.Enabled = True

        ' With cutoff, factored load and resistance all filled, only the length graph is drawn.
        ' With only the pile length from cutoff filled, the load graph is drawn first and then the
        ' length graph, leaving graph at 1. `And` evaluates all three lengths, which is harmless
        ' here.
        If TxtPileCutoff.TextLength > 0 And TxtFactoredLoad.TextLength > 0 And TxtResistance.TextLength > 0 Then
            graph = 1
            UpdateFields()
        ElseIf TxtCutoff.TextLength > 0 Then
            graph = 2
            UpdateFields()
            graph = 1
            UpdateFields()
        End If

    End Sub

    Private Sub TxtPileLoad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPileLoad.TextChanged
    End Sub

    Private Sub btnProjectInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProjectInfo.Click
        FrmProjectInformation.Show()
    End Sub

    ''' <summary>
    ''' graph is 1 only during this UpdateFields call and goes back to 0 afterward, after which the
    ''' load graph becomes available.
    ''' </summary>
    Private Sub btnGraphPileLength_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphPileLength.Click
        Chart2.Series("ReqPileLength").Points.Clear()
        Chart2.Series("ReqPileLength2").Points.Clear()
        Chart2.Series("ReqPileLength").Enabled = False
        Chart2.Series("ReqPileLength2").Enabled = False
        graph = 1
        UpdateFields()

        graph = 0
        btnGraphPileLoad.Enabled = True
        lblGraphPileLoad.Visible = True

    End Sub

    ''' <summary>
    ''' Any edit of the ultimate value re-enables the load graph and its hint.
    ''' </summary>
    Private Sub TxtUltimate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtUltimate.TextChanged
        btnGraphPileLoad.Enabled = True
        lblGraphPileLoad.Visible = True

    End Sub
    Private Sub btnGraphPileLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGraphPileLoad.Click
        Chart2.Series("ReqPileLength").Points.Clear()
        Chart2.Series("ReqPileLength2").Points.Clear()
        Chart2.Series("ReqPileLength").Enabled = False
        Chart2.Series("ReqPileLength2").Enabled = False
        graph = 2
        ' The load graph needs a pile length from cutoff, so an empty box stops here with a
        ' message and focus on it.
        If TxtCutoff.Text.Length < 1 Then
            MsgBox("Please enter a numeric value for Pile Length from Cutoff. ", MsgBoxStyle.Critical, " Data Entry Message")
            TxtCutoff.Focus()
            Exit Sub
        Else
            UpdateFields()

        End If

    End Sub
    Private Sub cboClassification_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClassification.SelectedIndexChanged
        ' Only these two exact texts change SoilClass; any other text keeps the previous value
        ' before replotting.
        If cboClassification.Text = "Zhang & Tumay 1999" Then
            SoilClass = 1
        ElseIf cboClassification.Text = "Robertson 2010" Then
            SoilClass = 2

        End If
        ' Chart2 is rebuilt first, then copied into the legend chart, then the soil chart is
        ' drawn.
        PlotData()
        PlotData_Legend()
        PlotSoilChart()

        ' When YToggle is 1, the Y axis labels are replaced by one transparent "0" label spanning
        ' -1 to 1 on label row 1.
        If YToggle = 1 Then
            Chart2.ChartAreas(0).AxisY.CustomLabels.Clear()
            Dim custom1 As New CustomLabel
            custom1.FromPosition = -1
            custom1.ToPosition = 1
            custom1.Text = "0"
            custom1.RowIndex = 1
            custom1.ForeColor = Color.Transparent
            Chart2.ChartAreas(0).AxisY.CustomLabels.Add(custom1)
        End If
       
        ' Replotting rebuilds Chart2, so the design-method filter is applied again while the
        ' design panel is open and a design method has been chosen.
        If PanelDesign.Visible AndAlso cmbxDesign.SelectedItem IsNot Nothing Then
            Method_Change_PanelDesign()
        End If
    End Sub
    Private Sub TxtGroundWaterTable_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroundWaterTable.TextChanged
        ' skipevent is true while Clear_Design_Panel runs, so clearing does not trigger validation
        ' or UpdateFields.
        If skipevent = False Then
            ' Text of one character skips validation but still reaches UpdateFields. Likewise, the
            ' nested event from Clear arrives with empty text and goes straight to UpdateFields.
            If TxtGroundWaterTable.Text.Length > 1 Then
                If IsNumeric(TxtGroundWaterTable.Text) Then
                    If TxtGroundWaterTable.Text.Length > 0 Then
                        Dim AfterCutoff As Array = TxtGroundWaterTable.Text.Split(".")
                        If AfterCutoff.Length > 1 Then
                            If CStr(AfterCutoff(1)).Length > 2 Then
                                MsgBox(" Scour Groundwater Table can only have 2 decimal places (format 000.00). ", MsgBoxStyle.Critical, " Data Entry Message")
                                TxtGroundWaterTable.Clear()
                                ' This early exit skips UpdateFields, whereas the over-range
                                ' branch below clears and still falls through to it.
                                Exit Sub
                            End If

                        End If

                        If CSng(TxtGroundWaterTable.Text) > 999.999 Then
                            MsgBox(" Scour Groundwater Table can not be greater than 999.99. ", MsgBoxStyle.Critical, " Data Entry Message")
                            TxtGroundWaterTable.Clear()
                        End If
                    End If
                Else
                    TxtGroundWaterTable.Clear()
                End If
            End If
            UpdateFields()
        End If

    End Sub
    Public Sub PlotData_Legend()
        ' Chart2 is serialized into memory and loaded into Chart8, so Chart8 copies its series and
        ' legend, which are then restyled.
        Dim memStream As New MemoryStream
        Me.Chart2.Serializer.Save(memStream)
        Chart8.Serializer.Load(memStream)
        Chart8.Location = New Point(360, 115)
        Chart8.Size = New Point(445, 700)

        Chart8.Legends(0).Position.Auto = False
        ' ElementPosition values are percentages of the chart: the legend fills the bottom fifth,
        ' and the plot area the top 70 percent.
        Chart8.Legends(0).Position = New ElementPosition(5, 80, 95, 20)
        Chart8.Legends(0).BackColor = Color.LightGray

        Chart8.ChartAreas(0).InnerPlotPosition.Auto = False
        Chart8.ChartAreas(0).InnerPlotPosition = New ElementPosition(5, 5, 100, 70)
        Chart8.ChartAreas(0).AxisX.Enabled = AxisEnabled.Auto
        ' Grid lines, titles and border use the same LightGray as the background, so the plot
        ' fades out and mostly the legend stands out.
        Chart8.ChartAreas(0).AxisX.MajorGrid.LineColor = Color.LightGray
        Chart8.ChartAreas(0).AxisX.TitleForeColor = Color.LightGray
        Chart8.ChartAreas(0).BackColor = Color.LightGray
        Chart8.ChartAreas(0).AxisY.Enabled = AxisEnabled.Auto
        Chart8.ChartAreas(0).AxisY.MajorGrid.LineColor = Color.LightGray
        Chart8.ChartAreas(0).AxisY.MinorGrid.LineColor = Color.LightGray
        Chart8.ChartAreas(0).AxisY.TitleForeColor = Color.LightGray
        Chart8.ChartAreas(0).BorderColor = Color.LightGray

        Chart8.Visible = True
        ' Sent behind the other controls, so it only shows where nothing covers it.
        Chart8.SendToBack()
        Chart8.Legends(0).Enabled = True

    End Sub
    Public Sub Clear_Design_Panel()
        ' skipevent is raised around the clears so that handlers checking it, such as
        ' TxtGroundWaterTable_TextChanged, do nothing. TxtCutoff_TextChanged does not check it and
        ' simply clears the empty box again.
        skipevent = True
        TxtPileCutoff.Clear()
        TxtFactoredLoad.Clear()
        TxtResistance.Clear()
        TxtPileLoad.Clear()
        TxtMinScourPenetration.Clear()
        TxtChannelDeg.Clear()
        TxtMinTipScour.Clear()
        TxtMinTipCap.Clear()
        TxtScourOverburden.Clear()
        txtPileLengthforCapacity.Clear()
        txtPileLengthforScour.Clear()
        TxtDesign.Clear()
        TxtCutoff.Clear()
        TxtGrade.Clear()
        TxtPenetrationDatum.Clear()
        TxtTipElev.Clear()
        TxtUltimate.Clear()
        ' The MinTip series is emptied on all three charts, but only Chart2 and Chart4 are hidden;
        ' Chart5 keeps it enabled.
        Chart2.Series("MinTip").Enabled = False
        Chart2.Series("MinTip").Points.Clear()
        Chart4.Series("MinTip").Enabled = False
        Chart4.Series("MinTip").Points.Clear()
        Chart5.Series("MinTip").Points.Clear()
        Chart5.Series("MinTip").Enabled = True
        skipevent = False


    End Sub
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        ' The button text records which view is shown, so it is tested here and swapped at the end
        ' of each branch.
        If btnSwitch.Text = "Pile Design Parameters" Then
            ' YToggle of -1 keeps the single "0" Y-label override used in
            ' cboClassification_SelectedIndexChanged from applying.
            YToggle = -1
            PlotData()
            PlotData_Legend()
            PlotSoilChart()
            Clear_Design_Panel()
            ' The graph buttons stay disabled until a design method is chosen in cmbxDesign.
            btnGraphPileLength.Enabled = False
            btnGraphPileLoad.Enabled = False
            SelectedMethodsList()

            cmbxDesign.Items.Clear()
            cmbxDesign.Text = ""
            DesignMethod = ""
            Dim divided() As String
            Dim r As String
            Dim displayed As String

            ' SelectedMethods is split on commas, and each name becomes an item "<name>_Design".
            ' An empty string still yields one item, "_Design".
            divided = SelectedMethods.Split(",")

            For Each r In divided
                displayed = r & "_Design"

                cmbxDesign.Items.Add(displayed)
            Next

            ' The red back color marks that no design method is chosen yet;
            ' Method_Change_PanelDesign turns it white.
            cmbxDesign.Sorted = True
            cmbxDesign.Enabled = True
            cmbxDesign.BackColor = Color.Red

            PanelDesign.Location = New Point(2, 0)
            PanelDesign.BringToFront()
            PanelDesign.Visible = True


            ' The label is set only for PileType 9; any other value leaves the previous text.
            If PileType = 9 Then lblDesignPileType.Text = "Pile Type: Driven Concrete"

            ' PileShape 0 means square, and every other value is shown as round.
            If PileShape = 0 Then
                lblDesignPileShape.Text = "Pile Shape: Square"
            Else
                lblDesignPileShape.Text = "Pile Shape: Round"
            End If

            lblDesignPileSize.Text = "Pile Size: " & SizeChoice & " inches"
            lblDesignElevation.Text = "Datum: " & ProjElevation & " ft."
            lblDesignWaterTable.Text = "Water Table: " & ProjWaterTable & " ft."
            lblDesignGroundSurface.Text = "Ground Surface: " & ProjGroundSurfElev & " ft."
            lblDesignChannelScour.Text = "Channel Scour: " & ProjChannelScourElev & " ft."
            lblDesignLocalScour.Text = "Local Scour: " & ProjLocalScour & " ft."
            Chart2.Series("MinTip").Enabled = False
            Chart2.Series("ReqPileLength").Enabled = False
            Chart2.Series("ReqPileLength2").Enabled = False

            Chart2.Series("WithPD").Enabled = False
            Chart2.Series("WithoutPD").Enabled = False
            btnToggle.Visible = False
            btnBatch.Visible = True
            btnSwitch.Text = "Capacity Methods and Scour Parameters"
            btnSwitch.TextAlign = ContentAlignment.MiddleCenter

        Else
            ' Leaving the panel hides the design-only series and restores btnToggle. DesignMethod
            ' and the combo items are kept until the panel is opened again.
            PanelDesign.Visible = False
            lblDepth_DesignPanel.Visible = False
            btnSwitch.Text = "Pile Design Parameters"
            Chart2.Series("MinTip").Enabled = False
            Chart2.Series("ReqPileLength").Enabled = False
            Chart2.Series("ReqPileLength2").Enabled = False

            Chart2.Series("WithPD").Enabled = False
            Chart2.Series("WithoutPD").Enabled = False
            btnToggle.Visible = True
        End If

    End Sub


End Class
