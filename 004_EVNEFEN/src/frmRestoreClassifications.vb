Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

''' <summary>
''' Lists the hidden (deleted) codes of every category and restores the ticked ones by setting their
''' Visible flag back, as frmRestoreDeletedSessions does for sessions.
''' </summary>
Public Class frmRestoreClassifications

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        RefreshDataGrid()
    End Sub

    Private Sub RefreshDataGrid()
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select TypeID, Code, Name, ClassificationsGuid From Classifications Where Visible = " & gblDBConnector.GetBool(False) & " Order by TypeID, Name")
        dt.Columns.Add("Selected", GetType(Boolean)).SetOrdinal(0)
        dt.Columns.Add("Category", GetType(String)).SetOrdinal(1)
        For Each row As DataRow In dt.Rows
            row("Selected") = False
            ' The category is the TypeOfClassification member the TypeID stands for.
            row("Category") = [Enum].GetName(GetType(TypeOfClassification), CInt(NumCheck(row("TypeID"))))
        Next
        dt.AcceptChanges()
        GridEX1.DataSource = dt
        For Each col As GridEXColumn In GridEX1.RootTable.Columns
            If col.Key <> "Selected" Then col.EditType = EditType.NoEdit
        Next
        GridEX1.RootTable.Columns("TypeID").Visible = False
        GridEX1.RootTable.Columns("ClassificationsGuid").Visible = False
        butSelectAll.Text = "Select All"
    End Sub

    Private Sub butRestore_Click(sender As Object, e As EventArgs) Handles butRestore.Click
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            For Each row As GridEXRow In GridEX1.GetRows()
                If row.Cells("Selected").Value = True Then
                    Using cmd As New MySqlCommand("Update Classifications Set Visible = " & gblDBConnector.GetBool(True) & " Where ClassificationsGuid = @guid", conn)
                        cmd.Parameters.AddWithValue("@guid", Convert.ToString(row.Cells("ClassificationsGuid").Value))
                        cmd.ExecuteNonQuery()
                    End Using
                End If
            Next
        End Using
        ' Reloading drops the restored codes from the list.
        RefreshDataGrid()
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim checkVal As Boolean = (butSelectAll.Text = "Select All")
        For Each row As GridEXRow In GridEX1.GetRows()
            row.BeginEdit()
            row.Cells("Selected").Value = checkVal
            row.EndEdit()
        Next
        butSelectAll.Text = If(checkVal, "Deselect All", "Select All")
    End Sub
End Class
