Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

''' <summary>
''' Moves the ticked children to the recycle bin (Visible off), from where frmGlobalRestoreChildren
''' brings them back. A child with an active CCS enrolment is kept and its row turns red.
''' </summary>
Public Class frmGlobalDeleteChildren

    Private childrenDt As DataTable

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        childrenDt = gblDBConnector.GetDataTable("Select Surname, FirstName, DOB, ChildrenGuid From Children Where Visible = " & gblDBConnector.GetBool(True) & " Order by Surname, FirstName")
        childrenDt.Columns.Add("Selected", GetType(Boolean)).SetOrdinal(0)
        For Each row As DataRow In childrenDt.Rows
            row("Selected") = False
        Next
        childrenDt.AcceptChanges()
        GridEX1.DataSource = childrenDt
        For Each col As GridEXColumn In GridEX1.RootTable.Columns
            If col.Key <> "Selected" Then col.EditType = EditType.NoEdit
        Next
        GridEX1.RootTable.Columns("ChildrenGuid").Visible = False
    End Sub

    Private Sub butDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butDelete.Click
        If MsgBox("This will delete all selected Children", MsgBoxStyle.YesNo, "Are You Sure") = MsgBoxResult.No Then Exit Sub
        DeleteSelectedChildren()
    End Sub

    Friend Sub DeleteSelectedChildren()
        Dim deletedStyle As New GridEXFormatStyle With {.BackColor = Color.Green}
        Dim keptStyle As New GridEXFormatStyle With {.BackColor = Color.Red}

        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            For Each row As GridEXRow In GridEX1.GetRows()
                If row.Cells("Selected").Value = True Then
                    Dim childGuid As String = CStr(row.Cells("ChildrenGuid").Value)
                    If Not clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments("", childGuid) Then
                        Using cmd As New MySqlCommand("Update Children Set Visible = " & gblDBConnector.GetBool(False) & " Where ChildrenGuid = @ChildGuid", conn)
                            cmd.Parameters.AddWithValue("@ChildGuid", childGuid)
                            cmd.ExecuteNonQuery()
                        End Using
                        row.RowStyle = deletedStyle
                    Else
                        row.RowStyle = keptStyle
                        row.Cells("FirstName").Text = row.Cells("FirstName").Text & "   Active Enrolment"
                    End If
                    Application.DoEvents()
                End If
            Next
        End Using
        GridEX1.Refresh()
    End Sub

    Private Sub butSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles butSelectAll.Click
        Dim checkVal As Boolean = (butSelectAll.Text = "Select All")
        For Each row As GridEXRow In GridEX1.GetRows()
            row.BeginEdit()
            row.Cells("Selected").Value = checkVal
            row.EndEdit()
        Next
        butSelectAll.Text = If(checkVal, "Deselect All", "Select All")
    End Sub
End Class
