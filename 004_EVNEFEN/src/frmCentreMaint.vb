''' <summary>
''' Fills the CentreDetails table of a dataset when the form loads and saves its edits back through
''' the same table adapter from the navigator's save button.
''' </summary>
Public Class frmCentreMaint

    Private Sub frmCentreMaint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A load failure shows its message, and the form still opens.
            Me.CentreDetailsTableAdapter.Fill(Me.DsCentreDetails.CentreDetails)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub butSample_Click(sender As Object, e As EventArgs) Handles butSample.Click

    End Sub

    Private Sub CentreDetailsBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles CentreDetailsBindingNavigatorSaveItem.Click
        ' Commits the pending edit in bound controls so that Update sees it.
        Me.Validate()
        Me.CentreDetailsBindingSource.EndEdit()
        Me.CentreDetailsTableAdapter.Update(Me.DsCentreDetails.CentreDetails)
    End Sub

    Private Sub ToolStripContainer1_ContentPanel_Load(sender As Object, e As EventArgs) Handles ToolStripContainer1.ContentPanel.Load

    End Sub
End Class
