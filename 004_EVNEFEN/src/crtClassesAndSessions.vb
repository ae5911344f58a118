''' <summary>
''' The crtClassesAndSessions report. Made by Reports_NonDesigner, frmClassesAndSessionsReport. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtClassesAndSessions
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
