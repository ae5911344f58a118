' Fills the children form's controls from a selected child DataRow and handles the add, delete,
' save, close and wait-list buttons. The FormStatus string is shared state across these methods.
' SelectRow sets it to "Loading" while it writes the controls and to "Loaded" when done, and it
' returns at once while it is "Deleting". The button handlers move it through "Validating",
' "Saving", "Saved", "Changed" and "Unchanged". gblChildGuid is parsed from the row and then keys
' the enrolment queries and the immunisation step, and Me.dr keeps the last row shown for the
' delete and wait-list handlers.
Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every field of dr into the form. When dr is Nothing, only FormStatus changes. The
    ''' per-child section is the family lock, first and last day, QKFS flags, immunisations,
    ''' transport and waiting list, and it runs only when ChildrenGuid is non-empty.
    ''' </summary>
    Private Sub SelectRow(ByVal dr As DataRow)

        Dim dtmStart = Now

        ' Any call made while btnDelete_Click is saving a deletion is ignored, and FormStatus is
        ' left as it is.
        If FormStatus = "Deleting" Then Exit Sub

        ' FormStatus reads "Loading" for the whole time the controls are being filled, and is set
        ' to "Loaded" at the end even when dr is Nothing.
        FormStatus = "Loading"

        If dr IsNot Nothing Then

            ' The guids are parsed only when ChildrenGuid has text; otherwise gblChildGuid keeps
            ' its earlier value, which is why btnAddNew_Click sets it to Guid.Empty first. A guid
            ' text that doesn't parse sets the target to Guid.Empty.
            If Not String.IsNullOrEmpty(String.Format("{0}", dr("ChildrenGuid"))) Then
                Guid.TryParse(String.Format("{0}", dr("ChildrenGuid")), gblChildGuid)
                Guid.TryParse(String.Format("{0}", dr("FamilyGuid")), gblFamilyGuid)
            End If

            chkEarlyWorks.Checked = BoolCheck(dr("EarlyWorks"))
            chkKindyHubFlag.Checked = BoolCheck(dr("KindyHubFlag"))

            chkStartStrong.Checked = BoolCheck(dr("StartStrong"))
            chkObservations.Checked = BoolCheck(dr("AllowPhotosForObservations"))
            chkSocialMedia.Checked = BoolCheck(dr("AllowPhotosForSocialMedia"))
            chkCourtOrderInPlace.Checked = BoolCheck(dr("CourtOrderInPlace"))

            lblDisplayChildGuid.Text = gblChildGuid.ToString

            ' Loads the child's enrolments that have a non-null, non-empty EnrolmentId, oldest
            ' created first. SQL IF makes arrangementEndDate2 fall back to enrolmentEndDate when
            ' arrangementEndDate is null. FullEnrolmentId joins the id and occurrence number, so
            ' id "E7" with occurrence 2 gives "E7(2)".
            Dim tblEnrolments = gblDBConnector.GetDataTable($"Select *, If(arrangementEndDate, arrangementEndDate, enrolmentEndDate) As arrangementEndDate2, concat(enrolmentId,'(', occurrenceNumber,')') as FullEnrolmentId From CCSEnrolments Where ChildGuid = '{gblChildGuid}' And If(EnrolmentId is null, 0, length(EnrolmentId)) > 0  Order By createdDateTime ")
            If Not clsCentreDetails.IsIxririoPassword Then
                ' IsInactiveInKm can be ticked only when the child has more than one enrolment.
                ' Under IsIxririoPassword the edit type is left as it was.
                grdEnrolments.RootTable.Columns("IsInactiveInKm").EditType = If(tblEnrolments.Rows.Count > 1, Janus.Windows.GridEX.EditType.CheckBox, Janus.Windows.GridEX.EditType.NoEdit)
            End If
            grdEnrolments.DataSource = tblEnrolments


            Try
                ' Row 0 is the oldest enrolment, and only that row's null flag is turned into
                ' False. With no enrolment rows, Rows(0) throws and the empty Catch skips this
                ' step.
                If IsDBNull(tblEnrolments.Rows(0)("IsInactiveInKm")) Then
                    tblEnrolments.Rows(0)("IsInactiveInKm") = False ' if null, then I think it's unticked (when first loaded), but -1 on others
                End If
            Catch ex As Exception

            End Try

            txtCRN.Text = dr("CRN").ToString.Trim
            ' Dates on or before 1 Jan 1900 count as missing and clear the box. The escaped slash
            ' in "dd\/MM\/yyyy" always prints a literal "/", so 5 March 2020 shows as "05/03/2020"
            ' in any culture.
            If Not dr.IsNull("DOB") AndAlso CDate(dr("DOB")) > #01/01/1900# Then
                txtDOB.Text = CDate(dr("DOB")).ToString("dd\/MM\/yyyy")
            Else
                txtDOB.Clear()
            End If

            chkIsSchoolAge.Checked = BoolCheck(dr("IsSchoolAge"))
            chkIsEligibleForPreSchoolHours.Checked = BoolCheck(dr("IsEligibleForPreSchoolHours"))
            chkNotEstimateFeeRelief.Checked = BoolCheck(dr("DoNotEstimateFeeRelief"))

            ' Count(enrolmentID) skips null ids but, unlike the grid query, does count empty ones.
            ' Once any enrolment exists, CRN and DOB are locked.
            Dim HasEnrolmentRecords As Boolean = gblDBConnector.GetSQLValue($" Select Count(enrolmentID) From CCSEnrolments Where ChildGuid = '{gblChildGuid}' ") > 0

            txtCRN.Enabled = Not HasEnrolmentRecords

            txtDOB.Enabled = Not HasEnrolmentRecords

            ' A login password equal to this fixed value, compared in upper case, reopens CRN and
            ' DOB. The same test unlocks the family combo below.
            If UCase(clsCentreDetails.KMLoginPassword) = "<SUPPORT_PASSWORD>" Then
                txtCRN.Enabled = True

                txtDOB.Enabled = True
            End If

            If Not dr.IsNull("EnrolmentLastUpdated") AndAlso CDate(dr("EnrolmentLastUpdated")) > #01/01/1900# Then
                txtEnrolmentLastUpdated.Text = CDate(dr("EnrolmentLastUpdated")).ToString("dd\/MM\/yyyy")
            Else
                txtEnrolmentLastUpdated.Clear()
            End If

            txtChildFirstname.Text = dr("FirstName").ToString
            txtChildSurname.Text = dr("Surname").ToString
            txtMedication.Text = dr("Medication").ToString
            txtAllergies.Text = dr("Allergies").ToString
            txtNotes.Text = dr("Notes").ToString
            txtFamilyGuid.Text = dr("FamilyGuid").ToString
            txtChildGuid.Text = dr("ChildrenGuid").ToString
            cmbIndigenous.Text = Nothing
            cmbIndigenous.Text = dr("IndigenousStatus").ToString
            ' Only the exact text "Yes" ticks these boxes; any other value leaves them unticked.
            chkDisabilities.Checked = dbNullCheck(dr("Disabilities").ToString) = "Yes"
            chkNonEnglish.Checked = dbNullCheck(dr("NonEnglishBackground").ToString) = "Yes"

            ' Spaces are removed and the digits are regrouped 4-3-3, so "0412 345678" becomes
            ' "0412 345 678". Mid returns "" past the end, so "12345" gives "1234 5 " and digits
            ' beyond the tenth are dropped. An empty number gives two spaces, which the Trim test
            ' blanks.
            Dim strChildsPhone As String = dr("ChildsPhone").ToString.Replace(" ", "")
            strChildsPhone = Mid(strChildsPhone, 1, 4) & " " & Mid(strChildsPhone, 5, 3) & " " & Mid(strChildsPhone, 8, 3)
            If strChildsPhone.Trim.Length < 1 Then strChildsPhone = ""
            txtChildsPhone.Text = strChildsPhone


            ' The codes M, F and B pick their radio buttons; any other value, including blank,
            ' selects not stated.
            Select Case dbNullCheck(dr("Gender"))
                Case "M"
                    rdoMale.Checked = True
                Case "F"
                    rdoFemale.Checked = True
                Case "B"
                    rdoNonBinary.Checked = True
                Case Else
                    rdoNotStated.Checked = True
            End Select

            If Not dr.IsNull("WaitListDateApplied") AndAlso CDate(dr("WaitListDateApplied")) > #01/01/1900# Then
                txtDateApplied.Text = CDate(dr("WaitListDateApplied")).ToString("dd\/MM\/yyyy")
            Else
                txtDateApplied.Clear()
            End If

            If Not dr.IsNull("WaitListDateRequired") AndAlso CDate(dr("WaitListDateRequired")) > #01/01/1900# Then
                txtDateRequired.Text = CDate(dr("WaitListDateRequired")).ToString("dd\/MM\/yyyy")
            Else
                txtDateRequired.Clear()
            End If

            cmbPriority.SelectedValue = dr("WaitListPriorityGuid")

            txtWaitListComments.Text = "" & dr("WaitListComments")
            cmbSchool.SelectedValue = dr("SchoolGuid")
            cmbChildGroups.SelectedValue = dr("ChildGroupGuid")
            cmbReligion.SelectedValue = dr("ReligionGuid")

            ' These labels are blanked here and refilled only inside the existing-child block, so
            ' a row without ChildrenGuid shows them empty.
            lblFirstDay.Text = ""
            lblLastDay.Text = ""

            cmbFamily.SelectedValue = dr("FamilyGuid")
            cmbFamily.Enabled = True

            ' Formatting with "{0}" renders DBNull as an empty string, so a missing estimate shows
            ' as blank.
            txtDisplayPercentage.Text = String.Format("{0}", dr?("ChildEstimatedPercentage"))
            txtEstimatedPercentage.Text = String.Format("{0}", dr?("ChildEstimatedPercentage"))
            txtEstimatedHours.Text = String.Format("{0}", dr?("ChildEstimatedHours"))


            ' Both tests pass exactly when ChildrenGuid has text. For a row without one, every
            ' control set inside this block keeps whatever the previous child left in it.
            If Not String.IsNullOrEmpty(String.Format("{0}", dr("ChildrenGuid").ToString)) And String.Format("{0}", dr("ChildrenGuid").ToString) > "" Then


                cmbFamily.Enabled = False
                If UCase(clsCentreDetails.KMLoginPassword) = "<SUPPORT_PASSWORD>" Then
                    cmbFamily.Enabled = True
                End If

                If IsDBNull(dr("FirstDay")) Then
                    lblFirstDay.Text = ""
                Else
                    ' The slash here is not escaped, so Format uses the current culture's date
                    ' separator, unlike the fields above.
                    lblFirstDay.Text = Format(dr("FirstDay"), "dd/MM/yyyy")
                End If

                If IsDBNull(dr("LastDay")) Then
                    lblLastDay.Text = ""
                Else
                    lblLastDay.Text = Format(dr("LastDay"), "dd/MM/yyyy")
                End If

                chkQKFS_Include.Checked = BoolCheck(dr("QKFSInclude"))

                chkQKFSACCS.Checked = BoolCheck(dr("QKFSChildAccs"))
                ' Each flag below follows the same pattern: the start date is shown only when its
                ' flag is set and cleared otherwise, so a stale date never sits beside an unticked
                ' box.
                If BoolCheck(dr("QKFSChildAccs")) Then
                    chkQKFSACCS.Checked = True
                    txtChildAccsStartDate.Text = DateCheck(dr("ChildAccsStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkQKFSACCS.Checked = False
                    txtChildAccsStartDate.Clear()
                End If


                If BoolCheck(dr("ChildHealthCareCard")) Then
                    chkChildHealthCareCard.Checked = True
                    txtChildHealthCareCardStartDate.Text = DateCheck(dr("childHealthCareCardStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkChildHealthCareCard.Checked = False
                    txtChildHealthCareCardStartDate.Clear()
                End If

                If BoolCheck(dr("QKFSChildFormalProtectionCare")) Then
                    chkQKFS_childFormalProtectionCare.Checked = True
                    txtchildFormalProtectionCareStartDate.Text = DateCheck(dr("QKFSChildFormalProtectionCareStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkQKFS_childFormalProtectionCare.Checked = False
                    txtchildFormalProtectionCareStartDate.Clear()
                End If

                If BoolCheck(dr("QKFSChildKinshipCare")) Then
                    chkQKFS_KinshipCare.Checked = True
                    txtchildKinshipCareStartDate.Text = DateCheck(dr("childKinshipCareStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkQKFS_KinshipCare.Checked = False
                    txtchildKinshipCareStartDate.Clear()
                End If

                If BoolCheck(dr("ChildDeptVeteranAffairsCard")) Then
                    chkChildDeptVeteranAffairsCard.Checked = True
                    txtchildDeptVeteranAffairsCardStartDate.Text = DateCheck(dr("ChildDeptVeteranAffairsCardStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkChildDeptVeteranAffairsCard.Checked = False
                    txtchildDeptVeteranAffairsCardStartDate.Clear()
                End If

                If BoolCheck(dr("QKFSChildDiscretionary")) Then
                    chkQKFS_Discretionary.Checked = True
                    txtchildDiscretionaryStartDate.Text = DateCheck(dr("childDiscretionaryStartDate")).ToString("dd\/MM\/yyyy")
                Else
                    chkQKFS_Discretionary.Checked = False
                    txtchildDiscretionaryStartDate.Clear()
                End If

                chkQKFS_ChildRepeating.Checked = BoolCheck(dr("QKFSChildRepeating"))
                chkQKFS_MultiBrithChild.Checked = BoolCheck(dr("QKFSChildMultiBirth"))
                chkQKFS_RefugeeOrHumanitarianVisa.Checked = BoolCheck(dr("QKFSChildIsRefugeeOrHumanitarianVisaHolder"))
                chkQKFS_ChildFamilyTaxBenefitA.Checked = BoolCheck(dr("childFamilyTaxBenefitA"))
                chkQKFS_ChildFamilyTaxBenefitB.Checked = BoolCheck(dr("childFamilyTaxBenefitB"))

                ' The stored code is used directly as the list position, so the order of each
                ' combo's items decides which code each entry means. This combo's index is set
                ' again from a different column at the visa step below, and that later value is
                ' the one left showing.
                cboQKFS_RefugeeOrHumanitarianVisa.SelectedIndex = NumCheck(dr("QKFSVisaTypeCode"))
                ' "C2" formats the amount as currency with two decimals in the current culture, so
                ' 12.5 shows with two decimal places, as 12.50 plus the culture's symbol.
                txtQKFSDailyAmount.Text = Format(DecCheck(dr("QKFSDailyAmount")), "C2")
                cboQKFS_TransitionSchoolType.SelectedIndex = NumCheck(dr("QKFSTransitionToSchool"))
                chkQKFS_RefugeeOrHumanitarianVisa.Checked = BoolCheck(dr("QKFSChildIsRefugeeOrHumanitarianVisaHolder"))
                ' The visa code combos are visible only while their matching checkbox is ticked.
                cboQKFS_RefugeeOrHumanitarianVisa.Visible = chkQKFS_RefugeeOrHumanitarianVisa.Checked
                cboQKFS_RefugeeOrHumanitarianVisa.SelectedIndex = NumCheck(dr("QKFSChildIsRefugeeOrHumanitarianVisaHolderCode"))

                chkQKFS_TemporaryResidentVisa.Checked = BoolCheck(dr("QKFSchildIsTemporaryResidentVisaHolder"))
                cboQKFS_TemporaryResidentVisa.Visible = chkQKFS_TemporaryResidentVisa.Checked
                cboQKFS_TemporaryResidentVisa.SelectedIndex = NumCheck(dr("QKFSchildIsTemporaryResidentVisaHolderCode"))

                ' Any error while preparing immunisations is shown in a message box, and SelectRow
                ' carries on to the transport and waiting-list steps.
                Try
                    Dim ChildAgeInMonths As Integer

                    ' A missing or pre-1900 DOB gives an age of 0 months.
                    If Not dr.IsNull("DOB") AndAlso CDate(dr("DOB")) > #01/01/1900# Then
                        ChildAgeInMonths = CalculatedNoOfMonths(CDate(dr("DOB")))
                    Else
                        ChildAgeInMonths = 0
                    End If

                    ' The immunisation tab's controls are usable only for a child with a non-empty
                    ' gblChildGuid; otherwise a prompt to save first is shown.
                    For Each TabCtrl As Control In TabImm.Controls
                        TabCtrl.Enabled = Not gblChildGuid = Guid.Empty
                    Next
                    lblWaitingListUnsaved.Visible = False
                    If gblChildGuid = Guid.Empty Then
                        lblWaitingListUnsaved.Visible = True
                        lblImmunisationCurrentAge.Text = "Please save new child record before modifying immunisations"
                        lblImmunisationCurrentAge.Visible = True
                    End If
                    txtImmNotes.Text = dr("ImmNotes").ToString

                    ' Immunisation data loads only for a saved child and only while
                    ' blnDisplayImmunisation is True.
                    If Not gblChildGuid = Guid.Empty AndAlso blnDisplayImmunisation = True Then
                        LoadImmunisationData(gblChildGuid, ChildAgeInMonths)
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message & vbNewLine & ex.InnerException?.ToString)
                End Try

                txtTransportRollComment.Text = dbNullCheck(dr("TransportRollComment"))
                LoadTransportGrid()

                LoadWaitingListData()


            End If

            ' Me.dr is replaced only when a row was given; btnDelete_Click and
            ' btnWaitListAdd_Click read the child from it.
            Me.dr = dr
        End If

        FormStatus = "Loaded"
    End Sub

    ''' <summary>
    ''' Offers to save pending edits and then loads the grid's first row with gblChildGuid cleared.
    ''' After that it unlocks CRN, DOB and family and returns to the first tab.
    ''' </summary>
    Private Sub btnAddNew_Click(sender As Object, e As EventArgs) Handles btnAddNew.Click
        CancelRow = -1
        If FormStatus = "Changed" Then

            CancelRow = -1

            If MsgBox("Do you want to save the changes?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                FormStatus = "Validating"
                ' A False result leaves FormStatus at "Validating", and that value is the signal
                ' the check below uses to stop.
                If ValidateRecord() Then
                    FormStatus = "Saving"
                    Call SaveToDB()
                    FormStatus = "Saved"
                End If
            End If

            ' Reached whether the user saved or declined, so unsaved edits are dropped; a record
            ' that fails validation keeps its changes and no new child is started.
            If FormStatus = "Validating" Then
                FormStatus = "Changed"
                Exit Sub
            End If
            FormStatus = "Unchanged"
        End If


        If CancelRow < 0 Then ' CancelRow >= 0 means that the row change is cancelled

            ' The grid needs a current row and at least one row here, or these lines throw.
            DataGridView1.CurrentRow.Selected = False
            DataGridView1.Rows(0).Selected = True
            DataGridView1.FirstDisplayedScrollingRowIndex = 0

            Dim dr As DataRow = Nothing

            ' gblChildGuid is cleared before SelectRow. If row 0 has no ChildrenGuid, the parse is
            ' skipped and the guid stays Empty, which disables immunisations instead of keeping
            ' the previous child's guid.
            dr = CType(DataGridView1.SelectedRows(0).DataBoundItem, DataRowView).Row
            If dr IsNot Nothing Then
                gblChildGuid = Guid.Empty
                SelectRow(dr)

                DataGridView1.Rows(0).Selected = True
                DataGridView1.FirstDisplayedScrollingRowIndex = 0
            End If
        End If

        ' These run after SelectRow, so they override its enrolment-based lock and clear the notes
        ' and comment it may have filled.
        txtCRN.Enabled = True
        txtDOB.Enabled = True
        txtImmNotes.Text = ""
        txtTransportRollComment.Text = ""

        TabControl1.SelectedIndex = 0

        cmbFamily.Enabled = True ' need this code so that family can be selected when adding a new child

    End Sub

    ''' <summary>
    ''' The Nothing-safe dr?( ) lets this exit quietly when no row has been shown yet. When dr has
    ''' no ChildrenGuid, nothing is deleted.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If String.IsNullOrEmpty($"{dr?("ChildrenGuid")}") Then
            Exit Sub
        End If
        ' A child with an active enrolment can't be deleted unless IsIxririoPassword is set.
        If clsRubishBinRoutines.CheckForChildrenWithActiveCCSEnrolments("", dr("ChildrenGuid")) = True AndAlso clsCentreDetails.IsIxririoPassword = False Then
            MsgBox("Child still has an Active Enrolment " & vbCrLf &
                   "All Enrolments must have an End Date  " & vbCrLf &
                   "before you can delete this child. ", vbOKOnly, "Child Not Deleted")
        Else
            If MsgBox("Are you sure you want to delete " & dr("Firstname") & " " & dr("Surname") & "?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then

                Try


                    ' Related enrolments, sessions, booking templates and type-2 account
                    ' transactions with no FeeGenerated are deleted outright. The child row itself
                    ' is hidden with Visible = False and saved rather than removed. These
                    ' statements run one by one, so an exception partway leaves the earlier
                    ' deletions in place.
                    gblDBConnector.ExecuteNonQuery($"Delete From CCSEnrolments        Where ChildGuid = '{dr("ChildrenGuid")}'")
                    gblDBConnector.ExecuteNonQuery($"Delete From CCSEnrolmentSessions Where ChildGuid = '{dr("ChildrenGuid")}'")
                    gblDBConnector.ExecuteNonQuery($"Delete FROM AccountTransactions  where ChildGuid = '{dr("ChildrenGuid")}' and EntryType = 2 And isnull(FeeGenerated) ")
                    gblDBConnector.ExecuteNonQuery($"Delete FROM BookingsTemplate     where ChildGuid = '{dr("ChildrenGuid")}'")
                    dr("Visible") = False

                    ' While SaveToDB runs under "Deleting", SelectRow returns at once. "Loading"
                    ' then covers the list reload.
                    FormStatus = "Deleting"

                    SaveToDB()

                    ' Clearing the guid stops the hidden child's id from carrying over to whatever
                    ' row is shown after the reload.
                    gblChildGuid = Guid.Empty

                    FormStatus = "Loading"

                    LoadData()

                    FormStatus = "Unchanged"

                    DataGridView1.CurrentRow.Selected = False
                    DataGridView1.Rows(0).Selected = True
                    DataGridView1.FirstDisplayedScrollingRowIndex = 0

                Catch ex As Exception
                    ' The status is reset only if the failure came during the save or reload; a
                    ' failure in the delete statements leaves FormStatus as it was.
                    If FormStatus = "Deleting" OrElse FormStatus = "Loading" Then FormStatus = "Unchanged"
                    Me.ShowErrorMessage(ex, "Unsuccessful")
                End Try
            End If
        End If

        ' Pending window messages are processed before the handler returns.
        Application.DoEvents()

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills the combo from the Name column of the dataset's first table. The Clear stops
    ''' repeated calls from adding duplicates, and a Nothing dataset leaves the combo empty.
    ''' </summary>
    Private Sub LoadReligionsList()

        Dim dsReligion = GetReligionList()

        cmbReligion.Items.Clear()

        Dim dr As DataRow

        If dsReligion IsNot Nothing Then

            For Each dr In dsReligion.Tables(0).Rows
                cmbReligion.Items.Add(dr("Name").ToString)
            Next

        End If

        dr = Nothing
        dsReligion = Nothing

    End Sub


    ''' <summary>
    ''' Same as LoadReligionsList, for the child groups combo.
    ''' </summary>
    Private Sub LoadChildGroups()

        Dim dsChildGroups = GetChildGroupsList()

        cmbChildGroups.Items.Clear()

        Dim dr As DataRow

        If dsChildGroups IsNot Nothing Then

            For Each dr In dsChildGroups.Tables(0).Rows
                cmbChildGroups.Items.Add(dr("Name").ToString)
            Next

        End If

        dr = Nothing
        dsChildGroups = Nothing

    End Sub


    ''' <summary>
    ''' Does nothing when the grid has no current row. FormStatus ends as "Changed" when validation
    ''' fails.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If DataGridView1.CurrentRow IsNot Nothing Then
            FormStatus = "Validating"
            If ValidateRecord() = True Then
                FormStatus = "Saving"
                Call SaveToDB()
                FormStatus = "Saved"
            End If
            ' A failed validation leaves "Validating", which becomes "Changed". A completed save
            ' turns "Saved" into "Unchanged".
            FormStatus = If(FormStatus = "Validating", "Changed", "Unchanged")
        End If
        Dim currentRowIndex = DataGridView1.CurrentRow?.Index

    End Sub

    ''' <summary>
    ''' Me.dr must already be set, since IsNull is called on it directly. A child whose ChildrenGuid
    ''' is null can't get wait-list days.
    ''' </summary>
    Private Sub btnWaitListAdd_Click(sender As Object, e As EventArgs) Handles btnWaitListAdd.Click
        If dr.IsNull("ChildrenGuid") Then Exit Sub
        ' All three tests are evaluated because And does not short-circuit. Both dates must come
        ' back from DateCheck later than Date.MinValue, and a priority must be chosen.
        If DateCheck(txtDateApplied.Text) > Date.MinValue And DateCheck(txtDateRequired.Text) > Date.MinValue And cmbPriority.Text > "" Then
            ' The result isn't checked, so the dialog opens whether or not validation passes.
            Call ValidateRecord()
            Dim strWaitListPriority = String.Format("{0}", cmbPriority.Text)
            Dim KMWaitingListData As Windows.Forms.DialogResult = frmWaitingListEntry.ShowWaitingListDialog(dr, "CalledFromChildren", "NoAction", True, strWaitListPriority)
            ' The waiting-list grid is reloaded only when the dialog closes with OK.
            If KMWaitingListData = Windows.Forms.DialogResult.OK Then
                LoadWaitingListData()
            End If
        Else
            MsgBox("Dates and Priority required before entering days", vbOKOnly, "Data Missing :-(")
        End If
    End Sub
End Class
