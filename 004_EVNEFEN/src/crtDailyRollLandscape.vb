''' <summary>
''' The crtDailyRollLandscape report. Made by CtrlDailyRollSelection, CtrlDailyRollSelectionTest. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtDailyRollLandscape
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
