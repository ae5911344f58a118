' Fills the parent form from a chosen family row and handles leaving, saving, deleting and closing
' that record. A selection reaches SelectRow from DataGridView1_SelectionChanged, LookupClosed or
' SyncWithFamilyID. SelectRow fills the controls while Loading is set, stores gblFamilyGuid, loads
' that family's portal news feed and builds one button per child, and each button opens the
' children form. The shared formChanged flag is set by the edit handlers and cleared after each
' load. RowValidating, Add New and closing use it to decide whether to call SaveRecord first, and
' SaveRecord reports a cancel through CancelRow. Deleting runs FamilyCanBeDeleted, hides the
' family row, saves, then removes the children's enrolment data and hides the children in the
' database.
Imports Janus.Windows.GridEX
Imports MySql.Data.MySqlClient

Partial Public Class frmParent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows dr in every tab of the form and keeps it in Me.dr, even when dr is Nothing. CRN and
    ''' DOB are enabled first, so a row that does not lock them below always leaves them editable.
    ''' </summary>
    Private Sub SelectRow(dr As DataRow)
        txtCRN.Enabled = True
        txtDOB.Enabled = True
        If dr IsNot Nothing Then
            ' Loading stays True while the fields are filled, and formChanged is cleared just
            ' before Loading is reset further down.
            Loading = True

            ' i never increases, because RemoveAt(i) shifts the next button into slot 0. The loop
            ' therefore disposes the buttons of the previous family until childButtons is empty.
            Dim i As Integer = 0
            Dim b As Button
            While i < childButtons.Count
                b = DirectCast(childButtons(i), Button)
                Me.Controls.Remove(b)
                b.Dispose()
                childButtons.RemoveAt(i)
            End While

            txtGuardianTitle.Text = dr.Item("GuardiansTitle").ToString
            txtGuardianSurname.Text = dr.Item("GuardiansSurname").ToString
            txtGuardianFirstname.Text = dr.Item("GuardiansFirstName").ToString
            txtCRN.Text = dr.Item("CRN").ToString.Trim
            ' Only dates after 1 Jan 1900 are shown; a null or earlier date leaves the box empty.
            ' The escaped slashes keep "/" as the separator whatever the culture, so a date of
            ' birth of 5 March 2015 reads 05/03/2015.
            If Not dr.IsNull("GuardiansDOB") Then
                If Date.Compare(dr.Item("GuardiansDOB"), New Date(1900, 1, 1)) > 0 Then
                    txtDOB.Text = CDate(dr("GuardiansDOB")).ToString("dd\/MM\/yyyy")
                Else
                    txtDOB.Clear()
                End If
            Else
                txtDOB.Clear()
            End If

            txtGuardianAddress1.Text = dr.Item("GuardiansStreet").ToString
            ' The suburb, state and postcode boxes are cleared first, so a family with no suburb,
            ' or one whose lookup finds nothing, does not keep the previous family's values.
            txtGuardianPostCode.Clear()
            txtGuardianState.Clear()
            txtGuardianSuburb.Clear()
            ' String.Format turns DBNull into an empty string, so this test passes only for a
            ' suburb guid that is present and not blank. The lookup row's Text2 fills the
            ' postcode, Text1 the state and Name the suburb.
            If String.Format("{0}", dr("GuardiansSuburbGuid")) > "" Then
                Dim SuburbRow As DataRow
                SuburbRow = Vars.GetSuburbDetails(dr("GuardiansSuburbGuid").ToString)
                If SuburbRow IsNot Nothing Then
                    txtGuardianPostCode.Text = SuburbRow.Item("Text2").ToString
                    txtGuardianState.Text = SuburbRow.Item("Text1").ToString
                    txtGuardianSuburb.Text = SuburbRow.Item("Name").ToString
                End If

            End If

            ' The spaces are removed and the number is regrouped 4-3-3, so "0412345678" becomes
            ' "0412 345 678". Mid returns "" past the end of the text, so an empty value becomes
            ' two spaces, which the length check turns back into "".
            Dim mobile As String = dr("GuardiansMobilePhone").ToString.Replace(" ", "")
            mobile = Mid(mobile, 1, 4) & " " & Mid(mobile, 5, 3) & " " & Mid(mobile, 8, 3)
            If mobile.Trim.Length < 1 Then
                mobile = ""
            End If
            txtGuardianMobile.Text = mobile
            txtGuardianPhone.Text = dr.Item("GuardiansHomePhone").ToString
            txtGuardianEmail.Text = dr.Item("EMail").ToString

            'Employment Details
            txtGuardianEmployer.Text = dr.Item("GuardiansEmployerName").ToString
            txtGuardianEmployerPhone.Text = dr.Item("GuardiansEmployerPhone").ToString

            'Health Care Card & Ezi Debit
            txtCCCAHealthCare.Text = dr.Item("HealthCareNo").ToString
            ' A null flag shows as unchecked, and a null maximum shows as zero formatted with two
            ' decimals.
            If dr.IsNull("EziDebit") = True Then
                chkEziDebit.Checked = False
            Else
                chkEziDebit.Checked = dr.Item("EziDebit")
            End If
            If dr.IsNull("EziDebitMaxAmount") Then
                txtEziDebitMax.Text = FormatNumber(0, 2)
            Else
                txtEziDebitMax.Text = FormatNumber(dr.Item("EziDebitMaxAmount").ToString, 2)
            End If
            ' This is called directly because setting Checked raises CheckedChanged only when the
            ' value changes. Without it, the debit fields could keep the visibility left by the
            ' previous family.
            EziDebitCheckChanged()
            txtEziPhone.Text = dr.Item("EziPhone").ToString

            txtPartnerTitle.Text = dr.Item("PartnersTitle").ToString
            txtPartnerSurname.Text = dr.Item("PartnersSurname").ToString
            txtPartnerFirstName.Text = dr.Item("PartnersFirstName").ToString
            txtPartnerAddress.Text = dr.Item("PartnersStreet").ToString
            txtPartnerPostcode.Clear()
            txtPartnerState.Clear()
            txtPartnerSuburb.Clear()
            If String.Format("{0}", dr("PartnersSuburbGuid")) > "" Then
                Dim SuburbRow As DataRow
                SuburbRow = Vars.GetSuburbDetails(dr("PartnersSuburbGuid").ToString)
                If SuburbRow IsNot Nothing Then
                    txtPartnerPostcode.Text = SuburbRow.Item("Text2").ToString
                    txtPartnerState.Text = SuburbRow.Item("Text1").ToString
                    txtPartnerSuburb.Text = SuburbRow.Item("Name").ToString
                End If
            End If

            ' The partner mobile gets the same 4-3-3 regrouping as the guardian mobile.
            mobile = dr("PartnersMobilePhone").ToString.Replace(" ", "")
            mobile = Mid(mobile, 1, 4) & " " & Mid(mobile, 5, 3) & " " & Mid(mobile, 8, 3)
            If mobile.Trim.Length < 1 Then
                mobile = ""
            End If
            txtPartnerMobile.Text = mobile
            txtPartnerHomePh.Text = dr.Item("PartnersHomePhone").ToString
            txtPartnerEmail.Text = dr.Item("EMail2").ToString
            chkIncludeEmail2.Checked = BoolCheck(dr.Item("IncludeEmail2"))

            'Employment Details
            txtPartnerEmployer.Text = dr.Item("PartnersEmployerName").ToString
            txtPartnerEmployerPhone.Text = dr.Item("PartnersEmployerPhone").ToString

            'Emergency Contact Numbers
            txtContact1.Text = dr.Item("EmergenceyContact1").ToString
            txtContact1Mobile.Text = dr.Item("EmergenceyMobile1").ToString
            txtContact1Phone.Text = dr.Item("EmergenceyPhone1").ToString
            txtContact2.Text = dr.Item("EmergenceyContact2").ToString
            txtContact2Mobile.Text = dr.Item("EmergenceyMobile2").ToString
            txtContact2Phone.Text = dr.Item("EmergenceyPhone2").ToString
            txtContact3.Text = dr.Item("EmergenceyContact3").ToString
            txtContact3Mobile.Text = dr.Item("EmergenceyMobile3").ToString
            txtContact3Phone.Text = dr.Item("EmergenceyPhone3").ToString
            If dr.IsNull("AcceptArrangements") = True Then
                chkEmergency.Checked = False
            Else
                chkEmergency.Checked = dr.Item("AcceptArrangements")
            End If

            'Other
            txtDoctor.Text = dr.Item("DoctorsName").ToString
            txtDoctorPhone.Text = dr.Item("DoctorsPhone").ToString
            txtDentist.Text = dr.Item("DentistName").ToString
            txtDentistPhone.Text = dr.Item("DentistPhone").ToString
            txtMedicare.Text = dr.Item("MedicareNo").ToString

            txtNotes.Text = dr.Item("Comments").ToString
            lblDisplayFamilyGuid.Text = dr.Item("FamilyGuid").ToString
            ' When the portal is enabled, the add button turns green and the portal group and
            ' message grid are shown; otherwise they are hidden and the button takes the default
            ' colour.
            chkParentPortal.Checked = BoolCheck(dr.Item("ParentPortal"))
            If chkParentPortal.Checked = True Then
                butParentPortalAdd.BackColor = Color.LightGreen
                gbParentPortal.Visible = True
                DataGridView2.Visible = True
            Else
                butParentPortalAdd.BackColor = DefaultBackColor
                gbParentPortal.Visible = False
                DataGridView2.Visible = False
            End If

            lblUpdated1.Visible = False
            lblUpdated2.Visible = False
            lblUpdated3.Visible = False
            chkKioskPartnerContactVisible.Visible = True
            gbKioskEmergencyOptions.Visible = True
            ' A kiosk box is ticked only when the stored value formats as the text "True". A
            ' Boolean True passes, while null, False or any other text leaves the box unticked.
            chkKioskPartnerContactVisible.Checked = String.Format("{0}", dr("IsPartnerContactKioskVisible")).Equals("True")
            chkKioskContact1Visible.Checked = String.Format("{0}", dr("IsEmergencyContact1KioskVisible")).Equals("True")
            chkKioskContact2Visible.Checked = String.Format("{0}", dr("IsEmergencyContact2KioskVisible")).Equals("True")
            chkKioskContact3Visible.Checked = String.Format("{0}", dr("IsEmergencyContact3KioskVisible")).Equals("True")


            ' These flags are reset before the portal messages and child buttons are loaded, so
            ' that later work does not count as an unsaved edit.
            formChanged = False
            Loading = False

            RichTextBox1.Clear()
            If Not String.IsNullOrEmpty(String.Format("{0}", dr("FamilyGuid"))) Then
                ' gblFamilyGuid must be set before LoadParentPortalMessages, because the news-feed
                ' query is built from it. If the text does not parse, TryParse leaves Guid.Empty.
                Guid.TryParse(String.Format("{0}", dr("FamilyGuid")), gblFamilyGuid)
                LoadParentPortalMessages()
            End If


            ' Only a saved family (one with a FamilyGuid) gets child buttons, and the copy-address
            ' link is hidden. A row without a guid shows the link instead.
            If Not String.IsNullOrEmpty(String.Format("{0}", dr("FamilyGuid"))) Then
                lnkCopyAddress.Visible = False
                Try
                    ' A family with any row in dtCCSEnrolments gets CRN and DOB locked, unless the
                    ' centre login password, uppercased, equals the fixed value tested here. Any
                    ' error is swallowed and leaves both boxes enabled.
                    Dim s() As DataRow = dtCCSEnrolments.Select(" FamilyGUID = '" & gblFamilyGuid.ToString & "'")
                    If UCase(clsCentreDetails.KMLoginPassword) <> "SUPERVISOR_PASSWORD_PLACEHOLDER" Then
                        If s.Length > 0 Then
                            txtCRN.Enabled = False
                            txtDOB.Enabled = False
                        End If
                    End If
                Catch ex As Exception

                End Try

                'Children Buttons
                Dim rows() As DataRow = ds.Tables("Children").Select("FamilyGuid = '" & Trim(dr.Item("FamilyGuid")) & "'")
                ' The buttons sit in one row 5 pixels below GroupBox1, starting at x = 330. Each
                ' next button starts 20 pixels past the right edge of the one before, so a button
                ' 75 wide at 330 puts the next at 425. The Tag holds ChildrenGuid for
                ' ChildButtonClick.
                Dim x As Integer = 330
                For Each thisRow As DataRow In rows
                    b = New Button
                    b.Text = thisRow.Item("FirstName")
                    b.Tag = thisRow.Item("ChildrenGuid")
                    b.Left = x
                    b.AutoSize = True
                    b.Top = GroupBox1.Top + GroupBox1.Height + 5
                    TabPage1.Controls.Add(b)
                    x = b.Left + b.Width + 20
                    childButtons.Add(b)
                    AddHandler b.Click, AddressOf ChildButtonClick
                Next thisRow
            Else
                lnkCopyAddress.Visible = True
            End If

        End If

        Me.dr = dr
    End Sub
    ''' <summary>
    ''' Binds the news-feed rows for gblFamilyGuid to DataGridView2, oldest ModifiedOn first. A new
    ''' table is filled on each call, and ParentPortalNewsFeedGuid is blanked so no earlier message
    ''' stays current. With AutoGenerateColumns off, only the columns already set up on the grid are
    ''' shown.
    ''' </summary>
    Private Sub LoadParentPortalMessages()

        RichTextBox1.Clear()
        ParentPortalNewsFeedGuid = ""
        DataGridView2.AutoGenerateColumns = False

        Dim sql As String
        sql = String.Format("Select * from ParentPortal_NewsFeed Where FamilyGuid = '{0}' Order By ModifiedOn ", gblFamilyGuid)
        Using con As New MySqlConnection(AdminManagerConnectionString)
            Using da As New MySqlDataAdapter(sql, con)
                Dim dt As New DataTable
                da.Fill(dt)
                DataGridView2.DataSource = dt
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Reopens the shared frmChildren under the same MDI parent. gblChildGuid is set from the
    ''' clicked button's Tag before SyncWithChildID is called.
    ''' </summary>
    Private Sub ChildButtonClick(sender As System.Object, e As System.EventArgs)

        frmChildren.Close()
        frmChildren.MdiParent = Me.MdiParent
        frmChildren.Show()
        Guid.TryParse(DirectCast(sender, Button).Tag.ToString, gblChildGuid)
        frmChildren.SyncWithChildID()

    End Sub

    ''' <summary>
    ''' Runs only for unsaved edits made while the grid has focus. CancelRow is preset to -1; if
    ''' SaveRecord sets it to 0 or more, the row change is cancelled and the current family stays
    ''' selected.
    ''' </summary>
    Private Sub DataGridView1_RowValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles DataGridView1.RowValidating
        If formChanged = True Then
            If DataGridView1.ContainsFocus Then
                CancelRow = -1
                SaveRecord(True, e.RowIndex)
                If CancelRow >= 0 Then
                    e.Cancel = True
                End If
            End If

        End If
    End Sub

    ' Mono's grid raises RowLeave but never RowValidating before another family is shown, so the
    ' prompt is asked from here as well (the row change then goes ahead).
    Private Sub DataGridView1_RowLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowLeave
        DataGridView1_RowValidating(sender, New DataGridViewCellCancelEventArgs(e.ColumnIndex, e.RowIndex))
    End Sub

    ''' <summary>
    ''' A selection with no DataRowView behind it is ignored, so SelectRow never receives Nothing
    ''' from here.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        Dim dr As DataRow = Nothing
        If DataGridView1.SelectedRows.Count > 0 Then
            ' While a hidden family leaves the filtered list the selected grid row has no item yet.
            dr = TryCast(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView)?.Row
        End If
        If dr IsNot Nothing Then SelectRow(dr)
    End Sub

    ''' <summary>
    ''' Any pending edits are offered to SaveRecord first. Unless that sets CancelRow, the selection
    ''' then moves to grid row 0, and the form goes back to the first tab either way.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As System.Object, e As System.EventArgs) Handles btnAddNew.Click
        CancelRow = -1
        If formChanged Then
            SaveRecord(True, 0)
        End If

        If CancelRow < 0 Then
            DataGridView1.CurrentRow.Selected = False
            DataGridView1.Rows(0).Selected = True
        End If
        TabControl1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Runs when the single-item lookup form closes. The filter on the Families default view is
    ''' removed first so that every family has a grid row. The row whose FamilyGuid matches the
    ''' chosen one is then selected, which raises SelectionChanged and loads it through SelectRow.
    ''' </summary>
    Private Sub LookupClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim frmLookUp As frmLookupSingle = CType(sender, frmLookupSingle)
            Dim row As DataRow = frmLookUp.SelectedRow
            Dim dv As System.ComponentModel.IBindingListView = CType(ds.Tables("Families").DefaultView, System.ComponentModel.IBindingListView)
            dv.RemoveFilter()

            ' A lookup closed with no selection, or whose row has a null ID, changes nothing
            ' except clearing the filter.
            If row IsNot Nothing AndAlso Not IsDBNull(row("ID")) Then
                Dim SelVal As String = row("FamilyGuid")
                For Each r As DataGridViewRow In DataGridView1.Rows
                    Dim d As DataRowView = CType(r.DataBoundItem, DataRowView)
                    If Not IsDBNull(d("FamilyGuid")) AndAlso d("FamilyGuid") = SelVal Then
                        If DataGridView1.SelectedRows.Count > 0 Then
                            DataGridView1.SelectedRows(0).Selected = False
                        End If
                        r.Selected = True
                        Exit For
                    End If
                Next r
            End If
            ' The lookup form is disposed here, and _LookupFrm is cleared even when an error was
            ' shown.
            frmLookUp.Dispose()
            frmLookUp = Nothing
        Catch ex As Exception
            MsgBox(ex.Message & vbLf & ex.InnerException?.ToString)
        End Try

        _LookupFrm = Nothing
    End Sub

    ''' <summary>
    ''' Deletion is soft. The family row's Visible is set False and saved through SaveToDB. Its
    ''' children's CCS enrolments and sessions are then deleted and the children hidden. The checks
    ''' and the confirmation both come before any change.
    ''' </summary>
    Private Sub btnDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnDelete.Click
        Dim FamilyGuid As String = ""
        If dr IsNot Nothing Then
            If dr.IsNull("FamilyGuid") = False Then
                If FamilyCanBeDeleted() = True Then
                    If MsgBox("Are you sure you want to delete " & dr.Item("GuardiansFirstName") & " " & dr.Item("GuardiansSurname") & "?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then

                        ' The guid is kept in a local before the save, and the follow-up
                        ' statements use it only when it is not blank.
                        FamilyGuid = String.Format("{0}", dr?.Item("FamilyGuid"))
                        dr.Item("Visible") = False

                        SaveToDB()
                        If FamilyGuid > "" Then
                            'Close any opened child windows 
                            frmChildren.Close()

                            'Not sure why code does not pick up primary key detail in relation between children table and CCS (which is required)
                            'so manually deleting enrolment details here

                            Vars.gblDBConnector.ExecuteNonQuery(String.Format("Delete From CCSEnrolments Where ChildGuid In (Select ChildrenGuid From Children Where FamilyGuid = '{0}')", FamilyGuid))
                            Vars.gblDBConnector.ExecuteNonQuery(String.Format("Delete From CCSEnrolmentSessions Where ChildGuid In (Select ChildrenGuid From Children Where FamilyGuid = '{0}')", FamilyGuid))
                            Vars.gblDBConnector.ExecuteNonQuery("Update Children set Visible = " & Vars.gblDBConnector.GetBool(False) & " where FamilyGuid = '" & FamilyGuid & "'")

                        End If
                        ' ResetBindings(False) refreshes the controls bound to bs1 with the schema
                        ' unchanged, so the hidden family's display updates.
                        bs1.ResetBindings(False)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs three checks against the current dr. A latest transaction within three months blocks
    ''' deletion. So does any visible child owing more than 1, and so does any child with an active
    ''' CCS enrolment. The last check can override the first two. When the result is False, the
    ''' reason is shown in a message box.
    ''' </summary>
    Private Function FamilyCanBeDeleted() As Boolean
        Dim dt As DataTable
        Dim LastTrans As DateTime = Nothing
        Dim FamGuid As String = String.Format("{0}", dr("FamilyGuid"))
        Dim strError As String = ""
        FamilyCanBeDeleted = False
        Using Con As New MySqlConnection(gblConnectionString)
            Con.Open()

            'Check if there have been transactions in past 3 months for these families
            dt = Vars.gblDBConnector.GetDataTable(" SELECT Children.ChildrenGuid as ChildGuid, Children.FamilyGuid, Children.Surname, Children.FirstName, AccountTransactions.TransDate " &
                                                        "  FROM Children INNER JOIN AccountTransactions ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                                                        " WHERE Children.FamilyGuid = '" & FamGuid & "'" &
                                                        " ORDER BY AccountTransactions.TransDate Desc ")
            ' Rows are sorted newest first, so row 0 holds the latest TransDate. A transaction two
            ' months old is after the cutoff of today minus three months and blocks deletion; a
            ' family with no transactions passes. If DateCheck returns Date.MinValue, the result
            ' stays False.
            If dt.Rows.Count > 0 Then
                'Check Date is recent - 3 months
                LastTrans = DateCheck(dt.Rows(0).Item("Transdate"))
                If LastTrans > Date.MinValue Then
                    If LastTrans > DateAdd(DateInterval.Month, -3, Today.Date) Then
                        strError = "Transactions on file within last 3 months"
                        FamilyCanBeDeleted = False
                    Else
                        FamilyCanBeDeleted = True
                    End If
                End If
            Else
                FamilyCanBeDeleted = True
            End If

            'Check no outstanding amount
            Dim blnOutstandingAmount As Boolean = False
            ' Inside this loop dr is the child row, not the form's dr field. Only the first owing
            ' child is recorded: an amount of 0.80 passes, while 1.50 stops the loop from checking
            ' further and sets the message with the amount as currency.
            If FamilyCanBeDeleted = True Then
                Dim dt1 As DataTable = Vars.gblDBConnector.GetDataTable("Select Children.ChildrenGuid , Firstname From Children Where Visible = True and FamilyGuid = '" & FamGuid & "'")
                For Each dr As DataRow In dt1.Rows
                    If blnOutstandingAmount = False Then
                        Dim ChildGuid As Guid
                        Guid.TryParse(String.Format("{0}", dr("ChildrenGuid")), ChildGuid)
                        Dim OutstandingAmount As Decimal = Calc_OB_CCS(ChildGuid, Date.Today)
                        If OutstandingAmount > 1 Then
                            blnOutstandingAmount = True
                            strError = dr("Firstname") & "  Still Owing " & Format(OutstandingAmount, "C2")
                        End If
                    End If
                Next
                FamilyCanBeDeleted = Not (blnOutstandingAmount)
            End If
        End Using


        'Check for Active Enrolments
        If clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments(FamGuid, "") Then
            FamilyCanBeDeleted = False
            strError = "There is at least one child with active enrolment."
        End If


        If FamilyCanBeDeleted = False Then MsgBox(strError, MsgBoxStyle.OkOnly, "Unable to Delete")

    End Function

    ''' <summary>
    ''' Saves without asking first; the True passed by the other callers is the prompting case.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        SaveRecord(False, 0)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Cancel is set before the base call, so any Closing handlers see the close as cancelled. If
    ''' there are unsaved edits, the close goes ahead only when SaveRecord leaves CancelRow at a
    ''' value other than 0. An unchanged form is allowed to close and disposes bs1 and ds. Any error
    ''' also lets it close, after the message is shown.
    ''' </summary>
    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = True
        MyBase.OnClosing(e)

        Try
            If formChanged Then
                CancelRow = -1
                SaveRecord(True, 0)
                If CancelRow <> 0 Then
                    e.Cancel = False
                End If
            Else
                e.Cancel = False
                bs1.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            e.Cancel = False
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub chkEziDebit_CheckedChanged(sender As Object, e As EventArgs) Handles chkEziDebit.CheckedChanged
        EziDebitCheckChanged()
    End Sub

    ''' <summary>
    ''' Shows the direct-debit maximum, the phone and their labels only while chkEziDebit is ticked,
    ''' and hides them all otherwise.
    ''' </summary>
    Private Sub EziDebitCheckChanged()
        Try
            If chkEziDebit.Checked Then
                lblEziDebitMax.Visible = True
                txtEziDebitMax.Visible = True
                txtEziPhone.Visible = True
                lblEziPhone.Visible = True
                lblPhoneMessage.Visible = True
            Else
                lblEziDebitMax.Visible = False
                txtEziDebitMax.Visible = False
                txtEziPhone.Visible = False
                lblEziPhone.Visible = False
                lblPhoneMessage.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the guardian's street, suburb, state, postcode and home phone into the partner
    ''' fields. The link is only visible for a family without a FamilyGuid.
    ''' </summary>
    Private Sub lnkCopyAddress_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCopyAddress.LinkClicked
        Try
            txtPartnerAddress.Text = txtGuardianAddress1.Text
            txtPartnerSuburb.Text = txtGuardianSuburb.Text
            txtPartnerState.Text = txtGuardianState.Text
            txtPartnerPostcode.Text = txtGuardianPostCode.Text
            txtPartnerHomePh.Text = txtGuardianPhone.Text
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The CRN is checked on every keystroke, and lblCRNTick shows one of two characters depending
    ''' on whether CRNCheck passes.
    ''' </summary>
    Private Sub txtCRN_TextChanged(sender As Object, e As EventArgs) Handles txtCRN.TextChanged
        Try
            If CRNCheck(Trim(txtCRN.Text)) Then
                lblCRNTick.Text = Chr(252)
            Else
                lblCRNTick.Text = Chr(251)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub txtGuardianTitle_TextChanged(sender As Object, e As EventArgs) Handles txtGuardianTitle.TextChanged
        formChanged = True
    End Sub

    ''' <summary>
    ''' Lets another form select the family in gblFamilyGuid, scroll it to the top of the grid and
    ''' so load it through SelectionChanged. The flags are cleared afterwards even when the guid is
    ''' empty or no row matches.
    ''' </summary>
    Public Sub SyncWithFamilyID()
        If gblFamilyGuid <> Guid.Empty Then
            If DataGridView1.SelectedRows.Count > 0 Then
                DataGridView1.SelectedRows(0).Selected = False
            End If
            For Each r As DataGridViewRow In DataGridView1.Rows
                Dim d As DataRowView = CType(r.DataBoundItem, DataRowView)
                If Not IsDBNull(d("FamilyGuid")) AndAlso d("FamilyGuid") = gblFamilyGuid.ToString Then
                    r.Selected = True
                    DataGridView1.FirstDisplayedScrollingRowIndex = r.Index
                    Exit For
                End If
            Next r
        End If
        formChanged = False
        Loading = False

    End Sub

    ''' <summary>
    ''' Leaving the form closes it, which goes through OnClosing and its save step.
    ''' </summary>
    Private Sub frmParent_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Me.Close()
    End Sub

    Private Sub chkIncludeEmail1_CheckedChanged(sender As Object, e As EventArgs)
        formChanged = True
    End Sub

    Private Sub chkIncludeEmail2_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncludeEmail2.CheckedChanged
        formChanged = True
    End Sub

    Private Sub butCopyFamilyGuid_Click(sender As Object, e As EventArgs) Handles butCopyFamilyGuid.Click
        Clipboard.SetText(lblDisplayFamilyGuid.Text)
    End Sub

    Private Sub chkQKFS_DeptVeteranAffairsCard_CheckedChanged(sender As Object, e As EventArgs)
        formChanged = True
    End Sub

    Private Sub chkQKFS_FamilyTaxBenefitA_CheckedChanged(sender As Object, e As EventArgs)
        formChanged = True
    End Sub

    Private Sub chkQKFS_FamilyTaxBenefitb_CheckedChanged(sender As Object, e As EventArgs)
        formChanged = True
    End Sub
End Class
