' Loads cone data from a text file into the shared Depth, TipReading and SleeveReading arrays and
' sizes the per-increment arrays. OpenFileMain runs GetNumOfCols to fix NumOfCols from the first
' data line, then ReadFile, which pulls that many fields per record with Input. Parsecode is a
' separate path that splits lines with TextFieldParser and keeps the first three fields. Both
' paths skip NumTitleLines, replace negative readings, set NumOfLines and ErrStatus, and report to
' the user. IncrArrays then uses the last depth to size D and the related arrays.
Imports Microsoft.VisualBasic.FileIO
Module ModuleFileData
    Public NumOfCols As Short
    Public DataInColumn As String
    Sub OpenFileMain()
        NumOfCols = GetNumOfCols()
        ReadFile()
    End Sub
    ''' <summary>
    ''' Counts runs of delimiter characters in the first data line after the title lines and adds
    ''' one. A run of commas, spaces or tabs counts once, so "1.0,25.3,0.2" and "1.0, 25.3, 0.2"
    ''' both give 3.
    ''' </summary>
    Public Function GetNumOfCols()
        ' The file is opened and closed within this function so that ReadFile can reopen it from
        ' the start.
        FileOpen(InFileNum, InFileName, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        Try
            Dim i, j, n As Int16
            For i = 1 To NumTitleLines
                DataInColumn = LineInput(InFileNum)
            Next i
            DataInColumn = LineInput(InFileNum)
            ' Trim removes only spaces, so leading or trailing spaces do not add columns.
            DataInColumn = Trim(DataInColumn)
            j = Len(DataInColumn)
            Dim numcols As Int16
            numcols = 0
            ' The loop stops at the second-to-last character, so a delimiter in the final position
            ' is never counted.
            For n = 1 To j - 1
                If InStr("," & " " & vbTab, Mid(DataInColumn, n + 1, 1)) > 0 Then Continue For
                If Mid(DataInColumn, n, 1) = "," Then
                    numcols = numcols + 1
                ElseIf Mid(DataInColumn, n, 1) = " " Then
                    numcols = numcols + 1
                ElseIf Mid(DataInColumn, n, 1) = vbTab Then
                    numcols = numcols + 1
                End If
            Next n
            Return numcols + 1
        Finally
            FileClose(InFileNum)
        End Try
    End Function
    Public Sub ReadFile()
        Dim i As Object
        Dim k1, k2 As Single
        Dim status As Boolean = False
        ' Any runtime error below, including a field that is not a number, jumps to dataerror.
        On Error GoTo dataerror
        Dim index As Short = 0
        Cursor.Current = Cursors.WaitCursor
        FileOpen(InFileNum, InFileName, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        For i = 1 To NumTitleLines
            DataInColumn = LineInput(InFileNum)
        Next i
        ' Clearing keeps values from a longer earlier file out of the arrays; they are not resized
        ' here, so they must already be large enough.
        Array.Clear(Depth, 0, Depth.Length)
        Array.Clear(TipReading, 0, TipReading.Length)
        Array.Clear(SleeveReading, 0, SleeveReading.Length)
        ' Input reads fields in order regardless of line breaks, so NumOfCols only decides how
        ' many values make up one record. Columns four and five go into k1 and k2 and are not
        ' kept.
        Do Until EOF(InFileNum)
            Select Case NumOfCols 'asked during file import
                Case 3
                    Input(InFileNum, Depth(index))
                    Input(InFileNum, TipReading(index))
                    Input(InFileNum, SleeveReading(index))
                    index = index + 1
                Case 4
                    Input(InFileNum, Depth(index))
                    Input(InFileNum, TipReading(index))
                    Input(InFileNum, SleeveReading(index))
                    Input(InFileNum, k1)
                    index = index + 1
                Case 5
                    Input(InFileNum, Depth(index))
                    Input(InFileNum, TipReading(index))
                    Input(InFileNum, SleeveReading(index))
                    Input(InFileNum, k1)
                    Input(InFileNum, k2)
                    index = index + 1
                ' More than five columns is treated as an unreadable file.
                Case Is > 5
                    GoTo dataerror
            End Select
            'replace negative readings with something small but positive
            If TipReading(index - 1) < 0 Then
                TipReading(index - 1) = 0.1
                status = True
            End If
            If SleeveReading(index - 1) < 0 Then
                SleeveReading(index - 1) = 0.01
                status = True
            End If
        Loop
        FileClose(InFileNum)
        Cursor.Current = Cursors.Default
        ' Records start at index 0, so NumOfLines is the index of the last record, which
        ' IncrArrays reads as the final depth.
        NumOfLines = index - 1
        Dim msg
        If status = False Then
            msg = "Cone Data File: " & InFileName & vbNewLine & " was successfully opened. " & vbNewLine & " Total Number of Lines = " & NumOfLines
        Else
            msg = "Cone Data File: " & InFileName & vbNewLine & " was successfully opened. " & vbNewLine & " Total Number of Lines = " & NumOfLines & "." & vbNewLine & "Negative data values were replaced with 0.1 for tip readings and 0.01 for sleeve readings."
        End If
        msg = MsgBox(msg, vbInformation, " Data Import from Text File")
        ' ErrStatus is False only on this success path; the dataerror path sets it True.
        ErrStatus = False
        Exit Sub
dataerror:
        FileClose(InFileNum)
        MsgBox("Could not read data from file.  Please check that there are no incomplete data lines or that you chose the correct number of title lines.", vbCritical, "Open File Error")
        ErrStatus = True
        Cursor.Current = Cursors.Default
    End Sub
    Sub IncrArrays()
        ' Incr is 0.328 when Units is 1 and 0.1 otherwise. NumOfIncr truncates the last depth
        ' divided by Incr; for example, 10 / 0.1 gives 100.
        If Units = 1 Then
            Incr = 0.328
        Else
            Incr = 0.1
        End If
        NumOfIncr = Int(Depth(NumOfLines) / Incr)
        ' ReDim clears these arrays, so later steps must refill them at the new size.
        ReDim D(NumOfIncr)
        ReDim QTip(NumOfIncr)
        ReDim FS(NumOfIncr)
        ReDim RF(NumOfIncr)
        ReDim Elev(NumOfIncr)
        ReDim gp_sm(NumOfIncr)
        ReDim sc_ml(NumOfIncr)
        ReDim cl_ch(NumOfIncr)
    End Sub
    Sub Parsecode()
        Dim msg As String
        Dim t_index As Int16
        Dim status As Boolean = False
        Array.Clear(Depth, 0, Depth.Length)
        Array.Clear(TipReading, 0, TipReading.Length)
        Array.Clear(SleeveReading, 0, SleeveReading.Length)
        ' TextFieldParser splits each line. Files with the .csv extension use commas and any other
        ' extension uses a single space, where a run of spaces yields empty fields.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(InFileName)
            MyReader.TextFieldType = FieldType.Delimited
            If Ext = ".csv" Then
                MyReader.SetDelimiters(",")
            Else
                MyReader.SetDelimiters(" ")
            End If
            Dim currentRow As String()
            ' Loop through all fields in the file. If any line is corrupt, report an error and stop parsing
            Dim lncntr As Integer = 1
            t_index = 1
            While Not MyReader.EndOfData
                Try
                    currentRow = MyReader.ReadFields()
                    ' The first NumTitleLines rows are counted and ignored.
                    If lncntr <= NumTitleLines Then
                        lncntr = lncntr + 1
                    Else
                        If currentRow.Length = 0 Then
                            GoTo dataerror2
                        Else
                            If Ext = ".csv" Then
                                ' A row with fewer than three fields ends the import without error
                                ' and keeps the rows read so far.
                                If currentRow.Length < 3 Then
                                    Exit While
                                Else
                                    ' The strings are converted on assignment; text that is not a
                                    ' number raises an exception, which the Catch below reports.
                                    Depth(t_index) = currentRow(0)
                                    TipReading(t_index) = currentRow(1)
                                    SleeveReading(t_index) = currentRow(2)
                                    t_index = t_index + 1
                                End If
                            Else
                                If currentRow.Length < 3 Then
                                    Exit While
                                Else
                                    ' A leading space makes field 0 empty, so the three values are
                                    ' taken one field later.
                                    If currentRow(0) = "" Then
                                        Depth(t_index) = currentRow(1)
                                        TipReading(t_index) = currentRow(2)
                                        SleeveReading(t_index) = currentRow(3)
                                        t_index = t_index + 1
                                    Else
                                        Depth(t_index) = currentRow(0)
                                        TipReading(t_index) = currentRow(1)
                                        SleeveReading(t_index) = currentRow(2)
                                        t_index = t_index + 1
                                    End If
                                End If
                            End If
                        End If
                    End If
                    'replace negative readings with something small but positive
                    If TipReading(t_index - 1) < 0 Then
                        TipReading(t_index - 1) = 0.1
                        status = True
                    End If
                    If SleeveReading(t_index - 1) < 0 Then
                        SleeveReading(t_index - 1) = 0.01
                        status = True
                    End If
                    Cursor.Current = Cursors.Default
                Catch ex As Exception
                    ' t_index is the number of the data row being read, counting from 1 after the
                    ' title lines.
                    MsgBox("Line " & t_index & " has a value missing. Please fix missing data and reopen the corrected datafile.")
                    ErrStatus = True
                    Exit Sub
                End Try
            End While
        End Using
        ' t_index starts at 1, so NumOfLines is both the count of records and the index of the
        ' last one.
        NumOfLines = t_index - 1
        ' A file with no data rows is reported as a read error.
        If NumOfLines = 0 Then
            GoTo dataerror2
        End If
        If status = False Then
            msg = "Cone Data File: " & InFileName & vbNewLine & " was successfully opened. " & vbNewLine & " Total Number of Lines = " & NumOfLines & "." & vbNewLine & "First " & NumTitleLines & " lines in file were skipped because the user indicated the data had header data."
        ElseIf status = True Then
            msg = "Cone Data File: " & InFileName & vbNewLine & " was successfully opened. " & vbNewLine & " Total Number of Lines = " & NumOfLines & "." & vbNewLine & "First " & NumTitleLines & " lines in file were skipped because the user indicated the data had header data." & vbNewLine & "Negative data values were replaced with 0.1 for tip readings and 0.01 for sleeve readings."
        End If
        msg = MsgBox(msg, vbInformation, "Data Imported from File")
        ErrStatus = False
        Exit Sub
dataerror2:
        MsgBox("Could not read data from file.  Please check that there are no incomplete data lines or that you chose the correct number of title lines.", vbCritical, "Open File Error")
        ErrStatus = True
End Sub
End Module
