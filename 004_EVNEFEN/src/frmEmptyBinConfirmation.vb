''' <summary>
''' Sets EmptyBinResponse to "REMOVE" only when the typed answer matches it regardless of case, then
''' closes.
''' </summary>
Public Class frmEmptyBinConfirmation
    Public EmptyBinResponse As String = ""
    Private Sub butConfirm_Click(sender As Object, e As EventArgs) Handles butConfirm.Click
        If UCase(txtAnswer.Text) = "REMOVE" Then
            EmptyBinResponse = "REMOVE"
        End If
        Me.Close()
    End Sub
End Class
