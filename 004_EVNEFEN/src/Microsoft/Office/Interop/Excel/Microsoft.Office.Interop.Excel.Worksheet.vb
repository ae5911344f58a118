' Stand-in for Excel's Worksheet (Microsoft.Office.Interop.Excel), with its ranges, cells and fonts, on an EPPlus worksheet of the Excel stand-in's workbook.
Imports OfficeOpenXml

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' One worksheet of a workbook.
    ''' </summary>
    Public Class Worksheet
        Private ReadOnly _sheet As ExcelWorksheet

        Friend Sub New(sheet As ExcelWorksheet)
            _sheet = sheet
        End Sub

        Public Property Name As String
            Get
                Return _sheet.Name
            End Get
            Set(value As String)
                _sheet.Name = value
            End Set
        End Property

        ''' <summary>
        ''' Every cell of the sheet; Cells(row, column) is one cell, counted from 1.
        ''' </summary>
        Public ReadOnly Property Cells As Range
            Get
                Return New CellRange(_sheet, 1, 1, ExcelPackage.MaxRows, ExcelPackage.MaxColumns)
            End Get
        End Property

        ''' <summary>
        ''' Every row of the sheet: its Count is the number of rows.
        ''' </summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New CellRange(_sheet, 1, 1, ExcelPackage.MaxRows, ExcelPackage.MaxColumns, CellRange.CountOf.Rows)
            End Get
        End Property

        ''' <summary>
        ''' Every column of the sheet: its Count is the number of columns, and AutoFit sizes them
        ''' all to their contents.
        ''' </summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New CellRange(_sheet, 1, 1, ExcelPackage.MaxRows, ExcelPackage.MaxColumns, CellRange.CountOf.Columns)
            End Get
        End Property

        ''' <summary>
        ''' The block that spans Cell1 and Cell2, each an address such as "A2" or "A2:A9000" or a
        ''' Range of this sheet; Cell1 alone is that address or range.
        ''' </summary>
        Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
            Dim a = CellRange.Bounds(Cell1)
            Dim b = If(Cell2 Is Nothing, a, CellRange.Bounds(Cell2))
            Return New CellRange(_sheet, Math.Min(a.Item1, b.Item1), Math.Min(a.Item2, b.Item2), Math.Max(a.Item3, b.Item3), Math.Max(a.Item4, b.Item4))
        End Function

        ''' <summary>
        ''' Removes the sheet from its workbook.
        ''' </summary>
        Public Sub Delete()
            _sheet.Workbook.Worksheets.Delete(_sheet)
        End Sub
    End Class

    ''' <summary>
    ''' A block of cells, from (Row1, Column1) to (Row2, Column2). A cell holding a number shown as a
    ''' date reads back as a Date, and a Date written is shown as a date, as in Excel.
    ''' </summary>
    Friend Class CellRange
        Implements Range

        Friend Enum CountOf
            Cells
            Rows
            Columns
        End Enum

        Private ReadOnly _sheet As ExcelWorksheet
        Private ReadOnly _row1, _column1, _row2, _column2 As Integer
        Private ReadOnly _countOf As CountOf

        Public Sub New(sheet As ExcelWorksheet, row1 As Integer, column1 As Integer, row2 As Integer, column2 As Integer, Optional countOf As CountOf = CountOf.Cells)
            _sheet = sheet
            _row1 = row1
            _column1 = column1
            _row2 = row2
            _column2 = column2
            _countOf = countOf
        End Sub

        ''' <summary>
        ''' First row, first column, last row and last column of an address or of a range.
        ''' </summary>
        Friend Shared Function Bounds(cell As Object) As Tuple(Of Integer, Integer, Integer, Integer)
            If TypeOf cell Is CellRange Then
                Dim r = DirectCast(cell, CellRange)
                Return Tuple.Create(r._row1, r._column1, r._row2, r._column2)
            End If
            Dim address As New ExcelAddress(CStr(cell))
            Return Tuple.Create(address.Start.Row, address.Start.Column, address.End.Row, address.End.Column)
        End Function

        Private Function Cell(row As Integer, column As Integer) As CellRange
            Return New CellRange(_sheet, row, column, row, column)
        End Function

        ''' <summary>
        ''' The rows and columns of this block that hold anything, as (first row, last row, first
        ''' column, last column); Nothing when none do.
        ''' </summary>
        Private Function UsedPart() As Tuple(Of Integer, Integer, Integer, Integer)
            Dim used = _sheet.Dimension
            If used Is Nothing Then Return Nothing
            Dim r1 = Math.Max(_row1, used.Start.Row), r2 = Math.Min(_row2, used.End.Row)
            Dim c1 = Math.Max(_column1, used.Start.Column), c2 = Math.Min(_column2, used.End.Column)
            If r1 > r2 OrElse c1 > c2 Then Return Nothing
            Return Tuple.Create(r1, r2, c1, c2)
        End Function

        Friend Function Read(row As Integer, column As Integer) As Object
            Dim target = _sheet.Cells(row, column)
            Dim value = target.Value
            If TypeOf value Is Double AndAlso ShowsDate(target) Then
                Return DateTime.FromOADate(CDbl(value))
            End If
            Return value
        End Function

        Private Shared Function ShowsDate(target As ExcelRange) As Boolean
            Dim format = If(target.Style.Numberformat.Format, "").ToLowerInvariant
            Return format.Contains("y") OrElse format.Contains("d")
        End Function

        Private Sub Write(row As Integer, column As Integer, value As Object)
            Dim target = _sheet.Cells(row, column)
            If TypeOf value Is DBNull Then value = Nothing
            target.Value = value
            If TypeOf value Is Date AndAlso Not ShowsDate(target) Then
                ' Excel's own short date format.
                target.Style.Numberformat.Format = "mm-dd-yy"
            End If
        End Sub

        Public ReadOnly Property Count As Integer Implements Range.Count
            Get
                Select Case _countOf
                    Case CountOf.Rows
                        Return _row2 - _row1 + 1
                    Case CountOf.Columns
                        Return _column2 - _column1 + 1
                    Case Else
                        Return CInt(CLng(_row2 - _row1 + 1) * (_column2 - _column1 + 1))
                End Select
            End Get
        End Property

        Public ReadOnly Property Row As Integer Implements Range.Row
            Get
                Return _row1
            End Get
        End Property

        ''' <summary>
        ''' The cell at RowIndex, ColumnIndex, counted from 1 within this block; with no ColumnIndex,
        ''' the RowIndex-th cell going across the rows. Setting it sets that cell's value.
        ''' </summary>
        Default Public Property _Default(RowIndex As Object, ColumnIndex As Object) As Object Implements Range._Default
            Get
                If ColumnIndex Is Nothing Then
                    Dim width = _column2 - _column1 + 1
                    Dim index = CInt(RowIndex) - 1
                    Return Cell(_row1 + index \ width, _column1 + index Mod width)
                End If
                Return Cell(_row1 + CInt(RowIndex) - 1, _column1 + CInt(ColumnIndex) - 1)
            End Get
            Set(value As Object)
                DirectCast(_Default(RowIndex, ColumnIndex), CellRange).Value = value
            End Set
        End Property

        ''' <summary>
        ''' One cell gives its value (Nothing when empty); a block gives a 2-D array indexed from 1.
        ''' Setting a value puts it in every cell of the block.
        ''' </summary>
        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object Implements Range.Value
            Get
                If _row1 = _row2 AndAlso _column1 = _column2 Then
                    Return Read(_row1, _column1)
                End If
                Dim values = Array.CreateInstance(GetType(Object), {_row2 - _row1 + 1, _column2 - _column1 + 1}, {1, 1})
                Dim used = UsedPart()
                If used IsNot Nothing Then
                    For r = used.Item1 To used.Item2
                        For c = used.Item3 To used.Item4
                            values.SetValue(Read(r, c), r - _row1 + 1, c - _column1 + 1)
                        Next
                    Next
                End If
                Return values
            End Get
            Set(value As Object)
                For r = _row1 To _row2
                    For c = _column1 To _column2
                        Write(r, c, value)
                    Next
                Next
            End Set
        End Property

        Public ReadOnly Property Font As Font Implements Range.Font
            Get
                Return New CellFont(_sheet.Cells(_row1, _column1, _row2, _column2).Style.Font)
            End Get
        End Property

        ''' <summary>
        ''' Sizes the columns of this block to the widest of their filled cells.
        ''' </summary>
        Public Function AutoFit() As Object Implements Range.AutoFit
            Dim used = UsedPart()
            If used IsNot Nothing Then
                _sheet.Cells(_sheet.Dimension.Start.Row, used.Item3, _sheet.Dimension.End.Row, used.Item4).AutoFitColumns()
            End If
            Return True
        End Function

        ''' <summary>
        ''' The first cell, by rows, whose text contains What's text (not case-sensitive), or
        ''' Nothing; the other arguments are not read.
        ''' </summary>
        Public Function Find(What As Object, Optional After As Object = Nothing, Optional LookIn As Object = Nothing, Optional LookAt As Object = Nothing,
                             Optional SearchOrder As Object = Nothing, Optional SearchDirection As XlSearchDirection = XlSearchDirection.xlNext,
                             Optional MatchCase As Object = Nothing, Optional MatchByte As Object = Nothing, Optional SearchFormat As Object = Nothing) As Range Implements Range.Find
            Dim used = UsedPart()
            If used Is Nothing Then Return Nothing
            Dim text = CStr(What)
            For r = used.Item1 To used.Item2
                For c = used.Item3 To used.Item4
                    Dim value = Read(r, c)
                    If value IsNot Nothing AndAlso CStr(value).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0 Then
                        Return Cell(r, c)
                    End If
                Next
            Next
            Return Nothing
        End Function

        ''' <summary>
        ''' Each cell of the block, going across the rows.
        ''' </summary>
        Public Iterator Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            For r = _row1 To _row2
                For c = _column1 To _column2
                    Yield Cell(r, c)
                Next
            Next
        End Function

        ''' <summary>
        ''' The value of the cell row, column places (counted from 0) into the block.
        ''' </summary>
        Friend Function ValueAt(row As Integer, column As Integer) As Object
            Return Read(_row1 + row, _column1 + column)
        End Function

        ''' <summary>
        ''' The values of the cells that hold anything, with their place in the block (row, column
        ''' counted from 0).
        ''' </summary>
        Friend Iterator Function UsedValues() As IEnumerable(Of Tuple(Of Integer, Integer, Object))
            Dim used = UsedPart()
            If used Is Nothing Then Return
            For r = used.Item1 To used.Item2
                For c = used.Item3 To used.Item4
                    Yield Tuple.Create(r - _row1, c - _column1, Read(r, c))
                Next
            Next
        End Function
    End Class

    Friend Class CellFont
        Implements Font

        Private ReadOnly _font As Style.ExcelFont

        Public Sub New(font As Style.ExcelFont)
            _font = font
        End Sub

        Public Property Bold As Object Implements Font.Bold
            Get
                Return _font.Bold
            End Get
            Set(value As Object)
                _font.Bold = CBool(value)
            End Set
        End Property

        Public Property Size As Object Implements Font.Size
            Get
                Return _font.Size
            End Get
            Set(value As Object)
                _font.Size = CSng(value)
            End Set
        End Property
    End Class

End Namespace
