''' <summary>
''' The crtCCSEndOfWeekReport report. Made by frmEOWSelectionCCS. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCSEndOfWeekReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
