' A form for editing named lists of one kind, picked in a combo box and kept in the MySQL List
' table. Picking a kind maps its text to a type number and reloads the grid through LoadList,
' which binds the grid to DsReports.List and appends a blank row for typing a new name.
' NewRowAdded gives each new row the current type and a fresh ListGuid, except while FillingData
' is set during a fill. Save writes the table's changes and reloads it. Remove deletes a list and
' its ListFamily rows straight in the database, then reloads.
Imports MySql.Data.MySqlClient
Public Class frmFamilyList
    Dim conn As MySqlConnection
    ''' <summary>
    ''' The type number of the list shown, used for new rows and for every reload.
    ''' </summary>
    Dim SelectedListType As Integer
    ''' <summary>
    ''' True while LoadList fills the table, so NewRowAdded leaves those rows alone.
    ''' </summary>
    Dim FillingData As Boolean
    Private Sub FrmRptFamilyStatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Top = 0
        dgvList.Enabled = False
        AddHandler cmbListType.SelectedIndexChanged, AddressOf ListTypeChanged
        ' The blank row made in LoadList raises this event too, so it also gets a type and
        ' ListGuid.
        AddHandler DsReports.List.TableNewRow, AddressOf NewRowAdded

    End Sub
    Private Sub LoadList(listType As Integer)
        FillingData = True
        Try
            ' Unbound while the table is refilled, or Mono's grid keeps rows of the old list.
            dgvList.DataSource = Nothing
            DsReports.List.Clear()
            Dim da As New MySqlDataAdapter()
            Dim cmd As New MySqlCommand("select * from List where Type = " & listType, New MySqlConnection(gblConnectionString))
            da.SelectCommand = cmd
            da.Fill(DsReports.List)
            ' Cleared before the blank row is made, so NewRowAdded fills in that row's type and
            ' ListGuid.
            FillingData = False
            ' Mono's grid mishandles its own row for a new entry (it adds rows the list does not hold), so
            ' the list holds a blank row to type a new name into.
            DsReports.List.DefaultView.AllowNew = False
            DsReports.List.AddListRow(DsReports.List.NewListRow())
            dgvList.AutoGenerateColumns = False
            dgvList.DataSource = DsReports.List
        Catch ex As Exception
            Throw
        Finally
            FillingData = False
        End Try
    End Sub
    Private Sub SaveList()
        Dim taListUpdate As New dsReportsTableAdapters.ListTableAdapter
        taListUpdate.Connection = New MySqlConnection(gblConnectionString)

        taListUpdate.Update(DsReports.List)
        DsReports.List.AcceptChanges()
    End Sub
    Private Sub ListTypeChanged(sender As Object, e As EventArgs)
        ' Any other text, such as an empty selection, gives type 0, loads rows of type 0 and
        ' leaves the grid disabled.
        If cmbListType.Text = "Statement" Then
            SelectedListType = 1
            LoadList(1)
            dgvList.Enabled = True
        ElseIf cmbListType.Text = "Ezi Debit" Then
            SelectedListType = 2
            LoadList(2)
            dgvList.Enabled = True
        ElseIf cmbListType.Text = "Email" Then
            SelectedListType = 3
            LoadList(3)
            dgvList.Enabled = True
        ElseIf cmbListType.Text = "Receipt" Then
            SelectedListType = 4
            LoadList(4)
            dgvList.Enabled = True
        ElseIf cmbListType.Text = "Accounts" Then
            SelectedListType = 5
            LoadList(5)
            dgvList.Enabled = True
        Else
            SelectedListType = 0
            LoadList(0)
            dgvList.Enabled = False
        End If

    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        Try
            If dgvList.CurrentRow Is Nothing Then
                Exit Sub
            End If

            Dim dv As DataRowView = DirectCast(dgvList.CurrentRow.DataBoundItem, DataRowView)

            If dv Is Nothing Then
                Exit Sub
            End If

            ' Read the ListGuid before Delete, because a deleted row's current values can no longer be
            ' read.
            Dim listGuid = dv("ListGuid").ToString
            ' A row still in the Added state, such as the blank row, has nothing in the database,
            ' so there is nothing to remove.
            If dv.Row.RowState = DataRowState.Added Then
                Exit Sub
            End If

            If MsgBox("Are you sure you want to delete " & dv("Name").ToString, MsgBoxStyle.YesNo, "Confirmation") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            dv.Delete()
            ' Accepting the delete drops the row from the table, so a later save does not send it
            ' to the database again.
            DsReports.List.AcceptChanges()

            'delete the list and all families from it
            conn = New MySqlConnection(gblConnectionString)
            conn.Open()

            ' Both statements share the one parameter, so the list and every family linked to it
            ' go together.
            Dim cmd As New MySqlCommand("delete from List where ListGuid = @ListGuid; delete from ListFamily where ListGuid = @ListGuid", conn)
            cmd.Parameters.AddWithValue("@ListGuid", listGuid)
            cmd.ExecuteNonQuery()
            conn.Close()
            conn = Nothing

            ' The reload also restores the blank row for a new name.
            LoadList(SelectedListType)
        Catch ex As Exception
            If conn IsNot Nothing Then
                conn.Close()
                conn = Nothing
            End If
            MsgBox("Error:" & ex.Message)
        End Try
    End Sub
    Private Sub NewRowAdded(sender As Object, e As DataTableNewRowEventArgs)
        If FillingData Then Exit Sub

        ' E.g. with "Email" chosen, a new row gets type 3.
        e.Row.Item("Type") = SelectedListType
        e.Row.Item("ListGuid") = Guid.NewGuid().ToString()

    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            dgvList.EndEdit()
            ' And the row's edit, which Mono's grid leaves open when the button takes the focus.
            BindingContext(DsReports.List).EndCurrentEdit()
            ' Only rows given a name are new lists.
            DsReports.List.DeleteUntouchedRows("Name")
            Using sqlConn As New MySqlConnection(Vars.gblDBConnector.GetConnectionString)
                sqlConn.Open()
                ' The command builder derives insert, update and delete commands from this select,
                ' so Update writes added, changed and deleted List rows.
                Using sqlAdapter As New MySqlDataAdapter("Select * From List", sqlConn)
                    Using sqlBuilder As New MySqlCommandBuilder(sqlAdapter)
                        sqlAdapter.Update(DsReports, "List")
                    End Using
                End Using
                sqlConn.Close()
            End Using
            DsReports.List.AcceptChanges()
            ' The reload appends a new blank row, since the saved one now belongs to a named list.
            LoadList(SelectedListType)
        Catch ex As Exception
            MsgBox("Error:" & ex.Message)
        End Try
    End Sub
End Class
