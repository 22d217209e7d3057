' Stand-in for Microsoft.Office.Interop.Excel (Excel itself and COM are not here): the members the
' program calls. Sheets keep the cell values they are given, and SaveAs writes them to a real .xlsx
' through the ClosedXML package.
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Class _Application
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
            Workbooks.Clear()
        End Sub
    End Class

    Public Class Application
        Inherits _Application
    End Class

    Public Class Workbooks
        Inherits List(Of Workbook)

        Public Overloads Function Add() As Workbook
            Dim book As New Workbook
            MyBase.Add(book)
            Return book
        End Function
    End Class

    Public Class _Workbook
        Public ReadOnly Property Worksheets As New Sheets

        Public Sub New()
            Worksheets.Add()
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return Worksheets.ActiveOne
            End Get
        End Property

        ''' <summary>Writes every sheet's cells to an .xlsx file.</summary>
        Public Sub SaveAs(Filename As Object)
            Using book As New XLWorkbook()
                For Each sheet In Worksheets
                    Dim target = book.Worksheets.Add(sheet.Name)
                    For Each cell In sheet.Values
                        target.Cell(cell.Key.Item1, cell.Key.Item2).Value = XLCellValue.FromObject(cell.Value)
                    Next
                Next
                book.SaveAs(CStr(Filename))
            End Using
        End Sub
    End Class

    Public Class Workbook
        Inherits _Workbook
    End Class

    ''' <summary>The sheets of a workbook, numbered from 1 as in Excel.</summary>
    Public Class Sheets
        Implements IEnumerable(Of Worksheet)

        Private ReadOnly list As New List(Of Worksheet)
        Friend ActiveOne As Worksheet

        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Object) As Worksheet
            Get
                If TypeOf index Is String Then Return list.First(Function(s) s.Name = CStr(index))
                Return list(CInt(index) - 1)
            End Get
        End Property

        ''' <summary>Adds a sheet after the one given, or at the front when none is given.</summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing,
                            Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Worksheet
            Dim n As Integer = list.Count + 1
            Do While list.Exists(Function(s) s.Name = "Sheet" & n)
                n += 1
            Loop
            Dim sheet As New Worksheet(Me) With {.Name = "Sheet" & n}
            ' With neither Before nor After, the sheet goes to the front, whereas Excel inserts it
            ' before the active sheet; Count and Type are ignored, so each call adds one sheet.
            Dim place As Integer = 0
            If TypeOf After Is Worksheet Then place = list.IndexOf(After) + 1
            If TypeOf Before Is Worksheet Then place = list.IndexOf(Before)
            list.Insert(place, sheet)
            ActiveOne = sheet
            Return sheet
        End Function

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return list.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class

    Public Class _Worksheet
        Private ReadOnly owner As Sheets
        Friend ReadOnly Values As New SortedDictionary(Of Tuple(Of Integer, Integer), Object)

        Friend Sub New(owner As Sheets)
            Me.owner = owner
        End Sub

        Public Property Name As String

        Public Sub Activate()
            owner.ActiveOne = Me
        End Sub

        Public ReadOnly Property Range(Cell1 As Object) As Range
            Get
                ' Only a single-cell address such as "B3" can be read here; Excel also accepts
                ' block addresses such as "A1:C5".
                Dim address As String = CStr(Cell1).ToUpperInvariant()
                Dim letters As String = New String(address.TakeWhile(AddressOf Char.IsLetter).ToArray())
                Dim column As Integer = 0
                For Each c In letters
                    column = column * 26 + (AscW(c) - AscW("A"c) + 1)
                Next
                Return New Range(Me, CInt(address.Substring(letters.Length)), column, 1, 1)
            End Get
        End Property

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Inherits _Worksheet
        Friend Sub New(owner As Sheets)
            MyBase.New(owner)
        End Sub
    End Class

    ''' <summary>A block of cells on a sheet, from a top-left cell.</summary>
    Public Class Range
        Private ReadOnly sheet As _Worksheet
        Private ReadOnly row, column, rows, columns As Integer

        Friend Sub New(sheet As _Worksheet, row As Integer, column As Integer, rows As Integer, columns As Integer)
            Me.sheet = sheet
            Me.row = row
            Me.column = column
            Me.rows = rows
            Me.columns = columns
        End Sub

        ''' <summary>The cell at a row and column counted from 1 inside this block; setting it sets its value.</summary>
        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                ' With ColumnIndex omitted, this stub shifts the column one to the left, whereas
                ' Excel counts a lone index across the block's cells.
                Return New Range(sheet, row + CInt(RowIndex) - 1, column + CInt(ColumnIndex) - 1, 1, 1)
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        Public Function Resize(Optional RowSize As Object = Nothing, Optional ColumnSize As Object = Nothing) As Range
            Return New Range(sheet, row, column, If(RowSize, rows), If(ColumnSize, columns))
        End Function

        ''' <summary>One value for one cell; a two-dimensional array fills the block from its top left.</summary>
        Public Property Value As Object
            Get
                ' Only the top-left cell's value comes back, whereas Excel gives a two-dimensional
                ' array for a block of several cells.
                Dim held As Object = Nothing
                sheet.Values.TryGetValue(Tuple.Create(row, column), held)
                Return held
            End Get
            Set(value As Object)
                Dim grid = TryCast(value, Array)
                If grid IsNot Nothing AndAlso grid.Rank = 2 Then
                    For r As Integer = 0 To Math.Min(rows, grid.GetLength(0)) - 1
                        For c As Integer = 0 To Math.Min(columns, grid.GetLength(1)) - 1
                            sheet.Values(Tuple.Create(row + r, column + c)) = grid.GetValue(r, c)
                        Next
                    Next
                Else
                    ' A single value lands only in the top-left cell, whereas Excel writes it into
                    ' every cell of the block.
                    sheet.Values(Tuple.Create(row, column)) = If(TypeOf value Is Range, CType(value, Range).Value, value)
                End If
            End Set
        End Property
    End Class

End Namespace
