''' <summary>
''' The message printed on the family statements, kept in CentreDetails.StatementMessage.
''' </summary>
Public Class frmStatementMessage

    Private Sub frmStatementMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtMessage.Text = $"{gblDBConnector.GetSQLValue("Select StatementMessage From CentreDetails")}"
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ParamSql.Execute("Update CentreDetails Set StatementMessage = @message", "@message", txtMessage.Text)
            clsCentreDetails.StatementMessage = txtMessage.Text
            Close()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub
End Class
