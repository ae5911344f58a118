''' <summary>
''' Builds the database's own components, the insert triggers that fill each table's Guid key, with
''' the same routine the update screen keeps. A trigger already there is left as it is.
''' </summary>
Public Class frmCreateDBComponents

    Private Sub butBuild_Click(sender As Object, e As EventArgs) Handles butBuild.Click
        lblStatus.Text = ""
        Me.Cursor = Cursors.WaitCursor
        Try
            Using update As New frmUpdateDataStructure
                update.CreateTriggerTriggers()
            End Using
            lblStatus.Text = "Complete"
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
