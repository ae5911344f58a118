''' <summary>
''' Form with one button whose click handler runs no code.
''' </summary>
Public Class frmTestingProcedures

    Private Sub butSP1_Click(sender As Object, e As EventArgs) Handles butSP1.Click

    End Sub

End Class
