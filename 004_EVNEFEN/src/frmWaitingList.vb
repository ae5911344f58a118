Imports MySql.Data.MySqlClient
''' <summary>
''' A form with two Janus GridEX grids: GridEX1 lists waiting-list days for children already in the
''' Children table, and GridEX2 lists days for pending applicants. Both grids take their session and
''' child drop-down lookups from the one shared dataset.
''' </summary>
Public Class frmWaitingList
    ''' <summary>
    ''' Sessions and Children are added once and stay for the form's life. ExistingChildren and
    ''' PendingChildren are removed and re-added on every reload.
    ''' </summary>
    Private ds As New DataSet         'This dataset will hold all tables needed by the screen
    Private dtPending As DataTable
    ''' <summary>
    ''' Row count of the most recent pending load.
    ''' </summary>
    Private mintPendingRecords As Integer
    Private dtExistingChildren As DataTable
    ''' <summary>
    ''' Row count of the most recent existing-children load.
    ''' </summary>
    Private mintExistingRecords As Integer
    Private drPending As DataRow
    Private drExisting As DataRow
    Private bsPending As BindingSource
    Private bsExisting As BindingSource
    Private Structure PendingChildren
        Dim ChildID As Long
        Dim ChildDisplay As String
    End Structure
    Private maPendingChildren() As PendingChildren
    Private Structure ClassSessions
        Dim SessionID As Long
        Dim SessionDisplay As String
    End Structure
    Private maSessions() As ClassSessions
    Private Structure WaitingPriorities
        Dim PriorityID As Long
        Dim PriorityDescription As String
    End Structure
    Private maPriorities() As WaitingPriorities
    Private mblnPendingListChanges As Boolean    'Set when changes are made to pending waiting list
    Private mblnExistingListChanges As Boolean   'Set when changes are made to existing children waiting list
    ''' <summary>
    ''' Starts True so anything raised during InitializeComponent counts as loading. The constructor
    ''' then clears it, and OnLoad sets it again around LoadData.
    ''' </summary>
    Private mblnLoading As Boolean = True         'Prevents datagrid CellValueChanged from firing when screen loads

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mblnLoading = False
    End Sub


    '============================= FORM EVENTS and PROPERTIES ============================================================

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        mblnLoading = True   'Prevents datagrid CellValueChanged from firing when screen loads
        ' The base call raises the Load event before any grid data is loaded.
        MyBase.OnLoad(e)
        LoadData()
        mblnLoading = False
        ' Loading is never counted as a user change, so both flags are cleared only after the
        ' grids have been filled.
        mblnPendingListChanges = False
        mblnExistingListChanges = False
    End Sub

    ''' <summary>
    ''' Lookup tables are loaded and bound to the grid drop-downs before the grids get their own
    ''' data sources, so the drop-downs can resolve values as rows appear. The Contains guards mean
    ''' a second call reloads only the two waiting lists.
    ''' </summary>
    Private Sub LoadData()
        Dim strSQL As String = "Select * From WaitingListDays"
        gblDBConnector.GetDataTable(strSQL)

        'Load ds.Sessions table  - Includes only Care session (Care=1) from the sessions table
        If Not ds.Tables.Contains("Sessions") Then
            Dim sqlSessions As String
            ' concat_ws joins the classification code and the session name with a space, so code
            ' "K" and session "Mon AM" become "K Mon AM". This matches the SessionName built by
            ' the two waiting-list queries.
            sqlSessions = "Select Sessions.SessionsGuid, concat_ws(' ',Classifications.Code, Sessions.Name) As SessionName from Sessions, Classifications where Classifications.ClassificationsGuid = Sessions.ClassGuid and Classifications.TypeID = " & TypeOfClassification.ClassType & "  Order By Classifications.Name, Sessions.Name "
            'Load the session datatable
            Dim dtSessions As DataTable = gblDBConnector.GetDataTable(sqlSessions)
            'Name the new data table Sessions
            dtSessions.TableName = "Sessions"
            'Accept the changes we have made so far, which is just the change of name
            dtSessions.AcceptChanges()
            'Add datatable to the dataset
            ds.Tables.Add(dtSessions)
            'Bind datagrid to the dataset, using the Sessions table, within the DropDownSessions drop down.
            GridEX1.DropDowns("DropDownSessions").SetDataBinding(ds, dtSessions.TableName)
            ' Columns are sized after binding, so widths fit the loaded names.
            GridEX1.DropDowns("DropDownSessions").AutoSizeColumns()
            'Bind datagrid to the dataset, using the Sessions table, within the DropDownSessions drop down.
            GridEX2.DropDowns("DropDownSessions").SetDataBinding(ds, dtSessions.TableName)
            GridEX2.DropDowns("DropDownSessions").AutoSizeColumns()
        End If


        'Load ds.Children table  - Includes all Children that are not set to invisible
        If Not ds.Tables.Contains("Children") Then
            'Load the children datatable
            Dim dtChildren As DataTable = gblDBConnector.GetDataTable("Select Children.ChildrenGuid, concat_ws(' ',Surname, Firstname) as ChildsName From  Children  Where Visible = True Order By Surname, Firstname")
            'Name the new data table Children
            dtChildren.TableName = "Children"
            'Accept the changes we have made so far, which is just the change of name
            dtChildren.AcceptChanges()
            'Add datatable to the dataset
            ds.Tables.Add(dtChildren)
            'Bind datagrid to the dataset, using the Children table, within the DropDownChildren drop down.
            GridEX1.DropDowns("DropDownChildren").SetDataBinding(ds, dtChildren.TableName)
            ' Sized after binding, as with the sessions drop-down.
            GridEX1.DropDowns("DropDownChildren").AutoSizeColumns()
            ' GridEX2 gets the same Children lookup as GridEX1.
            GridEX2.DropDowns("DropDownChildren").SetDataBinding(ds, dtChildren.TableName)
            GridEX2.DropDowns("DropDownChildren").AutoSizeColumns()
        End If


        If Not ds.Tables.Contains("Children") Then
            'Load the children datatable
            Dim dtChildren As DataTable
            dtChildren = gblDBConnector.GetDataTable("Select Children.ChildrenGuid, concat_ws(' ',Surname, Firstname) as ChildsName From  Children  Where Visible = True Order By Surname, Firstname")
            'Name the new data table Children
            dtChildren.TableName = "Children"
            'Accept the changes we have made so far, which is just the change of name
            dtChildren.AcceptChanges()
            'Add datatable to the dataset
            ds.Tables.Add(dtChildren)
            'Bind datagrid to the dataset, using the Children table, within the DropDownChildren drop down.
            GridEX2.DropDowns("DropDownChildren").SetDataBinding(ds, dtChildren.TableName)
            GridEX2.DropDowns("DropDownChildren").AutoSizeColumns()
        End If
        '1////////////////////////////////////////////////////////////////////////////////////////////


        Try
            ' Pending is loaded first; if it throws, the existing list is not loaded, and either
            ' failure ends in the single message below.
            LoadPendingChildren()            'New and Edited
            LoadExistingChildren()           'New and Edited
        Catch ex As Exception
            ' The exception detail is not shown; the user sees only this generic text.
            MsgBox("Unexpected error while loading waiting list.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub


    ''' <summary>
    ''' Builds one row per waiting-list day whose ChildGuid matches a visible Children row. The
    ''' inner joins also drop any day whose session or classification row is missing.
    ''' </summary>
    Private Sub LoadExistingChildren()
        Dim strSQL As String

        '================================================================
        'Add children from Children/Waiting List Days
        '================================================================
        strSQL = "  Select concat_ws(' ',Children.Surname, Children.Firstname) as ChildsName, Children.ChildrenGUID,  "
        strSQL += " WaitingListDays.DayNumber, WaitingListDays.SessionGuid, WaitingListDays.ExistingChild,  "
        ' Same code-plus-name format as the Sessions drop-down.
        strSQL += " concat_ws(' ',Classifications.Code, Sessions.Name) as SessionName "
        ' The nested inner joins run from WaitingListDays out to Children, then Sessions, then
        ' Classifications.
        strSQL += " From Classifications INNER Join (Sessions INNER Join (Children INNER Join WaitingListDays On Children.ChildrenGUID = WaitingListDays.ChildGuid) ON Sessions.SessionsGUID = WaitingListDays.SessionGuid) ON Classifications.ClassificationsGUID = Sessions.ClassGUID "
        strSQL += " Where Children.Visible = True "
        ' Sorting by name and then day keeps each child's days together and in day order, which
        ' the grid's grouping relies on.
        strSQL += " Order By Children.Surname, Children.Firstname, WaitingListDays.DayNumber "

        dtExistingChildren = gblDBConnector.GetDataTable(strSQL)
        ' The name lets the table be found and replaced in ds on the next reload.
        dtExistingChildren.TableName = "ExistingChildren"

        mintExistingRecords = dtExistingChildren.Rows.Count

        'The grids in datagrid view mode need to be bound to a datatable, not a dataset
        If ds.Tables.Contains("ExistingChildren") Then ds.Tables.Remove("ExistingChildren")
        ' The fresh table replaces the previous one, so edits since the last load are not kept in
        ' memory.
        ds.Tables.Add(dtExistingChildren)
        ' Rebinding is what refreshes GridEX1 after an add or modify.
        GridEX1.DataSource = ds.Tables("ExistingChildren")

    End Sub


    ''' <summary>
    ''' Lists WaitingListDays rows with ExistingChild False, joined to their pending child and
    ''' session. Afterwards it removes one orphaned day if one sorts to the top.
    ''' </summary>
    Private Sub LoadPendingChildren()
        Dim strSQL As String

        ' The pending guid is aliased as ChildrenGuid so both grids and the modify and transfer
        ' handlers read the same column name.
        strSQL = "  Select concat_ws(' ',ChildLastName, ChildFirstName) as ChildsName, WaitingListPendingChildrenGuid as ChildrenGuid,  "
        strSQL += " WaitingListDays.DayNumber, WaitingListDays.SessionGuid, WaitingListDays.ExistingChild,  "
        ' WaitingListDaysGuid appears only in this query; it is needed to delete an orphaned day
        ' below.
        strSQL += " concat_ws(' ',Classifications.Code, Sessions.Name) as SessionName ,WaitingListDays.WaitingListDaysGuid "
        ' The RIGHT join keeps days that have no matching pending child; such rows come back with
        ' null names and a null ChildrenGuid.
        strSQL += " From Classifications INNER Join  (Sessions INNER Join (WaitingListPendingChildren RIGHT Join  WaitingListDays On WaitingListPendingChildren.WaitingListPendingChildrenGuid = WaitingListDays.ChildGuid)  ON Sessions.SessionsGUID = WaitingListDays.SessionGuid)  ON Classifications.ClassificationsGUID = Sessions.ClassGUID  Where ExistingChild = False "
        ' In MySQL, nulls sort first in ascending order. A day with no pending child therefore has
        ' null names and lands at row 0, which is the only row checked below.
        strSQL += " Order By ChildLastName, ChildFirstName, WaitingListDays.DayNumber "

        Dim dtPending As DataTable = gblDBConnector.GetDataTable(strSQL)
        dtPending.TableName = "PendingChildren"

        ' Counts every joined day row, not distinct children.
        mintPendingRecords = dtPending.Rows.Count
        'The grids in datagrid view mode need to be bound to a datatable, not a dataset
        If ds.Tables.Contains("PendingChildren") Then ds.Tables.Remove("PendingChildren")
        ds.Tables.Add(dtPending)
        ' Rebinding refreshes GridEX2.
        GridEX2.DataSource = ds.Tables("PendingChildren")
        Dim strWaitingListDaysGuid As String
        Dim strChildGuid As String
        ' An empty result skips the check. A null ChildrenGuid gives "" through ToString, which
        ' marks row 0 as an orphan.
        If dtPending.Rows.Count > 0 Then
            strChildGuid = dtPending.Rows(0).Item("ChildrenGuid").ToString
            If strChildGuid = "" Then
                strWaitingListDaysGuid = dtPending.Rows(0).Item("WaitingListDaysGuid").ToString
                ' The orphan is deleted from the database, but the table already bound still shows
                ' it. The message asks the user to reopen so a fresh load omits it, and only one
                ' orphan is removed per load.
                gblDBConnector.ExecuteNonQuery(String.Format("Delete From WaitingListDays Where WaitingListDaysGuid = '{0}' ", strWaitingListDaysGuid))
                MsgBox("Sorry - Small Problem Loading this Screen", MsgBoxStyle.OkOnly, "Close Screen and Reopen")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the pending-change flag; OnLoad clears it again once loading finishes.
    ''' </summary>
    Private Sub dgPending_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        'Mark that reportable change has been flagged
        mblnPendingListChanges = True

    End Sub

    ''' <summary>
    ''' Shows the report form's default instance as an MDI child of frmMDIParent.
    ''' </summary>
    Private Sub butPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPrint.Click
        With frmWaitingListReport
            .MdiParent = frmMDIParent
            .Show()
        End With

    End Sub

    Private Sub butExpandExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExpandExisting.Click
        ' The button's caption holds the toggle state. Only the exact text "Expand" expands; any
        ' other caption collapses and resets it to "Expand".
        If butExpandExisting.Text = "Expand" Then
            GridEX1.ExpandGroups()
            butExpandExisting.Text = "Collape"
        Else
            GridEX1.CollapseGroups()
            butExpandExisting.Text = "Expand"
        End If

    End Sub


    ''' <summary>
    ''' Same caption-driven toggle for the pending grid.
    ''' </summary>
    Private Sub butExpandPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butExpandPending.Click
        If butExpandPending.Text = "Expand" Then
            GridEX2.ExpandGroups()
            butExpandPending.Text = "Collape"
        Else
            GridEX2.CollapseGroups()
            butExpandPending.Text = "Expand"
        End If

    End Sub

    Private Sub butAddExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddExisting.Click
        '1////////////////////////////////////////////////////////////////////////////////////////////
        Dim drNew As DataRow = gblDBConnector.GetDataTable("Select ID, ChildrenGuid, WaitListPriorityGuid, Surname, Firstname, WaitListDateApplied, WaitListDateRequired, WaitListComments From Children Where ChildrenGuid = ''").NewRow
        ' Mode "Add" with True selects the existing-children form of the dialog; the pending
        ' handlers pass False.
        Dim dr As DialogResult = frmWaitingListEntry.ShowWaitingListDialog(drNew, "CalledFromWaitingList", "Add", True, "")
        If dr = DialogResult.OK Then
            ' The list reloads only on OK, so a cancelled dialog leaves the grid untouched.
            LoadExistingChildren()
        End If

    End Sub


    Private Sub butModifyExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butModifyExisting.Click

        '1////////////////////////////////////////////////////////////////////////////////////////////
        If Not GridEX1.SelectedItems.Count = 1 Then Exit Sub
        ' The selected item may be a group header or a single day record.
        Dim grid As Janus.Windows.GridEX.GridEXRow = GridEX1.SelectedItems(0).GetRow()
        ' A group row's first child record, or a selected day row itself, carries the child guid.
        ' With neither the click ends without a message.
        Dim grChild As Janus.Windows.GridEX.GridEXRow = If(grid.RowType = Janus.Windows.GridEX.RowType.Record, grid, grid.GetChildRecords.FirstOrDefault)
        ' A group with no child records has nothing to edit.
        If grChild Is Nothing Then Exit Sub
        ' The guid is read from the cell at index 1, so the grid's second column must hold the
        ' child guid. Doubling quotes keeps the value a valid SQL literal.
        Dim strChildGuid As String = grChild.Cells(1).Text.Replace("'", "''")
        ' As a string comparison this is True for any non-empty guid.
        If strChildGuid > "" Then
            ' Rows(0) requires a Children row with this guid; with none, indexing throws.
            Dim drModify As DataRow = gblDBConnector.GetDataTable("Select ID, ChildrenGuid, WaitListPriorityGuid, Surname, Firstname, WaitListDateApplied, WaitListDateRequired, WaitListComments From Children Where ChildrenGuid = '" & strChildGuid & "'").Rows(0)
            Dim dr As DialogResult = frmWaitingListEntry.ShowWaitingListDialog(drModify, "CalledFromWaitingList", "Modify", True, "")
            If dr = DialogResult.OK Then LoadExistingChildren()
        End If
        Dim intRowPosition As Integer = grid.RowIndex
        '1/////////////////////////////////////////////////////////////////////////////////////////////////////

    End Sub

    ''' <summary>
    ''' Deletes every waiting-list day of the child under the group selected in GridEX1. The
    ''' Children row itself is left in place.
    ''' </summary>
    Private Sub butDeletePending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '1/////////////////////////////////////////////////////////////////////////////////////////////////////
        Dim grid As Janus.Windows.GridEX.GridEXRow = GridEX1.SelectedItems(0).GetRow()
        ' Only a group row has child records; a selected day record, or an empty group, exits
        ' here.
        If Not grid.GetChildRecords.Length > 0 Then Exit Sub
        Dim grChild As Janus.Windows.GridEX.GridEXRow = grid.GetChildRecords.FirstOrDefault
        Dim strChildGuid As String = ""
        ' The name and guid are taken from the first record under the group.
        Dim strChildName As String = grChild.Cells("Childsname").Text
        ' Interpolation turns a Nothing cell text into "", so the test covers both Nothing and
        ' empty.
        If Not String.IsNullOrEmpty($"{grChild.Cells(1).Text}") Then
            strChildGuid = grChild.Cells(1).Text.Replace("'", "''")
        End If
        ' Only No cancels; any other answer goes on to delete.
        If MsgBox($"Are you sure you wish to Delete {strChildName} from the Waiting List", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.No Then Exit Sub
        ' If the guid stayed empty, this deletes days whose ChildGuid is ''.
        strSQL = "DELETE FROM WaitingListDays WHERE ChildGuid = '" & strChildGuid & "'"
        gblDBConnector.ExecuteNonQuery(strSQL)
        ' Reloads only the existing-children grid.
        LoadExistingChildren()
        '1/////////////////////////////////////////////////////////////////////////////////////////////////////
    End Sub


    Private Sub butAddPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddPending.Click
        '1////////////////////////////////////////////////////////////////////////////////////////////
        Dim drNew As DataRow = gblDBConnector.GetDataTable("Select ID, WaitingListPendingChildrenGuid as ChildrenGuid, PriorityGuid as WaitListPriorityGuid , ChildLastName as Surname, ChildFirstName as FirstName, DateApplied as WaitListDateApplied, DateRequired  as WaitListDateRequired, WaitingListComments as WaitListComments From WaitingListPendingChildren Where WaitingListPendingChildrenGuid = ''").NewRow
        ' False selects the pending form of the dialog.
        Dim dr As DialogResult = frmWaitingListEntry.ShowWaitingListDialog(drNew, "FromPendingWaitingList", "Add", False, "")
        If dr = DialogResult.OK Then
            LoadPendingChildren()
        End If

    End Sub


    ''' <summary>
    ''' Same flow as modifying an existing child, but against WaitingListPendingChildren.
    ''' </summary>
    Private Sub butModifyPending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butModifyPending.Click
        '1////////////////////////////////////////////////////////////////////////////////////////////
        If Not GridEX2.SelectedItems.Count = 1 Then Exit Sub
        Dim grid As Janus.Windows.GridEX.GridEXRow = GridEX2.SelectedItems(0).GetRow()
        Dim grChild As Janus.Windows.GridEX.GridEXRow = If(grid.RowType = Janus.Windows.GridEX.RowType.Record, grid, grid.GetChildRecords.FirstOrDefault)
        If grChild Is Nothing Then Exit Sub
        ' Read by column name, unlike the existing-children handler, which uses index 1.
        Dim strChildGuid As String = grChild.Cells("ChildrenGuid").Text.Replace("'", "''")

        If strChildGuid > "" Then
            ' Rows(0) requires a pending child row with this guid.
            Dim drModify As DataRow = gblDBConnector.GetDataTable("Select ID, WaitingListPendingChildrenGuid as ChildrenGuid, PriorityGuid as WaitListPriorityGuid , ChildLastName as Surname, ChildFirstName as FirstName, DateApplied as WaitListDateApplied, DateRequired  as WaitListDateRequired, WaitingListComments as WaitListComments From WaitingListPendingChildren Where WaitingListPendingChildrenGuid =  '" & strChildGuid & "'").Rows(0)
            Dim dr As DialogResult = frmWaitingListEntry.ShowWaitingListDialog(drModify, "FromPendingWaitingList", "Modify", False, "")
            If dr = DialogResult.OK Then LoadPendingChildren()
        End If
        Dim intRowPosition As Integer = grid.RowIndex
        '1/////////////////////////////////////////////////////////////////////////////////////////////////////
    End Sub


    ''' <summary>
    ''' Same as the existing-children delete, but for the group selected in GridEX2. Only
    ''' WaitingListDays rows go; the WaitingListPendingChildren row stays.
    ''' </summary>
    Private Sub butDeletePending_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        '1/////////////////////////////////////////////////////////////////////////////////////////////////////

        Dim grid As Janus.Windows.GridEX.GridEXRow = GridEX2.SelectedItems(0).GetRow()
        If Not grid.GetChildRecords.Length > 0 Then Exit Sub
        Dim grChild As Janus.Windows.GridEX.GridEXRow = grid.GetChildRecords.FirstOrDefault
        Dim strChildGuid As String = ""
        Dim strChildName As String = grChild.Cells("Childsname").Text
        If Not String.IsNullOrEmpty($"{grChild.Cells(1).Text}") Then
            strChildGuid = grChild.Cells(1).Text.Replace("'", "''")
        End If
        If MsgBox($"Are you sure you wish to Delete {strChildName} from the Waiting List", MsgBoxStyle.YesNo, "Delete") = MsgBoxResult.No Then Exit Sub
        strSQL = "DELETE FROM WaitingListDays WHERE ChildGuid = '" & strChildGuid & "'"
        gblDBConnector.ExecuteNonQuery(strSQL)
        ' Reloads only the pending grid.
        LoadPendingChildren()
        '1////////////////////////////////////////////////////////////////////////////////////////////
    End Sub


    ''' <summary>
    ''' Runs in a fixed order: read the pending child and family, test for a match by dates of
    ''' birth, then insert the family, the child and the booking templates. The pending days, child
    ''' and family are deleted only after those inserts, and the pending grid reloads at the end.
    ''' </summary>
    Private Sub butTransferToExisting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butTransferToExisting.Click
        'This button allows the user to import the childs details from the pending waiting list to the real children and families tables.
        'The visiable = false field is used to remove parents and children from being visible to the software.  If a user imports a child who already 
        'exists the software will state that this chlid already exists in the system.
        Dim myCon As New MySqlConnection
        myCon.ConnectionString = gblConnectionString

        'Get the user to specify which pending child they want to transfer
        '1////////////////////////////////////////////////////////////////////////////////////////////
        If GridEX2.SelectedItems.Count = 1 Then
            ' A group row stands for its first day record, the same as in the modify handlers.
            Dim grid As Janus.Windows.GridEX.GridEXRow = GridEX2.SelectedItems(0).GetRow()
            Dim grChild As Janus.Windows.GridEX.GridEXRow = If(grid.RowType = Janus.Windows.GridEX.RowType.Record, grid, grid.GetChildRecords.FirstOrDefault)
            If grChild Is Nothing Then Exit Sub

            'Find the details of the selected pending child
            '--------------------------------------------------------------------------------------
            Dim strChildGuid As String = grChild.Cells("ChildrenGuid").Text.Replace("'", "''")
            ' With an empty guid nothing is transferred, but the pending grid still reloads.
            If strChildGuid > "" Then
                Dim strSQL As String
                Dim strFamilyGuid As String

                'Get the details of the selected pending child
                '----------------------------------------------------------------------------------cc--------------------------------------------
                strSQL = " SELECT     WaitingListPendingChildren.*, WaitingListPendingFamilies.*
                                   FROM       WaitingListPendingFamilies 
                                   INNER JOIN WaitingListPendingChildren ON 
                                              WaitingListPendingFamilies.WaitingListPendingFamiliesGuid = WaitingListPendingChildren.PendingFamilyGuid 
                                   Where      WaitingListPendingChildrenGuid =  '" & strChildGuid & "'"
                ' The inner join means the child must have a pending family row; Rows(0) throws
                ' when it has none.
                Dim drPendingChild As DataRow = gblDBConnector.GetDataTable(strSQL).Rows(0)

                ' Quotes are doubled because the guid is embedded in the final delete statement.
                strFamilyGuid = $"{drPendingChild("WaitingListPendingFamiliesGuid")}".Replace("'", "''")

                'Test if the parent and child already exist by comparing the DOB of both the parent and child 
                '--------------------------------------------------------------------------------------------------
                strSQL = " Select     Children.Surname, Children.FirstName, Children.Visible As ChildIsVisible
                                  FROM       Families INNER Join Children On Families.FamilyGUID = Children.FamilyGuid
                                  Where      Children.DOB =  " & SqlDate(drPendingChild("ChildDOB")) & " And GuardiansDOB = " & SqlDate(drPendingChild("ParentDOB"))
                ' A match needs only the child's DOB and the guardian's DOB; names are not
                ' compared, and any matching row blocks the transfer.
                Dim dtChildTest As DataTable = gblDBConnector.GetDataTable(strSQL)

                'Display a message if the parent and child already exists
                '--------------------------------------------------------------------------------------
                If dtChildTest.Rows.Count > 0 Then
                    'Test that the visible tag is clear or not
                    If dtChildTest.Rows(0)("ChildIsVisible") = False Then
                        ' Only the first matching row is reported. In both branches nothing is
                        ' written, and the pending entry stays.
                        MessageBox.Show(dtChildTest.Rows(0)("FirstName") & " Currently in Rubbish Bin", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        'Write a message to the user
                        MessageBox.Show(dtChildTest.Rows(0)("FirstName") & " is Already on File", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    'Since it's a New Child - Add both the parent and child details before deleting the details from the pending tables

                    'Add Parent details to the families table
                    '-----------------------------------------------------------------------------------
                    Dim dtFamilyNew As DataTable
                    Dim Rw As DataRow

                    ' The table supplies the Families schema that NewRow needs.
                    dtFamilyNew = gblDBConnector.GetDataTable("Select * From Families")

                    Rw = dtFamilyNew.NewRow
                    ' Interpolating a DBNull value gives "", so a missing pending value becomes an
                    ' empty string rather than null.
                    Rw("GuardiansSurname") = $"{drPendingChild("ParentLastName")}"
                    Rw("GuardiansFirstName") = $"{drPendingChild("ParentFirstName")}"
                    Rw("GuardiansDOB") = DateCheck(drPendingChild("ParentDOB"))
                    Rw("CRN") = $"{drPendingChild("ParentCRN")}"
                    Rw("GuardiansStreet") = $"{drPendingChild("ParentStreet")}"
                    Rw("GuardiansSuburbGuid") = $"{drPendingChild("ParentSuburbGuid")}"
                    Rw("GuardiansHomePhone") = $"{drPendingChild("ParentHomePhone")}"
                    Rw("GuardiansMobilePhone") = $"{drPendingChild("ParentMobilePhone")}"
                    Rw("EMail") = $"{drPendingChild("ParentEmail")}"
                    Rw("ModifiedOn") = Today.Date
                    Rw("ModifiedBy") = $"{clsCentreDetails.KMLoginFullName}"
                    ' The family keeps its pending guid, so the pending and new records share one
                    ' identifier.
                    Rw("FamilyGUID") = $"{drPendingChild("WaitingListPendingFamiliesGuid")}"
                    ' The new ID is one more than the current maximum; with a highest ID of 41,
                    ' the family gets 42.
                    Rw("ID") = NumCheck(gblDBConnector.GetSQLValue("Select Max(ID) From Families")) + 1
                    Rw("Visible") = True
                    Rw("CentreGuid") = $"{clsCentreDetails.CentreGUID}"
                    dtFamilyNew.Rows.Add(Rw)

                    ' The family is written before the child, which refers to it.
                    DatabaseUtils.UpdateTableData(dtFamilyNew, "Families", Nothing)

                    'Add the details to the children table
                    '========================================================================================================================
                    Dim dtChildrenNew As DataTable
                    Dim rwChild As DataRow

                    ' Loaded for the Children schema, the same as Families above.
                    dtChildrenNew = gblDBConnector.GetDataTable("Select * From Children")

                    rwChild = dtChildrenNew.NewRow
                    rwChild("Surname") = $"{drPendingChild("ChildLastName")}"
                    rwChild("FirstName") = $"{drPendingChild("ChildFirstName")}"
                    rwChild("DOB") = DateCheck(drPendingChild("ChildDOB"))
                    rwChild("Gender") = $"{drPendingChild("ChildGender")}"
                    rwChild("CRN") = $"{drPendingChild("ChildCRN")}"
                    rwChild("WaitListDateApplied") = DateCheck(drPendingChild("DateApplied"))
                    rwChild("WaitListDateRequired") = DateCheck(drPendingChild("DateRequired"))
                    rwChild("WaitListPriorityGuid") = $"{drPendingChild("PriorityGuid")}"
                    rwChild("WaitListComments") = $"{drPendingChild("WaitingListComments")}"
                    rwChild("ModifiedOn") = Today.Date
                    rwChild("ModifiedBy") = $"{clsCentreDetails.KMLoginFullName}"
                    ' The child keeps its pending guid. Its WaitingListDays rows already use that
                    ' guid as ChildGuid, so the bookings built below line up with the new Children
                    ' row.
                    rwChild("ChildrenGUID") = $"{drPendingChild("WaitingListPendingChildrenGuid")}"
                    rwChild("FamilyGUID") = $"{drPendingChild("WaitingListPendingFamiliesGuid")}"
                    ' Links the child to the family through the numeric ID just assigned.
                    rwChild("FamilyID") = Rw("ID")
                    rwChild("Visible") = True
                    rwChild("CentreGuid") = $"{clsCentreDetails.CentreGUID}"
                    dtChildrenNew.Rows.Add(rwChild)

                    DatabaseUtils.UpdateTableData(dtChildrenNew, "Children", Nothing)

                    '1/////////////////////////////////////////////////////////////////////////////////////////////////////
                    'Add Days to BookingsTemplate table
                    '========================================================================================================================
                    Dim dtWaitingListDays As DataTable
                    Dim dtBookingsTemplateNew As DataTable
                    Dim drWaitingListDay As DataRow
                    Dim drSession As DataRow
                    Dim rwBooking As DataRow

                    ' Takes every waiting-list day for this child, whatever its ExistingChild
                    ' value.
                    dtWaitingListDays = gblDBConnector.GetDataTable("Select * From WaitingListDays where ChildGuid = '" & strChildGuid & "'")

                    ' Rows with ID 0 give a BookingsTemplate-shaped table that the new booking
                    ' rows are added to.
                    dtBookingsTemplateNew = gblDBConnector.GetDataTable("Select * From BookingsTemplate Where ID = 0 ")

                    For Each drWaitingListDay In dtWaitingListDays.Rows
                        ' The session is looked up once per day. A day whose session is gone gets
                        ' no booking, yet is still deleted below.
                        Dim dtSessions As DataTable = gblDBConnector.GetDataTable("Select * From Sessions Where SessionsGuid = '" & drWaitingListDay("SessionGuid") & "'")
                        If dtSessions.Rows.Count > 0 Then
                            drSession = dtSessions.Rows(0)
                            rwBooking = dtBookingsTemplateNew.NewRow
                            rwBooking("ChildGuid") = drWaitingListDay("ChildGuid")
                            rwBooking("SessionGuid") = drWaitingListDay("SessionGuid")
                            rwBooking("BookingsTemplateGUID") = Guid.NewGuid.ToString
                            ' The waiting-list day number becomes the template's day-of-week
                            ' number.
                            rwBooking("DayOfWeekNo") = NumCheck(drWaitingListDay("DayNumber"))
                            ' The care type comes from the classification that owns the session.
                            rwBooking("TypeOfCare") = NumCheck(gblDBConnector.GetSQLValue("Select TypeOfCare From Classifications Where ClassificationsGuid = '" & drSession("ClassGuid") & "'"))
                            ' Booking times are copied from the session's start and finish.
                            rwBooking("SessionTimeIN") = DateCheck(drSession("Start"))
                            rwBooking("SessionTimeOut") = DateCheck(drSession("Finish"))
                            rwBooking("ModifiedOn") = Today.Date
                            rwBooking("ModifiedBy") = $"{clsCentreDetails.KMLoginFullName}"
                            dtBookingsTemplateNew.Rows.Add(rwBooking)
                        End If
                    Next
                    ' All booking rows for the child are written in one update after the loop.
                    DatabaseUtils.UpdateTableData(dtBookingsTemplateNew, "BookingsTemplate", Nothing)

                    '========================================================================================================================

                    'Delete waitinglist days
                    '--------------------------------------------------------------------------------------
                    gblDBConnector.ExecuteNonQuery("Delete From WaitingListDays Where ChildGuid = '" & strChildGuid & "'")
                    'Delete Pending Child
                    '--------------------------------------------------------------------------------------
                    gblDBConnector.ExecuteNonQuery("Delete From WaitingListPendingChildren Where WaitingListPendingChildrenGuid = '" & strChildGuid & "'")
                    'Delete Pending Family
                    '--------------------------------------------------------------------------------------
                    gblDBConnector.ExecuteNonQuery("Delete From WaitingListPendingFamilies Where WaitingListPendingFamiliesGuid = '" & strFamilyGuid & "'")

                    ' Reached only after the deletes have run.
                    MessageBox.Show("Family and Child Added Seccussfully", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If
            Dim intRowPosition As Integer = grid.RowIndex
        End If
        ' Runs whether or not a transfer took place, including when the selection count is not
        ' exactly one.
        LoadPendingChildren()
        '1/////////////////////////////////////////////////////////////////////////////////////////////////////
    End Sub

End Class
