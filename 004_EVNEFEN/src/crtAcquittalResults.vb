''' <summary>
''' The crtAcquittalResults report. Made by frmQKSFAcquittal.AcquittalResults. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtAcquittalResults
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
