''' <summary>
''' The crtFamilyStatementsSummary report. Made by StatementMakerSummary. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtFamilyStatementsSummary
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
