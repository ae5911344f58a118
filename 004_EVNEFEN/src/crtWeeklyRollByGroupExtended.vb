''' <summary>
''' The crtWeeklyRollByGroupExtended report. Made by its cached report class CachedcrtWeeklyRollByGroupExtended. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtWeeklyRollByGroupExtended
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
