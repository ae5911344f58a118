''' <summary>
''' Tells the user that a newer version is published, with its release note.
''' </summary>
Public Class frmNewVersion

    Public Sub New(comment As String)
        InitializeComponent()
        txtComment.Text = comment
    End Sub
End Class
