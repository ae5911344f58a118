// Stand-in for PDFsharp GDI build's XGraphics.FromGraphics: a type of the global namespace, which Visual Basic finds before the imported PdfSharp.Drawing.XGraphics.
using System.Drawing;
using PdfSharp.Drawing;
using PdfSharp.Pdf;

/// <summary>Only FromGraphics. The page is drawn on a PDF page of the size given, not on the
/// Graphics (the Windows printer surface), which this build of PDFsharp cannot draw on.</summary>
public static class XGraphics
{
    public static PdfSharp.Drawing.XGraphics FromGraphics(Graphics graphics, XSize size)
    {
        var page = new PdfDocument().AddPage();
        page.Width = XUnit.FromPoint(size.Width);
        page.Height = XUnit.FromPoint(size.Height);
        return PdfSharp.Drawing.XGraphics.FromPdfPage(page);
    }
}
