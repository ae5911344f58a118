' Lists children in the recycle bin (Visible false with a non-empty ChildrenGUID) in a grid, lets
' the user tick rows, and then either restores them or permanently deletes them. The grid is
' filled from the database once, on load. Every later action walks the grid rows and acts on those
' whose Selected checkbox is ticked, reading each child's and family's GUID from grid cells.
' Emptying runs in two steps: a button opens a confirmation form, and its Closed handler stores
' the form's response before calling the delete routine, which does nothing unless that response
' is "REMOVE". Each processed row is recoloured to show the outcome; the grid is not reloaded.
Imports Janus.Windows.GridEX

Public Class frmGlobalRestoreChildren
    ''' <summary>
    ''' Holds the open confirmation form so that only one exists at a time; ConfirmClosed clears it.
    ''' </summary>
    Private _EmptyBinConfirmation As frmEmptyBinConfirmation
    ''' <summary>
    ''' Copied from the confirmation form when it closes; EmptyChildrensBin proceeds only when this
    ''' equals "REMOVE".
    ''' </summary>
    Private UserEmptyBinResponse As String
    Dim childrenDs As DataSet

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)

        childrenDs = New DataSet

        Dim dtChildren As DataTable

        ' Only binned children (Visible false) that have a GUID are loaded, because restore and
        ' delete both find the child by ChildrenGUID. Rows are sorted by surname, then first name.
        dtChildren = Vars.gblDBConnector.GetDataTable("Select Surname, FirstName, DOB, ID, FamilyID, ChildrenGUID, FamilyGuid from Children Where Visible = " & Vars.gblDBConnector.GetBool(False) & " And IF(ChildrenGUID Is null, 0, length(ChildrenGUID)) > 0 order by Surname, Firstname")

        dtChildren.TableName = "Children"
        childrenDs.Tables.Add(dtChildren)
        Dim row As GridEXRow

        For Each dRow As DataRow In childrenDs.Tables("Children").Rows

            ' AddItem appends at the end, so the new row is fetched at index RowCount - 1 and
            ' filled between BeginEdit and EndEdit.
            GridEX1.AddItem()

            row = GridEX1.GetRow(GridEX1.RowCount - 1)
            row.BeginEdit()
            row.Cells("Selected").Value = False

            row.Cells("Firstname").Value = dRow.Item("Firstname").ToString
            row.Cells("Surname").Value = dRow.Item("Surname").ToString

            ' The age cell is filled only when a DOB is present and passes DateCheck; otherwise it
            ' stays blank.
            If Not (dRow.Item("DOB") Is Nothing) And DateCheck(dRow.Item("DOB")) > Nothing Then
                row.Cells("ChildsAge").Value = GetAge(CDate(dRow.Item("DOB")), "YearMonthDay", #1/1/1980#).ToString
            End If

            row.Cells("ChildsGuid").Value = dRow.Item("ChildrenGUID")
            row.Cells("FamilyGuid").Value = dRow.Item("FamilyGuid")

            row.EndEdit()
            ' Lets the form repaint and respond while a long list is added row by row.
            Application.DoEvents()
        Next

        GridEX1.Refresh()

    End Sub

    Private Sub butRestore_Click(sender As Object, e As EventArgs) Handles butRestore.Click
        Dim SelectedItems As GridEXSelectedItemCollection
        Dim row As GridEXRow
        Dim formatStyle As GridEXFormatStyle
        Dim sql As String
        Dim SqlCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim ChildsGuid As String
        Dim FamilyGuid As String

        ' Nothing is written unless the user answers Yes.
        If MsgBox("This will restore all selected Children ", vbYesNo, "Are You Sure") = MsgBoxResult.No Then
            Exit Sub
        End If

        SelectedItems = GridEX1.SelectedItems
        formatStyle = New GridEXFormatStyle

        sql = ""
        ' One connection and command are reused for every ticked row. The parameter list is
        ' cleared before each statement, so only the single parameter that statement needs is
        ' bound.
        SqlCmd = New MySql.Data.MySqlClient.MySqlCommand(sql, New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString))

        SqlCmd.Connection.Open()
        SqlCmd.CommandType = CommandType.Text

        ' Rows are chosen by the Selected checkbox column, not by the grid's highlighted
        ' selection.
        For Each row In GridEX1.GetRows
            If row.Cells("Selected").Value = True Then
                FamilyGuid = dbNullCheck(GridEX1.GetRow(row.Position).Cells("FamilyGuid").Value)
                ChildsGuid = dbNullCheck(GridEX1.GetRow(row.Position).Cells("ChildsGuid").Value)
                sql = "Update Children Set Visible = " & Vars.gblDBConnector.GetBool(True) & " Where ChildrenGUID  = @ChildsGuid"
                SqlCmd.CommandText = sql
                SqlCmd.Parameters.Clear()
                SqlCmd.Parameters.AddWithValue("@ChildsGuid", ChildsGuid)
                SqlCmd.ExecuteNonQuery()
                Application.DoEvents()
                ' The child's family row is also set visible; when several ticked children share a
                ' family, the same update simply runs again.
                sql = "Update Families Set Visible = " & Vars.gblDBConnector.GetBool(True) & " Where FamilyGuid  = @FamilyGuid"
                SqlCmd.CommandText = sql
                SqlCmd.Parameters.Clear()
                SqlCmd.Parameters.AddWithValue("@FamilyGuid", FamilyGuid)
                SqlCmd.ExecuteNonQuery()
                Application.DoEvents()
                ' The same style object is assigned to every restored row. Green marks success,
                ' and restored rows stay in the grid.
                formatStyle.BackColor = Color.Green
                GridEX1.GetRow(row.Position).RowStyle = formatStyle
            End If
        Next

        SqlCmd.Connection.Dispose()
        SqlCmd.Dispose()

    End Sub

    Private Sub frmGlobalRestoreChildren_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub butEmptyRecycleBin_Click(sender As Object, e As EventArgs) Handles butEmptyRecycleBin.Click
        ' A new confirmation form is created only when none is open or the last one was disposed;
        ' otherwise the open one is brought forward.
        If _EmptyBinConfirmation Is Nothing OrElse _EmptyBinConfirmation.IsDisposed Then
            Dim frm As New frmEmptyBinConfirmation
            frm.MdiParent = Me.MdiParent
            ' The Closed event is what drives the actual emptying, via ConfirmClosed.
            AddHandler frm.Closed, AddressOf Me.ConfirmClosed
            _EmptyBinConfirmation = frm
            frm.Show()
        Else
            _EmptyBinConfirmation.BringToFront()
        End If
    End Sub

    Private Sub ConfirmClosed(sender As Object, e As System.EventArgs)

        Dim frm As frmEmptyBinConfirmation
        frm = CType(sender, frmEmptyBinConfirmation)
        ' The response must be read before the form is disposed below.
        UserEmptyBinResponse = frm.EmptyBinResponse

        ' Clearing the field lets the next click on butEmptyRecycleBin open a fresh form.
        _EmptyBinConfirmation = Nothing
        frm.Dispose()
        frm = Nothing

        Application.DoEvents()
        ' Runs on every close; EmptyChildrensBin itself checks the stored response.
        EmptyChildrensBin()

    End Sub


    Private Sub EmptyChildrensBin()
        Dim SelectedItems As GridEXSelectedItemCollection
        Dim row As GridEXRow
        Dim formatStyle As GridEXFormatStyle
        Dim childrenStyle As GridEXFormatStyle
        Dim sql As String
        Dim SqlCmd As MySql.Data.MySqlClient.MySqlCommand
        Dim childsGuid As String

        ' Any response other than "REMOVE", including an empty or Nothing response, ends here
        ' without touching the database.
        If UserEmptyBinResponse <> "REMOVE" Then
            Exit Sub
        End If

        SelectedItems = GridEX1.SelectedItems
        formatStyle = New GridEXFormatStyle
        childrenStyle = New GridEXFormatStyle

        sql = ""
        SqlCmd = New MySql.Data.MySqlClient.MySqlCommand(sql, New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString))

        SqlCmd.Connection.Open()
        SqlCmd.CommandType = CommandType.Text

        For Each row In GridEX1.GetRows
            If row.Cells("Selected").Value = True Then
                childsGuid = CStr(GridEX1.GetRow(row.Position).Cells("ChildsGuid").Value)
                ' When this check returns True, the child is not deleted. Instead it is made
                ' visible again, and its row is flagged red with "Enrolment Found" in the age
                ' column.
                If clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments("", childsGuid) Then
                    ' set this child's visible status to true.....
                    sql = "Update Children Set Visible = " & Vars.gblDBConnector.GetBool(True) & "  Where ChildrenGuid  = @ChildsGuid"
                    SqlCmd.CommandText = sql
                    SqlCmd.Parameters.Clear()
                    SqlCmd.Parameters.AddWithValue("@ChildsGuid", childsGuid)
                    SqlCmd.ExecuteNonQuery()
                    Application.DoEvents()
                    row.Cells("ChildsAge").Text = "   Enrolment Found"
                    ' if its in the bin and the visible item has already been set to True then row is displayed in red
                    formatStyle.BackColor = Color.Red
                    GridEX1.GetRow(row.Position).RowStyle = formatStyle
                    Application.DoEvents()
                Else
                    ' The Visible = false condition means a child no longer in the bin, for
                    ' example one restored earlier, is not deleted. Only the Children row is
                    ' removed; the family row is left as it is. Green marks a deletion.
                    sql = "Delete from Children Where ChildrenGuid  = @ChildsGuid And Visible = " & Vars.gblDBConnector.GetBool(False)
                    SqlCmd.CommandText = sql
                    SqlCmd.Parameters.Clear()
                    SqlCmd.Parameters.AddWithValue("@ChildsGuid", childsGuid)
                    SqlCmd.ExecuteNonQuery()
                    Application.DoEvents()
                    childrenStyle.BackColor = Color.Green
                    GridEX1.GetRow(row.Position).RowStyle = childrenStyle
                    Application.DoEvents()
                End If

            End If
        Next

        SqlCmd.Connection.Dispose()
        SqlCmd.Dispose()
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim selectAllOrDeselect As Boolean
        Dim ncount As Integer

        selectAllOrDeselect = True

        ' The button caption doubles as the toggle state. "Select All" ticks every row, any other
        ' caption unticks every row, and the caption is then flipped.
        If butSelectAll.Text = "Select All" Then
            selectAllOrDeselect = True
        Else
            selectAllOrDeselect = False
        End If
        ncount = 0
        For Each row As GridEXRow In GridEX1.GetRows
            row.BeginEdit()
            row.Cells("Selected").Value = selectAllOrDeselect
            row.EndEdit()
            ncount = ncount + 1
        Next

        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub

    Private Sub cmbFilter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFilter.SelectedIndexChanged
        Dim ChildsGuid As String = ""
        Dim dtChildrenWithTrans As DataTable

        ' Returns one row per child with at least one AccountTransactions row, with the count in
        ' the second column. Children with no transactions are absent from the result.
        dtChildrenWithTrans = Vars.gblDBConnector.GetDataTable(" SELECT DISTINCT Children.ChildrenGuid, Count(AccountTransactions.ChildGUID) AS CountOfChildGUID, Children.DOB
                                                        FROM Children INNER JOIN AccountTransactions ON Children.ChildrenGUID = AccountTransactions.ChildGUID
                                                        GROUP BY Children.ChildrenGuid")

        If cmbFilter.Text = "No Transactions" Then
            ' find all children with no transactions AND select the check box if they have no transactions
            For Each row As GridEXRow In GridEX1.GetRows
                ' get the childsGuid from the underlying gridEx data
                ChildsGuid = CStr(GridEX1.GetRow(row.Position).Cells("ChildsGUID").Value)
                ' Looks up the grid row's GUID in that result; for example, GUID abc gives the
                ' filter " ChildrenGUID = 'abc'". No match means the child has no transactions, so
                ' it is ticked.
                Dim tmpRows As DataRow() = dtChildrenWithTrans.Select(String.Format(" ChildrenGUID = '{0}'", ChildsGuid))
                If tmpRows.Count = 0 Then
                    row.BeginEdit()
                    row.Cells("Selected").Value = Vars.gblDBConnector.GetBool(True)
                    row.EndEdit()
                Else
                    ' Item(1) is CountOfChildGUID, so a child with 3 transactions gets "3" in
                    ' Comments. Its tick is left as it was.
                    Dim CountTransactions As String = tmpRows(0).Item(1).ToString
                    row.BeginEdit()
                    row.Cells("Comments").Value = CountTransactions
                    row.EndEdit()
                End If
            Next
        Else
            ' Any other filter choice clears every tick.
            For Each drSelectedRow As GridEXRow In GridEX1.GetRows
                drSelectedRow.BeginEdit()
                drSelectedRow.Cells("Selected").Value = False
                drSelectedRow.EndEdit()
            Next
        End If
        ' Other filters reset the caption to "Select All" to match the cleared ticks. For "No
        ' Transactions" the caption is flipped from its current value, as butSelectAll does.
        If cmbFilter.Text <> "No Transactions" Then
            butSelectAll.Text = "Select All"
        ElseIf butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Deselect All"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub
End Class
