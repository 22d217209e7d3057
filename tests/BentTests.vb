Imports System.Reflection
Imports ClosedXML.Excel

''' <summary>FrmBent: the batch of bents from FrmDesignPile's Run Batch.</summary>
Public Class BentTests
    ''' <summary>Run Batch from a calculated design, with the elevations and method filled in.</summary>
    Private Shared Function Batch(Optional design As FrmDesignPile = Nothing) As FrmBent
        ' Without an argument a fresh design comes from Flow.Designed. A caller that has already
        ' set up FrmDesignPile passes it in, so the batch starts from that form's calculated
        ' state.
        If design Is Nothing Then design = Flow.Designed()
        design.btnBatch.PerformClick()
        ' Run Batch opens FrmBent, and the helper picks it up as the shown form. The datum, water
        ' table and channel elevations below match those Flow.Elevations gave the sounding.
        Dim bent = Ui.Shown(Of FrmBent)()
        bent.cmbxMethod.SelectedItem = "LCPC"
        bent.TxtElevation.Text = "0"
        bent.TxtWaterTable.Text = "-2"
        bent.TxtChannelElev.Text = "-4"
        Return bent
    End Function

    ''' <summary>
    ''' Writes the values in order to grid columns 0 to 3 and then 8 to 12, leaving columns 4 to 7
    ''' as the grid holds them. Fewer than nine values throw, and any beyond nine are ignored.
    ''' </summary>
    Private Shared Sub Fill(row As DataGridViewRow, ParamArray values As Object())
        ' The indexed Select pairs each listed column with its position k, so values(k) lands in
        ' the k-th listed column. For example, the fifth value goes to column 8.
        For Each i In {0, 1, 2, 3, 8, 9, 10, 11, 12}.Select(Function(column, k) New With {column, k})
            row.Cells(i.column).Value = values(i.k)
        Next
    End Sub

    <Fact>
    Public Sub EveryBentIsCalculatedAndWrittenToTheWorkbook()
        ' The workbook is deleted first, so the sheets checked at the end come from this run
        ' alone.
        Dim book As String = Path.Combine(Path.GetTempPath(), "melvolor-tests", "bents.xlsx")
        File.Delete(book)
        Dim results As New List(Of String)
        Dim designTip As String = Nothing, designCapacities As String = Nothing
        Ui.Run(Sub()
                   ' The same pile on FrmDesignPile's design panel, for comparison with bent 1.
                   Dim design = Flow.Designed()
                   design.btnSwitch.PerformClick()
                   design.cmbxDesign.SelectedItem = "LCPC_Design"
                   Flow.PileLength(design, "100")
                   ' TxtMinTipCap holds the tip elevation for the 200 ton resistance that
                   ' PileLength asks for (100 load over factor 0.5).
                   designTip = design.TxtMinTipCap.Text
                   ' TxtCutoff is taken as a length below the 2 ft cutoff. Setting it to 2 minus
                   ' the tip puts the length-based tip at the same elevation, and the capacities
                   ' read next are the ones bent 1 must reproduce.
                   design.TxtCutoff.Text = CStr(2 - CDbl(designTip))
                   Ui.Find(Of Button)(design, "btnGraphPileLoad").PerformClick()
                   designCapacities = design.TxtPrebore.Text & "|" & design.TxtNobore.Text
                   Dim bent = Batch(design)
                   ' Running the batch hides FrmDesignPile until Button3 brings it back.
                   Assert.False(Ui.Shown(Of FrmDesignPile).Visible)
                   ' Bent 1 repeats the design's pile, load and factor. Bent 2 differs in size,
                   ' shape, two elevations, load and factor, so any carry-over between rows would
                   ' show in bent 1's results.
                   Fill(bent.gvBent.Rows(0), "1", "10+00", "14", "Square Concrete", "2", "0", "-5", "100", "0.5")
                   bent.gvBent.Rows.Add()
                   Fill(bent.gvBent.Rows(1), "2", "11+00", "24", "Round Concrete", "2", "-1", "-6", "150", "0.75")
                   ' The queued path is the answer given to the file prompt during export, so the
                   ' workbook is written to book.
                   Ui.Answers.Enqueue(book)
                   Ui.Find(Of Button)(bent, "cmdBent").PerformClick()
                   Assert.Contains("Excel Export Successful", Ui.Messages.Last())
                   For Each row As DataGridViewRow In bent.gvBent.Rows
                       ' Columns 14 to 18 hold each bent's results. They are joined here so the
                       ' checks can run after Ui.Run returns.
                       results.Add(String.Join("|", Enumerable.Range(14, 5).Select(Function(c) row.Cells(c).Value)))
                   Next
                   ' Bent 2 again, with a load whose required resistance lies between its last two increments' design Rult.
                   Dim last As Integer = NumOfIncr - 1
                   ' Bent 2's factor is 0.75, so the midpoint times 0.75 asks for a resistance
                   ' halfway between the last two Rult values. Rounding to two places shifts it
                   ' slightly, which is why share below is taken from the resistance the grid
                   ' shows.
                   bent.gvBent.Rows(1).Cells(11).Value = Math.Round((LongTermScour.LCPC_Ult_lt(last - 1) + LongTermScour.LCPC_Ult_lt(last)) / 2 * 0.75, 2).ToString()
                   Ui.Find(Of Button)(bent, "cmdBent").PerformClick()
                   ' share is the fraction of the way from the last increment back toward the one
                   ' before it. A resistance exactly midway gives 0.5 and a tip midway between the
                   ' two elevations.
                   Dim share As Double = (CDbl(bent.gvBent.Rows(1).Cells(16).Value) - LongTermScour.LCPC_Ult_lt(last)) / (LongTermScour.LCPC_Ult_lt(last - 1) - LongTermScour.LCPC_Ult_lt(last))
                   Assert.Equal(Elev(last) + share * (Elev(last - 1) - Elev(last)), CDbl(bent.gvBent.Rows(1).Cells(14).Value), 2)
                   bent.Button3.PerformClick()
                   Assert.True(Ui.Shown(Of FrmDesignPile).Visible)
               End Sub)
        Assert.Equal(2, results.Count)
        Assert.All(results, Sub(r) Assert.DoesNotContain("||", r))
        ' In bent 1's results, index 0 is the tip, 1 the length, 2 the required resistance (100 /
        ' 0.5 = 200), and 3 and 4 the two capacities compared with the design panel.
        Dim first As String() = results(0).Split("|"c)
        Assert.Equal({designTip, "200"}, {first(0), first(2)})
        ' Bent 1 keeps its own ground and local scour, though bent 2's differ.
        Assert.Equal(designCapacities, first(3) & "|" & first(4))
        ' Length rounds up to a whole foot. For example, a tip at -26.3 gives 2 - (-26.3) = 28.3,
        ' shown as 29.
        Assert.Equal(Math.Ceiling(2 - CDbl(designTip)).ToString(), first(1))
        Using workbook As New XLWorkbook(book)
            ' The workbook holds a results sheet, then one sheet per bent in grid order.
            Assert.Equal({"PileCPTResults", "Bent_1", "Bent_2"}, workbook.Worksheets.Select(Function(s) s.Name).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub GridRulesRefuseBadRows()
        Ui.Run(Sub()
                   Dim bent = Batch()
                   ' A datum of 999.6 is within the 999.99 limit.
                   bent.TxtElevation.Text = "999.6"
                   Assert.Equal("999.6", bent.TxtElevation.Text)
                   bent.TxtElevation.Text = "0"
                   Dim grid = bent.gvBent
                   ' Each call refills both rows as valid bents, breaks one cell of row 1 and
                   ' returns the message cmdBent produced. Every case is therefore tested on its
                   ' own.
                   Dim refusal = Function(column As Integer, value As Object) As String
                                     Fill(grid.Rows(0), "1", "10+00", "14", "Square Concrete", "2", "0", "-5", "100", "0.5")
                                     Fill(grid.Rows(1), "2", "11+00", "14", "Square Concrete", "2", "0", "-5", "100", "0.5")
                                     grid.Rows(1).Cells(column).Value = value
                                     Ui.Find(Of Button)(bent, "cmdBent").PerformClick()
                                     Return Ui.Messages.Last()
                                 End Function
                   ' Batch leaves the grid with a single row, so one is added to give row 1.
                   grid.Rows.Add()
                   Assert.Contains("Bent Number is required", refusal(0, Nothing))
                   ' A Bent Number of 1 duplicates row 0's.
                   Assert.Contains("Each Bent Number must be unique", refusal(0, "1"))
                   ' A size of 101 is outside the accepted sizes and is reported as missing. The
                   ' same holds for the load of 1000 and the factor of 1.5.
                   Assert.Contains("Pile Size is required", refusal(2, "101"))
                   Assert.Contains("Load is required", refusal(11, "1000"))
                   Assert.Contains("Resistance Factor is required", refusal(12, "1.5"))
                   ' A valid load entered in the last row adds a row for the next bent; one in an earlier row does not.
                   For Each row In {1, 0}
                       grid.CurrentCell = grid.Rows(row).Cells(11)
                       grid.Rows(row).Cells(11).Value = "120"
                       ' Setting Value raises no CellEndEdit, so the protected OnCellEndEdit is
                       ' called through reflection. CurrentCell is set to the same cell, as a
                       ' finished user edit would leave it.
                       GetType(DataGridView).GetMethod("OnCellEndEdit", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(11, row)})
                       Assert.Equal(3, grid.Rows.Count)
                   Next
               End Sub)
    End Sub
End Class
