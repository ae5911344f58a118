''' <summary>
''' The crtReceiptsCompressed report. Made by ReceiptandRefunds, modReceipts. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtReceiptsCompressed
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
