''' <summary>
''' The crtTeachersFoodChart report. Made by CtrlTeachersRollSelection. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtTeachersFoodChart
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
