''' <summary>
''' Form for one excursion booking row in Transactions. FormMode must be exactly "Add" or "Update",
''' since every branch compares those literal strings.
''' </summary>
Public Class frmExcursionByExcursionAdd
    ' Called for both Add and Update. For Add we need to link an exisitng child to an existing session
    ' For Update we need to show the child and session and allow them to be changed.

    Dim ExcursionID As Long = 0
    Dim ExcursionCost As Decimal = 0
    Dim ExcursionDate As Date
    Dim ExcursionTime As Date
    Dim FormMode As String = ""
    Dim TransactionID As Long = 0
    Dim ChildID As Long = 0
    Dim FamilyID As Long = 0
    Dim SessionID As Long = 0
    Dim SessionCost As Decimal = 0.0
    Dim SessionStart As Date
    Dim SessionFinish As Date
    Dim SessionHours As Decimal = 0.0
    Dim SessionTOC As Integer = 0
    Dim SessionName As String = ""
    Dim TransactionDescription As String = ""      ' Description from Sessions Cmb Box
    Dim CCBApprovalID As String = ""
    Dim EnrolmentID As String = ""
    Dim DayOfWeek As Integer = 0
    Dim ExcursionAppliedDate As Date
    Dim TransactionYearWeek As String = ""
    Dim FormLoading As Boolean = True


    ''' <summary>
    ''' ExcursionID keys the Classifications row shown in the heading. TransactionID is used only
    ''' when updating or deleting.
    ''' </summary>
    Public Sub New(_ExcursionDate As Date, _ExcursionID As Long, _FormMode As String, _TransactionID As Long)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ExcursionDate = _ExcursionDate
        ExcursionID = _ExcursionID
        FormMode = _FormMode
        TransactionID = _TransactionID

    End Sub

    Private Sub frmExcursionAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim dtExcursion As DataTable
        Dim dtRecord As DataTable
        Dim ExcursionName As String
        Dim ExcursionMaximum As Integer
        Dim StoredSessionID As Long = 0

        ' This gives the picker a value before Load reads any record. Update mode replaces it with
        ' the stored applied date further down.
        dtpDateOfExcursion.Value = Now.Date   ' Give the applied datepicker a value

        If FormMode = "Update" Then
            Me.Text = "Update Excursion"
            ' Update mode expects the transaction to exist, because Rows(0) throws on an empty
            ' result.
            dtRecord = gblDBConnector.GetDataTable("Select * From Transactions Where ID = " & TransactionID)
            ChildID = dtRecord.Rows(0).Item("ChildID")
            FamilyID = dtRecord.Rows(0).Item("FamilyID")
            SessionID = dtRecord.Rows(0).Item("EntryID")
            StoredSessionID = SessionID
            ExcursionAppliedDate = DateCheck(dtRecord.Rows(0).Item("ExcursionAppliedDate"))
        End If

        ExcursionName = ""
        dtExcursion = gblDBConnector.GetDataTable("Select Name, SubsidyValue, Maximum From Classifications Where ID = " & ExcursionID)
        ' If no classification matches, the name stays empty and the cost stays 0.
        If dtExcursion.Rows.Count > 0 Then
            ExcursionName = dtExcursion.Rows(0).Item("Name")
            ExcursionCost = DecCheck(dtExcursion.Rows(0).Item("SubsidyValue"))
            ExcursionMaximum = NumCheck(dtExcursion.Rows(0).Item("Maximum"))
        End If
        lblExcursionDate.Text = "Date: " & ExcursionDate
        lblDisplayExcursion.Text = ExcursionName & "    Cost: " & Format(ExcursionCost, "C2")

        LoadChildrenCombo()
        LoadSessionsCombo()

        dtpDateOfExcursion.Format = DateTimePickerFormat.Custom
        dtpDateOfExcursion.CustomFormat = "dd/MM/yyyy"

        dtpTimeOfExcursion.Format = DateTimePickerFormat.Custom
        ' HH gives a 24-hour clock, and tt still adds AM/PM, e.g. "14:30 PM".
        dtpTimeOfExcursion.CustomFormat = "HH:mm tt"
        dtpTimeOfExcursion.ShowUpDown = True
        dtpTimeOfExcursion.ShowCheckBox = False


        If FormMode = "Update" Then
            ' Setting SelectedValue raises cmbSessions_SelectedIndexChanged when the index
            ' changes. That handler sets SessionID, cost, times and name from the chosen session.
            cmbSessions.SelectedValue = StoredSessionID
            cmbChildren.SelectedValue = ChildID
            cmbChildren.Enabled = False
            dtpDateOfExcursion.Enabled = False
            ' Assigning a Value below MinDate throws, so an older stored date is raised to the
            ' picker's minimum first.
            If ExcursionAppliedDate < dtpDateOfExcursion.MinDate Then
                ExcursionAppliedDate = dtpDateOfExcursion.MinDate
            End If
            dtpDateOfExcursion.Value = ExcursionAppliedDate
            dtpTimeOfExcursion.Value = ExcursionAppliedDate
        End If


    End Sub
    Private Sub LoadChildrenCombo()
        Dim dtChildren As DataTable
        Dim drChildren As DataRow

        ' Note '- Database field names-' are overridden and given new names ('Surname' & 'Firstname' to 'ChildsName')
        '       This is done to make them unique to avoid conflicts with other fields in the select (overkill)

        dtChildren = gblDBConnector.GetDataTable("select concat_ws(' ', Surname, Firstname)  as ChildsName,ID from Children where Visible = True order by Surname,FirstName")
        dtChildren.TableName = "Children"

        ' Add the 'NULL' entry to the start of the table

        drChildren = dtChildren.NewRow
        ' The blank first row has a DBNull ID. The child handlers treat index 0 as no child and
        ' set ChildID and FamilyID to 0.
        drChildren("ID") = DBNull.Value
        drChildren("ChildsName") = "  "
        dtChildren.Rows.InsertAt(drChildren, 0)

        drChildren.AcceptChanges()  ' Reset Rowstate to NoChangeMade

        ' Data combo to be bound, filled and named to the above

        cmbChildren.DataSource = dtChildren
        ' The alias holds surname and first name together, ordered by surname.
        cmbChildren.DisplayMember = "ChildsName"   ' You can only see what is in your DisplayMember
        cmbChildren.ValueMember = "ID"

        ' FormLoading is cleared before LoadSessionsCombo binds. The child handler therefore skips
        ' only the changes raised while this combo was being bound.
        FormLoading = False

    End Sub

    Private Sub LoadSessionsCombo()
        Dim dtSessions As DataTable
        Dim drSessions As DataRow

        dtSessions = gblDBConnector.GetDataTable("Select Sessions.ID as SessionID, Sessions.Name as SessName,Classifications.Code as ClassName, Classifications.TypeOfCare, " & _
                                                 " Hours, Start,Finish,Cost from Sessions,Classifications  where Classifications.ID = Sessions.ClassID and Classifications.TypeID = 1 and TypeOfCare = 3 " & _
                                                 " Order By Classifications.Name, Sessions.Name ")

        dtSessions.TableName = "SessionsTable"
        dtSessions.Columns.Add("SessionName", GetType(String))
        For Each dr As DataRow In dtSessions.Rows
            ' Example: class code "A" with session "Morning" gives "A - Morning".
            dr("SessionName") = dr("ClassName") & " - " & dr("SessName")
        Next

        ' The blank session row with SessionID 0 exists only in Add mode. In Update mode index 0
        ' is the first real session.
        If FormMode = "Add" Then
            ' Add the 'NULL' entry to the start of the table

            drSessions = dtSessions.NewRow
            drSessions("SessionID") = 0
            drSessions("SessionName") = ""
            dtSessions.Rows.InsertAt(drSessions, 0)
        End If

        dtSessions.AcceptChanges()  ' Reset Rowstate to NoChangeMade

        ' Data combo to be bound, filled and named to the above

        cmbSessions.DataSource = dtSessions
        cmbSessions.DisplayMember = "SessionName"   ' You can only see what is in your DisplayMember
        cmbSessions.ValueMember = "SessionID"

    End Sub

    Private Sub butSave_Click(sender As Object, e As EventArgs) Handles butSave.Click
        Dim TransactionSQL As String = ""
        Dim ChangeDateTime As Date

        ' Need to check that a child and session are selected before saving
        If ChildID = 0 Then
            MsgBox(cmbChildren.SelectedValue.ToString)
            Exit Sub
        End If
        If SessionID = 0 Then
            MsgBox(cmbSessions.SelectedValue.ToString)
            Exit Sub
        End If
        If dtpDateOfExcursion.Text = "" OrElse CType(dtpDateOfExcursion.Text, Date) = #12:00:00 AM# Then
            MsgBox(dtpDateOfExcursion.Text)
        End If
        If dtpTimeOfExcursion.Text = "" OrElse CType(dtpTimeOfExcursion.Text, Date) = #12:00:00 AM# Then
            MsgBox(dtpTimeOfExcursion.Text)
        End If

        ' The text is rebuilt into a Date under the current culture, so it relies on that culture
        ' reading dd/MM. Example: 19/11/2017 and 09:30 give "19/11/2017 09:30 AM".
        ChangeDateTime = Format(dtpDateOfExcursion.Value, "dd/MM/yyyy") & " " & Format(dtpTimeOfExcursion.Value, "HH:mm tt")

        If FormMode = "Update" Then
            ' In each MakeSql call the fourth argument is True for the Update form and False for
            ' the Insert form. The fifth argument is True only on the first call.
            TransactionSQL = "Update Transactions Set {0}  Where ID = " & TransactionID
            MakeSql(TransactionSQL, "ChgDate", "'" & Today.ToString & "'", True, True)
            MakeSql(TransactionSQL, "ChgUser", clsCentreDetails.KMLoginUserID, True, False)
            MakeSql(TransactionSQL, "ExcursionID", ExcursionID, True, False)
            MakeSql(TransactionSQL, "ExcursionCost", ExcursionCost, True, False)
            ' The escaped slashes stay literal "/" whatever the culture's date separator, e.g.
            ' "2017/11/19 09:30 AM".
            MakeSql(TransactionSQL, "ExcursionAppliedDate", "'" & ChangeDateTime.ToString("yyyy\/MM\/dd HH:mm tt") & "'", True, False)
            MakeSql(TransactionSQL, "EntryID", SessionID, True, False)

        Else  ' Add row to table
            ' Week and day number come from the excursion's own date, not from the applied date.
            TransactionYearWeek = clsYearWeekDates.getYearWeekNumber(ExcursionDate, 0)
            DayOfWeek = GetDayNumber(ExcursionDate)
            TransactionSQL = "Insert into Transactions ({0}) values({1})"
            MakeSql(TransactionSQL, "ChgDate", "'" & Today.ToString & "'", False, True)
            MakeSql(TransactionSQL, "ChgUser", clsCentreDetails.KMLoginUserID, False, False)
            MakeSql(TransactionSQL, "ChildID", ChildID, False, False)
            MakeSql(TransactionSQL, "FamilyID", FamilyID, False, False)
            MakeSql(TransactionSQL, "YearWeek", "'" & TransactionYearWeek & "'", False, False)
            MakeSql(TransactionSQL, "TransDate", "'" & ExcursionDate.ToString("yyyy\/MM\/dd HH:mm tt") & "'", False, False)
            MakeSql(TransactionSQL, "EntryID", SessionID, False, False)
            MakeSql(TransactionSQL, "EntryType", 2, False, False)
            ' Amount, Arrival, Departure, Hours, TOC and SessionName hold whatever the session
            ' handler last loaded. They keep their defaults if no session was picked.
            MakeSql(TransactionSQL, "Amount", SessionCost, False, False)
            MakeSql(TransactionSQL, "Arrival", "'" & SessionStart.ToString("yyyy\/MM\/dd HH:mm tt") & "'", False, False)
            MakeSql(TransactionSQL, "Departure", "'" & SessionFinish.ToString("yyyy\/MM\/dd HH:mm tt") & "'", False, False)
            MakeSql(TransactionSQL, "Hours", SessionHours, False, False)
            MakeSql(TransactionSQL, "TOC", SessionTOC, False, False)
            MakeSql(TransactionSQL, "CCBApprovalID", "'" & CCBApprovalID & "'", False, False)
            MakeSql(TransactionSQL, "EnrolmentID", "'" & EnrolmentID & "'", False, False)
            MakeSql(TransactionSQL, "SessionType", "'Hrs'", False, False)
            ' Single quotes are doubled so names containing an apostrophe stay inside the SQL
            ' string literal.
            MakeSql(TransactionSQL, "SessionName", "'" & Replace(SessionName, "'", "''") & "'", False, False)
            MakeSql(TransactionSQL, "DayOfWeekNo", DayOfWeek, False, False)
            MakeSql(TransactionSQL, "Description", "'" & Replace(TransactionDescription, "'", "''") & "'", False, False)
            MakeSql(TransactionSQL, "ExcursionID", ExcursionID, False, False)
            MakeSql(TransactionSQL, "ExcursionAppliedDate", "'" & ChangeDateTime.ToString("yyyy\/MM\/dd HH:mm tt") & "'", False, False)
        End If

        ' Any FormMode other than "Update" reaches this point through the Insert branch.
        CleanSql(TransactionSQL)
        gblDBConnector.ExecuteNonQuery(TransactionSQL)
        Me.Close()
    End Sub

    ''' <summary>
    ''' These changes are designed to correct problems. This is when we are adding a new excursion for an already used child
    '''   There are now problems setting the ChildID that is the same as one previously used
    ''' These changes are designed to correct the problem
    ''' </summary>
    Private Sub cmbChildren_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Not (FormLoading) Then
            If cmbChildren.SelectedIndex > 0 Then  ' If Not selecting the 'NULL' entry
                ChildID = cmbChildren.SelectedValue
            Else
                ChildID = 0
            End If
        End If
        MsgBox(ChildID, , "Index Change")
    End Sub

    Private Sub cmbSessions_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSessions.SelectedIndexChanged
        Dim dtSessionInfo As DataTable

        If FormLoading Then
            FormLoading = False
            Exit Sub
        End If

        ' Index 0 counts as no session only in Add mode.
        If cmbSessions.SelectedIndex > 0 OrElse (FormMode = "Update" AndAlso cmbSessions.SelectedIndex = 0) Then  ' If Not selecting the 'NULL' entry
            SessionID = cmbSessions.SelectedValue
            TransactionDescription = cmbSessions.Text

            dtSessionInfo = gblDBConnector.GetDataTable("Select * From Sessions Where ID = " & SessionID)
            If dtSessionInfo.Rows.Count > 0 Then
                SessionCost = dtSessionInfo.Rows(0).Item("Cost")
                SessionStart = dtSessionInfo.Rows(0).Item("Start")
                SessionFinish = dtSessionInfo.Rows(0).Item("Finish")
                SessionHours = dtSessionInfo.Rows(0).Item("Hours")
                ' TOC is the TypeOfCare of the session's classification.
                SessionTOC = gblDBConnector.GetSQLValue("Select TypeOfCare From Classifications Where ID = " & dtSessionInfo.Rows(0).Item("ClassID"))
                SessionName = dtSessionInfo.Rows(0).Item("Name")
            End If
        Else
            SessionID = 0
        End If
    End Sub

    Private Sub butDelete_Click(sender As Object, e As EventArgs) Handles butDelete.Click
        ' This removes the row identified by the TransactionID passed to the constructor.
        gblDBConnector.ExecuteNonQuery("Delete From Transactions Where ID = " & TransactionID)
        Me.Close()
    End Sub

    Private Sub cmbChildren_MouseUp(sender As Object, e As MouseEventArgs)
        If cmbChildren.SelectedIndex > 0 Then  ' If Not selecting the 'NULL' entry
            ChildID = cmbChildren.SelectedValue
            FamilyID = gblDBConnector.GetSQLValue("Select FamilyID From Children Where ID = " & ChildID)
        Else
            ChildID = 0
            FamilyID = 0
        End If
    End Sub

    Private Sub cmbChildren_SelectionChangeCommitted(sender As Object, e As EventArgs)
        MsgBox(cmbChildren.SelectedValue, , "Index Committed")
    End Sub

    ''' <summary>
    ''' This is the handler wired to cmbChildren. It also fetches FamilyID, which the Insert stores
    ''' alongside ChildID.
    ''' </summary>
    Private Sub cmbChildren_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cmbChildren.SelectedIndexChanged
        If Not (FormLoading) Then
            If cmbChildren.SelectedIndex > 0 Then  ' If Not selecting the 'NULL' entry
                ChildID = cmbChildren.SelectedValue
                FamilyID = gblDBConnector.GetSQLValue("Select FamilyID From Children Where ID = " & ChildID)
            Else
                ChildID = 0
                FamilyID = 0
            End If
        End If
    End Sub
End Class
