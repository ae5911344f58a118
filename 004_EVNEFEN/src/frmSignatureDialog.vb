' Shows a signature image modally, decoded from a Base64 string or read from a stream, with title,
' signer and contact labels. Any decoding failure blanks the picture and shows the unavailable
' label instead, and Escape closes the dialog.
Imports System.IO

Public Class frmSignatureDialog
    Public Sub ShowPictureFromBase64Dialog(ByVal base64Image As String, ByVal title As String, Optional ByVal signedBy As String = "", Optional ByVal contactNumber As String = "")
        ' Reset first so that a label left visible by an earlier failed call does not linger.
        lblUnavailableImage.Visible = False
        Try
            Dim imageBytes = Convert.FromBase64String(base64Image)
            Dim inputStream = New MemoryStream(imageBytes)

            ' Only the ResizeImage result is kept, and the decoded image is disposed when the
            ' Using block ends.
            Using pic As Image = Image.FromStream(inputStream)
                PictureBox1.Image = ImageUtils.ResizeImage(pic, PictureBox1.Width, PictureBox1.Height)
            End Using
        Catch ex As Exception
            PictureBox1.Image = Nothing
            lblUnavailableImage.Visible = True
        End Try

        Me.Text = title
        lblSignedBy.Text = signedBy
        lblContactNumber.Text = contactNumber
        ' This modal call returns only after the dialog closes, so the labels must be set before
        ' it.
        ShowDialog()
    End Sub

    Public Sub ShowPictureFromStreamDialog(ByVal stream As Stream, ByVal title As String, Optional ByVal signedBy As String = "", Optional ByVal contactNumber As String = "")
        lblUnavailableImage.Visible = False
        Try
            Using pic As Image = Image.FromStream(stream)
                PictureBox1.Image = ImageUtils.ResizeImage(pic, PictureBox1.Width, PictureBox1.Height)
            End Using
        Catch ex As Exception
            PictureBox1.Image = Nothing
            lblUnavailableImage.Visible = True
        End Try

        Me.Text = title
        lblSignedBy.Text = signedBy
        lblContactNumber.Text = contactNumber
        ShowDialog()
    End Sub

    Private Sub frmKioskSignatureDialog_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
End Class
