''' <summary>
''' The crtImmunisationReportbyClass report. Made by ImmunisationReport, frmImmunisationReport. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtImmunisationReportbyClass
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
