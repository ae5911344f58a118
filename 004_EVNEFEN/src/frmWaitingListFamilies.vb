' A Windows form for keeping a list of waiting-list pending families. It loads every row into one
' DataSet table and shows them in a grid through a BindingSource. When a grid row is selected, its
' fields are copied into text boxes, and the selected row is held in the shared field dr.
' SaveRecord writes the edited fields back into dr, and SaveToDB pushes all pending DataSet
' changes to the database. A blank placeholder row at index 0 serves as the slot for a new record.
' The CancelRow field is how SaveRecord tells its callers to stop a row change or a close.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports DordaNia.Services
Imports KM.Common
Imports System.Data.Common


Public Class frmWaitingListFamilies
    Dim ds As New DataSet
    Dim dt As DataTable
    Dim dr As DataRow

    Dim bs1 As BindingSource

    ''' <summary>
    ''' A value of -1 means the last save went through or the user declined it. Callers reset it to
    ''' -1 before calling SaveRecord and treat any value of 0 or more as "stay where you are".
    ''' </summary>
    Private CancelRow As Integer = -1

    Private _LookupFrm As frmLookupSingle

    Private Property formChanged As Boolean
        Get
            Return CmpFormChanged1.Changed
        End Get
        Set(ByVal value As Boolean)
            CmpFormChanged1.Changed = value
        End Set
    End Property

    Private Property Loading As Boolean
        Get
            Return CmpFormChanged1.Loading
        End Get
        Set(ByVal value As Boolean)
            CmpFormChanged1.Loading = value
        End Set
    End Property
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        LoadData()
        SetFieldSizes()
    End Sub

    Private Sub LoadData()
        ds.Tables.Clear()


        ' MySQL concat_ws joins the last and first names with a space and skips NULL parts. The
        ' grid sorts on this computed ParentName.
        dt = gblDBConnector.GetDataTable("select concat_ws(' ',ParentLastName, ParentFirstName) as ParentName, WaitingListPendingFamilies.* " _
                                         & "FROM WaitingListPendingFamilies " _
                                         & "ORDER BY ParentLastName,ParentFirstName")
        dt.TableName = "PendingFamilies"
        ds.Tables.Add(dt)
        ' This inserts the placeholder row with a null Guid at the top. AcceptChanges marks it
        ' Unchanged, so the adapter Update does not insert it. SaveRecord recognises it by its
        ' empty Guid together with its Unchanged state.
        Dim dr1 = dt.NewRow
        dr1("WaitingListPendingFamiliesGuid") = System.DBNull.Value
        dr1("ParentName") = ""
        dt.Rows.InsertAt(dr1, 0)
        dr1.AcceptChanges()

        bs1 = New BindingSource(ds, "PendingFamilies")

        dgParents.AutoGenerateColumns = False
        dgParents.DataSource = bs1

        FillSuburbs()
    End Sub

    Private Sub SetFieldSizes()
        txtParentFirstname.MaxLength = 30
        txtParentSurname.MaxLength = 30
        txtCRN.MaxLength = 14
        txtDOB.MaxLength = 10
        txtParentAddress1.MaxLength = 40
        txtParentSuburb.MaxLength = 70
        txtParentState.MaxLength = 3
        txtParentPostCode.MaxLength = 4
        txtParentPhone.MaxLength = 20
        txtParentMobile.MaxLength = 20
        txtParentEmail.MaxLength = 50
    End Sub

    ''' <summary>
    ''' The rowIndex value is copied into CancelRow when the user picks Cancel or when saving
    ''' throws. Choosing No copies nothing and leaves formChanged set.
    ''' </summary>
    Private Sub SaveRecord(askQuestion As Boolean, rowIndex As Integer)

        If Not formChanged Then Return

        Dim dr1 As DialogResult
        If askQuestion Then
            dr1 = MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNoCancel)
        Else
            dr1 = DialogResult.Yes
        End If

        If dr1 = DialogResult.Yes Then
            Try
                ' Only the untouched placeholder matches here. SetAdded makes Update send it as an
                ' INSERT.
                If String.IsNullOrEmpty($"{dr("WaitingListPendingFamiliesGuid")}") AndAlso dr.RowState = DataRowState.Unchanged Then
                    dr.SetAdded()
                End If

                dr("ParentFirstName") = Trim(txtParentFirstname.Text)
                dr("ParentLastName") = Trim(txtParentSurname.Text)
                dr("ParentStreet") = txtParentAddress1.Text
                dr("ParentEmail") = txtParentEmail.Text
                dr("ParentMobilePhone") = txtParentMobile.Text
                dr("ParentHomePhone") = txtParentPhone.Text

                ' When the suburb box is blank, any earlier ParentSuburbGuid stays as it was.
                If Not Trim(txtParentSuburb.Text) = "" Then
                    dr("ParentSuburbGuid") = GetSuburbGuid(txtParentSuburb.Text, txtParentState.Text, txtParentPostCode.Text)
                End If
                dr("ParentCRN") = txtCRN.Text
                ' An empty date stores NULL. An unparsable date throws, which the Catch below
                ' reports and turns into a cancelled row change. Fields assigned before the throw
                ' remain in dr.
                If Len(Trim(txtDOB.Text)) > 0 Then
                    If Not IsDate(Trim(txtDOB.Text)) Then
                        Throw New Exception("Date of birth looks a bit odd, dont forget to correct it.")
                    Else
                        dr("ParentDOB") = CDate(txtDOB.Text)
                    End If
                Else
                    dr("ParentDOB") = System.DBNull.Value
                End If

                ' This follows the same surname-first order as the query, so the grid matches what
                ' a reload would show.
                dr("ParentName") = txtParentSurname.Text & " " & txtParentFirstname.Text
                ' A new record gets a fresh Guid, and a new blank placeholder goes in at index 0
                ' so Add New again has an empty slot.
                If String.IsNullOrEmpty($"{dr("WaitingListPendingFamiliesGuid")}") Then
                    dr("WaitingListPendingFamiliesGuid") = Guid.NewGuid.ToString
                    Dim newRow = dt.NewRow
                    newRow("WaitingListPendingFamiliesGuid") = System.DBNull.Value
                    newRow("ParentName") = ""
                    dt.Rows.InsertAt(newRow, 0)
                    newRow.AcceptChanges()
                End If

                SaveToDB()

                ' This line is reached only when SaveToDB did not throw.
                formChanged = False

            Catch ex As Exception
                MsgBox(ex.Message)
                CancelRow = rowIndex
            End Try
        ElseIf dr1 = DialogResult.No Then
        Else
            CancelRow = rowIndex
        End If

    End Sub

    Private Sub FillSuburbs()
        txtParentSuburb.AutoCompleteCustomSource = GetSuburbList()
    End Sub

    Private Sub txtParentSuburb_Leave(sender As Object, e As EventArgs) Handles txtParentSuburb.Leave
        UpdateStatePostCode(txtParentSuburb, txtParentState, txtParentPostCode)
    End Sub

    ''' <summary>
    ''' The suburb is looked up by its trimmed, upper-cased name. On a match, the state and postcode
    ''' come from Text1 and Text2 and are locked. Without a match, both boxes stay editable for
    ''' manual entry.
    ''' </summary>
    Private Sub UpdateStatePostCode(ByRef txtSuburb As TextBox, ByRef txtState As TextBox, ByRef txtPostCode As TextBox)
        Dim suburbRow = GetSuburbRowByName(UCase(Trim(txtSuburb.Text)))
        If suburbRow IsNot Nothing Then
            txtState.Text = suburbRow("Text1").ToString
            txtPostCode.Text = suburbRow("Text2").ToString
            txtState.ReadOnly = True
            txtPostCode.ReadOnly = True
        Else
            txtState.ReadOnly = False
            txtPostCode.ReadOnly = False
        End If
    End Sub
    ''' <summary>
    ''' The adapter is built for the "PendingFamilies" table. Update sends every Added, Modified and
    ''' Deleted row in the DataSet, not only dr.
    ''' </summary>
    Private Sub SaveToDB()
        Dim da As IDbDataAdapter = gblDBConnector.GetDataAdapter
        Dim dbCon As IDbConnection = gblDBConnector.GetDBConnection
        Dim da1 As DbDataAdapter = gblDBConnector.BuildDataAdapter(dbCon,
                                                     "select * from WaitingListPendingFamilies",
                                                     "PendingFamilies")
        da1.Update(ds)
    End Sub

    Private Sub SelectRow(dr As DataRow)

        If dr IsNot Nothing Then
            Loading = True

            txtParentFirstname.Text = dr("ParentFirstName").ToString
            txtParentSurname.Text = dr("ParentLastName").ToString
            txtCRN.Text = dr("ParentCRN").ToString

            ' Dates on or before 1 January 1900 are shown blank. The escaped slashes make the
            ' separator a literal "/" whatever the culture.
            If Not dr.IsNull("ParentDOB") AndAlso CDate(dr("ParentDOB")) > #1/1/1900# Then
                txtDOB.Text = CDate(dr("ParentDOB")).ToString("dd\/MM\/yyyy")
            Else
                txtDOB.Clear()
            End If

            txtParentAddress1.Text = dr("ParentStreet").ToString
            ' These fields are cleared first, so a missing or unknown suburb Guid leaves the
            ' suburb, state and postcode empty.
            txtParentPostCode.Clear()
            txtParentState.Clear()
            txtParentSuburb.Clear()

            If Not dr.IsNull("ParentSuburbGuid") Then
                Dim dr1 = GetSuburbByGuid(CStr(dr("ParentSuburbGuid")))
                If dr1 IsNot Nothing Then
                    txtParentPostCode.Text = dr1("Text2").ToString
                    txtParentState.Text = dr1("Text1").ToString
                    txtParentSuburb.Text = dr1("Name").ToString
                End If
            End If

            txtParentEmail.Text = dr("ParentEMail").ToString
            txtParentMobile.Text = dr("ParentMobilePhone").ToString
            txtParentPhone.Text = dr("ParentHomePhone").ToString

            ' Filling the boxes is not counted as an edit.
            formChanged = False
            Loading = False
        End If

        ' dr is set even when the argument is Nothing, so later saves and deletes act on whatever
        ' was last selected.
        Me.dr = dr
    End Sub

    ''' <summary>
    ''' Saving happens here only when there are edits and the user is moving within the grid.
    ''' Setting e.Cancel keeps the current row selected after a cancel or a failed save.
    ''' </summary>
    Private Sub dgParents_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgParents.RowValidating
        If Not formChanged Then Exit Sub
        If Not dgParents.ContainsFocus Then Exit Sub

        CancelRow = -1
        SaveRecord(True, e.RowIndex)
        If CancelRow >= 0 Then
            e.Cancel = True
        End If
    End Sub
    Private Sub dgParents_SelectionChanged(sender As Object, e As EventArgs) Handles dgParents.SelectionChanged

        Dim dr As DataRow = Nothing
        If dgParents.SelectedRows.Count > 0 Then
            ' DataBoundItem is a DataRowView. The null-conditional gives Nothing for rows that are
            ' not bound.
            dr = TryCast(dgParents.SelectedRows(0).DataBoundItem, DataRowView)?.Row
        End If
        If dr IsNot Nothing Then
            SelectRow(dr)
        End If

    End Sub

    ''' <summary>
    ''' Pending edits are saved first. Then row 0, the placeholder, is selected so that
    ''' SelectionChanged loads empty fields.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        CancelRow = -1
        SaveRecord(True, 0)
        If CancelRow >= 0 Then Exit Sub
        dgParents.CurrentRow.Selected = False
        dgParents.Rows(0).Selected = True
    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim da As IDbDataAdapter = gblDBConnector.GetDataAdapter
        ' This exits for the placeholder, whose Guid is null.
        If dr Is Nothing OrElse dr.IsNull("WaitingListPendingFamiliesGuid") Then Exit Sub

        ' The delete is refused while any pending child row refers to this family. The Guid is
        ' escaped before it is joined into the SQL.
        Dim dt1 = gblDBConnector.GetDataTable("select * FROM WaitingListPendingChildren WHERE PendingFamilyGuid = '" & MySqlHelper.EscapeString(dr("WaitingListPendingFamiliesGuid").ToString) & "'")


        If dt1.Rows.Count <> 0 Then
            MsgBox("Cannot delete this record as there are pending child records that belong to this family.", MsgBoxStyle.Critical, "Cannot delete")
        Else
            If MsgBox("Are you sure you want to delete " & dr("ParentFirstName") & " " & dr("ParentLastName") & "?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                ' Delete only marks the row. The Update that follows sends the DELETE, and
                ' ResetBindings refreshes the grid.
                dr.Delete()
                Dim dbCon As IDbConnection = gblDBConnector.GetDBConnection
                Dim da1 As DbDataAdapter = gblDBConnector.BuildDataAdapter(dbCon,
                                                         "select * from WaitingListPendingFamilies",
                                                         "PendingFamilies")
                da1.Update(ds)
                SaveToDB()
                bs1.ResetBindings(False)
            End If
        End If
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' There is no prompt here. The 0 passed in matters only through CancelRow, which this
        ' handler does not read.
        SaveRecord(False, 0)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Cancel starts as True, so the early Exit Sub keeps the form open when SaveRecord sets
    ''' CancelRow to 0 because the user cancelled or the save failed. An exception still lets the
    ''' form close after its message is shown.
    ''' </summary>
    Protected Overrides Sub OnClosing(e As CancelEventArgs)
        e.Cancel = True
        MyBase.OnClosing(e)
        Try
            If formChanged Then
                CancelRow = -1
                SaveRecord(True, 0)
                If CancelRow = 0 Then
                    Exit Sub
                End If
            End If
            e.Cancel = False
        Catch ex As Exception
            e.Cancel = False
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtCRN_TextChanged(sender As Object, e As EventArgs) Handles txtCRN.TextChanged
        Try
            ' The label is shown only when CRNCheck accepts the trimmed number. Any exception from
            ' the check appears as a message box.
            lblCRNTick.Text = Chr(252)
            lblCRNTick.Visible = CRNCheck(Trim(txtCRN.Text))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
