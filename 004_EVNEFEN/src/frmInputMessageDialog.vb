''' <summary>
''' Modal text-input dialog: ShowMessageDialog puts the prompt in the label, shows the form, and
''' returns the typed text on OK or Nothing otherwise.
''' </summary>
Public Class frmInputMessageDialog
    Private Sub frmInputMessageDialog_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Public Shared Function ShowMessageDialog(Optional ByVal messageDescription As String = "Type the message:") As String

        Using dlgMessage As New frmInputMessageDialog

        dlgMessage.lblMessage.Text = messageDescription

        If dlgMessage.ShowDialog() <> DialogResult.OK Then Return Nothing

        Return dlgMessage.txtMessage.Text
        End Using

    End Function

End Class
