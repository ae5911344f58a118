''' <summary>
''' The crtWeeklyRollByGroupListFormat report. Made by its cached report class CachedcrtWeeklyRollByGroupListFormat. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtWeeklyRollByGroupListFormat
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
