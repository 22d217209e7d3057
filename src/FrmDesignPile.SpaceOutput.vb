' Writes a plain-text analysis report next to the input file. It starts with the cone penetration
' readings held in the form's arrays, then lists the project parameters, then prints one table per
' capacity method from the shared DataTable dat. Every method table has Depth and Elev followed by
' nine values: end, side and ultimate capacity for each of the Design, Prebore and Nobore cases.
' Output_data only reads the arrays, NumOfIncr, dat and the project fields, so they must be filled
' before it is called. The file is opened, written and closed within this one call.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.Drawing.Printing
Partial Public Class FrmDesignPile
	Inherits System.Windows.Forms.Form
	
	
	Public Sub Output_data()
		
		' The report name comes from InFileName plus a fixed suffix, so "site1" becomes
		' "site1_analysis.txt". OpenMode.Output replaces any file already at that path. FileName
		' and FileNum are fields rather than locals, so they still hold these values after the
		' method returns.
		FileName = InFileName & "_analysis.txt"
		' The file number is fixed at 3 rather than taken from FreeFile. FileOpen therefore fails
		' if number 3 is already open elsewhere in the program.
		FileNum = CShort("3")
		FileOpen(FileNum, FileName, OpenMode.Output)
		PrintLine(FileNum, " Cone Penetration Readings ")
		PrintLine(FileNum, " -------------------------------------- ")
		' Columns are separated by TAB, which advances output to the next print zone. Columns line
		' up by zone rather than by a single delimiter character. A long value can push later
		' columns past their zone.
		PrintLine(FileNum, "Depth", TAB, "Q_Tip", TAB, "Q_Sleeve", TAB, "Ratio")
		PrintLine(FileNum)
		PrintLine(FileNum)
		
		'Print raw data
		
		For N = 1 To (NumOfIncr)
			' The loop runs from 1 to NumOfIncr, so the reading arrays are used 1-based and index
			' 0 is never written. If NumOfIncr is 0 or negative, no reading rows are printed, but
			' the rest of the report is still written.
			PrintLine(FileNum, D(N), TAB, QTip(N), TAB, FS(N), RF(N))
		Next N
		PrintLine(FileNum)
		PrintLine(FileNum)
		PrintLine(FileNum, " Parameters used to Calculate Capacity Curves ")
		PrintLine(FileNum, " Concrete Pile Type ")
		' The shape and size values are concatenated into the text as they stand. An empty value
		' leaves only the surrounding label words.
		PrintLine(FileNum, " " & OutputPileShape & " Pile Shape ")
		PrintLine(FileNum, " " & SizeChoice & " in. Pile Size ")
		PrintLine(FileNum, " Datum Elevation (ft.): " & ProjElevation)
		PrintLine(FileNum, " Water Table Elevation (ft.): " & ProjWaterTable)
		PrintLine(FileNum, " Ground Table Elevation (ft.): " & ProjGroundSurfElev)
		PrintLine(FileNum, " Channel Scour Elevation (ft.): " & ProjChannelScourElev)
		PrintLine(FileNum, " Local Scour Elevation: (ft.): " & ProjLocalScour)
		' This line is fixed text printed into the report; the scour values above are not combined
		' by this method.
		PrintLine(FileNum, " Channel and local scour are not addative.")
		PrintLine(FileNum)
		PrintLine(FileNum)
		PrintLine(FileNum, "Combined Analysis ")
		PrintLine(FileNum, " -------------------------------------- ")
		' Headings say End and Side, while the data columns are named Tip and Sleeve. The Nobore
		' headings match columns with no suffix; for example, "Combined_End_Nobore" is filled from
		' row("Combined_Tip"). Every section below follows this same mapping.
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "Combined_End_Design", TAB, "Combined_Side_Design", TAB, _
			 "Combined_Ult_Design", TAB, "Combined_End_Prebore", TAB, "Combined_Side_Prebore", TAB, "Combined_Ult_Prebore", TAB, _
			"Combined_End_Nobore", TAB, "Combined_Side_Nobore", TAB, "Combined_Ult_Nobore")
		PrintLine(FileNum)
		' Each section walks all rows of dat in the table's current row order, so all sections
		' list depths in the same sequence. A column name missing from dat makes row(...) throw,
		' which stops the report partway through.
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("Combined_Tip_Design"), TAB, row("Combined_Sleeve_Design"), TAB, _
			row("Combined_Ult_Design"), TAB, row("Combined_Tip_Prebore"), TAB, row("Combined_Sleeve_Prebore"), TAB, row("Combined_Ult_Prebore"), TAB, _
			row("Combined_Tip"), TAB, row("Combined_Sleeve"), TAB, row("Combined_Ult"))
		Next row
		PrintLine(FileNum)
		
		PrintLine(FileNum)
		' From here on, each method repeats the Combined layout with its own column prefix. Adding
		' a method means adding a matching heading block and row loop whose column names exist in
		' dat.
		PrintLine(FileNum, " deRuiter and Berigen  Analysis ")
		
		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "DeRuiter_End_Design", TAB, "DeRuiter_Side_Design", TAB, _
			 "DeRuiter_Ult_Design", TAB, "DeRuiter_End_Prebore", TAB, "DeRuiter_Side_Prebore", TAB, "DeRuiter_Ult_Prebore", TAB, _
			"DeRuiter_End_Nobore", TAB, "DeRuiter_Side_Nobore", TAB, "DeRuiter_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("DeRuiter_Tip_Design"), TAB, row("DeRuiter_Sleeve_Design"), TAB, _
			row("DeRuiter_Ult_Design"), TAB, row("DeRuiter_Tip_Prebore"), TAB, row("DeRuiter_Sleeve_Prebore"), TAB, row("DeRuiter_Ult_Prebore"), TAB, _
			row("DeRuiter_Tip"), TAB, row("DeRuiter_Sleeve"), TAB, row("DeRuiter_Ult"))
		Next row
		PrintLine(FileNum)
		
		PrintLine(FileNum)
		PrintLine(FileNum, " ERTC3 Analysis ")
		
		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "ERTC3_End_Design", TAB, "ERTC3_Side_Design", TAB, _
			 "ERTC3_Ult_Design", TAB, "ERTC3_End_Prebore", TAB, "ERTC3_Side_Prebore", TAB, "ERTC3_Ult_Prebore", TAB, _
			"ERTC3_End_Nobore", TAB, "ERTC3_Side_Nobore", TAB, "ERTC3_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("ERTC3_Tip_Design"), TAB, row("ERTC3_Sleeve_Design"), TAB, _
			row("ERTC3_Ult_Design"), TAB, row("ERTC3_Tip_Prebore"), TAB, row("ERTC3_Sleeve_Prebore"), TAB, row("ERTC3_Ult_Prebore"), TAB, _
			row("ERTC3_Tip"), TAB, row("ERTC3_Sleeve"), TAB, row("ERTC3_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		PrintLine(FileNum, " LCPC Analysis ")
		
		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "LCPC_End_Design", TAB, "LCPC_Side_Design", TAB, _
			 "LCPC_Ult_Design", TAB, "LCPC_End_Prebore", TAB, "LCPC_Side_Prebore", TAB, "LCPC_Ult_Prebore", TAB, _
			"LCPC_End_Nobore", TAB, "LCPC_Side_Nobore", TAB, "LCPC_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("LCPC_Tip_Design"), TAB, row("LCPC_Sleeve_Design"), TAB, _
			row("LCPC_Ult_Design"), TAB, row("LCPC_Tip_Prebore"), TAB, row("LCPC_Sleeve_Prebore"), TAB, row("LCPC_Ult_Prebore"), TAB, _
			row("LCPC_Tip"), TAB, row("LCPC_Sleeve"), TAB, row("LCPC_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		' The ModSchmert_ columns used here are separate from the Schmert_ columns printed in a
		' later section.
		PrintLine(FileNum, " Modified Schmertmann Analysis ")
		
		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "ModSchmert_End_Design", TAB, "ModSchmert_Side_Design", TAB, _
			 "ModSchmert_Ult_Design", TAB, "ModSchmert_End_Prebore", TAB, "ModSchmert_Side_Prebore", TAB, "ModSchmert_Ult_Prebore", TAB, _
			"ModSchmert_End_Nobore", TAB, "ModSchmert_Side_Nobore", TAB, "ModSchmert_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("ModSchmert_Tip_Design"), TAB, row("ModSchmert_Sleeve_Design"), TAB, _
			row("ModSchmert_Ult_Design"), TAB, row("ModSchmert_Tip_Prebore"), TAB, row("ModSchmert_Sleeve_Prebore"), TAB, row("ModSchmert_Ult_Prebore"), TAB, _
			row("ModSchmert_Tip"), TAB, row("ModSchmert_Sleeve"), TAB, row("ModSchmert_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		PrintLine(FileNum, " Philipponnat  Analysis ")

		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "Philipponnat_End_Design", TAB, "Philipponnat_Side_Design", TAB, _
			 "Philipponnat_Ult_Design", TAB, "Philipponnat_End_Prebore", TAB, "Philipponnat_Side_Prebore", TAB, "Philipponnat_Ult_Prebore", TAB, _
			"Philipponnat_End_Nobore", TAB, "Philipponnat_Side_Nobore", TAB, "Philipponnat_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("Philipponnat_Tip_Design"), TAB, row("Philipponnat_Sleeve_Design"), TAB, _
			row("Philipponnat_Ult_Design"), TAB, row("Philipponnat_Tip_Prebore"), TAB, row("Philipponnat_Sleeve_Prebore"), TAB, row("Philipponnat_Ult_Prebore"), TAB, _
			row("Philipponnat_Tip"), TAB, row("Philipponnat_Sleeve"), TAB, row("Philipponnat_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		' The Probabilistic section reads its own prefixed columns, with the same
		' Tip/Sleeve/no-suffix mapping as the sections above.
		PrintLine(FileNum, " Probabilistic Analysis ")

		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "Probabilistic_End_Design", TAB, "Probabilistic_Side_Design", TAB, _
			 "Probabilistic_Ult_Design", TAB, "Probabilistic_End_Prebore", TAB, "Probabilistic_Side_Prebore", TAB, "Probabilistic_Ult_Prebore", TAB, _
			"Probabilistic_End_Nobore", TAB, "Probabilistic_Side_Nobore", TAB, "Probabilistic_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("Probabilistic_Tip_Design"), TAB, row("Probabilistic_Sleeve_Design"), TAB, _
			row("Probabilistic_Ult_Design"), TAB, row("Probabilistic_Tip_Prebore"), TAB, row("Probabilistic_Sleeve_Prebore"), TAB, row("Probabilistic_Ult_Prebore"), TAB, _
			row("Probabilistic_Tip"), TAB, row("Probabilistic_Sleeve"), TAB, row("Probabilistic_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		PrintLine(FileNum, " Schmertmann Analysis ")

		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "Schmert_End_Design", TAB, "Schmert_Side_Design", TAB, _
			 "Schmert_Ult_Design", TAB, "Schmert_End_Prebore", TAB, "Schmert_Side_Prebore", TAB, "Schmert_Ult_Prebore", TAB, _
			"Schmert_End_Nobore", TAB, "Schmert_Side_Nobore", TAB, "Schmert_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("Schmert_Tip_Design"), TAB, row("Schmert_Sleeve_Design"), TAB, _
			row("Schmert_Ult_Design"), TAB, row("Schmert_Tip_Prebore"), TAB, row("Schmert_Sleeve_Prebore"), TAB, row("Schmert_Ult_Prebore"), TAB, _
			row("Schmert_Tip"), TAB, row("Schmert_Sleeve"), TAB, row("Schmert_Ult"))
		Next row
		PrintLine(FileNum)

		PrintLine(FileNum)
		' SelectedMethods is printed only as a label. The SelAvg_ columns must already hold the
		' averages, because this method does no averaging itself.
		PrintLine(FileNum, " Average of Selected Methods: " & SelectedMethods)
		PrintLine(FileNum, " -------------------------------------- ")
		PrintLine(FileNum, "Depth", TAB, "Elevation", TAB, "SelAvg_End_Design", TAB, "SelAvg_Side_Design", TAB, _
			 "SelAvg_Ult_Design", TAB, "SelAvg_End_Prebore", TAB, "SelAvg_Side_Prebore", TAB, "SelAvg_Ult_Prebore", TAB, _
			"SelAvg_End_Nobore", TAB, "SelAvg_Side_Nobore", TAB, "SelAvg_Ult_Nobore")
		PrintLine(FileNum)
		For Each row As DataRow In dat.Rows
			PrintLine(FileNum, row("Depth"), TAB, row("Elev"), TAB, row("SelAvg_Tip_Design"), TAB, row("SelAvg_Sleeve_Design"), TAB, _
			row("SelAvg_Ult_Design"), TAB, row("SelAvg_Tip_Prebore"), TAB, row("SelAvg_Sleeve_Prebore"), TAB, row("SelAvg_Ult_Prebore"), TAB, _
			row("SelAvg_Tip"), TAB, row("SelAvg_Sleeve"), TAB, row("SelAvg_Ult"))
		Next row
		
		
		' MsgBox is modal and is shown before FileClose, so the file stays open until the user
		' dismisses the box. FileClose is reached only if every earlier write succeeded.
		MsgBox("Space delimited output as " & FileName, MsgBoxStyle.Information, " Data Export")
		FileClose(FileNum)
		
	End Sub
	
End Class
