''' <summary>
''' The crtWeeklyRollByGroup report. Made by its cached report class CachedcrtWeeklyRollByGroup. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtWeeklyRollByGroup
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
