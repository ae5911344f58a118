''' <summary>
''' The crtForecast2024 report. Made by frmQKFSForecast.ChildSummaries. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtForecast2024
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
