''' <summary>
''' The crtDailyRoll report. Made by CtrlDailyRollBySchoolSelection, CtrlDailyRollSelection, CtrlDailyRollSelectionTest. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtDailyRoll
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
