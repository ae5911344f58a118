' Displays whatever report source the caller passes in, with the caller's title on the form. The
' source is held in a field and only bound to the viewer when the form loads.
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
            ' Any exception while binding is shown in a message box, and the base load still runs
            ' afterwards.
            Me.CrystalReportViewer1.ReportSource = mReportSource
            Me.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            MsgBox(ex.Message, , "Temporary Error")
        End Try
        MyBase.OnLoad(e)
    End Sub

End Class
