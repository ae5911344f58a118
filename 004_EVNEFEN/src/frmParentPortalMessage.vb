''' <summary>
''' Lets a user post, view and delete centre-wide news-feed messages in the ParentPortal_NewsFeed
''' table. Loading fills the grid with this centre's rows whose FamilyGuid is 'All Families',
''' ordered by ModifiedOn. Selecting a row copies its message into the text box and remembers its
''' guid in a field. Posting inserts the text box contents as a new row and deleting removes the
''' remembered row; both then reload, which empties the text box and the remembered guid.
''' </summary>
Public Class frmParentPortalMessage

    Private ParentPortalNewsFeedGuid As String
    Dim AdminManagerConnectionString = "Server=db1.portal-admin.example;Database=administration;Uid=kmadmin;Pwd=<DB_PASSWORD>; convert zero datetime=True "
    Private Sub frmParentPortalMessage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadParentPortalMessages()
    End Sub

    Private Sub butUploadMessageToParentPortal_Click(sender As Object, e As EventArgs) Handles butUploadMessageToParentPortal.Click

        Dim Msg = RichTextBox1.Text

        ' The login name and message are escaped before being formatted into the SQL, while the
        ' centre guid and the SqlDate result go in as given.
        clsAdminManager.ExecuteNonQuery_Admin(String.Format("Insert into ParentPortal_NewsFeed (ModifiedOn     , ModifiedBy                         , CentreGuid                      ,  FamilyGuid      , Message) 
                                                                          Values  ( {0},'{1}',  '{2}', 'All Families',  '{3}' ) ", SqlDate(Now), MySql.Data.MySqlClient.MySqlHelper.EscapeString(clsCentreDetails.KMLoginFullName), clsCentreDetails.CentreGUID, MySql.Data.MySqlClient.MySqlHelper.EscapeString(Msg)))

        LoadParentPortalMessages()

    End Sub

    Private Sub butDeleteMessage_Click(sender As Object, e As EventArgs) Handles butDeleteMessage.Click

        ' The guid is set only by selecting a grid row, so after a reload or a clear, delete does
        ' nothing until a row is picked again.
        If ParentPortalNewsFeedGuid > "" Then
            clsAdminManager.ExecuteNonQuery_Admin(String.Format("Delete From ParentPortal_NewsFeed Where ParentPortal_NewsFeedGuid = '{0}' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(ParentPortalNewsFeedGuid)))
            LoadParentPortalMessages()
        End If

    End Sub

    Private Sub LoadParentPortalMessages()

        RichTextBox1.Clear()
        ParentPortalNewsFeedGuid = ""

        ' With auto-generation off, only columns already defined on the grid are shown.
        DataGridView2.AutoGenerateColumns = False

        'CREATE DATASET FROM WHICH TO LOAD THE GRID

        Dim SelectCommand As String
        SelectCommand = "Select * from ParentPortal_NewsFeed Where FamilyGuid = 'All Families' and CentreGuid = @CentreGuid Order By ModifiedOn "

        Using AdminConnection As New MySql.Data.MySqlClient.MySqlConnection(AdminManagerConnectionString)
            Using Cmd As New MySql.Data.MySqlClient.MySqlDataAdapter(SelectCommand, AdminConnection)

                Cmd.SelectCommand.Parameters.AddWithValue("@CentreGuid", clsCentreDetails.CentreGUID)
                Dim LoadTable As New DataTable
                Cmd.Fill(LoadTable)
                DataGridView2.DataSource = LoadTable

            End Using
        End Using
    End Sub

    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged

        Dim R As DataRow = Nothing

        ' The row view cast holds because the grid is bound to a DataTable in
        ' LoadParentPortalMessages.
        If DataGridView2.SelectedRows.Count > 0 Then R = DirectCast(DataGridView2.SelectedRows(0).DataBoundItem, DataRowView).Row

        If R IsNot Nothing Then
            RichTextBox1.Text = R.Item("Message").ToString
            ParentPortalNewsFeedGuid = R.Item("ParentPortal_NewsFeedGuid").ToString
        End If

    End Sub

    ''' <summary>
    ''' Clearing the guid as well as the text means a following delete click removes nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RichTextBox1.Clear()
        ParentPortalNewsFeedGuid = ""
    End Sub
End Class
