' Edits the children on a waiting list of pending children, each of whom can be linked to a
' pending family. LoadData puts the children, families and priorities into one DataSet, and a
' BindingSource binds the children to the grid. Choosing a grid row makes SelectRow copy it into
' the edit controls and keep it in dr. SaveRecord writes the controls back into dr, and SaveToDB
' pushes every pending change through a data adapter. A blank placeholder row at index 0 of the
' children stands for a new child, and CancelRow tells callers of SaveRecord that the user
' cancelled or the save failed.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient

Public Class frmWaitingListChildren
    ''' <summary>
    ''' Holds the PendingChildren, Families and Priorities tables; SaveToDB and btnDelete hand this
    ''' whole set to the adapter's Update.
    ''' </summary>
    Private ds As New DataSet
    Private dt As DataTable
    ''' <summary>
    ''' Row currently shown in the edit controls; SelectRow sets it, SaveRecord writes into it and
    ''' btnDelete deletes it.
    ''' </summary>
    Private dr As DataRow
    Private bs1 As BindingSource

    ''' <summary>
    ''' Callers set this to -1 before calling SaveRecord, which sets it to the row index it was
    ''' given when the user cancels or the save throws.
    ''' </summary>
    Private CancelRow As Integer = -1
    ''' <summary>
    ''' The dirty flag is kept by CmpFormChanged1, not by a field of this form.
    ''' </summary>
    Private Property formChanged As Boolean
        Get
            Return CmpFormChanged1.Changed
        End Get
        Set(value As Boolean)
            CmpFormChanged1.Changed = value
        End Set
    End Property
    ''' <summary>
    ''' SelectRow raises this while it fills the controls and clears formChanged before lowering it
    ''' again.
    ''' </summary>
    Private Property Loading As Boolean
        Get
            Return CmpFormChanged1.Loading
        End Get
        Set(value As Boolean)
            CmpFormChanged1.Loading = value
        End Set
    End Property
    '==========================
    ' Form Load
    '==========================
    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)
        LoadData()
        SetFieldSizes()
        cmbFamily.Focus()
    End Sub

    '==========================
    ' LoadData
    '==========================
    Private Sub LoadData()

        ' Clears earlier tables because DataSet.Tables.Add throws when a table with the same name
        ' is already present.
        ds.Tables.Clear()
        ' ChildName is built as "Last First" with concat_ws, which skips null parts; SaveRecord
        ' builds the same format for new rows.
        dt = gblDBConnector.GetDataTable("SELECT concat_ws(' ',ChildLastName, ChildFirstName) as ChildName, WaitingListPendingChildren.* from WaitingListPendingChildren order by ChildLastName, ChildFirstName")
        dt.TableName = "PendingChildren"
        ds.Tables.Add(dt)

        LoadFamilyDropDown()

        ' Only visible classifications of the waiting-list priority type are loaded, ordered by
        ' Code.
        Dim dtPriorities As DataTable = gblDBConnector.GetDataTable("SELECT ClassificationsGuid, Name as PriorityName FROM Classifications WHERE TypeID = " & TypeOfClassification.WaitingListPriorityType & " and Visible = True ORDER BY Code")
        dtPriorities.TableName = "Priorities"
        ds.Tables.Add(dtPriorities)
        ' A blank entry with a null key goes first so that no priority can be chosen;
        ' AcceptChanges marks it Unchanged rather than Added.
        Dim drPriorities As DataRow = dtPriorities.NewRow
        drPriorities("ClassificationsGuid") = DBNull.Value
        drPriorities("PriorityName") = ""
        dtPriorities.Rows.InsertAt(drPriorities, 0)
        drPriorities.AcceptChanges()

        ' Marks every loaded row Unchanged, so a later adapter update only sends edits made
        ' afterwards.
        ds.AcceptChanges()

        ' Placeholder "new child" row at index 0, with a null Guid and a blank name. Because it is
        ' accepted, the adapter will not insert it until SaveRecord calls SetAdded on it.
        Dim dr0 As DataRow = dt.NewRow
        dr0("ID") = DBNull.Value
        dr0("ChildName") = ""
        dt.Rows.InsertAt(dr0, 0)
        dr0.AcceptChanges()
        ' The grid shows only its designer columns, not one per table column.
        dgChildren.AutoGenerateColumns = False
        ' Binding through a BindingSource lets btnAddNew move to the placeholder with MoveFirst.
        bs1 = New BindingSource(ds, "PendingChildren")
        dgChildren.DataSource = bs1
    End Sub

    '==========================
    ' LoadFamilyDropDown
    '==========================

    Private Sub LoadFamilyDropDown()
        ' Removing the old table lets lnkAddFamily call this again after families have been
        ' edited.
        If ds.Tables.Contains("Families") Then
            ds.Tables.Remove("Families")
        End If

        Dim dtFamily As DataTable = gblDBConnector.GetDataTable("select concat_ws(' ',ParentLastName, ParentFirstName) as ParentName, WaitingListPendingFamiliesGuid from WaitingListPendingFamilies ORDER BY ParentLastName,ParentFirstName")
        dtFamily.TableName = "Families"
        ds.Tables.Add(dtFamily)
        ' Blank family at index 0; SaveRecord treats SelectedIndex 0 as "no family" and stores
        ' null.
        Dim dr0 As DataRow = dtFamily.NewRow
        dr0("WaitingListPendingFamiliesGuid") = DBNull.Value
        dr0("ParentName") = ""
        dtFamily.Rows.InsertAt(dr0, 0)
        dr0.AcceptChanges()

        cmbFamily.DataSource = dtFamily
        cmbFamily.DisplayMember = "ParentName"
        cmbFamily.ValueMember = "WaitingListPendingFamiliesGuid"
    End Sub

    '==========================
    ' SetFieldSizes
    '==========================
    Private Sub SetFieldSizes()
        ' A DOB length of 10 fits the dd/MM/yyyy text that SelectRow writes.
        txtChildFirstname.MaxLength = 20
        txtChildSurname.MaxLength = 20
        txtCRN.MaxLength = 20
        txtDOB.MaxLength = 10
    End Sub

    '==========================
    ' SaveRecord
    '==========================
    Private Sub SaveRecord(ByVal askQuestion As Boolean, rowIndex As Integer)
        If formChanged Then
            Dim res As DialogResult
            If askQuestion Then
                res = MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNoCancel)
            Else
                res = DialogResult.Yes
            End If
            If res = DialogResult.Yes Then
                Try
                    ' Only the untouched placeholder has an empty Guid while still Unchanged;
                    ' SetAdded makes the adapter insert it. Rows that are already Added or
                    ' Modified keep their state.
                    If String.IsNullOrEmpty(String.Format("{0}", dr("WaitingListPendingChildrenGuid"))) AndAlso dr.RowState = DataRowState.Unchanged Then
                        dr.SetAdded()
                    Else
                        Dim ss As String = String.Format("{0}", dr("WaitingListPendingChildrenGuid"))
                    End If

                    If cmbFamily.SelectedIndex > 0 Then
                        dr("PendingFamilyGuid") = cmbFamily.SelectedValue
                    Else
                        dr("PendingFamilyGuid") = System.DBNull.Value
                    End If

                    dr("ChildFirstName") = txtChildFirstname.Text
                    dr("ChildLastName") = txtChildSurname.Text
                    dr("ChildCRN") = txtCRN.Text

                    ' A blank DOB is stored as null. Non-date text throws after the family, names
                    ' and CRN have already been written into dr; the catch shows the message and
                    ' sets CancelRow.
                    If Len(Trim(txtDOB.Text)) > 0 Then
                        If Not IsDate(Trim(txtDOB.Text)) Then
                            Throw New Exception("Date of birth looks a bit odd, dont forget to correct it.")
                        End If
                        dr("ChildDOB") = CDate(txtDOB.Text)
                    Else
                        dr("ChildDOB") = System.DBNull.Value
                    End If

                    ' Gender codes are M, B, F and N; SelectRow maps them back to the radio
                    ' buttons.
                    If rdoMale.Checked = True Then
                        dr("ChildGender") = "M"
                    ElseIf rdoNonBinary.Checked = True Then
                        dr("ChildGender") = "B"
                    ElseIf rdoFemale.Checked = True Then
                        dr("ChildGender") = "F"
                    Else
                        dr("ChildGender") = "N"
                    End If

                    dr("WaitingListComments") = txtWaitingListComments.Text

                    ' On the first save of the placeholder, the row gets a display name, a new
                    ' Guid string and a fresh accepted placeholder inserted at index 0. The saved
                    ' row therefore moves to index 1, and another child can be added.
                    If String.IsNullOrEmpty(String.Format("{0}", dr("WaitingListPendingChildrenGuid"))) Then
                        dr("ChildName") = txtChildSurname.Text & " " & txtChildFirstname.Text
                        dr("WaitingListPendingChildrenGuid") = Guid.NewGuid.ToString()
                        Dim drNew As DataRow = dt.NewRow
                        drNew("WaitingListPendingChildrenGuid") = DBNull.Value
                        drNew("ChildName") = ""
                        dt.Rows.InsertAt(drNew, 0)
                        drNew.AcceptChanges()

                    End If
                    SaveToDB()

                    formChanged = False
                Catch ex As Exception
                    MsgBox(ex.Message)
                    CancelRow = rowIndex
                End Try
            ElseIf res = DialogResult.No Then
                ' Leave the record
            Else
                ' Cancel the save
                CancelRow = rowIndex
            End If
        End If
    End Sub

    '==========================
    ' SaveToDB
    '==========================
    Private Sub SaveToDB()
        Dim da As MySqlDataAdapter = gblDBConnector.GetDataAdapter
        Dim cnx1 As IDbConnection = gblDBConnector.GetDBConnection
        ' The adapter is built over WaitingListPendingChildren with the PendingChildren table
        ' name. Update sends the inserted, changed and deleted rows and then accepts them.
        da = gblDBConnector.BuildDataAdapter(cnx1, "select * from WaitingListPendingChildren", "PendingChildren")
        da.Update(ds)
        formChanged = False
    End Sub

    '==========================
    ' SelectRow
    '==========================
    Private Sub SelectRow(ByVal dr As DataRow)
        If Not dr Is Nothing Then
            Loading = True
            cmbFamily.SelectedValue = dr("PendingFamilyGuid")
            cmbFamily.Enabled = True
            txtChildFirstname.Text = dr("ChildFirstName").ToString
            txtChildSurname.Text = dr("ChildLastName").ToString
            txtCRN.Text = dr("ChildCRN").ToString
            ' A null DOB, or one not after 1/1/1900, shows as empty. The escaped slashes keep "/"
            ' whatever the culture's date separator is, e.g. 05/03/2019.
            If Not dr.IsNull("ChildDOB") AndAlso CDate(dr("ChildDOB")) > #1/1/1900# Then
                txtDOB.Text = CDate(dr("ChildDOB")).ToString("dd\/MM\/yyyy")
            Else
                Me.txtDOB.Clear()
            End If

            ' "M", "F" and "B" select their buttons; any other value, including an empty one,
            ' selects not stated.
            Dim sex As String = dbNullCheck(dr("ChildGender"))
            Select Case sex
                Case "M"
                    rdoMale.Checked = True
                Case "F"
                    rdoFemale.Checked = True
                Case "B"
                    rdoNonBinary.Checked = True
                Case Else
                    rdoNotStated.Checked = True
            End Select
            txtWaitingListComments.Text = dr("WaitingListComments").ToString
            formChanged = False
            Loading = False
        Else
            rdoFemale.Checked = True
        End If
        Me.dr = dr
    End Sub

    Private Sub dgChildren_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgChildren.RowValidating

        ' Only prompts when there are edits and the grid holds focus. A cancelled or failed save
        ' cancels validation, so the selection stays on the edited row.
        If formChanged AndAlso dgChildren.ContainsFocus Then
            CancelRow = -1
            SaveRecord(True, e.RowIndex)
            If CancelRow >= 0 Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub dgChildren_SelectionChanged(sender As Object, e As EventArgs) Handles dgChildren.SelectionChanged
        ' retrieve the data row
        Dim dr As DataRow
        dr = Nothing
        ' Only rows bound to a DataRowView are loaded; with nothing selected, the controls and dr
        ' stay as they were.
        If dgChildren.SelectedRows.Count > 0 AndAlso TypeOf dgChildren.SelectedRows(0).DataBoundItem Is DataRowView Then
            dr = CType(dgChildren.SelectedRows(0).DataBoundItem, DataRowView).Row
        End If

        If Not dr Is Nothing Then
            SelectRow(dr)
        End If
    End Sub

    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        ' Moves to position 0, the blank placeholder row, so the next save creates a new child.
        bs1.MoveFirst()
    End Sub


    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click


        ' The placeholder has a null Guid, so it can never be deleted.
        If dr IsNot Nothing AndAlso Not dr.IsNull("WaitingListPendingChildrenGuid") Then
            Dim answer As MsgBoxResult
            answer = MsgBox("Are you sure you want to delete " & dr("ChildFirstName") & " " & dr("ChildLastName") & "?", MsgBoxStyle.YesNo, "Confirm")
            If answer = MsgBoxResult.Yes Then
                ' Delete only marks the row Deleted; the adapter update removes it from the
                ' database, and ResetBindings refreshes the grid.
                dr.Delete()

                Dim da As MySqlDataAdapter = gblDBConnector.GetDataAdapter
                Dim cnx1 As IDbConnection = gblDBConnector.GetDBConnection
                da = gblDBConnector.BuildDataAdapter(cnx1, "select * from WaitingListPendingChildren", "PendingChildren")
                da.Update(ds)
                SaveToDB()

                bs1.ResetBindings(False)
            End If
        End If
    End Sub

    '==========================
    ' CRNCheck
    '==========================
    Private Sub txtCRN_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCRN.TextChanged
        Try
            lblCRNTick.Text = Chr(252)

            ' The label shows only when CRNCheck returns True for the trimmed text.
            lblCRNTick.Visible = CRNCheck(Trim(txtCRN.Text))
        Catch ex As System.Exception
            MsgBox(ex.Message, vbInformation, "Unexpected Error")
            Exit Sub
        End Try
    End Sub


    '==========================
    ' AgeCheck
    '==========================
    Private Sub txtDOB_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDOB.TextChanged
        Try
            Dim ssAge As String = Nothing
            ' Empty or non-date text hides the label; a date not before now shows "Not born yet";
            ' any other date shows the result of GetAge.
            If Len(Trim(Me.txtDOB.Text)) > 0 Then
                If IsDate(Me.txtDOB.Text) Then
                    If Me.txtDOB.Text < Now Then
                        ssAge = GetAge(CDate(Me.txtDOB.Text), "YearMonthDay", #1/1/1980#)
                    Else
                        ssAge = "Not born yet"
                    End If
                End If
            End If
            ' Len(Nothing) is 0 in VB, so the untouched Nothing hides the label.
            If Len(ssAge) > 0 Then
                Me.lblChildsAge.Text = ssAge
                Me.lblChildsAge.Visible = True
            Else
                Me.lblChildsAge.Text = Nothing
                Me.lblChildsAge.Visible = False
            End If
        Catch ex As System.Exception
            MsgBox(ex.Message, vbInformation, "Unexpected Error")
            Exit Sub
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Protected Overrides Sub OnClosing(e As CancelEventArgs)
        ' Closing is blocked by default and only allowed once the save decision is known; base
        ' Closing handlers run while Cancel is still True.
        e.Cancel = True
        MyBase.OnClosing(e)

        Try
            If formChanged Then
                ' Figure out if the record should be saved
                CancelRow = -1
                ' Row index 0 is passed, so CancelRow becomes 0 only on Cancel or a failed save.
                ' In that case e.Cancel stays True and the form remains open; Yes or No lets it
                ' close.
                SaveRecord(True, 0)
                If CancelRow <> 0 Then
                    e.Cancel = False
                End If
            Else
                e.Cancel = False
            End If

        Catch ex As Exception
            e.Cancel = False
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Saves without asking and does nothing when there is no current row or no edit.
        If dgChildren.CurrentRow IsNot Nothing Then
            SaveRecord(False, dgChildren.CurrentRow.Index)
        End If
    End Sub

    Private Sub lnkAddFamily_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAddFamily.LinkClicked
        Dim ss As String = Nothing
        Try
            ' Opens the families form modally, then reloads the family list so newly added
            ' families can be chosen.
            frmWaitingListFamilies.Close()
            frmWaitingListFamilies = Nothing
            frmWaitingListFamilies.StartPosition = FormStartPosition.CenterParent
            frmWaitingListFamilies.ShowDialog()

            ' formChanged is captured and restored so that reloading and reselecting the family
            ' leaves the dirty state as it was.
            Dim fc As Boolean = formChanged
            If cmbFamily.SelectedIndex > 0 Then
                ss = cmbFamily.SelectedValue.ToString()
            End If
            LoadFamilyDropDown()

            ' ss is Nothing when no family was chosen before the reload.
            cmbFamily.SelectedValue = ss


            formChanged = fc
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtWaitingListComments_TextChanged(sender As Object, e As EventArgs) Handles txtWaitingListComments.TextChanged
        ' Also fires when SelectRow fills the box, which is why SelectRow clears formChanged
        ' afterwards.
        formChanged = True
    End Sub
    ''' <summary>
    ''' Takes the first waiting-list day row, in child-name order, whose ExistingChild flag is True.
    ''' It shows that child's name, clears the flag on every day row of that child and stops, so
    ''' each press handles one child.
    ''' </summary>
    Private Sub butCheck_Click(sender As Object, e As EventArgs) Handles butCheck.Click
        Dim dt As DataTable = gblDBConnector.GetDataTable(" SELECT wl.existingchild, c.ChildLastName,c.ChildFirstName, c.WaitingListPendingChildrenGuid  
                                                                       FROM WaitingListDays as wl 
                                                                        INNER JOIN WaitingListPendingChildren as c on  wl.ChildGuid = c.WaitingListPendingChildrenGuid 
                                                                       Order By c.ChildLastName,c.ChildFirstName ")
        For Each dr As DataRow In dt.Rows
            If dr("ExistingChild") = True Then
                MessageBox.Show(dr("ChildLastName") & " " & dr("ChildFirstName"), "Found")
                ' The Guid is escaped with MySqlHelper.EscapeString before it goes into the quoted
                ' literal.
                gblDBConnector.ExecuteNonQuery(String.Format("Update WaitingListDays Set ExistingChild = False where ChildGuid = '{0}'", MySqlHelper.EscapeString(dr("WaitingListPendingChildrenGuid").ToString())))
                Return
            End If
        Next
    End Sub
End Class
