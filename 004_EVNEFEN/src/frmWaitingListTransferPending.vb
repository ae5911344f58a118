''' <summary>
''' Moves one pending waiting-list child, and optionally its pending family, into the main Families
''' and Children tables. On load, the form reads the child and family names for PendingChildID and
''' fills a family drop-down. The user answers two radio questions in order: which family to use,
''' then whether to remove or transfer the child's waiting-list days; Finish is enabled only after
''' the second. cmdFinish_Click then saves or looks up the family, inserts the child, rewrites or
''' deletes the WaitingListDays rows, and deletes the pending child row and possibly its pending
''' family. PendingChildID must be set before the form is shown, because every query here keys on
''' it.
''' </summary>
Public Class frmWaitingListTransferPending

#Region " Variable Delarations "
    ''' <summary>
    ''' Key of the WaitingListPendingChildren row being transferred; it is set only through
    ''' PendingChildID.
    ''' </summary>
    Private mlngPendingChildID As Long
    ''' <summary>
    ''' Filled by GetNames during load from the child's PendingFamilyID column; the family save and
    ''' the pending-family cleanup both read it.
    ''' </summary>
    Private mlngPendingFamilyID As Long
    Private ds As New DataSet
    ''' <summary>
    ''' True only while Load runs, so that binding the family combo does not count as the user
    ''' choosing an existing family.
    ''' </summary>
    Private mblnLoading As Boolean
#End Region

#Region " Property Routines "
    Public Property PendingChildID() As Long
        Get
            Return mlngPendingChildID
        End Get
        Set(ByVal Value As Long)
            mlngPendingChildID = Value
        End Set
    End Property
#End Region

#Region " Control Handlers "
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmWaitingListTransferPending_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ChildName As String = Nothing
        Dim FamilyName As String = Nothing
        Try
            mblnLoading = True

            ' Both question groups start unanswered and the second panel stays hidden, so the user
            ' must pick a family option before the waiting-list question appears.
            optFamilyUseExisting.Checked = False
            optFamilyUsePending.Checked = False
            optWaitingListRemove.Checked = False
            optWaitingListTransfer.Checked = False
            cmdFinish.Enabled = False
            pnlWaitListQuestion.Visible = False

            ' mlngPendingFamilyID is passed ByRef, so this call is what sets the pending family
            ' key for the rest of the form.
            Call GetNames(ChildName, FamilyName, mlngPendingFamilyID)

            lblChildName.Text = "Transfering " & ChildName & " into the DordaNia database."
            lblFamilyName.Text = "(" & FamilyName & ")"

            Call LoadFamilyDropDown()

        Catch ex As Exception
            ' Any load failure closes the form instead of leaving it half-filled; the Finally
            ' block still clears the loading flag.
            MsgBox("Unexpected error while loading transfer form." & vbCr & Err.Description, MsgBoxStyle.Critical, "Error")
            Me.Close()
        Finally
            mblnLoading = False
        End Try
    End Sub

#End Region

#Region " Main Routines "
    ''' <summary>
    ''' Fills all three ByRef arguments from a join of the pending child to its pending family. If
    ''' no row matches, the names stay Nothing and FamilyID keeps its incoming value. If more than
    ''' one row came back, the values from the last row win.
    ''' </summary>
    Private Sub GetNames(ByRef ChildName As String, ByRef FamilyName As String, ByRef FamilyID As Long)
        Dim SQL As String
        Dim ChildNames As DataTable
        Try
            SQL = "SELECT " _
                & "wlpc.ID AS PendingChildID, " _
                & "concat_ws(' ', wlpc.ChildFirstName, wlpc.ChildLastName) AS ChildName, " _
                & "concat_ws(' ', wlpf.ParentFirstName, wlpf.ParentLastName) AS FamilyName, " _
                & "wlpc.PendingFamilyID " _
                & "FROM " _
                & "WaitingListPendingChildren wlpc, " _
                & "WaitingListPendingFamilies wlpf " _
                & "WHERE " _
                & "wlpc.PendingFamilyID = wlpf.ID " _
                & "AND wlpc.ID = " & mlngPendingChildID & " " _
                & "ORDER BY " _
                & "wlpc.ChildFirstName, " _
                & "wlpc.ChildLastName"

            ChildNames = gblDBConnector.GetDataTable(SQL)
            ' The table name is only a label, since this table is never added to the form's
            ' DataSet.
            ChildNames.TableName = "PendingChildren"
            For Each row As DataRow In ChildNames.Rows
                ChildName = row("ChildName")                        'Get the child name
                FamilyName = row("FamilyName")                      'Get the family name
                FamilyID = row("PendingFamilyID")                   'Get the pending family id
            Next
            ChildNames = Nothing

        Catch ex As Exception
            MsgBox("Unexpected error while gathering child details." & vbCr & Err.Description, MsgBoxStyle.Critical, "Error")
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Any earlier Families table is dropped first, because adding a second table with the same
    ''' name to ds would throw.
    ''' </summary>
    Private Sub LoadFamilyDropDown()
        If ds.Tables.Contains("Families") = True Then ds.Tables.Remove("Families")

        Dim rs As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ', GuardiansSurname, GuardiansFirstName)  as GuardianName,ID from Families order by GuardiansSurname,GuardiansFirstName")
        rs.TableName = "Families"
        ds.Tables.Add(rs)
        'add in a row to alow for no selection
        Dim NewRow As DataRow = rs.NewRow
        NewRow.Item("ID") = System.DBNull.Value
        NewRow.Item("GuardianName") = ""
        rs.Rows.InsertAt(NewRow, 0)
        ' Marks the blank row as unchanged, so it looks like any loaded row rather than a pending
        ' insert.
        NewRow.AcceptChanges()
        cmbFamily.DataSource = rs
        cmbFamily.DisplayMember = "GuardianName"
        cmbFamily.ValueMember = "ID"
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Choosing either family option reveals the waiting-list question, enforcing the two-step
    ''' order.
    ''' </summary>
    Private Sub FirstQuestionSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles optFamilyUsePending.CheckedChanged, optFamilyUseExisting.CheckedChanged
        pnlWaitListQuestion.Visible = True
    End Sub

    ''' <summary>
    ''' Answering the second question is the only thing that enables Finish.
    ''' </summary>
    Private Sub SecondQuestionSelected(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaitingListRemove.CheckedChanged, optWaitingListTransfer.CheckedChanged
        cmdFinish.Enabled = True
    End Sub

    Private Sub cmbFamily_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFamily.SelectedIndexChanged
        ' Picking a name from the combo after load automatically selects "use existing family".
        ' During load, binding the combo can raise this event, which the flag ignores.
        If mblnLoading = False Then
            optFamilyUseExisting.Checked = True
        End If
    End Sub

    Private Sub cmdFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFinish.Click
        Try
            Dim FamilyID As Long = 0
            Dim FamilyAlreadyThere As Boolean = False
            Dim NewChildID As Long
            Dim SQL As String

            ' And binds tighter than Or, so the prompt appears when either question group has no
            ' choice. For example, a family option with no waiting-list option still prompts.
            If optFamilyUsePending.Checked = False And optFamilyUseExisting.Checked = False Or optWaitingListRemove.Checked = False And optWaitingListTransfer.Checked = False Then
                MsgBox("Please make your selections from the available options.", MsgBoxStyle.Information, "Continue")
            Else

                If optFamilyUsePending.Checked = True Then
                    ' Returns the new family ID, or an existing one the user agreed to reuse; 0
                    ' means cancel or failure. FamilyAlreadyThere tells the caller whether a row
                    ' was created here.
                    FamilyID = SavePendingFamilyRecordToDB(FamilyAlreadyThere)
                ElseIf cmbFamily.SelectedIndex = 0 Then
                    MsgBox("Please select a family from the drop down list.", MsgBoxStyle.Information, "Family")
                Else
                    ' SelectedValue is the bound Families ID; index 0 (DBNull) was excluded just
                    ' above.
                    FamilyID = cmbFamily.SelectedValue
                End If


                ' A FamilyID of 0 stops everything, whether from a cancelled family prompt, a
                ' failed save or an unchosen combo, and leaves the form open.
                If FamilyID > 0 Then
                    NewChildID = SavePendingChildRecordToDB(FamilyID)

                    ' Undoes the family insert only when this run created the family. A reused
                    ' existing family, or one chosen from the combo, is never deleted here.
                    If NewChildID = 0 And optFamilyUsePending.Checked = True And FamilyAlreadyThere = False Then
                        'Remove the family record if the child record fails
                        SQL = "DELETE FROM Families WHERE ID = " & FamilyID
                        gblDBConnector.ExecuteNonQuery(SQL)
                    ElseIf NewChildID > 0 And optFamilyUsePending.Checked = True Then
                        ' Runs before the pending child row is deleted, which is why that routine
                        ' has to exclude this child when counting siblings.
                        Call RemovePendingFamilyRecordIfNeeded(mlngPendingFamilyID, mlngPendingChildID)
                    End If

                    If NewChildID > 0 Then

                        'remove any waitlist records for the pending child
                        If optWaitingListRemove.Checked = True Then
                            SQL = "DELETE FROM WaitingListDays WHERE ChildID = " & mlngPendingChildID & " AND ExistingChild = False"
                        Else
                            'move the pending waiting list to the existing waiting list
                            SQL = "UPDATE WaitingListDays SET " _
                                & "ChildID = " & NewChildID & ", " _
                                & "ExistingChild = True " _
                                & "WHERE ChildID = " & mlngPendingChildID & " AND ExistingChild = False"
                        End If
                        gblDBConnector.ExecuteNonQuery(SQL)


                        'remove the pending child record
                        SQL = "DELETE FROM WaitingListPendingChildren WHERE ID = " & mlngPendingChildID
                        ' Deleted last, after the waiting-list rows are handled, so a failure in
                        ' an earlier step leaves the pending record available to retry.
                        gblDBConnector.ExecuteNonQuery(SQL)

                        ' The form closes only after a successful child insert; every failure path
                        ' keeps it open.
                        Me.Close()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox("Error while transfering details." & vbCr & Err.Description, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Returns 0 if the pending family is missing, the user cancels the duplicate prompt, or any
    ''' error occurs; the Finally block guarantees the return value is set on every path.
    ''' </summary>
    Private Function SavePendingFamilyRecordToDB(ByRef FamilyAlreadyThere As Boolean) As Long
        Dim FamilyId As Long
        Try
            Dim SQL As String = "SELECT * FROM WaitingListPendingFamilies WHERE ID = " & mlngPendingFamilyID
            Dim ChildRecords As DataTable = gblDBConnector.GetDataTable(SQL)
            ChildRecords.TableName = "PendingFamily"

            If ChildRecords.Rows.Count <> 0 Then

                ' FamilyId is filled ByRef: with the existing ID on Yes, or with 0 on Cancel. A No
                ' answer returns False, so a new family row is inserted below.
                If FamilyIsAlreadyInThere(FamilyId, ChildRecords.Rows(0)("ParentFirstName"), ChildRecords.Rows(0)("ParentLastName")) = True Then
                    FamilyAlreadyThere = True
                Else
                    Dim ParentSuburb As String
                    ' Prefixing "" turns DBNull into an empty string, so a missing suburb becomes
                    ' the SQL literal NULL. Otherwise the ID is written unquoted, as a number.
                    If Len("" & ChildRecords.Rows(0)("ParentSuburbID")) = 0 Then
                        ParentSuburb = "NULL"
                    Else
                        ParentSuburb = ChildRecords.Rows(0)("ParentSuburbID")
                    End If

                    SQL = "INSERT INTO Families (" _
                        & "GuardiansFirstName, " _
                        & "GuardiansSurname, " _
                        & "GuardiansDOB, " _
                        & "CRN, " _
                        & "GuardiansStreet, " _
                        & "GuardiansSuburbID, " _
                        & "GuardiansHomePhone, " _
                        & "GuardiansMobilePhone, " _
                        & "Email, " _
                        & "Visible" _
                        & ") VALUES (" _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentFirstName")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentLastName")) & ", " _
                        & FormatDateForDBEntry("" & ChildRecords.Rows(0)("ParentDOB")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentCRN")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentStreet")) & ", " _
                        & ParentSuburb & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentHomePhone")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentMobilePhone")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ParentEmail")) & ", " _
                        & "True)"

                    gblDBConnector.ExecuteNonQuery(SQL)

                    'Get the id of the 'CURRENT' family record
                    SQL = "SELECT MAX(ID) AS MaxID FROM Families"
                    Dim IDResults As DataTable = gblDBConnector.GetDataTable(SQL)
                    IDResults.TableName = "NewRecord"
                    If IDResults.Rows.Count <> 0 Then
                        FamilyId = IDResults.Rows(0)("MaxID")
                    End If
                    IDResults = Nothing
                End If
            Else
                MsgBox("Error while looking up pending family details" & Err.Description, MsgBoxStyle.Critical, "Error")
                FamilyId = 0
            End If
            ChildRecords = Nothing

        Catch ex As Exception
            MsgBox("Error while saving family details, cannot continue. " & Err.Description, MsgBoxStyle.Critical, "Error")
            FamilyId = 0
        Finally
            SavePendingFamilyRecordToDB = FamilyId
        End Try
    End Function

    ''' <summary>
    ''' Inserts the pending child under FamilyID and returns the new Children ID. It returns 0 when
    ''' the pending row is missing, a child with the same name exists, or any error occurs.
    ''' </summary>
    Private Function SavePendingChildRecordToDB(ByVal FamilyID As Long) As Long
        Dim NewChildID As Long
        Try
            Dim SQL As String = "SELECT * FROM WaitingListPendingChildren WHERE ID = " & mlngPendingChildID
            Dim ChildRecords As DataTable = gblDBConnector.GetDataTable(SQL)
            ChildRecords.TableName = "PendingFamily"
            If ChildRecords.Rows.Count <> 0 Then

                ' A True result from the name check aborts the insert, which in turn causes
                ' cmdFinish_Click to roll back a freshly created family.
                If frmChildren.NameAlreadyExists(0, ChildRecords.Rows(0)("ChildFirstName"), ChildRecords.Rows(0)("ChildLastName")) = False Then
                    Dim Priority As String
                    ' Uses the same DBNull-to-NULL handling as the suburb: an empty PriorityID is
                    ' written as NULL, otherwise as a bare number.
                    If Len("" & ChildRecords.Rows(0)("PriorityID")) = 0 Then
                        Priority = "NULL"
                    Else
                        Priority = ChildRecords.Rows(0)("PriorityID")
                    End If
                    ' ReligionID is always written as 0 and Visible as True for transferred
                    ' children.
                    SQL = "INSERT INTO Children (FamilyID, FirstName, Surname, DOB, CRN, WaitListDateRequired, Gender, Priority, WaitListDateApplied, ReligionID, Visible) VALUES (" _
                        & FamilyID & ", " _
                        & NULLValue(ChildRecords.Rows(0)("ChildFirstName")) & ", " _
                        & NULLValue(ChildRecords.Rows(0)("ChildLastName")) & ", " _
                        & FormatDateForDBEntry("" & ChildRecords.Rows(0)("ChildDOB")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ChildCRN")) & ", " _
                        & FormatDateForDBEntry("" & ChildRecords.Rows(0)("DateRequired")) & ", " _
                        & NULLValue("" & ChildRecords.Rows(0)("ChildGender")) & ", " _
                        & Priority & ", " _
                        & FormatDateForDBEntry("" & ChildRecords.Rows(0)("DateApplied")) & ", " _
                        & "0, True)"
                    gblDBConnector.ExecuteNonQuery(SQL)

                    'Get the id of the 'CURRENT' child record
                    SQL = "SELECT MAX(ID) AS MaxID FROM Children"
                    Dim IDResults As DataTable = gblDBConnector.GetDataTable(SQL)
                    IDResults.TableName = "NewRecord"
                    If IDResults.Rows.Count <> 0 Then
                        NewChildID = IDResults.Rows(0)("MaxID")
                    End If
                    IDResults = Nothing

                Else
                    MsgBox("A child already exists in the system with the name " & ChildRecords.Rows(0)("ChildFirstName") & " " & ChildRecords.Rows(0)("ChildLastName"), MsgBoxStyle.Critical, "Cannot Save")
                    NewChildID = 0
                End If
            Else
                MsgBox("Error while looking up pending child details.", MsgBoxStyle.Critical, "Error")
                NewChildID = 0
            End If
            ChildRecords = Nothing

        Catch ex As Exception
            MsgBox("Error while saving family details, cannot continue. " & Err.Description, MsgBoxStyle.Critical, "Error")
            NewChildID = 0
        Finally
            SavePendingChildRecordToDB = NewChildID
        End Try
    End Function

    ''' <summary>
    ''' Asks the user about reuse only when a visible family has the same guardian first name and
    ''' surname. Yes returns True with the first match's ID, No returns False with 0, and Cancel
    ''' returns True with 0, which makes the caller return 0 and stop. On error it returns False and
    ''' FamilyID is left unchanged.
    ''' </summary>
    Private Function FamilyIsAlreadyInThere(ByRef FamilyID As Long, ByVal ParentFirstName As String, ByVal ParentLastName As String) As Boolean
        Try
            Dim SQL As String = "SELECT ID FROM Families WHERE GuardiansFirstName = " & NULLValue(ParentFirstName) & " AND GuardiansSurname = " & NULLValue(ParentLastName) & " AND Visible = True"
            Dim Families As DataTable = gblDBConnector.GetDataTable(SQL)
            Families.TableName = "NameCheck"

            If Families.Rows.Count > 0 Then
                Dim X As MsgBoxResult = MsgBox("There is already a family in the system under the name of " & ParentFirstName & " " & ParentLastName & vbCr _
                                    & vbCr _
                                    & "Would you like to attach this child to the existing family record?", _
                                    MsgBoxStyle.YesNoCancel, "Family Record")
                If X = MsgBoxResult.Yes Then
                    FamilyID = Families.Rows(0)("ID")
                    FamilyIsAlreadyInThere = True

                ElseIf X = MsgBoxResult.No Then
                    FamilyID = 0
                    FamilyIsAlreadyInThere = False
                Else
                    FamilyID = 0
                    FamilyIsAlreadyInThere = True
                End If

            Else
                FamilyIsAlreadyInThere = False
            End If
            Families = Nothing

        Catch ex As Exception
            FamilyIsAlreadyInThere = False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the pending family only when no other pending child still points to it. Any error is
    ''' swallowed, leaving the pending family in place without a message.
    ''' </summary>
    Private Sub RemovePendingFamilyRecordIfNeeded(ByVal PendingFamilyID As Long, ByVal PendingChildID As Long)
        Try
            Dim SQL As String = "SELECT * FROM WaitingListPendingChildren WHERE PendingFamilyID = " & PendingFamilyID & " AND ID <> " & PendingChildID
            Dim Children As DataTable = gblDBConnector.GetDataTable(SQL)
            Children.TableName = "PendingChildren"

            If Children.Rows.Count = 0 Then
                SQL = "DELETE FROM WaitingListPendingFamilies WHERE ID = " & PendingFamilyID
                gblDBConnector.ExecuteNonQuery(SQL)
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Turns text into a quoted SQL literal, doubling embedded quotes. For example, O'Brien becomes
    ''' 'O''Brien', and an empty string becomes the bare keyword NULL.
    ''' </summary>
    Private Function NULLValue(ByVal Value As String) As String
        If Len(Value) = 0 Then
            Return "NULL"
        Else
            Dim Inst As String = Replace(Value, "'", "''")
            Return "'" & Inst & "'"
        End If
    End Function
#End Region

End Class
