''' <summary>
''' The crtEmployeesTimesheet report. Made by frmEmployeeTimeSheets. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtEmployeesTimesheet
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
