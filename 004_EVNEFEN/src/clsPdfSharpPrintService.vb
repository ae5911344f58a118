' Renders MigraDoc documents with PdfSharp, either to a PDF file with a random name or to a
' printer through System.Drawing printing. SendEmailEventArgs holds a document until
' CreateFileDocument writes it out and returns the file's full path. PdfSharpPrintDocument renders
' the whole document once in Print, then draws one page per PrintPage event from the shared
' renderer and page counters.
Imports MigraDoc.DocumentObjectModel
Imports MigraDoc.Rendering
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports System.Runtime.InteropServices

Public Class SendEmailEventArgs
    Implements IDisposable

    Public Property FileName As String

    Private document As Document

    Public Sub New(ByVal document As Document)
        ' A new GUID per instance gives each file a distinct name.
        FileName = String.Format("{0}.pdf", Guid.NewGuid())
        Me.document = document
    End Sub

    Public Function CreateFileDocument() As String
        Dim fileInfo = FileManager.Instance.CreateFile(FileName, "temp", True)
        Using sw = fileInfo.Create()
            Dim printing = New PdfDocumentRenderer() With {
                .Document = Me.document
            }
            printing.RenderDocument()
            ' The output file's stream is closed when the save finishes.
            printing.Save(sw, True)
        End Using

        Return fileInfo.FullName
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        document = Nothing
    End Sub
End Class

Public Class PdfSharpPrintDocument
    Private mDocument As Document
    Private currentPage As Integer
    Private mRender As PdfDocumentRenderer

    Private fromPage As Integer = 0
    Private toPage As Integer = 0

    <DllImport("gdi32.dll")>
    Private Shared Function GetDeviceCaps(hdc As IntPtr, capability As Integer) As Integer
    End Function

    Private Const PHYSICALOFFSETX As Integer = 112
    Private Const PHYSICALOFFSETY As Integer = 113

    Public Sub New(ByVal document As Document)
        mDocument = document
    End Sub

    Public Sub Print(ByVal printerSettings As PrinterSettings)
        mRender = New PdfDocumentRenderer() With {
            .Document = Me.mDocument
        }
        mRender.RenderDocument()

        ' Zero or out-of-range settings fall back to the full document: with 5 pages and ToPage 0,
        ' pages 1 to 5 are printed.
        fromPage = If(printerSettings.FromPage < 1, 1, printerSettings.FromPage)
        toPage = If(printerSettings.ToPage < 1 OrElse printerSettings.ToPage > mRender.PageCount, mRender.PageCount, printerSettings.ToPage)
        currentPage = fromPage

        Dim printDoc = New PrintDocument

        AddHandler printDoc.PrintPage, New PrintPageEventHandler(AddressOf PrintDoc_PrintPage)
        printDoc.PrinterSettings = printerSettings
        printDoc.Print()
    End Sub

    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim xgraphic = e.Graphics

        'Adjust the printing rectangle to start at 0,0 on the physical page
        Dim hdc As IntPtr = xgraphic.GetHdc()
        ' GetDeviceCaps reports the printer's unprintable offset in device pixels.
        Dim physicalOffsetX As Integer = GetDeviceCaps(hdc, PHYSICALOFFSETX)
        Dim physicalOffsetY As Integer = GetDeviceCaps(hdc, PHYSICALOFFSETY)
        xgraphic.ReleaseHdc(hdc)
        ' Pixels divided by DPI and multiplied by 100 give hundredths of an inch: 50 pixels at 600
        ' DPI shift the origin by about 8.3.
        Dim leftmarginX = CSng(physicalOffsetX * 100 / (xgraphic.DpiX))
        Dim leftmarginY = CSng(physicalOffsetY * 100 / (xgraphic.DpiY))

        xgraphic.TranslateTransform(-leftmarginX, -leftmarginY)

        ' Bounds is in hundredths of an inch, and dividing by 100 then multiplying by 72 gives
        ' points.
        Dim pageSizeProvided = New XSize(e.PageSettings.Bounds.Width / 100 * 72.0, e.PageSettings.Bounds.Height / 100 * 72.0)
        Dim ratio = 1.388888889F
        xgraphic.ScaleTransform(ratio, ratio)
        Dim graphics = XGraphics.FromGraphics(xgraphic, pageSizeProvided)

        mRender.DocumentRenderer.RenderPage(graphics, currentPage)
        currentPage += 1
        ' Page numbers start at 1, and printing continues until currentPage passes toPage.
        e.HasMorePages = currentPage <= toPage
    End Sub
End Class
