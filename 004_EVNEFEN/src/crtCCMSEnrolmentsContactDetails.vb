''' <summary>
''' The crtCCMSEnrolmentsContactDetails report. Made by Reports. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCMSEnrolmentsContactDetails
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
