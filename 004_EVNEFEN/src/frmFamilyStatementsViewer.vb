''' <summary>
''' Shows a given Crystal report document in the viewer, and disposes the form once it has closed.
''' </summary>
Public Class frmFamilyStatementsViewer

    Sub New(ByVal rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        InitializeComponent()
        CrystalReportViewer1.ReportSource = rpt
    End Sub

    Private Sub FrmCRFamilyStatements_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        MyBase.Dispose()
    End Sub

End Class
