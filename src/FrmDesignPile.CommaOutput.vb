' Exports one pile run to a comma-separated text file placed beside the input file, using the
' form's shared fields rather than parameters. Output_comma first writes the per-increment cone
' readings from the D, QTIP, FS and RF arrays, then the project parameters, then one block per
' capacity method read from the rows of the dat table, then the selected-method average and a soil
' classification block. The arrays and NumOfIncr must already hold the readings, and dat must
' already carry every computed column named below, so the capacity calculations have to run before
' this routine is called.
Imports System.Data
Imports System.Data.Common
Imports System.Math


Partial Public Class FrmDesignPile
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each block is a title line, a dashed rule, a header row, a blank line and then data rows,
    ''' with two blank lines between blocks. When adding a column, keep header names and row fields
    ''' in the same order, because nothing else in the file ties a value to its heading.
    ''' </summary>
    Public Sub Output_comma()


        ' The suffix is appended to InFileName as it stands, so if that name still ends in an
        ' extension it stays in the result, for example run.txt becomes run.txt_analysis.csv.
        FileName = InFileName & "_analysis.csv"
        ' The file number is fixed at 3, so no other file may be open on that number while this
        ' routine runs.
        FileNum = CShort("3")
        ' OpenMode.Output creates the file or truncates an existing one, so a second export for
        ' the same input replaces the earlier results.
        FileOpen(FileNum, FileName, OpenMode.Output)

        PrintLine(FileNum, " Cone Penetration Readings ")
        PrintLine(FileNum, " -------------------------------------- ")
        ' PrintLine does not put commas between its arguments, so the literal "," items supply the
        ' field separators; dropping one merges two columns when the file is opened as CSV.
        PrintLine(FileNum, "Depth", ",", "Q_Tip", ",", "Q_Sleeve", ",", "Ratio")
        PrintLine(FileNum)

        ' The readings arrays are read from index 1 up to NumOfIncr, so index 0 is never written;
        ' with NumOfIncr at zero only the heading lines of this block appear.
        For N = 1 To NumOfIncr
            ' RF holds the friction ratio of the same increment as D, QTIP and FS.
            PrintLine(FileNum, D(N), ",", QTIP(N), ",", FS(N), ",", RF(N))
        Next

        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " Parameters used to Calculate Capacity Curves ")
        PrintLine(FileNum, " Concrete Pile Type ")
        ' The parameter values are joined with & and CStr into single text lines, so unlike the
        ' tables they carry no comma separators and sit in one column.
        PrintLine(FileNum, " " & OutputPileShape & " Pile Shape ")
        PrintLine(FileNum, " " & CStr(SizeChoice) & " in. Pile Size ")
        PrintLine(FileNum, " Datum Elevation (ft.): " & CStr(ProjElevation))
        PrintLine(FileNum, " Water Table Elevation (ft.): " & CStr(ProjWaterTable))
        PrintLine(FileNum, " Ground Table Elevation (ft.): " & CStr(ProjGroundSurfElev))
        PrintLine(FileNum, " Channel Scour Elevation (ft.): " & CStr(ProjChannelScourElev))
        PrintLine(FileNum, " Local Scour Elevation (ft.): " & CStr(ProjLocalScour))
        PrintLine(FileNum, " Channel and local scour are not addative.")
        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " Combined  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        ' Headers say End, Side and Ult while the row fields come from columns named Tip, Sleeve
        ' and Ult; the Nobore headers map to the unsuffixed columns, for example
        ' Combined_End_Nobore is filled from Combined_Tip.
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "Combined_End_Design", ",", "Combined_Side_Design", ",", "Combined_Ult_Design", ",", "Combined_End_Prebore", ",", "Combined_Side_Prebore", ",", "Combined_Ult_Prebore", ",", "Combined_End_Nobore", ",", "Combined_Side_Nobore", ",", "Combined_Ult_Nobore")
        PrintLine(FileNum)
        ' Every method block walks all rows of dat in table order, so each block lists the same
        ' depths in the same order; DataRow.Item throws an ArgumentException if a named column is
        ' absent, which stops the export partway.
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("Combined_Tip_Design"), ",", dr.Item("Combined_Sleeve_Design"), ",", dr.Item("Combined_Ult_Design"), ",", dr.Item("Combined_Tip_Prebore"), ",", dr.Item("Combined_Sleeve_Prebore"), ",", dr.Item("Combined_Ult_Prebore"), ",", dr.Item("Combined_Tip"), ",", dr.Item("Combined_Sleeve"), ",", dr.Item("Combined_Ult"))

        Next

        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " deRuiter and Berigen  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "DeRuiter_End_Design", ",", "DeRuiter_Side_Design", ",", "DeRuiter_Ult_Design", ",", "DeRuiter_End_Prebore", ",", "DeRuiter_Side_Prebore", ",", "DeRuiter_Ult_Prebore", ",", "DeRuiter_End_Nobore", ",", "DeRuiter_Side_Nobore", ",", "DeRuiter_Ult_Nobore")
        PrintLine(FileNum)

        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("DeRuiter_Tip_Design"), ",", dr.Item("DeRuiter_Sleeve_Design"), ",", dr.Item("DeRuiter_Ult_Design"), ",", dr.Item("DeRuiter_Tip_Prebore"), ",", dr.Item("DeRuiter_Sleeve_Prebore"), ",", dr.Item("DeRuiter_Ult_Prebore"), ",", dr.Item("DeRuiter_Tip"), ",", dr.Item("DeRuiter_Sleeve"), ",", dr.Item("DeRuiter_Ult"))

        Next


        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " ERTC3  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "ERTC3_End_Design", ",", "ERTC3_Side_Design", ",", "ERTC3_Ult_Design", ",", "ERTC3_End_Prebore", ",", "ERTC3_Side_Prebore", ",", "ERTC3_Ult_Prebore", ",", "ERTC3_End_Nobore", ",", "ERTC3_Side_Nobore", ",", "ERTC3_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("ERTC3_Tip_Design"), ",", dr.Item("ERTC3_Sleeve_Design"), ",", dr.Item("ERTC3_Ult_Design"), ",", dr.Item("ERTC3_Tip_Prebore"), ",", dr.Item("ERTC3_Sleeve_Prebore"), ",", dr.Item("ERTC3_Ult_Prebore"), ",", dr.Item("ERTC3_Tip"), ",", dr.Item("ERTC3_Sleeve"), ",", dr.Item("ERTC3_Ult"))

        Next


        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " LCPC  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        ' This block alone has no Elevation column, and its data row below also omits Elev, so
        ' header and values stay aligned with one column fewer than the other methods.
        PrintLine(FileNum, "Depth", ",", "LCPC_End_Design", ",", "LCPC_Side_Design", ",", "LCPC_Ult_Design", ",", "LCPC_End_Prebore", ",", "LCPC_Side_Prebore", ",", "LCPC_Ult_Prebore", ",", "LCPC_End_Nobore", ",", "LCPC_Side_Nobore", ",", "LCPC_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("LCPC_Tip_Design"), ",", dr.Item("LCPC_Sleeve_Design"), ",", dr.Item("LCPC_Ult_Design"), ",", dr.Item("LCPC_Tip_Prebore"), ",", dr.Item("LCPC_Sleeve_Prebore"), ",", dr.Item("LCPC_Ult_Prebore"), ",", dr.Item("LCPC_Tip"), ",", dr.Item("LCPC_Sleeve"), ",", dr.Item("LCPC_Ult"))

        Next

        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " Modified Schmertmann  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "ModSchmert_End_Design", ",", "ModSchmert_Side_Design", ",", "ModSchmert_Ult_Design", ",", "ModSchmert_End_Prebore", ",", "ModSchmert_Side_Prebore", ",", "ModSchmert_Ult_Prebore", ",", "ModSchmert_End_Nobore", ",", "ModSchmert_Side_Nobore", ",", "ModSchmert_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("ModSchmert_Tip_Design"), ",", dr.Item("ModSchmert_Sleeve_Design"), ",", dr.Item("ModSchmert_Ult_Design"), ",", dr.Item("ModSchmert_Tip_Prebore"), ",", dr.Item("ModSchmert_Sleeve_Prebore"), ",", dr.Item("ModSchmert_Ult_Prebore"), ",", dr.Item("ModSchmert_Tip"), ",", dr.Item("ModSchmert_Sleeve"), ",", dr.Item("ModSchmert_Ult"))

        Next


        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " Philiponnat  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "Philipponnat_End_Design", ",", "Philipponnat_Side_Design", ",", "Philipponnat_Ult_Design", ",", "Philipponnat_End_Prebore", ",", "Philipponnat_Side_Prebore", ",", "Philipponnat_Ult_Prebore", ",", "Philipponnat_End_Nobore", ",", "Philipponnat_Side_Nobore", ",", "Philipponnat_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("Philipponnat_Tip_Design"), ",", dr.Item("Philipponnat_Sleeve_Design"), ",", dr.Item("Philipponnat_Ult_Design"), ",", dr.Item("Philipponnat_Tip_Prebore"), ",", dr.Item("Philipponnat_Sleeve_Prebore"), ",", dr.Item("Philipponnat_Ult_Prebore"), ",", dr.Item("Philipponnat_Tip"), ",", dr.Item("Philipponnat_Sleeve"), ",", dr.Item("Philipponnat_Ult"))

        Next

        PrintLine(FileNum)
        PrintLine(FileNum)

        PrintLine(FileNum, " Probabilistic  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "Probabilistic_End_Design", ",", "Probabilistic_Side_Design", ",", "Probabilistic_Ult_Design", ",", "Probabilistic_End_Prebore", ",", "Probabilistic_Side_Prebore", ",", "Probabilistic_Ult_Prebore", ",", "Probabilistic_End_Nobore", ",", "Probabilistic_Side_Nobore", ",", "Probabilistic_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("Probabilistic_Tip_Design"), ",", dr.Item("Probabilistic_Sleeve_Design"), ",", dr.Item("Probabilistic_Ult_Design"), ",", dr.Item("Probabilistic_Tip_Prebore"), ",", dr.Item("Probabilistic_Sleeve_Prebore"), ",", dr.Item("Probabilistic_Ult_Prebore"), ",", dr.Item("Probabilistic_Tip"), ",", dr.Item("Probabilistic_Sleeve"), ",", dr.Item("Probabilistic_Ult"))

        Next


        PrintLine(FileNum)
        PrintLine(FileNum)


        PrintLine(FileNum, " Schmertmann  Analysis ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "Schmert_End_Design", ",", "Schmert_Side_Design", ",", "Schmert_Ult_Design", ",", "Schmert_End_Prebore", ",", "Schmert_Side_Prebore", ",", "Schmert_Ult_Prebore", ",", "Schmert_End_Nobore", ",", "Schmert_Side_Nobore", ",", "Schmert_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("Schmert_Tip_Design"), ",", dr.Item("Schmert_Sleeve_Design"), ",", dr.Item("Schmert_Ult_Design"), ",", dr.Item("Schmert_Tip_Prebore"), ",", dr.Item("Schmert_Sleeve_Prebore"), ",", dr.Item("Schmert_Ult_Prebore"), ",", dr.Item("Schmert_Tip"), ",", dr.Item("Schmert_Sleeve"), ",", dr.Item("Schmert_Ult"))

        Next

        PrintLine(FileNum)
        PrintLine(FileNum)

        ' SelectedMethods is appended to the title as text so the reader sees which methods fed
        ' the SelAvg columns; here the Nobore headers map to SelAvg_Tip, SelAvg_Sleeve and
        ' SelAvg_Ult.
        PrintLine(FileNum, " Average of Selected Methods: " & SelectedMethods)
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Elevation", ",", "SelAvg_Tip_Design", ",", "SelAvg_Sleeve_Design", ",", "SelAvg_Ult_Design", ",", "SelAvg_Tip_Prebore", ",", "SelAvg_Sleeve_Prebore", ",", "SelAvg_Ult_Prebore", ",", "SelAvg_Tip_Nobore", ",", "SelAvg_Sleeve_Nobore", ",", "SelAvg_Ult_Nobore")
        PrintLine(FileNum)
        For Each dr As DataRow In dat.Rows
            PrintLine(FileNum, dr.Item("Depth"), ",", dr.Item("Elev"), ",", dr.Item("SelAvg_Tip_Design"), ",", dr.Item("SelAvg_Sleeve_Design"), ",", dr.Item("SelAvg_Ult_Design"), ",", dr.Item("SelAvg_Tip_Prebore"), ",", dr.Item("SelAvg_Sleeve_Prebore"), ",", dr.Item("SelAvg_Ult_Prebore"), ",", dr.Item("SelAvg_Tip"), ",", dr.Item("SelAvg_Sleeve"), ",", dr.Item("SelAvg_Ult"))

        Next

        ' The soil block follows the average rows without blank lines, and its values come from
        ' the increment arrays rather than dat, one line per reading depth in D.
        PrintLine(FileNum, " Soil Classification ")
        PrintLine(FileNum, " -------------------------------------- ")
        PrintLine(FileNum, "Depth", ",", "Sand", ",", "Silt", ",", "Clay")
        PrintLine(FileNum)
        ' gp_sm, sc_ml and cl_ch are indexed by the same N as D, so each line pairs a depth with
        ' the three classification values of that increment.
        For N = 1 To NumOfIncr
            PrintLine(FileNum, D(N), ",", gp_sm(N), ",", sc_ml(N), ",", cl_ch(N))
        Next

        ' MsgBox is modal, so the file stays open until the user dismisses the message, and
        ' FileClose then releases number 3 for later exports.
        MsgBox("CSV output as " & FileName, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, " Data Export")
        FileClose(FileNum)

    End Sub




End Class
