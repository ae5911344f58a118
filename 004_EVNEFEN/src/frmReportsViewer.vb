Imports System.Windows.Forms
Imports CrystalDecisions.Windows.Forms

Public Class frmReportsViewer
    Dim mReportSource As Object


    Public Sub New(vReport As Object, title As String)
        mReportSource = vReport
        Me.InitializeComponent()
        Me.Text = title

    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Try
            ' The designer's Dispose later disposes whatever source is set here, so callers should
            ' not reuse the passed report.
            Me.CrystalReportViewer1.ReportSource = mReportSource
            MyBase.OnLoad(e)
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            MsgBox("Try Again", , "Temporary Error")
        End Try
    End Sub

End Class
