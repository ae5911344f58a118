''' <summary>
''' Form with a print button whose click handler is empty.
''' </summary>
Public Class frmAllergiesReport

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

    End Sub
End Class
