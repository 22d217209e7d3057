Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>FrmDesignPile: pile setup, capacity curves, pile length from load, capacity from length.</summary>
Public Class DesignTests
    ''' <summary>
    ''' Returns the names of the enabled series after the first ten, sorted and comma-joined, so
    ''' tests can compare which capacity curves are shown whatever the series order.
    ''' </summary>
    Private Shared Function Enabled(design As FrmDesignPile) As String
        Return String.Join(",", design.Chart2.Series.Skip(10).Where(Function(s) s.Enabled).Select(Function(s) s.Name).OrderBy(Function(n) n))
    End Function

    <Fact>
    Public Sub CapacityCurvesAreDrawnForTheCheckedMethods()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' No message beyond the first may appear while calculating.
                   Assert.Empty(Ui.Messages.Skip(1))
                   ' Only the two methods Flow.Designed checks get a shown curve.
                   Assert.Equal("LCPC_Ult_Design,Schmert_Ult_Design", Enabled(design))
                   design.Chart2.Refresh()
                   ' Point 100 pairs a capacity on X with the elevation of the same increment on
                   ' Y.
                   Dim curve As DataPoint = design.Chart2.Series("LCPC_Ult_Design").Points(100)
                   Assert.Equal(LongTermScour.LCPC_Ult_lt(100), curve.XValue, 3)
                   Assert.Equal(Elev(100), curve.YValues(0), 3)
                   Assert.True(design.Chart4.Visible)
               End Sub)
    End Sub

    ''' <summary>Opens Pile Design Parameters with the LCPC design case chosen.</summary>
    Private Shared Function DesignPanel() As FrmDesignPile
        ' Every test that uses this starts on Pile Design Parameters with the LCPC_Design case
        ' chosen.
        Dim design = Flow.Designed()
        design.btnSwitch.PerformClick()
        design.cmbxDesign.SelectedItem = "LCPC_Design"
        Return design
    End Function

    <Fact>
    Public Sub PileLengthComesFromTheFactoredLoad()
        Ui.Run(Sub()
                   Dim design = DesignPanel()
                   ' 100 tons over the 0.5 factor gives the 200 ton resistance. A 20 ft minimum
                   ' penetration below the -4 ft channel scour gives the -24 tip, and 2 - (-24) =
                   ' 26 ft of pile for scour.
                   Flow.PileLength(design, "100")
                   Assert.Equal("200|20|-24|26", String.Join("|", design.TxtPileLoad.Text, design.TxtMinScourPenetration.Text, design.TxtMinTipScour.Text, design.txtPileLengthforScour.Text))
                   ' The tip for capacity lies between the two increments whose design capacities bracket 200 tons.
                   Dim below As Integer = Enumerable.Range(1, NumOfIncr - 1).Last(Function(i) LongTermScour.LCPC_Ult_lt(i - 1) < 200 AndAlso LongTermScour.LCPC_Ult_lt(i) > 200)
                   Dim tip As Double = CDbl(design.TxtMinTipCap.Text)
                   ' share runs from 0 at increment below to 1 at the increment before it. For
                   ' example, capacities of 210 at below and 190 before it give (200 - 210) / (190
                   ' - 210) = 0.5, a tip midway between their elevations.
                   Dim share As Double = (200 - LongTermScour.LCPC_Ult_lt(below)) / (LongTermScour.LCPC_Ult_lt(below - 1) - LongTermScour.LCPC_Ult_lt(below))
                   Assert.Equal(Elev(below) + share * (Elev(below - 1) - Elev(below)), tip, 2)
                   ' The length for capacity runs from the 2 ft cutoff down to that tip.
                   Assert.Equal(Math.Round(2 - tip, 2), CDbl(design.txtPileLengthforCapacity.Text))
                   ' The design length is the longer of the capacity and scour lengths, rounded
                   ' up. For example, 26.4 and 26 give 27.
                   Assert.Equal(Math.Ceiling(Math.Max(2 - tip, 26)), CDbl(design.TxtDesign.Text))
                   Assert.True(design.Chart2.Series("ReqPileLength").Enabled)
                   ' A required resistance between the last two increments' capacities is found between them.
                   Dim last As Integer = NumOfIncr - 1
                   ' Dividing the sum by 4 gives half the midpoint, so with factor 0.5 the
                   ' required resistance 2 × load sits near the middle of the last two capacities.
                   ' The load is rounded to one place, which is why share uses 2 × load rather
                   ' than the exact midpoint.
                   Dim load As Double = Math.Round((LongTermScour.LCPC_Ult_lt(last - 1) + LongTermScour.LCPC_Ult_lt(last)) / 4, 1)
                   Flow.PileLength(design, load.ToString())
                   share = (2 * load - LongTermScour.LCPC_Ult_lt(last)) / (LongTermScour.LCPC_Ult_lt(last - 1) - LongTermScour.LCPC_Ult_lt(last))
                   Assert.Equal(Elev(last) + share * (Elev(last - 1) - Elev(last)), CDbl(design.TxtMinTipCap.Text), 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingLoadOrFactorIsRefused()
        Ui.Run(Sub()
                   Dim design = DesignPanel()
                   ' Cutoff and factor are valid here, so only the non-numeric load causes the
                   ' refusal.
                   design.TxtPileCutoff.Text = "2"
                   design.TxtFactoredLoad.Text = "abc"
                   design.TxtResistance.Text = "0.5"
                   Ui.Find(Of Button)(design, "btnGraphPileLength").PerformClick()
                   Assert.Contains("both Factored Load and Resistance Factor", Ui.Messages.Last())
                   ' A factor of 1.5 is refused as soon as it is typed, before any Calculate, and
                   ' the box is emptied.
                   design.TxtResistance.Text = "1.5"
                   Assert.Contains("Resistance Factor must be greater than zero", Ui.Messages.Last())
                   Assert.Equal("", design.TxtResistance.Text)
                   ' A factor still typed as "." when Calculate is pressed is asked for, not divided by.
                   design.TxtFactoredLoad.Text = "100"
                   design.TxtResistance.Text = "."
                   Ui.Find(Of Button)(design, "btnGraphPileLength").PerformClick()
                   Assert.Contains("both Factored Load and Resistance Factor", Ui.Messages.Last())
                   ' Both a letter and a factor of 10 are cleared the moment they are typed.
                   For Each typed In {"a", "10"}
                       design.TxtResistance.Text = typed
                       Assert.Equal("", design.TxtResistance.Text)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub CapacityComesFromThePileLength()
        Ui.Run(Sub()
                   Dim design = DesignPanel()
                   Flow.PileLength(design, "100")
                   ' With the cutoff at 2, a 30 ft length puts the tip at -28. Datum and ground
                   ' are both 0, so penetration and depth below grade are both 28.
                   design.TxtCutoff.Text = "30"
                   Ui.Find(Of Button)(design, "btnGraphPileLoad").PerformClick()
                   Assert.Equal("-28|28|28", String.Join("|", design.TxtTipElev.Text, design.TxtPenetrationDatum.Text, design.TxtGrade.Text))
                   ' -28 ft lies between two increments; each capacity is interpolated between them.
                   Dim i As Integer = Enumerable.Range(1, NumOfIncr - 1).First(Function(k) Elev(k) < -28)
                   ' share is the fraction of the step from i - 1 to i. For example, elevations of
                   ' -27.9 and -28.1 give -0.1 / -0.2 = 0.5.
                   Dim share As Double = (-28 - Elev(i - 1)) / (Elev(i) - Elev(i - 1))
                   ' The lambda captures the variables i and share, not their current values.
                   ' Reassigning them further down makes the same at interpolate at the new tip.
                   Dim at = Function(values As Single()) Math.Round(values(i - 1) + share * (values(i) - values(i - 1)), 2)
                   ' Each box is checked to one decimal against the interpolation of its own
                   ' array: long-term scour, short-term casing and no bore.
                   Assert.Equal(at(LongTermScour.LCPC_Ult_lt), CDbl(design.TxtUltimate.Text), 1)
                   Assert.Equal(at(ShortTermCasing.LCPC_Ult_sc), CDbl(design.TxtPrebore.Text), 1)
                   Assert.Equal(at(Nobore.LCPC_Ult), CDbl(design.TxtNobore.Text), 1)
                   ' A tip between the last two increments is interpolated between them too.
                   design.TxtCutoff.Text = CStr(Math.Round(2 - (Elev(NumOfIncr - 1) + Elev(NumOfIncr - 2)) / 2, 2))
                   Ui.Find(Of Button)(design, "btnGraphPileLoad").PerformClick()
                   i = NumOfIncr - 1
                   ' share comes from the tip the form computed, so this check covers only the
                   ' interpolation.
                   share = (CDbl(design.TxtTipElev.Text) - Elev(i - 1)) / (Elev(i) - Elev(i - 1))
                   Assert.Equal(at(LongTermScour.LCPC_Ult_lt), CDbl(design.TxtUltimate.Text), 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub PileShapeAndSizeReachTheCalculation()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' A 14 inch square is 14/12 ft on a side. Its equal-area circle has diameter
                   ' sqrt(4A/π) with π taken as 22/7, about 1.3162 ft.
                   Assert.Equal(Math.Sqrt(4 * (14 / 12.0) ^ 2 * 7 / 22), design.EqDiam, 4)
                   ' The second shape gives a 3 ft diameter and a perimeter of 3π, with π to eight
                   ' places.
                   design.cmbPileShape.SelectedIndex = 1
                   Assert.Equal({3.0F, CSng(3 * 3.14159265)}, {design.EqDiam, design.Perimeter})
                   design.cmbPileSize.SelectedItem = "User Defined"
                   design.NumericUpDown1.Value = 30
                   ' A user-defined 30 inches becomes 2.5 ft, and the shared Declarations.EqDiam
                   ' follows the form's value.
                   Assert.Equal({30.0F, 2.5F}, {design.SizeChoice, design.EqDiam})
                   Assert.Equal(2.5F, Declarations.EqDiam)
               End Sub)
    End Sub

    <Fact>
    Public Sub ASmallUserDefinedPileIsRecalculated()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' The user picks User Defined, clicks into the size box, types 8 and leaves it.
                   design.cmbPileSize.SelectedItem = "User Defined"
                   ' The size goes in through Text and focus moves rather than Value, so the
                   ' change takes the path a typing user takes.
                   design.NumericUpDown1.Focus()
                   design.NumericUpDown1.Text = "8"
                   design.TxtElevation.Focus()
                   ' The form must survive the change, and EqDiam becomes that of an 8 inch
                   ' square, about 0.7521 ft.
                   Assert.False(design.IsDisposed)
                   Assert.Equal(Math.Sqrt(4 * (8 / 12.0) ^ 2 * 7 / 22), Declarations.EqDiam, 5)
                   ' Point 100 of Schmert_Ult_Design matches the recalculated capacity and is
                   ' positive, which shows the curves were rebuilt for the new size.
                   Dim curve As DataPoint = design.Chart2.Series("Schmert_Ult_Design").Points(100)
                   Assert.Equal(LongTermScour.Schmert_Ult_lt(100), curve.XValue, 3)
                   Assert.True(curve.XValue > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub LeavingAFieldBeforeAUserDefinedSizeIsGivenAsksForIt()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' The user picks User Defined, clicks into the size box, then passes through Datum Elevation.
                   design.cmbPileSize.SelectedItem = "User Defined"
                   ' Leaving the size box empty and passing through two other fields brings up the
                   ' size prompt, and the form stays open.
                   design.NumericUpDown1.Focus()
                   design.TxtElevation.Focus()
                   design.TxtWaterTable.Focus()
                   Assert.False(design.IsDisposed)
                   Assert.Contains(" Selection of Pile Size is required before capacity methods can be calculated.", Ui.Messages)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserDefinedSizeSetsTheMinimumPenetration()
        Ui.Run(Sub()
                   Dim design = DesignPanel()
                   ' DesignPanel leaves the parameters open, so the first switch returns to the
                   ' pile setup where the size is changed. The second switch reopens the
                   ' parameters, where the design case is chosen again.
                   design.btnSwitch.PerformClick()
                   design.cmbPileSize.SelectedItem = "User Defined"
                   design.NumericUpDown1.Value = 30
                   design.btnSwitch.PerformClick()
                   design.cmbxDesign.SelectedItem = "LCPC_Design"
                   Flow.PileLength(design, "100")
                   ' For a 30 inch pile the minimum penetration is 25 ft, and -4 - 25 = -29 is the
                   ' tip for scour.
                   Assert.Equal("25|-29", design.TxtMinScourPenetration.Text & "|" & design.TxtMinTipScour.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TipOptionsFillTheDepthsBelowTheSounding()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' This is the tip value at the last sounding increment, which option 1 is
                   ' expected to carry down to NumTot.
                   Dim last As Single = QTipT(NumOfIncr)
                   ' Each choice installs a handler for the tip-option dialog that LinkLabel2
                   ' opens, then recalculates so QTipT is rebuilt with that option.
                   Dim choose = Sub(optionName As String, entry As String)
                                    Ui.OnModal = Sub(f)
                                                     Ui.Find(Of RadioButton)(f, optionName).PerformClick()
                                                     Ui.Find(Of TextBox)(f, "TxtTipEntry").Text = entry
                                                     Ui.Find(Of Button)(f, "CmdNext").PerformClick()
                                                 End Sub
                                    Ui.ClickLink(design, "LinkLabel2")
                                    Flow.Calculate(design, 0)
                                End Sub
                   choose("Tip_Option_1", "")
                   Assert.Equal(last, QTipT(NumTot))
                   choose("Tip_Option_2", "150")
                   Assert.Equal(150.0F, QTipT(NumTot))
                   choose("Tip_Option_0", "")
                   ' Option 0 averages QTip over increments whose depth lies within four
                   ' equivalent diameters of the sounding's bottom. With EqDiam about 1.3162 ft,
                   ' that window is about 5.26 ft.
                   Dim deep = Enumerable.Range(1, NumOfIncr).Where(Function(i) D(i) > D(NumOfIncr) - 4 * EqDiam)
                   Assert.Equal(deep.Average(Function(i) QTip(i)), QTipT(NumTot), 3)
                   ' Option 3 asks again for a value that is not a number.
                   Ui.OnModal = Sub(f)
                                    Ui.Find(Of RadioButton)(f, "Tip_Option_2").PerformClick()
                                    Ui.Find(Of TextBox)(f, "TxtTipEntry").Text = "abc"
                                    Ui.Find(Of Button)(f, "CmdNext").PerformClick()
                                    Ui.Find(Of RadioButton)(f, "Tip_Option_1").PerformClick()
                                    Ui.Find(Of Button)(f, "CmdNext").PerformClick()
                                End Sub
                   Ui.ClickLink(design, "LinkLabel2")
                   Assert.Contains("Enter a numeric value", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectedMethodsAreAveraged()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   Assert.Equal("LCPC,Schmertmann", design.SelectedMethods)
                   ' At increment 100 the selected average is the plain mean of the two checked
                   ' methods, for the design capacity and for the tip alike.
                   Assert.Equal((LongTermScour.LCPC_Ult_lt(100) + LongTermScour.Schmert_Ult_lt(100)) / 2, SelectedAvg_Ult_Design(100), 3)
                   Assert.Equal((Nobore.LCPC_Tip(100) + Nobore.Schmert_Tip(100)) / 2, SelectedAvg_Tip(100), 3)
               End Sub)
    End Sub

    <Fact>
    Public Sub RightClickMenuHidesAndShowsAPlottedCurve()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   Dim menu = design.Chart2.ContextMenuStrip
                   Dim methods = CType(menu.Items("Methods"), ToolStripMenuItem)
                   Dim listed = methods.DropDownItems.Cast(Of ToolStripMenuItem)()
                   ' The Methods submenu lists only the plotted capacity series.
                   Assert.Equal({"LCPC_Ult_Design", "Schmert_Ult_Design"}, listed.Select(Function(i) i.Text).OrderBy(Function(n) n))
                   Dim lcpc = listed.First(Function(i) i.Text = "LCPC_Ult_Design")
                   ' One click disables the series and unchecks the item, and a second click
                   ' restores both.
                   lcpc.PerformClick()
                   Assert.False(design.Chart2.Series("LCPC_Ult_Design").Enabled Or lcpc.Checked)
                   lcpc.PerformClick()
                   Assert.True(design.Chart2.Series("LCPC_Ult_Design").Enabled And lcpc.Checked)
                   ' Zoom Out still resets a zoom and reaches no series.
                   design.Chart2.ChartAreas(0).AxisY.ScaleView.Zoom(-20, -10)
                   menu.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = "Zoom Out").PerformClick()
                   Assert.False(design.Chart2.ChartAreas(0).AxisY.ScaleView.IsZoomed)
               End Sub)
    End Sub

    <Fact>
    Public Sub SoilChartSwitchToggleAndScourPanel()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   design.cboClassification.SelectedItem = "Robertson 2010"
                   Assert.True(design.Chart5.Visible And Not design.Chart4.Visible)
                   design.cboClassification.SelectedItem = "Zhang & Tumay 1999"
                   Assert.True(design.Chart4.Visible And Not design.Chart5.Visible)
                   Ui.ClickLink(design, "LinkLabel1")
                   Assert.True(design.pnlCases.Visible)
                   Ui.ClickLink(design, "lnklblClose")
                   Assert.False(design.pnlCases.Visible)
                   ' Toggle switches the Y axis to depth, reversed so depth grows downward. It
                   ' also changes the soil tooltip to depth and disables the datum box, and a
                   ' second toggle restores elevation.
                   design.btnToggle.PerformClick()
                   Dim axis As Axis = design.Chart2.ChartAreas(0).AxisY
                   Assert.Equal(" Depth (ft.)", axis.Title)
                   Assert.True(axis.IsReversed)
                   Assert.Contains("Depth =", design.Chart5.Series("Soil").ToolTip)
                   Assert.False(design.TxtElevation.Enabled)
                   design.btnToggle.PerformClick()
                   Assert.Equal(" Elevation (ft.)", axis.Title)
                   ' A zoom brings the Y labels button, which labels every foot.
                   axis.ScaleView.Zoom(-20, -10)
                   design.Chart2.Refresh()
                   Assert.True(design.btnAxislabels.Visible)
                   design.btnAxislabels.PerformClick()
                   Assert.Equal(1.0, axis.Interval)
                   ' With Pile Design Parameters open and no design case chosen yet, the soil chart still switches.
                   design.btnSwitch.PerformClick()
                   design.cboClassification.SelectedItem = "Robertson 2010"
                   Assert.True(design.Chart5.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub BackToInputThenASecondDeeperSoundingDesigns()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' btnInput returns to FrmOpen, which still holds the step-two elevations.
                   Ui.Find(Of Button)(design, "btnInput").PerformClick()
                   Dim form = Ui.Shown(Of FrmOpen)()
                   Assert.True(form.Visible)
                   Assert.Equal("0|-2|-4|-5", String.Join("|", form.TxtElevation.Text, form.TxtWaterTable.Text, form.TxtChannelScourElev.Text, form.TxtLocalScour.Text))
                   ' These are 300 readings every 0.2 ft to 60 ft. The first 39 repeat the
                   ' standard sounding's clay readings and the rest are denser.
                   Dim deeper = {"Deeper sounding", "Depth,Tip,Sleeve"}.Concat(Enumerable.Range(1, 300).Select(Function(i) $"{i * 0.2:0.00},{If(i < 40, 12, 150)},{If(i < 40, 0.55, 1.2)}")).ToArray()
                   form.RadioStandard.Checked = True
                   Flow.Open(Ui.DataFile("deeper.csv", deeper), "2")
                   form.CmdPlot.PerformClick()
                   Ui.Shown(Of FrmPlotData).btnNext.PerformClick()
                   design = Ui.Shown(Of FrmDesignPile)()
                   design.chbxLCPC.Checked = True
                   Flow.Calculate(design, 0)
                   ' NumOfIncr is a Short, hence 182S. The capacity arrays are resized to
                   ' NumOfIncr + 1 for the longer sounding, and the deepest increment still has a
                   ' positive capacity.
                   Assert.Equal(182S, NumOfIncr)
                   Assert.Equal(NumOfIncr + 1, Nobore.LCPC_Ult.Length)
                   Assert.True(Nobore.LCPC_Ult(NumOfIncr - 1) > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnAllClaySoundingDesigns()
        Ui.Run(Sub()
                   ' These are 200 readings every 0.2 ft to 40 ft, all at the standard sounding's
                   ' clay values.
                   Dim clay = {"Clay sounding", "Depth,Tip,Sleeve"}.Concat(Enumerable.Range(1, 200).Select(Function(i) $"{i * 0.2:0.00},12,0.55")).ToArray()
                   Flow.Plotted(Ui.DataFile("clay.csv", clay)).btnNext.PerformClick()
                   Dim design = Ui.Shown(Of FrmDesignPile)()
                   design.chbxLCPC.Checked = True
                   Flow.Calculate(design, 0)
                   Assert.True(LongTermScour.LCPC_Ult_lt(NumOfIncr) > 0)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutScourNoCaseReducesTheCapacities()
        Ui.Run(Sub()
                   ' The example's ground surface is at the datum, so nothing is scoured, in mixed soils too.
                   Flow.Designed()
                   ' Some increments have a sand tip fraction between 0.3 and 0.7, so mixed soils
                   ' are covered.
                   Assert.Contains(Enumerable.Range(1, NumOfIncr), Function(i) LCPC.SandTip(i) >= 0.3 AndAlso LCPC.SandTip(i) <= 0.7)
                   ' With no scour below the ground, the no-bore tip array equals the base one,
                   ' and the short-term casing array equals it from index D1 onward.
                   Assert.Equal(LCPC.LCPC_Tip, Nobore.LCPC_Tip)
                   Assert.Equal(LCPC.LCPC_Tip.Skip(D1), ShortTermCasing.LCPC_Tip_sc.Skip(D1))
               End Sub)
    End Sub

    <Fact>
    Public Sub LcpcTipAndCombinedMatchAHandCalculation()
        Ui.Run(Sub()
                   Flow.Designed()
                   ' At 32 ft the pile tip window of 1.5 widths each way lies in the uniform 180 tsf sand.
                   Dim k As Integer = 98
                   ' These are the fractions of sand and of the two clay groups at k, taken from
                   ' percentages.
                   Dim sand As Double = gp_sm(k) / 100, clay As Double = (sc_ml(k) + cl_ch(k)) / 100
                   ' The expected tip is 180 tsf times the fraction-weighted factors times the
                   ' square's area, (14/12)² ≈ 1.361 sq ft.
                   Assert.Equal(180 * (0.375 * sand + 0.6 * clay) * (14 / 12.0) ^ 2, LCPC.LCPC_Tip(k), 2)
                   ' Probabilistic side friction weights its sand and clay factors by their own fractions.
                   Dim sleeve As Double = (FS(k) + FS(k + 1)) / 2
                   ' Each fraction is divided by its own friction-dependent factor. The sum is
                   ' then multiplied by the perimeter and the increment length to give the side
                   ' resistance.
                   Assert.Equal(sleeve * (sand / (0.74 + 1.62 * sleeve) + clay / (0.61 + 0.7 * sleeve)) * Perimeter * Incr, Probabilistic.Qs(k), 3)
                   ' Combined is 0.994 times the product of six methods' ultimate capacities, each
                   ' raised to its own power, compared to two places.
                   Dim product As Double = LCPC.LCPC_Ult(k) ^ 0.147 * Modified_Schmertmann.ModSchmert_Ult(k) ^ 0.159 * DeRuiter.DeRuiter_Ult(k) ^ 0.174 *
                                           Philipponnat.Philipponnat_Ult(k) ^ 0.188 * Probabilistic.Probabilistic_Ult(k) ^ 0.163 * ERTC3.ERTC3_Ult(k) ^ 0.17
                   Assert.Equal(0.994 * product, Combined.Combined_Ult(k), 2)
               End Sub)
    End Sub
End Class
