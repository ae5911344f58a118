''' <summary>
''' The crtAbsencedRoll report. Made by CtrlAbsencesRollSelection. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtAbsencedRoll
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
