Imports MySql.Data.MySqlClient

''' <summary>
''' Shows one message from the admin server. Closing it marks it read for the user: the user's
''' last message time moves up to this message, so the next start does not show it again.
''' </summary>
Public Class frmMessage

    Public Property MessageTimeStamp As Long

    Private Sub frmMessage_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If MessageTimeStamp <= clsCentreDetails.KMLoginUserLastMessageTimeStamp Then Exit Sub
        clsCentreDetails.KMLoginUserLastMessageTimeStamp = MessageTimeStamp
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand("Update UserDetails Set LastMessageTimeStamp = @stamp Where UserDetailsGuid = @user", conn)
                cmd.Parameters.AddWithValue("@stamp", MessageTimeStamp.ToString)
                cmd.Parameters.AddWithValue("@user", clsCentreDetails.KMLoginUserID)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
