''' <summary>
''' The crtSchoolTransportDailyTimeInTimeOut report. Made by CtrlSchoolTransport, CtrlSchoolTransportByAttendance. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtSchoolTransportDailyTimeInTimeOut
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
