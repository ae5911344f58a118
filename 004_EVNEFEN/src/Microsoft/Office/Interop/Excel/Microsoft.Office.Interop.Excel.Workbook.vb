' Stand-in for Excel's Workbook (Microsoft.Office.Interop.Excel), with its sheets: a workbook of the Excel stand-in application (Application.vb), an .xlsx file read and written through EPPlus.
Imports System.IO
Imports OfficeOpenXml

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' One workbook of the application: an EPPlus package, saved as an .xlsx file whatever the
    ''' extension of the name given.
    ''' </summary>
    Public Class Workbook
        Private ReadOnly _package As ExcelPackage
        Private ReadOnly _sheets As SheetCollection

        Friend Sub New(application As Application, package As ExcelPackage, fullName As String)
            Me.Application = application
            _package = package
            Me.FullName = fullName
            _sheets = New SheetCollection(package.Workbook)
            If package.Workbook.Worksheets.Count = 0 Then
                _sheets.Add()
            End If
        End Sub

        Public ReadOnly Property Application As Application

        ''' <summary>
        ''' The file the workbook was opened from or last saved as; Nothing for a new one.
        ''' </summary>
        Public ReadOnly Property FullName As String

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        ''' <summary>
        ''' Writes the workbook back to its file.
        ''' </summary>
        Public Sub Save()
            _package.Save()
        End Sub

        ''' <summary>
        ''' Writes the workbook to Filename, which becomes its file. An existing file is replaced.
        ''' The other arguments are not read. A Windows name such as "C:\Folder\File.xls" is
        ''' written where Mono opens it (backslashes as folders, MONO_IOMAP), and that folder is
        ''' made, since Mono's Directory.CreateDirectory made the caller's folder under the whole name.
        ''' </summary>
        Public Sub SaveAs(Filename As Object, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing,
                          Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing,
                          Optional CreateBackup As Object = Nothing, Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange,
                          Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing,
                          Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            Dim file As New FileInfo(CStr(Filename).Replace("\"c, Path.DirectorySeparatorChar))
            file.Directory.Create()
            _package.SaveAs(file)
            _FullName = file.FullName
        End Sub

        ''' <summary>
        ''' Closes the workbook. It is saved first only when SaveChanges is True (to Filename when
        ''' one is given); otherwise changes not saved are dropped.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
            If SaveChanges IsNot Nothing AndAlso CBool(SaveChanges) Then
                If Filename IsNot Nothing Then
                    SaveAs(Filename)
                Else
                    Save()
                End If
            End If
            _package.Dispose()
            DirectCast(Application.Workbooks, WorkbookCollection).Remove(Me)
        End Sub
    End Class

    ''' <summary>
    ''' The worksheets of a workbook, by name (not case-sensitive) or by 1-based position.
    ''' </summary>
    Friend Class SheetCollection
        Implements Sheets

        Private ReadOnly _book As ExcelWorkbook

        Public Sub New(book As ExcelWorkbook)
            _book = book
        End Sub

        ''' <summary>
        ''' Adds an empty sheet named SheetN (the first free N) at the end and returns it. Before,
        ''' After, Count and Type are not read.
        ''' </summary>
        Public Function Add(Optional Before As Object = Nothing, Optional After As Object = Nothing, Optional Count As Object = Nothing, Optional Type As Object = Nothing) As Object Implements Sheets.Add
            Dim n As Integer = 1
            While _book.Worksheets.Any(Function(s) String.Equals(s.Name, "Sheet" & n, StringComparison.OrdinalIgnoreCase))
                n += 1
            End While
            Return New Worksheet(_book.Worksheets.Add("Sheet" & n))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements Sheets.GetEnumerator, IEnumerable.GetEnumerator
            Return _book.Worksheets.Select(Function(s) New Worksheet(s)).ToList.GetEnumerator
        End Function

        Default Public ReadOnly Property _Default(Index As Object) As Object Implements Sheets._Default
            Get
                Return Item(Index)
            End Get
        End Property

        ''' <summary>
        ''' A missing name or position throws ArgumentException.
        ''' </summary>
        Public ReadOnly Property Item(Index As Object) As Object Implements Sheets.Item
            Get
                Dim sheet As ExcelWorksheet
                If TypeOf Index Is String Then
                    sheet = _book.Worksheets.FirstOrDefault(Function(s) String.Equals(s.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                Else
                    sheet = _book.Worksheets.ElementAtOrDefault(CInt(Index) - 1)
                End If
                If sheet Is Nothing Then
                    Throw New ArgumentException("No such sheet: " & CStr(Index), NameOf(Index))
                End If
                Return New Worksheet(sheet)
            End Get
        End Property
    End Class

End Namespace
