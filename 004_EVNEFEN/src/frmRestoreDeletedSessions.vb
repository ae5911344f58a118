' Shows sessions whose Visible flag is false, joined to their classifications, in a Janus GridEX
' with a checkbox per row, and sets the checked ones visible again. OnLoad and the restore button
' both call RefreshDataGrid, which rebuilds the grid from a fresh MySQL query. The Select All
' button's caption doubles as its toggle state.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports Janus.Windows

Public Class frmRestoreDeletedSessions

    Private sessionsDs As DataSet
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        RefreshDataGrid()

    End Sub


    ''' <summary>
    ''' Clears every grid row, then adds one unbound, unchecked row per query record.
    ''' </summary>
    Private Sub RefreshDataGrid()

        sessionsDs = New DataSet
        Dim classiDt As New DataTable

        ' GetBool(False) is spliced into the text as the false literal; the inner join leaves out
        ' sessions with no matching classification, and rows are ordered by class, then session
        ' name.
        Dim sql As String = " Select Classifications.ClassificationsGUID, Classifications.Name as Class, Sessions.Name as Sess, Sessions.Start, Sessions.Finish, Sessions.Hours, Sessions.Cost, Sessions.SessionsGUID, Sessions.Visible " _
            & "FROM Sessions INNER JOIN Classifications ON Sessions.ClassGUID = Classifications.ClassificationsGUID  " _
            & "Where Sessions.Visible = " & gblDBConnector.GetBool(False) & " Order by Classifications.Name, Sessions.Name "

        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using da As New MySqlDataAdapter(sql, conn)
                da.Fill(classiDt)
            End Using
        End Using

        GridEX1.ClearItems()

        For Each row As DataRow In classiDt.Rows

            GridEX1.AddItem()
            ' AddItem appends at the end, so RowCount - 1 is the row just added; BeginEdit/EndEdit
            ' wrap the cell writes as one edit.
            With GridEX1.GetRow(GridEX1.RowCount - 1)
                .BeginEdit()
                .Cells("Selected").Value = False
                .Cells("Class").Value = row.Item("Class").ToString
                .Cells("Session").Value = row.Item("Sess").ToString
                .Cells("Start").Value = row.Item("Start")
                .Cells("Finish").Value = row.Item("Finish")
                .Cells("Hours").Value = row.Item("Hours")
                .Cells("Cost").Value = row.Item("Cost")
                ' Both GUIDs stay in the row so the restore handler can update both tables without
                ' another lookup.
                .Cells("SessionsGUID").Value = row.Item("SessionsGUID")
                .Cells("ClassificationsGUID").Value = row.Item("ClassificationsGUID")
                .EndEdit()
            End With
        Next

        GridEX1.Refresh()

    End Sub

    ''' <summary>
    ''' "Select All" checks every row and changes the caption to "Deselect All"; any other caption
    ''' clears every row and changes it back.
    ''' </summary>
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

    Private Sub GridEX1_FormattingRow(sender As System.Object, e As Janus.Windows.GridEX.RowLoadEventArgs) Handles GridEX1.FormattingRow

    End Sub

    'Recover the selected sessions and 
    ' check all currently selected sessions
    Private Sub butRestore_Click(sender As System.Object, e As System.EventArgs) Handles butRestore.Click
        For Each row As Janus.Windows.GridEX.GridEXRow In GridEX1.GetRows

            ' VB converts True to -1, which equals TriState.True, so only checked rows pass.
            If row.Cells("Selected").Value = TriState.True Then
                Dim sessionsGuid As Object = row.Cells("SessionsGuid").Value
                Dim classiGuid As Object = row.Cells("ClassificationsGuid").Value
                'ok restore it.
                Using conn As New MySqlConnection(gblConnectionString)
                    conn.Open()
                    Using cmd As New MySqlCommand("Update Sessions Set Visible = True Where SessionsGuid = @guid", conn)
                        cmd.Parameters.AddWithValue("@guid", Convert.ToString(sessionsGuid))
                        cmd.ExecuteNonQuery()
                    End Using
                    Using cmd As New MySqlCommand("Update Classifications Set Visible = True Where ClassificationsGuid = @guid", conn)
                        cmd.Parameters.AddWithValue("@guid", Convert.ToString(classiGuid))
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End If
        Next

        ' Restored sessions no longer match the Visible filter, so the reload drops them and
        ' unchecks the rest.
        RefreshDataGrid()

    End Sub

    Private Sub butEmptyRecycleBin_Click(sender As System.Object, e As System.EventArgs) Handles butEmptyRecycleBin.Click

    End Sub
End Class
