' Averages pile-capacity results over the design methods the user has ticked, for three scour
' cases, and handles the design form's panel, graph-option list, chart axis and series toggles.
' SelectedMethodsList reads eight method check boxes. It builds a comma-separated list of names,
' then fills nine per-increment average arrays from Nobore, LongTermScour and ShortTermCasing,
' with Combined feeding the no-bore case. Almeida computes tip, cumulative sleeve and ultimate
' values per increment. Its Analysis loop sets the shared N that Tip_Sleeve reads, so Tip_Sleeve
' gives the value for whatever N currently holds.
Imports System.Resources
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports System.Data.OleDb

Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Comma-separated names of the checked methods in fixed check-box order, rebuilt from empty by
    ''' each SelectedMethodsList call.
    ''' </summary>
    Public SelectedMethods As String

    Friend WithEvents pnlCases As System.Windows.Forms.Panel
    Friend WithEvents btnAxislabels As System.Windows.Forms.Button
    ''' <summary>
    ''' The Combined box takes part in both the name list and the averages like the seven method
    ''' boxes.
    ''' </summary>
    Friend WithEvents chbxCombined As System.Windows.Forms.CheckBox


    ''' <summary>
    ''' Rebuilds SelectedMethods and the nine SelectedAvg arrays. For example, with only LCPC and
    ''' ERTC3 checked, SelectedMethods becomes "LCPC,ERTC3", numselected is 2, and
    ''' SelectedAvg_Tip(i) = (LCPC_Tip(i) + ERTC3_Tip(i)) / 2.
    ''' </summary>
    Sub SelectedMethodsList()
        ' numselected counts the checked boxes and is the divisor for every average below.
        Dim numselected As Integer = 0
        Dim all As String = ""
        SelectedMethods = ""
        If chbxLCPC.Checked = True Then
            numselected = numselected + 1
            ' A comma is added only when a name is already present, so the list has no leading
            ' separator. The same pattern repeats for each box below.
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "LCPC"
            Else
                SelectedMethods = SelectedMethods + "LCPC"
            End If
        End If
        If chbxSchmert.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "Schmertmann"
            Else
                SelectedMethods = SelectedMethods + "Schmertmann"
            End If
        End If
        If chbxdeRuiter.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "DeRuiter and Berigen"
            Else
                SelectedMethods = SelectedMethods + "DeRuiter and Berigen"
            End If
        End If
        If chbxProbabilistic.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "Probabilistic"
            Else
                SelectedMethods = SelectedMethods + "Probabilistic"
            End If
        End If
        If chbxPhilipponnat.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "Philipponnat"
            Else
                SelectedMethods = SelectedMethods + "Philipponnat"
            End If
        End If
        If chbxERTC3.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "ERTC3"
            Else
                SelectedMethods = SelectedMethods + "ERTC3"
            End If
        End If
        If chbxModSchmert.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "Modified Schmertmann"
            Else
                SelectedMethods = SelectedMethods + "Modified Schmertmann"
            End If
        End If

        If chbxCombined.Checked = True Then
            numselected = numselected + 1
            If SelectedMethods.Length > 0 Then
                SelectedMethods = SelectedMethods + "," + "Combined"
            Else
                SelectedMethods = SelectedMethods + "Combined"
            End If
        End If
        ' ReDim discards earlier averages and sizes each array 0..NumOfIncr. The loop fills
        ' 1..NumOfIncr, so index 0 stays zero.
        ReDim SelectedAvg_Tip(NumOfIncr)
        ReDim SelectedAvg_Sleeve(NumOfIncr)
        ReDim SelectedAvg_Ult(NumOfIncr)
        ReDim SelectedAvg_Tip_Design(NumOfIncr)
        ReDim SelectedAvg_Sleeve_Design(NumOfIncr)
        ReDim SelectedAvg_Ult_Design(NumOfIncr)
        ReDim SelectedAvg_Tip_Prebore(NumOfIncr)
        ReDim SelectedAvg_Sleeve_Prebore(NumOfIncr)
        ReDim SelectedAvg_Ult_Prebore(NumOfIncr)
        ' Each unchecked method adds 0, so the sum covers only checked methods and dividing by
        ' numselected gives their mean. IIf is an ordinary function that evaluates both of its
        ' value arguments, so every method array is indexed at i even when its box is unchecked.
        ' Each array therefore needs at least NumOfIncr + 1 elements.
        For i = 1 To NumOfIncr
            ' No-bore averages come from Nobore, except the Combined term, which comes from
            ' Combined.Combined_Tip.
            SelectedAvg_Tip(i) = (IIf(chbxLCPC.Checked = True, Nobore.LCPC_Tip(i), 0) + IIf(chbxSchmert.Checked = True, Nobore.Schmert_Tip(i), 0) + IIf(chbxdeRuiter.Checked = True, Nobore.DeRuiter_Tip(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, Nobore.Probabilistic_Tip(i), 0) + IIf(chbxPhilipponnat.Checked = True, Nobore.Philipponnat_Tip(i), 0) + IIf(chbxERTC3.Checked = True, Nobore.ERTC3_Tip(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, Nobore.Modify_Schmert_Tip(i), 0) + IIf(chbxCombined.Checked = True, Combined.Combined_Tip(i), 0)) / numselected
            SelectedAvg_Sleeve(i) = (IIf(chbxLCPC.Checked = True, Nobore.LCPC_Sleeve(i), 0) + IIf(chbxSchmert.Checked = True, Nobore.Schmert_Sleeve(i), 0) + IIf(chbxdeRuiter.Checked = True, Nobore.DeRuiter_Sleeve(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, Nobore.Probabilistic_Sleeve(i), 0) + IIf(chbxPhilipponnat.Checked = True, Nobore.Philipponnat_Sleeve(i), 0) + IIf(chbxERTC3.Checked = True, Nobore.ERTC3_Sleeve(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, Nobore.Modify_Schmert_Sleeve(i), 0) + IIf(chbxCombined.Checked = True, Combined.Combined_Sleeve(i), 0)) / numselected
            SelectedAvg_Ult(i) = (IIf(chbxLCPC.Checked = True, Nobore.LCPC_Ult(i), 0) + IIf(chbxSchmert.Checked = True, Nobore.Schmert_Ult(i), 0) + IIf(chbxdeRuiter.Checked = True, Nobore.DeRuiter_Ult(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, Nobore.Probabilistic_Ult(i), 0) + IIf(chbxPhilipponnat.Checked = True, Nobore.Philipponnat_Ult(i), 0) + IIf(chbxERTC3.Checked = True, Nobore.ERTC3_Ult(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, Nobore.Modify_Schmert_Ult(i), 0) + IIf(chbxCombined.Checked = True, Combined.Combined_Ult(i), 0)) / numselected

            ' The _Design arrays average the LongTermScour results, using the _lt members.
            SelectedAvg_Tip_Design(i) = (IIf(chbxLCPC.Checked = True, LongTermScour.LCPC_Tip_lt(i), 0) + IIf(chbxSchmert.Checked = True, LongTermScour.Schmert_Tip_lt(i), 0) + IIf(chbxdeRuiter.Checked = True, LongTermScour.DeRuiter_Tip_lt(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, LongTermScour.Probabilistic_Tip_lt(i), 0) + IIf(chbxPhilipponnat.Checked = True, LongTermScour.Philipponnat_Tip_lt(i), 0) + IIf(chbxERTC3.Checked = True, LongTermScour.ERTC3_Tip_lt(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, LongTermScour.Modify_Schmert_Tip_lt(i), 0) + IIf(chbxCombined.Checked = True, LongTermScour.Combined_Tip_lt(i), 0)) / numselected
            SelectedAvg_Sleeve_Design(i) = (IIf(chbxLCPC.Checked = True, LongTermScour.LCPC_Sleeve_lt(i), 0) + IIf(chbxSchmert.Checked = True, LongTermScour.Schmert_Sleeve_lt(i), 0) + IIf(chbxdeRuiter.Checked = True, LongTermScour.DeRuiter_Sleeve_lt(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, LongTermScour.Probabilistic_Sleeve_lt(i), 0) + IIf(chbxPhilipponnat.Checked = True, LongTermScour.Philipponnat_Sleeve_lt(i), 0) + IIf(chbxERTC3.Checked = True, LongTermScour.ERTC3_Sleeve_lt(i), 0) +
                                          IIf(chbxModSchmert.Checked = True, LongTermScour.Modify_Schmert_Sleeve_lt(i), 0) + IIf(chbxCombined.Checked = True, LongTermScour.Combined_Sleeve_lt(i), 0)) / numselected
            SelectedAvg_Ult_Design(i) = (IIf(chbxLCPC.Checked = True, LongTermScour.LCPC_Ult_lt(i), 0) + IIf(chbxSchmert.Checked = True, LongTermScour.Schmert_Ult_lt(i), 0) + IIf(chbxdeRuiter.Checked = True, LongTermScour.DeRuiter_Ult_lt(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, LongTermScour.Probabilistic_Ult_lt(i), 0) + IIf(chbxPhilipponnat.Checked = True, LongTermScour.Philipponnat_Ult_lt(i), 0) + IIf(chbxERTC3.Checked = True, LongTermScour.ERTC3_Ult_lt(i), 0) +
                                          IIf(chbxModSchmert.Checked = True, LongTermScour.Modify_Schmert_Ult_lt(i), 0) + IIf(chbxCombined.Checked = True, LongTermScour.Combined_Ult_lt(i), 0)) / numselected

            ' The _Prebore arrays average the ShortTermCasing results, using the _sc members.
            SelectedAvg_Tip_Prebore(i) = (IIf(chbxLCPC.Checked = True, ShortTermCasing.LCPC_Tip_sc(i), 0) + IIf(chbxSchmert.Checked = True, ShortTermCasing.Schmert_Tip_sc(i), 0) + IIf(chbxdeRuiter.Checked = True, ShortTermCasing.DeRuiter_Tip_sc(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, ShortTermCasing.Probabilistic_Tip_sc(i), 0) + IIf(chbxPhilipponnat.Checked = True, ShortTermCasing.Philipponnat_Tip_sc(i), 0) + IIf(chbxERTC3.Checked = True, ShortTermCasing.ERTC3_Tip_sc(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, ShortTermCasing.Modify_Schmert_Tip_sc(i), 0) + IIf(chbxCombined.Checked = True, ShortTermCasing.Combined_Tip_sc(i), 0)) / numselected
            SelectedAvg_Sleeve_Prebore(i) = (IIf(chbxLCPC.Checked = True, ShortTermCasing.LCPC_Sleeve_sc(i), 0) + IIf(chbxSchmert.Checked = True, ShortTermCasing.Schmert_Sleeve_sc(i), 0) + IIf(chbxdeRuiter.Checked = True, ShortTermCasing.DeRuiter_Sleeve_sc(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, ShortTermCasing.Probabilistic_Sleeve_sc(i), 0) + IIf(chbxPhilipponnat.Checked = True, ShortTermCasing.Philipponnat_Sleeve_sc(i), 0) + IIf(chbxERTC3.Checked = True, ShortTermCasing.ERTC3_Sleeve_sc(i), 0) +
                                            IIf(chbxModSchmert.Checked = True, ShortTermCasing.Modify_Schmert_Sleeve_sc(i), 0) + IIf(chbxCombined.Checked = True, ShortTermCasing.Combined_Sleeve_sc(i), 0)) / numselected
            SelectedAvg_Ult_Prebore(i) = (IIf(chbxLCPC.Checked = True, ShortTermCasing.LCPC_Ult_sc(i), 0) + IIf(chbxSchmert.Checked = True, ShortTermCasing.Schmert_Ult_sc(i), 0) + IIf(chbxdeRuiter.Checked = True, ShortTermCasing.DeRuiter_Ult_sc(i), 0) +
                        IIf(chbxProbabilistic.Checked = True, ShortTermCasing.Probabilistic_Ult_sc(i), 0) + IIf(chbxPhilipponnat.Checked = True, ShortTermCasing.Philipponnat_Ult_sc(i), 0) + IIf(chbxERTC3.Checked = True, ShortTermCasing.ERTC3_Ult_sc(i), 0) +
                                 IIf(chbxModSchmert.Checked = True, ShortTermCasing.Modify_Schmert_Ult_sc(i), 0) + IIf(chbxCombined.Checked = True, ShortTermCasing.Combined_Ult_sc(i), 0)) / numselected
        Next i
    End Sub

    ''' <summary>
    ''' Shows the cases panel at a fixed height of 390 and brings it to the front so other controls
    ''' don't cover it.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        pnlCases.Visible = True
        pnlCases.Height = 390
        pnlCases.BringToFront()
    End Sub

    ''' <summary>
    ''' Only hides the panel; its contents and height are kept for the next time it is shown.
    ''' </summary>
    Private Sub lnklblClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnklblClose.LinkClicked
        pnlCases.Visible = False
    End Sub

    ''' <summary>
    ''' Rebuilds the graphing list on every mouse click, based on checkedcounter. Zero selections
    ''' shows an error, disables the design button and shows lblCalculate. One selection offers all
    ''' eight graph options, including the single-method ones. Two or more offer only the three Rult
    ''' comparison graphs.
    ''' </summary>
    Private Sub cmbxGraphing_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles cmbxGraphing.MouseClick
        If checkedcounter = 0 Then
            MsgBox(" Select at least one method of Design", vbCritical)
            chbxPhilipponnat.Focus()
            cmdPileDesign.Enabled = False
            lblCalculate.Visible = True
        ElseIf checkedcounter = 1 Then
            ' Clearing first keeps repeated clicks from adding duplicate entries.
            cmbxGraphing.Items.Clear()
            cmbxGraphing.Items.Add("Rult Design(all Rult graphed up To 8 methods design scour)")
            cmbxGraphing.Items.Add("Rult Prebore(all Rult graphed up To 8 methods prebore scour)")
            cmbxGraphing.Items.Add("Rult NoBore(all Rult graphed up To 8 methods no bore scour)")
            cmbxGraphing.Items.Add("1 Method Rult (Rult graphed for all 3 scour cases)")
            cmbxGraphing.Items.Add("1 Method Tip/Side (Rtip, Rside graphed for all 3 scour cases)")
            cmbxGraphing.Items.Add("1 Method Design (Rtip, Rside, Rult graphed design scour case)")
            cmbxGraphing.Items.Add("1 Method Prebore (Rtip, Rside, Rult graphed prebore scour case)")
            cmbxGraphing.Items.Add("1 Method NoBore (Rtip, Rside, Rult graphed no prebore scour case)")
            cmdPileDesign.Enabled = True
            lblCalculate.Visible = False
            ' Both non-zero branches enable the channel-scour elevation input along with the
            ' design button.
            TxtChannelScourElev.Enabled = True
            LblChannelScour.Enabled = True
        Else
            cmbxGraphing.Items.Clear()
            cmbxGraphing.Items.Add("Rult Design(all Rult graphed up To 8 methods design scour)")
            cmbxGraphing.Items.Add("Rult Prebore(all Rult graphed up To 8 methods prebore scour)")
            cmbxGraphing.Items.Add("Rult NoBore(all Rult graphed up To 8 methods no bore scour)")
            cmdPileDesign.Enabled = True
            lblCalculate.Visible = False
            TxtChannelScourElev.Enabled = True
            LblChannelScour.Enabled = True
        End If


    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        FrmTipOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' When the Y axis is zoomed, labels and grid step by 1. Otherwise they step by 10 and the
    ''' minor grid is turned off. The button then hides itself, so it acts once per showing.
    ''' </summary>
    Private Sub btnAxislabels_Click(sender As System.Object, e As System.EventArgs) Handles btnAxislabels.Click
        If Chart2.ChartAreas(0).AxisY.ScaleView.IsZoomed Then
            Chart2.ChartAreas(0).AxisY.Interval = 1
            Chart2.ChartAreas(0).AxisY.LabelStyle.Interval = 1
        Else
            Chart2.ChartAreas(0).AxisY.MinorGrid.Enabled = False
            Chart2.ChartAreas(0).AxisY.Interval = 10
            Chart2.ChartAreas(0).AxisY.LabelStyle.Interval = 10
        End If
        btnAxislabels.Visible = False
    End Sub

    Private Sub btnBatch_Click(sender As Object, e As EventArgs) Handles btnBatch.Click
        ' The batch form is shown before this one closes, so focus passes to FrmBent.
        FrmBent.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared handler with no Handles clause, so it acts only where it is attached to a menu's
    ''' ItemClicked event. It reaches the chart through the FrmDesignPile default instance and looks
    ''' up the series whose name equals the clicked item's text. That series is enabled when the
    ''' item is not checked at event time, and disabled when it is.
    ''' </summary>
    Private Shared Sub ChartContext_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim toggledSeries As DataVisualization.Charting.SeriesCollection = FrmDesignPile.Chart2.Series
        toggledSeries.Item(e.ClickedItem.Text).Enabled = Not DirectCast(e.ClickedItem, ToolStripMenuItem).Checked
    End Sub

    Private Sub TxtGrade_TextChanged(sender As Object, e As EventArgs) Handles TxtGrade.TextChanged
        ' The required-length series are cleared and hidden before the skipevent check, so they
        ' are reset even when the update itself is skipped.
        Chart2.Series("ReqPileLength").Points.Clear()
        Chart2.Series("ReqPileLength2").Points.Clear()
        Chart2.Series("ReqPileLength").Enabled = False
        Chart2.Series("ReqPileLength2").Enabled = False
        If skipevent = True Then
            Exit Sub
        Else
            ' graph is set to 2 before UpdateFields runs.
            graph = 2
            UpdateFields()
        End If

    End Sub

    ''' <summary>
    ''' Empty designer-generated click handlers follow; they have no effect on the form.
    ''' </summary>
    Private Sub LblPileLoad_Click(sender As Object, e As EventArgs) Handles LblPileLoad.Click

    End Sub

    Private Sub cmbxGraphing_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbxGraphing.SelectedValueChanged

    End Sub

    Private Sub Chart2_Click(sender As Object, e As EventArgs) Handles Chart2.Click

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    Private Sub Chart4_Click(sender As Object, e As EventArgs) Handles Chart4.Click

    End Sub

    Private Sub LblChannelScour_Click(sender As Object, e As EventArgs) Handles LblChannelScour.Click

    End Sub

    Private Sub cmbxGraphing_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbxGraphing.SelectedIndexChanged

    End Sub

    Private Sub LblSand_Click(sender As Object, e As EventArgs) Handles LblSand.Click

    End Sub

    Private Sub Chart8_Click(sender As Object, e As EventArgs) Handles Chart8.Click

    End Sub

    Private Sub LblZhang_Click(sender As Object, e As EventArgs) Handles LblZhang.Click

    End Sub

    Private Sub LblSilt_Click(sender As Object, e As EventArgs) Handles LblSilt.Click

    End Sub
End Class

''' <summary>
''' Computes per-increment tip, sleeve and ultimate values into shared arrays sized from NumOfIncr
''' when the class is first used.
''' </summary>
Class Almeida
    Public Shared Almeida_Tip(NumOfIncr) As Single
    Public Shared Almeida_Sleeve(NumOfIncr) As Single
    Public Shared Almeida_Ult(NumOfIncr) As Single
    ''' <summary>
    ''' Shared increment index. Analysis uses it as its loop variable and Tip_Sleeve reads it.
    ''' </summary>
    Public Shared N As Integer
    ''' <summary>
    ''' Sleeve contribution of the current increment, written by Tip_Sleeve and read by Analysis.
    ''' </summary>
    Public Shared Qs As Single
    ''' <summary>
    ''' Sleeve is a running total over increments 1..N, and Ult adds the tip at N. For example, Qs
    ''' values of 3 and 4 give Sleeve(1)=3 and Sleeve(2)=7, and with Tip(2)=10, Ult(2)=17.
    ''' </summary>
    Public Shared Sub Analysis()
        Dim Qsum As Single
        Qsum = 0
        For N = 1 To NumOfIncr
            Call Tip_Sleeve()
            Qsum = Qsum + Qs
            Almeida_Sleeve(N) = Qsum
            Almeida_Ult(N) = Almeida_Tip(N) + Almeida_Sleeve(N)
        Next N
    End Sub

    ''' <summary>
    ''' Averages QTipT over readings whose DT lies in the window (D(N) - 2·Diam, D(N) + 2·Diam], and
    ''' derives the tip value and Qs for increment N from that average.
    ''' </summary>
    Public Shared Sub Tip_Sleeve()
        Dim J, K As Integer
        Dim Zb, Zt As Single
        Dim QTipTst As Single
        Zb = D(N) - 2 * FrmDesignPile.Diam
        Zt = D(N) + 2 * FrmDesignPile.Diam
        ' Local buffer for the in-window readings. J is the next free slot, so J - 1 is the count
        ' found.
        Dim qc(NumTot) As Single
        J = 1
        Dim QcSum As Single
        QcSum = 0
        For K = 1 To NumTot
            ' The lower bound is exclusive and the upper bound inclusive. For example, with
            ' D(N)=10 and Diam=1, the window is (8, 12]; readings 20 and 30 inside it give QTipTst
            ' = 50 / 2 = 25.
            If DT(K) > Zb And DT(K) <= Zt Then
                qc(J) = QTipT(K)
                QcSum = QcSum + qc(J)
                J = J + 1
            End If
        Next K
        QTipTst = QcSum / (J - 1)
        Dim PlLimit_Pa As Single
        ' DT(N)·100/2000 is subtracted from the window average. Continuing the example with
        ' DT(N)=20, this is 1, so PlLimit_Pa = 24.
        PlLimit_Pa = QTipTst - DT(N) * 100 / 2000
        ' Tip = Area · PlLimit_Pa / (5/3). With PlLimit_Pa = 24, this is Area · 14.4.
        Almeida_Tip(N) = FrmDesignPile.Area * (PlLimit_Pa / (5 / 3))
        ' Qs divides PlLimit_Pa by 11.8 + 14·ln(PlLimit_Pa / (DT(N)·100/2000)), using the natural
        ' log. With 24 and 1, the divisor is about 11.8 + 14·3.178 ≈ 56.29, so Qs ≈ 0.426 · Area.
        Qs = FrmDesignPile.Area * (PlLimit_Pa / (11.8 + 14 * Math.Log(PlLimit_Pa / (DT(N) * 100 / 2000))))
    End Sub


End Class
