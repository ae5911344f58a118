''' <summary>
''' The crtCCMSPaymentsByClearing report. Made by Reports, frmCCMSEnrolmentAdv, frmCCMSPayments. There is no .rpt layout: it prints the data and formula
''' fields that its caller sets.
''' </summary>
Public Class crtCCMSPaymentsByClearing
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub
End Class
