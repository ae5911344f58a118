''' <summary>
''' Shows a form whose only code closes it when its close button is clicked.
''' </summary>
Public Class frmCCCATerms


    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

End Class
