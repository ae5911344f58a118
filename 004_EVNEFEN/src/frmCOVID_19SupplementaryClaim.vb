''' <summary>
''' Form class whose only code is an empty Load handler.
''' </summary>
Public Class frmCOVID_19SupplementaryClaim

    ''' <summary>
    ''' Runs when the form loads, but performs no setup.
    ''' </summary>
    Private Sub frmCOVID_19SupplementaryClaim_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
