Imports System.IO
Imports System.Runtime.InteropServices
Imports OfficeOpenXml

Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' The Excel application that New Application and CreateObject("Excel.Application") make. Its
    ''' workbooks are .xlsx files read and written through EPPlus; no Excel window is shown, and
    ''' prompts never come, whatever Visible, DisplayAlerts and AlertBeforeOverwriting say. Made
    ''' visible, it hands its workbooks to the user, who keeps them: those still open when the
    ''' program next waits for the user are saved to their files.
    ''' </summary>
    <ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _workbooks As WorkbookCollection
        Private ReadOnly _worksheetFunction As New WorksheetFunctions

        Public Sub New()
            _workbooks = New WorkbookCollection(Me)
        End Sub

        Private _visible As Boolean

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value AndAlso Not _visible Then AddHandler System.Windows.Forms.Application.Idle, AddressOf KeptByUser
                _visible = value
            End Set
        End Property

        Private Sub KeptByUser(sender As Object, e As EventArgs)
            RemoveHandler System.Windows.Forms.Application.Idle, AddressOf KeptByUser
            For Each book As Workbook In _workbooks
                If book.FullName IsNot Nothing Then book.Save()
            Next
        End Sub

        Public Property DisplayAlerts As Boolean = True
        Public Property AlertBeforeOverwriting As Boolean = True

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>
        ''' The sheets of the active workbook, the one added or opened last.
        ''' </summary>
        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _workbooks.Active.Worksheets
            End Get
        End Property

        Public ReadOnly Property WorksheetFunction As WorksheetFunction
            Get
                Return _worksheetFunction
            End Get
        End Property

        ''' <summary>
        ''' Closes every workbook; changes not saved are dropped.
        ''' </summary>
        Public Sub Quit()
            _workbooks.Close()
        End Sub
    End Class

    ''' <summary>
    ''' The open workbooks of one application.
    ''' </summary>
    Friend Class WorkbookCollection
        Implements Workbooks

        Private ReadOnly _application As Application
        Private ReadOnly _list As New List(Of Workbook)

        Public Sub New(application As Application)
            _application = application
        End Sub

        Public ReadOnly Property Active As Workbook
            Get
                Return _list.Last
            End Get
        End Property

        ''' <summary>
        ''' A new workbook with one empty sheet, Sheet1. Template is not read.
        ''' </summary>
        Public Function Add(Optional Template As Object = Nothing) As Workbook Implements Workbooks.Add
            Return Register(New Workbook(_application, New ExcelPackage, Nothing))
        End Function

        ''' <summary>
        ''' Opens the .xlsx file Filename; a missing file throws FileNotFoundException. The other
        ''' arguments are not read.
        ''' </summary>
        Public Function Open(Filename As String, Optional UpdateLinks As Object = Nothing, Optional [ReadOnly] As Object = Nothing,
                             Optional Format As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing,
                             Optional IgnoreReadOnlyRecommended As Object = Nothing, Optional Origin As Object = Nothing, Optional Delimiter As Object = Nothing,
                             Optional Editable As Object = Nothing, Optional Notify As Object = Nothing, Optional Converter As Object = Nothing,
                             Optional AddToMru As Object = Nothing, Optional Local As Object = Nothing, Optional CorruptLoad As Object = Nothing) As Workbook Implements Workbooks.Open
            Dim file As New FileInfo(Filename)
            If Not file.Exists Then
                Throw New FileNotFoundException("Excel cannot find the file " & Filename, Filename)
            End If
            Return Register(New Workbook(_application, New ExcelPackage(file), file.FullName))
        End Function

        Private Function Register(book As Workbook) As Workbook
            _list.Add(book)
            Return book
        End Function

        Friend Sub Remove(book As Workbook)
            _list.Remove(book)
        End Sub

        ''' <summary>
        ''' Closes every open workbook without saving.
        ''' </summary>
        Public Sub Close() Implements Workbooks.Close
            For Each book In _list.ToList
                book.Close()
            Next
        End Sub

        ''' <summary>
        ''' A workbook by its file name or by its 1-based position.
        ''' </summary>
        Default Public ReadOnly Property _Default(Index As Object) As Workbook Implements Workbooks._Default
            Get
                If TypeOf Index Is String Then
                    Return _list.First(Function(b) String.Equals(Path.GetFileName(b.FullName), CStr(Index), StringComparison.OrdinalIgnoreCase))
                End If
                Return _list(CInt(Index) - 1)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.ToList.GetEnumerator
        End Function
    End Class

End Namespace
