''' <summary>
''' The crtEnrolmentsAndSessions report. Made by frmGapFeeAuditReports. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtEnrolmentsAndSessions
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
