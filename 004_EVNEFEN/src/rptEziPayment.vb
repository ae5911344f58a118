''' <summary>
''' The rptEziPayment report. Made by frmEziReportSelection and frmEziDebitReportSelection. There is no .rpt layout: it
''' prints the data and formula fields that its caller sets.
''' </summary>
Public Class rptEziPayment
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New
    End Sub

    ''' <summary>
    ''' Only EziReport is printed: the callers hand in the whole dsEziPayments.
    ''' </summary>
    Protected Overrides ReadOnly Property ReportTables() As String()
        Get
            Return New String() {"EziReport"}
        End Get
    End Property
End Class
