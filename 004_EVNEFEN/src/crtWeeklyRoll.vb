''' <summary>
''' The crtWeeklyRoll report. Made by CtrlWeeklyGroupSelection, CtrlWeeklyRollByGroupSelection. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtWeeklyRoll
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
