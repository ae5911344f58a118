Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the centre's classes (Classifications of TypeID 1) and the sessions of the class picked,
''' and opens frmClasses and frmSession to add or edit them. Both dialogs save through the shared
''' DataSet, whose tables are named "Class" and "Sessions" as they expect. Delete hides a class
''' with its sessions, or one session; the recycle bin restores them.
''' </summary>
Public Class frmClassList

    Private ds As New DataSet
    Private sessionsView As DataView

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        LoadData()
    End Sub

    Private Sub LoadData()
        ds = New DataSet
        ' TypeID 1 is TypeOfClassification.ClassType.
        Dim classes As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = 1 and Visible = True order by Name")
        classes.TableName = "Class"
        ds.Tables.Add(classes)
        Dim sessions As DataTable = gblDBConnector.GetDataTable("Select * from Sessions where Visible = True order by Start, Name")
        sessions.TableName = "Sessions"
        ds.Tables.Add(sessions)

        sessionsView = New DataView(sessions)
        dgvClasses.DataSource = classes
        dgvSessions.DataSource = sessionsView
        ShowSessions()
    End Sub

    Private Function SelectedClass() As DataRow
        If dgvClasses.CurrentRow Is Nothing Then Return Nothing
        Return CType(dgvClasses.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Private Function SelectedSession() As DataRow
        If dgvSessions.CurrentRow Is Nothing Then Return Nothing
        Return CType(dgvSessions.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    ''' <summary>
    ''' The sessions grid shows only the sessions of the current class.
    ''' </summary>
    Private Sub ShowSessions()
        Dim classRow As DataRow = SelectedClass()
        sessionsView.RowFilter = If(classRow Is Nothing, "1 = 0", String.Format("ClassGuid = '{0}'", classRow("ClassificationsGuid")))
    End Sub

    Private Sub dgvClasses_CurrentCellChanged(sender As Object, e As EventArgs) Handles dgvClasses.CurrentCellChanged
        If sessionsView IsNot Nothing Then ShowSessions()
    End Sub

    Private Sub btnAddClass_Click(sender As Object, e As EventArgs) Handles btnAddClass.Click
        Using frm As New frmClasses(ds)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnEditClass_Click(sender As Object, e As EventArgs) Handles btnEditClass.Click
        Dim classRow As DataRow = SelectedClass()
        If classRow Is Nothing Then Exit Sub
        Using frm As New frmClasses(ds, classRow)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnAddSession_Click(sender As Object, e As EventArgs) Handles btnAddSession.Click
        Dim classRow As DataRow = SelectedClass()
        If classRow Is Nothing Then Exit Sub
        Using frm As New frmSession(ds, classRow)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnEditSession_Click(sender As Object, e As EventArgs) Handles btnEditSession.Click
        Dim classRow As DataRow = SelectedClass()
        Dim sessionRow As DataRow = SelectedSession()
        If classRow Is Nothing OrElse sessionRow Is Nothing Then Exit Sub
        Using frm As New frmSession(ds, classRow, sessionRow)
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnDeleteClass_Click(sender As Object, e As EventArgs) Handles btnDeleteClass.Click
        Dim classRow As DataRow = SelectedClass()
        If classRow Is Nothing Then Exit Sub
        HideRow("Update Sessions Set Visible = False Where ClassGuid = @guid", classRow("ClassificationsGuid"))
        HideRow("Update Classifications Set Visible = False Where ClassificationsGuid = @guid", classRow("ClassificationsGuid"))
        LoadData()
    End Sub

    Private Sub btnDeleteSession_Click(sender As Object, e As EventArgs) Handles btnDeleteSession.Click
        Dim sessionRow As DataRow = SelectedSession()
        If sessionRow Is Nothing Then Exit Sub
        HideRow("Update Sessions Set Visible = False Where SessionsGuid = @guid", sessionRow("SessionsGuid"))
        LoadData()
    End Sub

    Private Sub HideRow(sql As String, guid As Object)
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("@guid", Convert.ToString(guid))
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
