Imports ClosedXML.Excel

''' <summary>FrmDesignPile's Output Data: space, comma and Excel files.</summary>
Public Class OutputTests
    ''' <summary>Output Data with one choice on FrmSaveOptions.</summary>
    Private Shared Sub Save(design As FrmDesignPile, choice As String, Optional button As String = "BtnNext")
        ' Ui's timer calls this handler for each modal form from the program's assembly, so on the
        ' options form it picks the format's radio button and then presses the given button,
        ' BtnNext unless a caller passes another.
        Ui.OnModal = Sub(f)
                         Ui.Find(Of RadioButton)(f, choice).PerformClick()
                         Ui.Find(Of Button)(f, button).PerformClick()
                     End Sub
        ' The handler is set before the click because the options form opens modally inside it;
        ' Ui.Run clears OnModal only after the whole test body has finished.
        design.btnSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Saves one designed run three ways on the same form, then checks each file against D, QTip,
    ''' FS, RF and LCPC_Ult_lt.
    ''' </summary>
    <Fact>
    Public Sub EachFormatHoldsTheComputedValues()
        ' The workbook is deleted first, so the reads below can only pass on a file this run
        ' wrote.
        Dim book As String = Path.Combine(Path.GetTempPath(), "melvolor-tests", "results.xlsx")
        File.Delete(book)
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   ' For a name such as data.csv, Replace gives data.csv_analysis.txt, the same
                   ' path as InFileName & "_analysis.txt" below, so no earlier output can be read.
                   For Each old In {".csv_analysis.txt", ".csv_analysis.csv"}
                       File.Delete(InFileName.Replace(".csv", old))
                   Next
                   Save(design, "BtnSpace")
                   Dim text As String() = File.ReadAllLines(InFileName & "_analysis.txt")
                   Assert.Contains("Space delimited output", Ui.Messages.Last())
                   ' The readings start on the sixth line with increment 1.
                   Dim row = text(14).Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) CDbl(v)).ToArray()
                   ' Both sides are rounded to 3 decimals, so the check passes whenever the text
                   ' file keeps at least that precision for increment 10.
                   Assert.Equal({D(10), QTip(10), FS(10), RF(10)}.Select(Function(v) Math.Round(CDbl(v), 3)), row.Select(Function(v) Math.Round(v, 3)))
                   Assert.Contains(text, Function(l) l.Contains("LCPC"))

                   Save(design, "BtnComma")
                   Dim csv As String = File.ReadAllText(InFileName & "_analysis.csv")
                   Assert.Contains(LongTermScour.LCPC_Ult_lt(50).ToString(), csv)
                   Assert.Contains("Soil Classification", csv)

                   ' Ui.Answer dequeues this path when the save dialog opens and types it into the
                   ' dialog's file name box.
                   Ui.Answers.Enqueue(book)
                   Save(design, "BtnExcel")
                   Assert.Contains("Excel Export Successful", Ui.Messages.Last())
               End Sub)
        ' The workbook is opened only after Ui.Run returns, once the forms thread has finished the
        ' export.
        Using workbook As New XLWorkbook(book)
            Dim sheet = workbook.Worksheet("PileCPTResults")
            Assert.Equal("Depth", sheet.Cell("A3").GetString())
            Assert.Equal(CDbl(D(1)), sheet.Cell("A4").GetDouble(), 4)
            Assert.Equal(CDbl(QTip(5)), sheet.Cell("B8").GetDouble(), 4)
            Assert.Equal("0", sheet.Cell("I6").GetString())
            Assert.Equal("Depth", sheet.Cell("K3").GetString())
            ' Range(11, 90) covers columns 11 to 100 of header row 3, and First throws if none of
            ' them is headed LCPC_Ult_Design.
            Dim lcpc = Enumerable.Range(11, 90).First(Function(c) sheet.Cell(3, c).GetString() = "LCPC_Ult_Design")
            ' The table's first row, at depth 0, stands under its headers.
            Assert.Equal("0", sheet.Cell("K4").GetString())
            ' With depth 0 on row 4, index 51 lands on row 4 + 51 = 55.
            Assert.Equal(CDbl(LongTermScour.LCPC_Ult_lt(51)), CDbl(sheet.Cell(55, lcpc).GetString()), 2)
        End Using
    End Sub

    <Fact>
    Public Sub CancelWritesNothing()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   File.Delete(InFileName & "_analysis.txt")
                   Save(design, "BtnSpace", "BtnCancel")
                   Assert.False(File.Exists(InFileName & "_analysis.txt"))
                   ' Cancel after picking another format writes nothing either.
                   File.Delete(InFileName & "_analysis.csv")
                   Save(design, "BtnComma", "BtnCancel")
                   Assert.False(File.Exists(InFileName & "_analysis.csv"))
                   ' Nothing in Answers makes Ui.Answer cancel the file dialog, so no success
                   ' message may appear; Messages holds only this test's boxes because Run clears
                   ' it first.
                   Ui.Answers.Enqueue(Nothing)
                   Save(design, "BtnExcel")
                   Assert.DoesNotContain("Excel Export Successful", Ui.Messages)
               End Sub)
    End Sub
End Class
