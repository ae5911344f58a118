' Shows CentreEmployees records whose Visible flag is false in a Janus GridEX with a checkbox per
' row, and sets the checked ones visible again. OnLoad and the restore button both rebuild the
' grid through RefreshDataGrid, and Select All toggles every checkbox using its own caption as the
' state.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Janus.Windows

Public Class frmRestoreDeletedStaff

    Private sessionsDs As DataSet
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        RefreshDataGrid()

    End Sub


    ''' <summary>
    ''' Each hidden employee becomes one unchecked row holding only the display name and the GUID
    ''' used for restoring.
    ''' </summary>
    Private Sub RefreshDataGrid()

        sessionsDs = New DataSet
        Dim classiDt As New DataTable

        ' concat_ws joins surname and first name with a space and skips a NULL part, so a missing
        ' first name leaves just the surname.
        Dim sql As String = "Select concat_ws(' ',Surname, Firstname) as Employee, CentreEmployees.* from CentreEmployees Where Visible = False order by Surname, Firstname "
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using da As New MySqlDataAdapter(sql, conn)
                da.Fill(classiDt)
            End Using
        End Using

        GridEX1.ClearItems()

        For Each row As DataRow In classiDt.Rows

            GridEX1.AddItem()
            With GridEX1.GetRow(GridEX1.RowCount - 1)
                .BeginEdit()
                .Cells("Selected").Value = False
                .Cells("Employee").Value = row.Item("Employee").ToString
                .Cells("CentreEmployeesGUID").Value = row.Item("CentreEmployeesGUID")
                .EndEdit()
            End With
            ' Lets pending messages run after each row so the form stays responsive while a long
            ' list loads.
            Application.DoEvents()
        Next

        GridEX1.Refresh()

    End Sub

    Private Sub butSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles butSelectAll.Click
        Dim state As Boolean = True
        If butSelectAll.Text = "Select All" Then
            state = True
        Else
            state = False
        End If

        Dim i As Integer = 0
        For Each row As Janus.Windows.GridEX.GridEXRow In GridEX1.GetRows
            row.BeginEdit()
            row.Cells("Selected").Value = state
            row.EndEdit()
            i += 1
        Next

        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If
    End Sub

    ''Recover the selected appointed staff
    '' check all currently selected staff
    Private Sub butRestore_Click(sender As System.Object, e As System.EventArgs) Handles butRestore.Click
        For Each row As Janus.Windows.GridEX.GridEXRow In GridEX1.GetRows

            ' A True cell equals TriState.True (-1) under VB's conversion; each checked employee
            ' gets its own connection and update by GUID.
            If row.Cells("Selected").Value = TriState.True Then
                Dim staffGuid As Object = row.Cells("CentreEmployeesGUID").Value
                'ok restore it.
                Using conn As New MySqlConnection(gblConnectionString)
                    conn.Open()
                    Using cmd As New MySqlCommand("Update CentreEmployees Set Visible = True Where CentreEmployeesGUID = @guid", conn)
                        cmd.Parameters.AddWithValue("@guid", Convert.ToString(staffGuid))
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
        Next

        ' Restored staff no longer match Visible = False, so the reload drops them.
        RefreshDataGrid()

    End Sub

End Class
