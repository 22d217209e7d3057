''' <summary>
''' The steps a user takes from FrmOpen to a designed pile, on soundings the tests make.
''' </summary>
Friend Module Flow
    ''' <summary>A Standard sounding to 40 ft: clay, then sand, then silt, then dense sand.</summary>
    Function Sounding(name As String, Optional separator As String = ",") As String
        Dim lines As New List(Of String) From {"Example sounding", "Depth,Tip,Sleeve"}
        For i As Integer = 1 To 200
            Dim depth As Double = i * 0.2
            Dim tip As Double = If(depth < 8, 12, If(depth < 18, 100, If(depth < 24, 35, 180)))
            Dim sleeve As Double = If(depth < 8, 0.55, If(depth < 18, 0.9, If(depth < 24, 0.8, 1.4)))
            lines.Add(String.Join(separator, depth.ToString("0.00"), tip.ToString("0.00"), sleeve.ToString("0.000")))
        Next
        Return Ui.DataFile(name, lines.ToArray())
    End Function

    ''' <summary>Opens a file as FrmOpen's Open Data File does, with the title lines and format already chosen.</summary>
    Sub Open(file As String, titleLines As String, ParamArray answers As DialogResult())
        Dim form = Ui.Shown(Of FrmOpen)()
        form.ComboTitleLines.SelectedItem = titleLines
        For Each answer In answers
            Ui.Answers.Enqueue(answer)
        Next
        Ui.Answers.Enqueue(file)
        form.CmdOpenFile.PerformClick()
    End Sub

    ''' <summary>Fills Step 2 with datum 0, ground 0, water table -2, channel scour -4 and local scour -5.</summary>
    Sub Elevations()
        Dim form = Ui.Shown(Of FrmOpen)()
        form.TxtElevation.Text = "0"
        form.TxtGroundElev.Text = "0"
        form.TxtWaterTable.Text = "-2"
        form.TxtChannelScourElev.Text = "-4"
        form.TxtLocalScour.Text = "-5"
    End Sub

    ''' <summary>Imports the Standard sounding, or the given one, and plots it: FrmPlotData is then open.</summary>
    Function Plotted(Optional file As String = Nothing) As FrmPlotData
        Dim form = Ui.Shown(Of FrmOpen)()
        form.Show()
        form.RadioEnglish.Checked = True
        form.RadioStandard.Checked = True
        Open(If(file, Sounding("standard.csv")), "2")
        Elevations()
        form.CmdPlot.PerformClick()
        Return Ui.Shown(Of FrmPlotData)()
    End Function

    ''' <summary>Goes on to FrmDesignPile with LCPC and Schmertmann checked and calculates the capacity curves.</summary>
    Function Designed(Optional graphing As Integer = 0) As FrmDesignPile
        Plotted().btnNext.PerformClick()
        Dim design = Ui.Shown(Of FrmDesignPile)()
        design.chbxLCPC.Checked = True
        design.chbxSchmert.Checked = True
        Calculate(design, graphing)
        Return design
    End Function

    ''' <summary>Picks a graphing display from the list a click builds, then Calculate Capacity Curves.</summary>
    Sub Calculate(design As FrmDesignPile, graphing As Integer)
        Ui.MouseClick(design.cmbxGraphing)
        design.cmbxGraphing.SelectedIndex = graphing
        Ui.Find(Of Button)(design, "cmdPileDesign").PerformClick()
    End Sub

    ''' <summary>Pile Design Parameters: cutoff 2 ft, resistance factor 0.5 and the factored load, then Calculate.</summary>
    Sub PileLength(design As FrmDesignPile, load As String)
        design.TxtPileCutoff.Text = "2"
        design.TxtResistance.Text = "0.5"
        design.TxtFactoredLoad.Text = load
        Ui.Find(Of Button)(design, "btnGraphPileLength").PerformClick()
    End Sub
End Module
