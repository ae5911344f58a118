' Records a child's waiting-list application: the date applied, the date required, a priority,
' comments, and the day/session rows the child wants. ShowWaitingListDialog builds the form and
' fills the child, priority and session lists. It then prefills fields based on the caller
' ("CalledFromWaitingList", "FromPendingWaitingList" or "CalledFromChildren") and the action
' ("Add" or "Modify"). Saving first writes the header details to the Children or
' WaitingListPendingChildren table, then pushes the edited day rows in dsWaitingList through a
' data adapter. Handlers share state through private fields, chiefly SelectedChildGuid,
' WasCalledFrom and UserOption, and Panel4 follows ValidateChildDetails.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports EVNEFEN.GenericExtensions

Partial Public Class frmWaitingListEntry
    ''' <summary>
    ''' Holds the single table named "WaitingListDays"; butSave_Click hands the whole set to the
    ''' adapter's Update.
    ''' </summary>
    Private dsWaitingList As New DataSet
    ''' <summary>
    ''' Day rows of SelectedChildGuid bound to the grid; inserts, edits and deletes made here are
    ''' what butSave_Click sends to the database.
    ''' </summary>
    Private dtWaitingListDays As DataTable
    Private WaitListPriorityGuid As String
    ''' <summary>
    ''' Key of the child being edited; for the pending caller it is a
    ''' WaitingListPendingChildrenGuid, stored in WaitingListDays.ChildGuid the same way. An empty
    ''' value means no child chosen yet.
    ''' </summary>
    Private SelectedChildGuid As String
    Private SelectedChildAppliedDate As Date
    Private SelectedChildRequiredDate As Date
    Private SelectedChildsName As String
    Private SelectedPriorityName As String
    Private SelectedChildComments As String
    Private dsSessions As New DataSet
    Private dtSessions As DataTable
    Private dr As DataRow
    Private ds As DataSet
    Private dtChildrensCombo As DataTable
    Private drNewChild As DataRow
    Private dtPriorityCombo As DataTable
    Private dtNewPriority As DataRow
    ''' <summary>
    ''' "Add" or "Modify"; picks the child query and whether SaveChildDetails takes the child from
    ''' the combo.
    ''' </summary>
    Private UserOption As String
    ''' <summary>
    ''' One of "CalledFromWaitingList", "FromPendingWaitingList" or "CalledFromChildren"; picks
    ''' which table holds the header details and how the child list is filtered.
    ''' </summary>
    Private WasCalledFrom As String
    ''' <summary>
    ''' Set true by SaveChildDetails only after its update has run; butSave_Click stops when it is
    ''' false, so day rows are not saved without their header.
    ''' </summary>
    Private ChildDetailsSaved As Boolean

    ''' <summary>
    ''' Creates, prefills and shows the dialog, returning its result. drchild must have a
    ''' ChildrenGuid column, and for Modify or CalledFromChildren also Surname, Firstname and the
    ''' four WaitList columns. The form is disposed once ShowDialog returns.
    ''' </summary>
    Public Shared Function ShowWaitingListDialog(drchild As DataRow, CalledFrom As String, Action As String, ExistingChild As Boolean, Optional PriorityName As String = "") As Windows.Forms.DialogResult
        Dim Frm As New frmWaitingListEntry

        ' UserOption, WasCalledFrom and SelectedChildGuid are set before the loaders, because
        ' LoadChildrenCombo picks its query from the first two and the "CalledFromChildren" query
        ' filters on the guid.
        Frm.UserOption = Action
        Frm.WasCalledFrom = CalledFrom
        Frm.SelectedChildGuid = String.Format("{0}", drchild.Item("ChildrenGuid"))

        Frm.cmbChild.Visible = True
        Frm.LoadChildrenCombo()
        Frm.LoadPriorityCombo()
        Frm.LoadSessionsCombo()

        If Frm.WasCalledFrom = "CalledFromWaitingList" Then
            If Frm.UserOption = "Add" Then
                ' Enables the day panel only when the header fields are complete, which a new
                ' entry normally is not yet.
                Frm.Panel4.Enabled = Frm.ValidateChildDetails

                Frm.SelectedChildGuid = String.Format("{0}", drchild.Item("ChildrenGuid"))
                Frm.LoadDaysForSelectedChild()

            End If

            If Frm.UserOption = "Modify" Then
                Frm.SelectedChildsName = String.Format("concat_ws(' ',{0},{1})", drchild.Item("Surname"), drchild.Item("Firstname"))
                Frm.SelectedChildGuid = String.Format("{0}", drchild.Item("ChildrenGuid"))
                Frm.SelectedChildAppliedDate = DateCheck(drchild.Item("WaitListDateApplied"))
                Frm.SelectedChildRequiredDate = DateCheck(drchild.Item("WaitListDateRequired"))
                Frm.WaitListPriorityGuid = String.Format("{0}", drchild.Item("WaitListPriorityGuid"))
                Frm.SelectedChildComments = dbNullCheck(drchild.Item("WaitListComments"))

                Frm.cmbChild.Enabled = False
                ' Selecting by value works because the Modify query lists the child even when it
                ' already has day rows.
                Frm.cmbChild.SelectedValue = Frm.SelectedChildGuid ' SelectedChildsName
                ' A date not later than DateTime.MinValue is shown as blank; otherwise the Date is
                ' converted to text in the current culture.
                Frm.txtDateApplied.Text = If(Frm.SelectedChildAppliedDate > DateTime.MinValue, Frm.SelectedChildAppliedDate, "")
                Frm.txtDateRequired.Text = If(Frm.SelectedChildRequiredDate > DateTime.MinValue, Frm.SelectedChildRequiredDate, "")
                Frm.cmbPriority.SelectedValue = Frm.WaitListPriorityGuid

            End If

        End If

        ' Pending children come from WaitingListPendingChildren; Modify prefills exactly as the
        ' waiting-list caller does.
        If Frm.WasCalledFrom = "FromPendingWaitingList" Then
            ExistingChild = False
            If Frm.UserOption = "Add" Then
                Frm.Panel4.Enabled = Frm.ValidateChildDetails
            End If

            If Frm.UserOption = "Modify" Then
                Frm.SelectedChildsName = String.Format("concat_ws(' ',{0},{1})", drchild.Item("Surname"), drchild.Item("Firstname"))
                Frm.SelectedChildGuid = String.Format("{0}", drchild.Item("ChildrenGuid"))
                Frm.SelectedChildAppliedDate = DateCheck(drchild.Item("WaitListDateApplied"))
                Frm.SelectedChildRequiredDate = DateCheck(drchild.Item("WaitListDateRequired"))
                Frm.WaitListPriorityGuid = String.Format("{0}", drchild.Item("WaitListPriorityGuid"))
                Frm.SelectedChildComments = dbNullCheck(drchild.Item("WaitListComments"))

                Frm.cmbChild.Enabled = False
                Frm.cmbChild.SelectedValue = Frm.SelectedChildGuid ' SelectedChildsName
                Frm.txtDateApplied.Text = If(Frm.SelectedChildAppliedDate > DateTime.MinValue, Frm.SelectedChildAppliedDate, "")
                Frm.txtDateRequired.Text = If(Frm.SelectedChildRequiredDate > DateTime.MinValue, Frm.SelectedChildRequiredDate, "")
                Frm.cmbPriority.SelectedValue = Frm.WaitListPriorityGuid

            End If

        End If

        ' For the children caller the fields are prefilled from drchild whatever UserOption is,
        ' and the combo holds only this child.
        If Frm.WasCalledFrom = "CalledFromChildren" Then
            ExistingChild = True
            Frm.SelectedChildsName = String.Format("concat_ws(' ',{0},{1})", drchild.Item("Surname"), drchild.Item("Firstname"))
            Frm.SelectedChildGuid = String.Format("{0}", drchild.Item("ChildrenGuid"))
            Frm.SelectedChildAppliedDate = DateCheck(drchild.Item("WaitListDateApplied"))
            Frm.SelectedChildRequiredDate = DateCheck(drchild.Item("WaitListDateRequired"))
            Frm.WaitListPriorityGuid = String.Format("{0}", drchild.Item("WaitListPriorityGuid"))
            Frm.SelectedChildComments = dbNullCheck(drchild.Item("WaitListComments"))

            Frm.cmbChild.SelectedValue = Frm.SelectedChildGuid
            Frm.cmbChild.Enabled = False
            Frm.txtDateApplied.Text = If(Frm.SelectedChildAppliedDate > DateTime.MinValue, Frm.SelectedChildAppliedDate, "")
            Frm.txtDateRequired.Text = If(Frm.SelectedChildRequiredDate > DateTime.MinValue, Frm.SelectedChildRequiredDate, "")
            Frm.cmbPriority.SelectedValue = Frm.WaitListPriorityGuid

        End If
        ' Runs for every caller after prefilling, so the panel reflects the loaded fields. The
        ' grid then gets the current child's day rows; with an empty guid it shows none.
        Frm.Panel4.Enabled = Frm.ValidateChildDetails
        Frm.LoadDaysForSelectedChild()

        Try
            ' Finally disposes the form even if ShowDialog throws.
            Return Frm.ShowDialog()
        Finally
            Frm.Dispose()
        End Try
    End Function

    Private Sub frmWaitingListEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fills cmbChild with ChildrenGUID/Childsname rows. The query is chosen by caller and action,
    ''' and later If blocks override the earlier assignment. For Add, the left join with "ChildGuid
    ''' Is Null" leaves out children who already have any WaitingListDays row. For Modify, every
    ''' candidate is listed so the child being edited can be selected.
    ''' </summary>
    Private Sub LoadChildrenCombo()
        Dim SQL As String

        If WasCalledFrom = "FromPendingWaitingList" Then
            If UserOption = "Add" Then
                SQL = "Select Distinct WaitingListPendingChildren.ChildLastName, 
                                            WaitingListPendingChildren.ChildFirstName, 
                                            WaitingListPendingChildren.WaitingListPendingChildrenGuid as ChildrenGUID, 
                                            concat_ws(' ',ChildLastName,ChildFirstName) AS ChildsName
                                 From       WaitingListPendingChildren Left Join WaitingListDays On WaitingListPendingChildren.WaitingListPendingChildrenGuid = WaitingListDays.ChildGuid
                                 Where      WaitingListDays.ChildGuid Is Null
                                 Order By   WaitingListPendingChildren.ChildLastName, WaitingListPendingChildren.ChildFirstName "
            End If

            If UserOption = "Modify" Then
                SQL = "Select Distinct  WaitingListPendingChildren.ChildLastName, 
                                              WaitingListPendingChildren.ChildFirstName, 
                                              WaitingListPendingChildren.WaitingListPendingChildrenGuid as ChildrenGUID, 
                                              concat_ws(' ',ChildLastName,ChildFirstName) AS ChildsName
                                     From     WaitingListPendingChildren LEFT Join WaitingListDays On WaitingListPendingChildren.WaitingListPendingChildrenGuid = WaitingListDays.ChildGuid
                                     Order By WaitingListPendingChildren.ChildLastName, WaitingListPendingChildren.ChildFirstName "
            End If
        Else
            ' Default for the two non-pending callers; it is replaced below for
            ' "CalledFromWaitingList" and "CalledFromChildren".
            SQL = "Select Distinct Children.Surname, Children.FirstName, Children.ChildrenGUID,  concat_ws(' ',Children.Surname, Children.Firstname) as Childsname 
                                 FROM     Children Left Join WaitingListDays On Children.ChildrenGuid = WaitingListDays.ChildGuid
                                 WHERE    Children.Visible = True 
                                 ORDER BY Children.Surname, Children.FirstName "
        End If
        If WasCalledFrom = "CalledFromWaitingList" Then
            If UserOption = "Add" Then
                SQL = "Select Distinct Children.Surname, Children.FirstName, Children.ChildrenGUID,    concat_ws(' ',Children.Surname, Children.Firstname) as Childsname 
                                 FROM     Children Left Join WaitingListDays On Children.ChildrenGuid = WaitingListDays.ChildGuid
                                 WHERE    Children.Visible = True and WaitingListDays.ChildGuid Is Null
                                 ORDER BY Children.Surname, Children.FirstName "
            End If
            If UserOption = "Modify" Then
                SQL = "Select Distinct Children.Surname, Children.FirstName, Children.ChildrenGUID,    concat_ws(' ',Children.Surname, Children.Firstname) as Childsname 
                                 FROM     Children Left Join WaitingListDays On Children.ChildrenGuid = WaitingListDays.ChildGuid
                                 WHERE    Children.Visible = True 
                                 ORDER BY Children.Surname, Children.FirstName "
            End If
        End If

        If WasCalledFrom = "CalledFromChildren" Then
            ' Limits the list to the one child passed in; GetChildTable binds @ChildGuid, which is
            ' why this caller takes the other branch below.
            SQL = " Select Distinct Children.Surname, Children.FirstName, Children.ChildrenGUID,    concat_ws(' ',Children.Surname, Children.Firstname) as Childsname " &
                  " FROM     Children " &
                  " WHERE    Children.ChildrenGUID = @ChildGuid" &
                  " ORDER BY Children.Surname, Children.FirstName "


        End If

        cmbChild.DisplayMember = "Childsname"
        cmbChild.ValueMember = "ChildrenGuid"
        If WasCalledFrom = "CalledFromChildren" Then
            dtChildrensCombo = GetChildTable(SQL, SelectedChildGuid)
        Else
            dtChildrensCombo = Vars.gblDBConnector.GetDataTable(SQL)
        End If
        ' Puts a blank row at the top so the combo can show no child; its DBNull value is what the
        ' selection handler and ValidateChildDetails treat as nothing selected. AcceptChanges
        ' leaves the blank row unchanged rather than Added.
        drNewChild = dtChildrensCombo.NewRow()
        dtChildrensCombo.Rows.InsertAt(drNewChild, 0)
        dtChildrensCombo.AcceptChanges()

        cmbChild.DataSource = dtChildrensCombo


    End Sub
    Private Sub LoadDaysForSelectedChild()

        ' Removes the previous table so the set keeps a single "WaitingListDays" table on reload;
        ' Tables.Add throws on a duplicate name.
        If (dsWaitingList.Tables.Contains("WaitingListDays")) Then
            dsWaitingList.Tables.Remove("WaitingListDays")
        End If

        dtWaitingListDays = GetChildTable("Select *  From WaitingListDays Where ChildGuid = @ChildGuid", SelectedChildGuid)
        dtWaitingListDays.TableName = "WaitingListDays"
        dsWaitingList.Tables.Add(dtWaitingListDays)
        grdDaysRequired.DataSource = dtWaitingListDays

    End Sub
    Private Function GetChildTable(SQL As String, ChildGuid As String) As DataTable
        Using dbConnection As New MySqlConnection(gblConnectionString)
            Using dbCommand As New MySqlCommand(SQL, dbConnection)
                dbCommand.Parameters.AddWithValue("@ChildGuid", ChildGuid)
                Dim dtResult As New DataTable
                Using dbAdapter As New MySqlDataAdapter(dbCommand)
                    dbAdapter.Fill(dtResult)
                End Using
                Return dtResult
            End Using
        End Using
    End Function
    Private Sub LoadSessionsCombo()

        ' Lists sessions with their classification code, limited to classifications of the class
        ' type and ordered by classification then session name.
        dtSessions = Vars.gblDBConnector.GetDataTable("Select Sessions.Name as SessName,Classifications.Code as ClassName, Hours, Start,Finish,Cost, Sessions.SessionsGuid, Classifications.TypeOfCare from Sessions,Classifications  where Classifications.ClassificationsGUID = Sessions.ClassGUID and Classifications.TypeID = " & TypeOfClassification.ClassType & "  Order By Classifications.Name, Sessions.Name ")
        dtSessions.TableName = "SessionsTable"

        ' Adds a display column built from class code and session name; code "A" and session
        ' "Morning" give "A - Morning". AcceptChanges clears the Modified state these assignments
        ' leave.
        dtSessions.Columns.Add("SessionName", GetType(System.String))
        For Each rwSession As DataRow In dtSessions.Rows
            rwSession("SessionName") = rwSession("ClassName") & " - " & rwSession("SessName")
        Next

        dtSessions.AcceptChanges()
        ' dsSessions is created once per form, so this loader may run only once per instance, or
        ' Tables.Add meets a duplicate "SessionsTable".
        dsSessions.Tables.Add(dtSessions)

        grdDaysRequired.DropDowns("DropDownSessions").SetDataBinding(dsSessions, "SessionsTable")

        grdDaysRequired.DropDowns("DropDownSessions").AutoSizeColumns()

        ' The grid's design-time layout (day names, the sessions drop-down on SessionGuid) is not in
        ' the form's resources, so the two columns get their lists here. Days run 0 = Sunday to 6.
        For Each rwSession As DataRow In dtSessions.Rows
            ' Maps each stored SessionsGuid to its display name, so grid cells show names while
            ' the row keeps the guid.
            grdDaysRequired.RootTable.Columns("SessionGuid").ValueList.Add(rwSession("SessionsGuid"), rwSession("SessionName"))
        Next
        For DayNumber As Integer = 0 To 6
            ' WeekdayName counts from 1, hence DayNumber + 1.
            grdDaysRequired.RootTable.Columns("DayNumber").ValueList.Add(DayNumber, WeekdayName(DayNumber + 1, False, FirstDayOfWeek.Sunday))
        Next

    End Sub
    Private Sub LoadPriorityCombo()
        dtPriorityCombo = Vars.gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as PriorityName FROM Classifications WHERE TypeID = " & TypeOfClassification.WaitingListPriorityType & " ORDER BY Code")
        ' Adds a blank first row like the child combo; its empty text makes ValidateChildDetails
        ' fail until a priority is picked.
        dtNewPriority = dtPriorityCombo.NewRow()
        dtPriorityCombo.Rows.InsertAt(dtNewPriority, 0)
        cmbPriority.DisplayMember = "PriorityName"
        cmbPriority.ValueMember = "ClassificationsGuid"
        cmbPriority.DataSource = dtPriorityCombo

    End Sub
    ''' <summary>
    ''' Inserts a WaitingListDays row under a new guid when the given id is empty. Otherwise it
    ''' updates day and session of that row, matching ChildGuid as well so only the selected child's
    ''' rows change. The connection is opened and closed here for each call.
    ''' </summary>
    Private Sub SaveToDB(strWaitingListDaysGUID As String, DayCode As Integer, SessionGuid As String)

        Dim dbConnectionB As New MySqlConnection(gblConnectionString)
        Dim strSelect As String
        dbConnectionB.Open()
        If strWaitingListDaysGUID = "" Then

            strWaitingListDaysGUID = Guid.NewGuid.ToString

            strSelect = "INSERT INTO WaitingListDays      " &
                                           "(ChildGuid,                  DayNumber,        SessionGuid,      ExistingChild,  WaitingListDaysGUID) " &
                "          VALUES (@ChildGuid, @DayNumber, @SessionGuid, True ,     @WaitingListDaysGUID )"

        Else
            strSelect = "UPDATE WaitingListDays Set DayNumber = @DayNumber, SessionGuid = @SessionGuid WHERE WaitingListDaysGUID = @WaitingListDaysGUID AND ChildGuid = @ChildGuid"
        End If
        Dim dbCommand = New MySqlCommand(strSelect, dbConnectionB)
        dbCommand.Parameters.AddWithValue("@ChildGuid", SelectedChildGuid)
        dbCommand.Parameters.AddWithValue("@DayNumber", DayCode)
        dbCommand.Parameters.AddWithValue("@SessionGuid", SessionGuid)
        dbCommand.Parameters.AddWithValue("@WaitingListDaysGUID", strWaitingListDaysGUID)
        dbCommand.ExecuteNonQuery()
        dbConnectionB.Close()
        dbConnectionB = Nothing

        ' On a modal form, setting DialogResult closes the dialog after the handler returns.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub butInsert_Click(sender As Object, e As EventArgs) Handles butInsert.Click
        ' Without a child there is no key for the new day row.
        If SelectedChildGuid = "" Then
            Exit Sub
        End If

        Dim newRow As DataRow
        ' Adds a blank day row to the bound table so it appears in the grid for the user to fill.
        ' Nothing is written until butSave_Click.
        newRow = dtWaitingListDays.NewRow
        newRow("ChildGuid") = SelectedChildGuid
        newRow("ModifiedOn") = Today.ToString("yyyy-MM-dd")
        newRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
        newRow("WaitingListDaysGuid") = Guid.NewGuid.ToString
        ' ExistingChild is true only for the waiting-list caller here; butSave_Click later forces
        ' it to "True" for the children caller.
        If WasCalledFrom = "CalledFromWaitingList" Then
            newRow("ExistingChild") = True
        Else
            newRow("ExistingChild") = False
        End If
        newRow("CentreGuid") = clsCentreDetails.CentreGUID

        dtWaitingListDays.Rows.Add(newRow)

    End Sub

    ''' <summary>
    ''' Saves the header first; if that stops with a message, no day rows are checked or sent.
    ''' </summary>
    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        SaveChildDetails()
        If Not ChildDetailsSaved Then
            Exit Sub
        End If

        If IsNothing(dtWaitingListDays) Then
            Exit Sub
        End If

        Dim SelectedDay As String
        Dim SelectedSession As String
        Dim SelectedChildExists As String
        ' Select("") returns an array of the current rows, skipping already deleted ones, so rows
        ' can be deleted inside the loop without breaking the enumeration.
        For Each rwDay As DataRow In dtWaitingListDays.Select("")
            ' Clears errors from an earlier attempt, so rows fixed since then no longer block the
            ' save.
            rwDay.ClearErrors()

            SelectedDay = String.Format("{0}", rwDay.Item("DayNumber"))
            SelectedSession = String.Format("{0}", rwDay.Item("SessionGuid"))
            SelectedChildExists = String.Format("{0}", rwDay.Item("ExistingChild"))

            If WasCalledFrom = "CalledFromChildren" Then
                SelectedChildExists = "True"
            End If

            ' A row with neither day nor session counts as unused and is deleted. A row with only
            ' one gets a column error, and any error blocks the whole save; day 2 with no session
            ' marks SessionGuid, HasErrors becomes true, and nothing is written.
            If String.IsNullOrEmpty(SelectedDay) And String.IsNullOrEmpty(SelectedSession) Then
                rwDay.Delete()
            Else
                If String.IsNullOrEmpty(SelectedDay) Then
                    rwDay.SetColumnError("DayNumber", "Day Not Selected")
                End If
                If String.IsNullOrEmpty(SelectedSession) Then
                    rwDay.SetColumnError("SessionGuid", "Session Not Selected")
                End If

                If rwDay.HasErrors Then
                    rwDay.RowError = "Error here.."
                End If

                ' Written as the text "True" or "False"; for the children caller this is always
                ' "True".
                rwDay.Item("ExistingChild") = SelectedChildExists

            End If
        Next

        ' Only an error-free table is sent; Added rows become inserts, Modified rows updates and
        ' Deleted rows deletes.
        If dtWaitingListDays.HasErrors() = False Then
            Dim dbConnection As IDbConnection
            Dim dbAdapter As System.Data.Common.DbDataAdapter

            Vars.gblDBConnector.GetDataAdapter()
            dbConnection = Vars.gblDBConnector.GetDBConnection()
            dbAdapter = Vars.gblDBConnector.BuildDataAdapter(dbConnection, "Select * from WaitingListDays", "WaitingListDays")
            dbAdapter.Update(dsWaitingList)
            dbConnection.Close()
            ' AcceptChanges resets row states after Update, so a later save does not send the same
            ' changes again.
            dsWaitingList.AcceptChanges()

            ' Closing with OK tells the caller that data was saved.
            DialogResult = DialogResult.OK
        End If
    End Sub

    ''' <summary>
    ''' Marks the grid's current row Deleted: a saved row is removed from the database on the next
    ''' save, and an unsaved new row is simply dropped.
    ''' </summary>
    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        Dim SelectedRow As Janus.Windows.GridEX.GridEXRow
        SelectedRow = grdDaysRequired.GetRow

        If Not SelectedRow Is Nothing AndAlso Not SelectedRow.DataRow Is Nothing Then
            CType(SelectedRow.DataRow, DataRowView).Row.Delete()
        End If
    End Sub

    Private Sub butDeleteAll_Click(sender As Object, e As EventArgs) Handles butDeleteAll.Click
        Dim SelectedRow As Janus.Windows.GridEX.GridEXRow
        Dim intSelectedRow As Integer = 0

        ' After a delete the counter steps back, because the deleted row leaves the grid and the
        ' next row takes its index. With three data rows, index 0 is read three times until the
        ' grid is empty.
        While intSelectedRow < grdDaysRequired.RowCount
            SelectedRow = grdDaysRequired.GetRow(intSelectedRow)
            intSelectedRow += 1

            If Not SelectedRow Is Nothing AndAlso Not SelectedRow.DataRow Is Nothing Then
                CType(SelectedRow.DataRow, DataRowView).Row.Delete()
                intSelectedRow -= 1
            End If
        End While

    End Sub

    ''' <summary>
    ''' The text box, not the picker, is what ValidateChildDetails and SaveChildDetails read.
    ''' </summary>
    Private Sub dtpWaitingListApplied_ValueChanged(sender As Object, e As EventArgs) Handles dtpWaitingListApplied.ValueChanged
        txtDateApplied.Text = dtpWaitingListApplied.Value.ToShortDateString
        Panel4.Enabled = ValidateChildDetails()
    End Sub

    Private Sub dtpWaitingListRequired_ValueChanged(sender As Object, e As EventArgs) Handles dtpWaitingListRequired.ValueChanged
        txtDateRequired.Text = dtpWaitingListRequired.Value.ToShortDateString
        Panel4.Enabled = ValidateChildDetails()
    End Sub

    Private Sub cmbPriority_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPriority.SelectedIndexChanged
        Panel4.Enabled = ValidateChildDetails()
    End Sub

    Private Sub cmbChild_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChild.SelectedIndexChanged

        ' Adopts the combo's value only while no child is set yet.
        If (Not IsDBNull(cmbChild.SelectedValue) AndAlso Not IsNothing(cmbChild.SelectedValue)) And (SelectedChildGuid = "") Then
            SelectedChildGuid = cmbChild.SelectedValue
        End If

        ' Once a child is set, the combo is set back to SelectedChildGuid, so the shown selection
        ' follows that field.
        If Not IsDBNull(cmbChild.SelectedValue) AndAlso Not IsNothing(cmbChild.SelectedValue) AndAlso SelectedChildGuid > "" Then

            cmbChild.SelectedValue = SelectedChildGuid
            Panel4.Enabled = ValidateChildDetails()

            If Not String.IsNullOrEmpty(cmbChild.SelectedValue.ToString) Then
                SelectedChildGuid = String.Format("{0}", cmbChild.SelectedValue)
                Dim dtTemp As DataTable

                If WasCalledFrom = "FromPendingWaitingList" Then
                    ' Pending children keep their details in differently named columns; the
                    ' aliases map them to the WaitList names so the code below reads one shape
                    ' from either table.
                    dtTemp = GetChildTable("Select ID, WaitingListPendingChildrenGuid as ChildrenGuid, PriorityGuid as WaitListPriorityGuid , ChildLastName as Surname, ChildFirstName as FirstName, DateApplied as WaitListDateApplied, DateRequired  as WaitListDateRequired, WaitingListComments as WaitListComments From WaitingListPendingChildren Where WaitingListPendingChildrenGuid =  @ChildGuid", SelectedChildGuid)
                Else
                    dtTemp = GetChildTable("Select WaitListDateApplied, WaitListDateRequired, WaitListComments, WaitListPriorityGuid From Children Where ChildrenGuid = @ChildGuid", SelectedChildGuid)
                End If

                If dtTemp.Rows.Count > 0 Then
                    Dim dTemp As DateTime = DateTime.MinValue
                    ' The Rows.Count check above means a row is found here.
                    Dim drTemp As DataRow = dtTemp.Select.FirstOrDefault
                    If Not drTemp Is Nothing Then
                        ' Fields fill in a chain: the required date is read only when the applied
                        ' date is present, and the priority only when both dates are. Only then
                        ' are the panel and grid enabled.
                        If Not String.IsNullOrEmpty(String.Format("{0}", drTemp.Item("WaitListDateApplied"))) Then
                            dTemp = DateCheck(drTemp.Item("WaitListDateApplied"))
                            txtDateApplied.Text = dTemp.ToShortDateString
                            If Not String.IsNullOrEmpty(String.Format("{0}", drTemp.Item("WaitListDateRequired"))) Then
                                dTemp = DateCheck(drTemp.Item("WaitListDateRequired"))
                                txtDateRequired.Text = dTemp.ToShortDateString
                                If Not String.IsNullOrEmpty(String.Format("{0}", drTemp.Item("WaitListPriorityGuid"))) Then
                                    Dim strPriorityGuid As String = String.Format("{0}", drTemp.Item("WaitListPriorityGuid"))
                                    cmbPriority.SelectedValue = strPriorityGuid
                                    Panel4.Enabled = True
                                    grdDaysRequired.Enabled = True
                                End If
                            End If
                        End If
                    End If
                    ' Comments are copied whether or not the dates and priority were present.
                    txtComments.Text = String.Format("{0}", drTemp.Item("WaitListComments"))
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' True only when the child combo has a non-blank value and both date texts and the priority
    ''' text are filled. It checks presence only; SaveChildDetails checks that the texts convert to
    ''' dates.
    ''' </summary>
    Private Function ValidateChildDetails() As Boolean

        If IsNothing(cmbChild.SelectedValue) = True OrElse IsDBNull(cmbChild.SelectedValue) = True OrElse String.IsNullOrWhiteSpace(cmbChild.SelectedValue.ToString) Then
            Return False
        End If

        If String.IsNullOrWhiteSpace(txtDateApplied.Text) Then
            Return False
        End If
        If String.IsNullOrWhiteSpace(txtDateRequired.Text) Then
            Return False
        End If
        If String.IsNullOrWhiteSpace(cmbPriority.Text) Then
            Return False
        End If

        Return True

    End Function
    Private Sub butSaveChildDetails_Click(sender As Object, e As EventArgs)
        SaveChildDetails()
    End Sub
    ''' <summary>
    ''' Writes the header fields for SelectedChildGuid, showing a message and stopping at the first
    ''' missing or invalid value.
    ''' </summary>
    Private Sub SaveChildDetails()
        ' Reset first, so any early exit leaves it false and butSave_Click stops.
        ChildDetailsSaved = False
        If UserOption = "Add" Then
            ' For Add the child comes from the combo; for Modify the guid set when the dialog
            ' opened is kept.
            If Not String.IsNullOrEmpty(cmbChild.SelectedValue) Then
                SelectedChildGuid = cmbChild.SelectedValue.ToString
            Else
                MsgBox("No Child Selected", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "Child")
                Exit Sub
            End If
        End If
        Dim newDateApplied As Date
        ' The text must give a date later than DateTime.MinValue; it is then converted to Date in
        ' the current culture.
        If DateCheck(txtDateApplied.Text) > DateTime.MinValue Then
            newDateApplied = txtDateApplied.Text
        Else
            MsgBox("Invalid Date", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "Date Applied")
            Exit Sub
        End If

        Dim newDateRequired As Date
        If DateCheck(txtDateRequired.Text) > DateTime.MinValue Then
            newDateRequired = txtDateRequired.Text
        Else
            MsgBox("Invalid Date", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "Date Required")
            Exit Sub
        End If
        Dim newPriorityGuid As String = ""
        If Not String.IsNullOrEmpty(cmbPriority.SelectedValue) Then
            newPriorityGuid = cmbPriority.SelectedValue.ToString
        Else
            MsgBox("No Priority Selected", Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "Child")
            Exit Sub
        End If

        ''Update Database
        Dim strUpdate As String
        ' The pending caller updates WaitingListPendingChildren and the others update Children,
        ' both keyed by SelectedChildGuid.
        If WasCalledFrom = "FromPendingWaitingList" Then
            strUpdate = "Update WaitingListPendingChildren Set " _
                                           & " DateApplied  = @DateApplied, " _
                                           & " DateRequired = @DateRequired, " _
                                           & "PriorityGuid = @PriorityGuid , " _
                                           & " WaitingListComments = @Comments  " _
                                           & " Where WaitingListPendingChildrenGuid = @ChildGuid"

        Else
            strUpdate = "Update Children Set " _
                                           & " WaitListDateApplied =  @DateApplied, " _
                                           & "WaitListDateRequired = @DateRequired, " _
                                           & "WaitListPriorityGuid = @PriorityGuid , " _
                                           & " WaitListComments = @Comments " _
                                           & " Where ChildrenGuid = @ChildGuid"
        End If
        Using dbConnectionU As New MySqlConnection(gblConnectionString)
            dbConnectionU.Open()
            Using dbCommandU As New MySqlCommand(strUpdate, dbConnectionU)
                ' .Date drops any time part before storing.
                dbCommandU.Parameters.AddWithValue("@DateApplied", newDateApplied.Date)
                dbCommandU.Parameters.AddWithValue("@DateRequired", newDateRequired.Date)
                dbCommandU.Parameters.AddWithValue("@PriorityGuid", newPriorityGuid)
                dbCommandU.Parameters.AddWithValue("@Comments", txtComments.Text)
                dbCommandU.Parameters.AddWithValue("@ChildGuid", SelectedChildGuid)
                dbCommandU.ExecuteNonQuery()
            End Using
        End Using


        ' After the update the guid is read back from the combo, and the panel and grid are
        ' enabled so day rows can be edited.
        SelectedChildGuid = cmbChild.SelectedValue
        ChildDetailsSaved = True
        Panel4.Enabled = True
        grdDaysRequired.Enabled = True

    End Sub

End Class
