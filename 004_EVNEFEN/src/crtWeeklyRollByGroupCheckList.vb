''' <summary>
''' The crtWeeklyRollByGroupCheckList report. Made by its cached report class CachedcrtWeeklyRollByGroupCheckList. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtWeeklyRollByGroupCheckList
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
