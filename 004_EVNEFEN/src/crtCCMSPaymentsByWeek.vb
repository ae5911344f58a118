''' <summary>
''' The crtCCMSPaymentsByWeek report. Made by frmCCMSEnrolmentAdv, frmCCMSPayments. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCMSPaymentsByWeek
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
