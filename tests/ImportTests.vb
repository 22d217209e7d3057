''' <summary>Piezocone, Fugro, Vertek and mVolt soundings through FrmOpen.</summary>
Public Class ImportTests
    ''' <summary>
    ''' The file has one header line, then 20 readings. Depth d has tip 10d, sleeve 0.1d, and
    ''' columns A and B at 1.5d and 2.5d, so index 3 (depth 4) reads 6 and 10.
    ''' </summary>
    Private Shared Function Piezocone(name As String) As String
        ' Readings every foot to 20 ft: tip 10 per foot, sleeve a tenth of a ton, u2 1.5 and u1 2.5 per foot.
        Return Ui.DataFile(name, {"Depth,Tip,Sleeve,A,B"}.Concat(Enumerable.Range(1, 20).Select(Function(d) $"{d},{10 * d},{0.1 * d},{1.5 * d},{2.5 * d}")).ToArray())
    End Function

    ''' <summary>Piezocone with the pore pressure order picked on FrmPorePressureChoice, then the file opened.</summary>
    Private Shared Function OpenPiezocone(order As String) As FrmOpen
        ' The handler answers FrmPorePressureChoice when opening shows it, checking the radio
        ' button named Radio followed by the order.
        Ui.OnModal = Sub(f)
                         Ui.Find(Of RadioButton)(f, "Radio" & order).Checked = True
                         Ui.Find(Of Button)(f, "CmdNext").PerformClick()
                     End Sub
        Dim form = Ui.Shown(Of FrmOpen)()
        form.Show()
        form.RadioPiezocone.Checked = True
        ' One title line skips only the column header.
        Flow.Open(Piezocone("piezo.csv"), "1")
        Return form
    End Function

    <Fact>
    Public Sub PiezoconeColumnsFollowTheChosenOrder()
        For Each order In {"U2", "U1", "U2U1", "U1U2"}
            ' The order is copied into a local that the Ui.Run lambda captures.
            Dim chosen As String = order
            Ui.Run(Sub()
                       OpenPiezocone(chosen)
                       ' The first named pore pressure takes column A, and a second one, present
                       ' only in four-letter orders, takes column B. A single order leaves the
                       ' other array at zero.
                       Dim first As Single() = If(chosen.StartsWith("U2"), u2, u1)
                       Dim second As Single() = If(chosen.StartsWith("U2"), u1, u2)
                       Assert.Equal(6.0F, first(3))
                       Assert.Equal(If(chosen.Length = 4, 10.0F, 0.0F), second(3))
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub PiezoconeTipIsCorrectedWithTheNetAreaRatioWhenPlotted()
        Ui.Run(Sub()
                   Dim form = OpenPiezocone("U2")
                   form.TxtNetAreaRatio.Text = "0.8"
                   Flow.Elevations()
                   form.CmdPlot.PerformClick()
                   ' Index 19 is the 20 ft reading, with tip 200 and u2 30. The corrected tip is
                   ' 200 + (1 - 0.8) × 30 = 206.
                   Assert.Equal(200 + 0.2 * 30, Ui.Shown(Of FrmPlotData).chartarraytip(19), 4)
               End Sub)
    End Sub

    <Fact>
    Public Sub NetAreaRatioOutsideTenthToOneIsRefused()
        Ui.Run(Sub()
                   Dim form = OpenPiezocone("U1")
                   ' 0.05 is below 0.1, so Plot refuses it, clears the box and keeps FrmOpen open.
                   form.TxtNetAreaRatio.Text = "0.05"
                   Flow.Elevations()
                   form.CmdPlot.PerformClick()
                   Assert.Contains("Net area ratio is required", Ui.Messages.Last())
                   Assert.Equal("", form.TxtNetAreaRatio.Text)
                   Assert.True(form.Visible)
               End Sub)
    End Sub

    ''' <summary>Picks a header format on FrmOpen and opens the file, answering Yes to reading the header.</summary>
    Private Shared Function OpenWithHeader(format As Func(Of FrmOpen, RadioButton), file As String, titleLines As String) As FrmOpen
        Dim form = Ui.Shown(Of FrmOpen)()
        form.Show()
        format(form).Checked = True
        ' Yes is queued ahead of the file path, answering the prompt about reading the header.
        Flow.Open(file, titleLines, DialogResult.Yes)
        Return form
    End Function

    ''' <summary>
    ''' Fourteen lines precede the data: twelve of header, then the column names and units. The
    ''' third reading's tip is negative.
    ''' </summary>
    Friend Shared Function Fugro(Optional dataHeader As String = "Depth,Tip,Friction,Pore Pressure,A,B,C") As String
        Return Ui.DataFile("fugro.csv", "Fugro CPT", "Client,Acme Roads", "Operator J. Smith, crew 2", "Cone,C-77", "Location,Baton Rouge", "Job,Bridge 12",
                           "CPT,STA 10+00", "Test,2024-01-15", "", "", "", "", dataHeader, "ft,tsf,tsf,tsf,,,",
                           "1.00,20.0,0.50,1.5,0,0,0", "2.00,30.0,0.60,3.0,0,0,0", "3.00,-40.0,0.70,4.5,0,0,0")
    End Function

    <Fact>
    Public Sub FugroHeaderFillsStepOneAndDataIsRead()
        Ui.Run(Sub()
                   ' The header values fill step one. The operator line, labelled with a space
                   ' rather than a comma, still gives the rest of the line.
                   Dim form = OpenWithHeader(Function(f) f.RadioFugro, Fugro(), "14")
                   Assert.Equal("Acme Roads|J. Smith, crew 2|C-77|Baton Rouge|Bridge 12|STA 10+00|2024-01-15",
                                String.Join("|", form.TxtCompany.Text, form.TxtOperator.Text, form.TxtProbeSerial.Text, form.TxtLocation.Text, form.TxtTitle.Text, form.TxtStation.Text, form.TxtDate.Text))
                   ' u2 index 1 is the second row's pore pressure. The negative tip at index 2 is
                   ' replaced by 0.1, and a message reports the replacement.
                   Assert.Equal(3.0F, u2(1))
                   Assert.Equal(0.1F, TipReading(2))
                   Assert.Contains("Negative data values were replaced", Ui.Messages.Last())
                   Assert.True(form.CmdPlot.Enabled)
               End Sub)
    End Sub

    ''' <summary>
    ''' Twenty-two lines come before the two data rows, ending with the column names, the units and
    ''' one further row.
    ''' </summary>
    Private Shared Function Vertek(Optional dataHeader As String = "Depth,Tip Stress UNC,Tip COR,Sleeve Stress,Pore Pressure") As String
        Return Ui.DataFile("vertek.csv", "VERTEK", "FILE,x", "", "TEST,CPT-4", "OPERATOR,J. Smith,17", "PROJECT,Bridge 12", "", "LOCATION,Baton Rouge",
                           "COMMENTS,none", "DATE,2024-01-15", "", "GPS,30.4,-91.1", "CLIENT,Acme Roads", "", "", "", "", "PROBE,P-9", "", dataHeader, "ft,tsf,tsf,tsf,tsf", "10:02,cal,1,2,3",
                           "1.00,20.0,21.0,0.50,1.5", "2.00,30.0,31.0,0.60,3.0")
    End Function

    <Fact>
    Public Sub VertekHeaderFillsStepOneAndDataIsRead()
        Ui.Run(Sub()
                   Dim form = OpenWithHeader(Function(f) f.RadioVertek, Vertek(), "22")
                   ' The GPS line splits into latitude and longitude, and the operator line's two
                   ' fields come back joined by " ,".
                   Assert.Equal("CPT-4|J. Smith ,17|Bridge 12|Baton Rouge|none|2024-01-15|30.4|-91.1|Acme Roads|P-9",
                                String.Join("|", form.TxtStation.Text, form.TxtOperator.Text, form.TxtTitle.Text, form.TxtLocation.Text, form.TxtComment.Text,
                                            form.TxtDate.Text, form.TxtLat.Text, form.TxtLon.Text, form.TxtCompany.Text, form.TxtProbeSerial.Text))
                   ' Index 1 is the second data row. The uncorrected tip column is read, not the
                   ' corrected one.
                   Assert.Equal({2.0F, 30.0F, 0.6F, 3.0F}, {Depth(1), TipReading(1), SleeveReading(1), u2(1)})
                   Assert.Contains("Total Number of Lines = 1", Ui.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongDataHeaderLineIsReported()
        ' Each case swaps the data columns in the header. Both lambdas are cast to one delegate
        ' type so the anonymous type's Format property has that type.
        For Each wrong In {New With {.Format = CType(Function(f As FrmOpen) f.RadioFugro, Func(Of FrmOpen, RadioButton)), .File = Fugro("Depth,Friction,Tip,Pore Pressure"), .Lines = "14"},
                           New With {.Format = CType(Function(f As FrmOpen) f.RadioVertek, Func(Of FrmOpen, RadioButton)), .File = Vertek("Depth,Tip,Sleeve,Pore Pressure"), .Lines = "22"}}
            Dim file = wrong
            Ui.Run(Sub()
                       Dim form = OpenWithHeader(file.Format, file.File, file.Lines)
                       ' Exactly two messages appear, the second being the column-order warning,
                       ' and Plot stays disabled.
                       Assert.Equal(2, Ui.Messages.Count)
                       Assert.Contains("order of the data columns appear to be incorrect", Ui.Messages(1))
                       Assert.False(form.CmdPlot.Enabled)
                   End Sub)
        Next
    End Sub

    <Fact>
    Public Sub MillivoltReadingsAreScaledByTheConeFactorsThenPlotted()
        Ui.Run(Sub()
                   ' The factor dialog shown while opening receives 40 for the tip and 0.4 for the
                   ' sleeve.
                   Ui.OnModal = Sub(f)
                                    Ui.Find(Of TextBox)(f, "TxtFactorTip").Text = "40"
                                    Ui.Find(Of TextBox)(f, "TxtFactorSleeve").Text = "0.4"
                                    Ui.Find(Of Button)(f, "CmdNext").PerformClick()
                                End Sub
                   Dim form = Ui.Shown(Of FrmOpen)()
                   form.Show()
                   form.RadioStandard.Checked = True
                   form.RadioMV.Checked = True
                   Flow.Open(Flow.Sounding("mv.csv"), "2")
                   Flow.Elevations()
                   form.CmdPlot.PerformClick()
                   Dim plot = Ui.Shown(Of FrmPlotData)()
                   Assert.True(plot.Visible)
                   ' Index 199 is the last of 200 readings, with depth 40 and sleeve 1.4 in the
                   ' file. The expected depth is 40 × 3.28084, and the sleeve is 1.4 × 0.4 /
                   ' 0.09576.
                   Assert.Equal(40 * 3.28084, plot.chartarraydepth(199), 3)
                   Assert.Equal(1.4 * 0.4 / 0.09576, plot.chartarraysleeve(199), 3)
               End Sub)
    End Sub
End Class
