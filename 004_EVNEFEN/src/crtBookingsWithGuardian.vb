''' <summary>
''' The crtBookingsWithGuardian report. Made by CtrlBookingsSelection, SharedClass. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtBookingsWithGuardian
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
