' Copies the child edit screen's controls into the bound row dr, then writes the form's DataSet
' back to MySQL. ValidateRecord acts only while FormStatus is "Validating". It rejects a bad date
' of birth, a missing family or a duplicate name, and otherwise fills the child's columns, warning
' but not failing on most optional dates. SaveToDB then pushes the Children, immunisation and
' school transport tables through adapters built from Select * queries and writes changed
' enrolments. It then accepts all changes and publishes the child and family GUIDs in
' modPublicVars. ValidateRecord is what fills dr, so it has to run before SaveToDB for the
' screen's edits to reach the database.
Partial Public Class frmChildren
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True when FormStatus is anything but "Validating", leaving dr untouched. Otherwise
    ''' the result turns False for an unparsable or blank date of birth, for no family, or for a
    ''' name that NameAlreadyExists reports. The other date and visa checks only show a message and
    ''' leave the result True.
    ''' </summary>
    Private Function ValidateRecord() As Boolean
        ' Validate the data before saving
        Dim intError As TriState = TriState.True
        Select Case FormStatus
            Case "Validating"
                ' Tested before anything is copied, so a bad date of birth leaves dr entirely
                ' unchanged; note the format hint is passed as the message box title.
                If Not IsDate(txtDOB.Text) Then
                    intError = TriState.False
                    MsgBox("Invalid Date of Birth.", , "Use dd/MM/yyyy as format.")
                Else
                    Dim strChildrenGuid As String = ""

                    ' Trim makes a family box holding only spaces count as empty.
                    If Trim(cmbFamily.Text) = "" Then
                        MsgBox("Every Child Must Belong to a Family ", , "No Family Selected")
                        intError = TriState.False
                    Else
                        ' A new child's row has no ChildrenGuid, so strChildrenGuid is "" and the
                        ' duplicate check below excludes no existing child.
                        strChildrenGuid = $"{dr("ChildrenGuid")}"

                        If NameAlreadyExists(strChildrenGuid, Me.txtChildFirstname.Text, Me.txtChildSurname.Text) Then
                            MsgBox($"There is already a '{Me.txtChildFirstname.Text} {Me.txtChildSurname.Text}' in the system.", , "Duplicate Child")
                            intError = TriState.False
                        Else
                            ' A row with no ChildrenGuid that is still Unchanged would be skipped by
                            ' the data adapter. SetAdded marks it for an INSERT, and it only accepts
                            ' an Unchanged row, hence the RowState test.
                            If strChildrenGuid = "" AndAlso dr.RowState = DataRowState.Unchanged Then dr.SetAdded()
                            dr("CRN") = Trim(Me.txtCRN.Text)
                            If Len(Trim(txtDOB.Text)) > 0 Then
                                If Not IsDate(Trim(txtDOB.Text)) Then
                                    MsgBox("Date of birth looks a bit odd, dont forget to correct it.", , "Use dd/MM/yyyy as format.")
                                    intError = TriState.False
                                Else
                                    dr("DOB") = CDate(txtDOB.Text)
                                End If
                            Else
                                dr("DOB") = DBNull.Value
                                intError = TriState.False
                            End If
                            ' Unlike the date of birth, an unparsable value here only warns:
                            ' intError stays True and the column keeps whatever it held before,
                            ' while a blank box clears it to DBNull.
                            If Len(Trim(txtEnrolmentLastUpdated.Text)) > 0 Then
                                If Not IsDate(Trim(txtEnrolmentLastUpdated.Text)) Then
                                    MsgBox("Enrolment Updated Date looks a bit odd, dont forget to correct it.", , "Last Updated Date")
                                Else
                                    dr("EnrolmentLastUpdated") = CDate(txtEnrolmentLastUpdated.Text)
                                End If
                            Else
                                dr("EnrolmentLastUpdated") = DBNull.Value
                            End If

                            dr("FirstName") = txtChildFirstname.Text
                            dr("Surname") = txtChildSurname.Text
                            ' The "Leave Blank" display choice is stored as an empty string rather
                            ' than as its own text.
                            If cmbIndigenous.Text <> "Leave Blank" Then
                                dr("IndigenousStatus") = cmbIndigenous.Text
                            Else
                                dr("IndigenousStatus") = ""
                            End If
                            ' These two checkboxes are saved as the strings Yes and No, whereas
                            ' the flag columns further down take the Boolean Checked value.
                            dr("Disabilities") = If(chkDisabilities.Checked, "Yes", "No")
                            dr("NonEnglishBackground") = If(chkNonEnglish.Checked, "Yes", "No")
                            ' All spaces are removed, so "12 34 56" is stored as "123456".
                            Dim strChildsPhone As String = txtChildsPhone.Text.ToString.Replace(" ", "")
                            dr("ChildsPhone") = strChildsPhone
                            dr("Medication") = txtMedication.Text
                            dr("Allergies") = txtAllergies.Text
                            dr("Notes") = txtNotes.Text
                            dr("FamilyGuid") = Me.cmbFamily.SelectedValue

                            ' The ID is looked up from the family GUID only when NumCheck reads
                            ' the current value as 0. Backslashes and single quotes are doubled so
                            ' the GUID sits safely inside a MySQL string literal, e.g. O'x becomes
                            ' O''x.
                            If NumCheck(dr("FamilyID")) = 0 Then  'it is a new record no FamilyID assigned yet.
                                dr("FamilyID") = NumCheck(Vars.gblDBConnector.GetSQLValue("Select ID From Families Where FamilyGuid = '" & $"{Me.cmbFamily.SelectedValue}".Replace("\", "\\").Replace("'", "''") & "'"))
                            End If

                            dr("CentreGuid") = clsCentreDetails.CentreGUID

                            ' The first checked radio button wins; with none checked the fallback
                            ' N is used.
                            If Me.rdoMale.Checked Then
                                dr("Gender") = "M"
                            ElseIf Me.rdoFemale.Checked Then
                                dr("Gender") = "F"
                            ElseIf Me.rdoNonBinary.Checked Then
                                dr("Gender") = "B"
                            Else
                                dr("Gender") = "N"  'can't be called null in KM
                            End If

                            dr("EarlyWorks") = Me.chkEarlyWorks.Checked
                            dr("KindyHubFlag") = Me.chkKindyHubFlag.Checked
                            dr("StartStrong") = Me.chkStartStrong.Checked
                            dr("AllowPhotosForObservations") = Me.chkObservations.Checked
                            dr("AllowPhotosForSocialMedia") = Me.chkSocialMedia.Checked
                            dr("CourtOrderInPlace") = Me.chkCourtOrderInPlace.Checked

                            ' Runs only for a child that already has a GUID, since a new child
                            ' gets its GUID further down. The query picks fee-generated
                            ' transactions of EntryType 2 for this child ordered by TransDate, so
                            ' the earliest date comes first; quoting is done as in the FamilyID
                            ' lookup.
                            If Not String.IsNullOrEmpty($"{dr("ChildrenGuid")}") Then
                                Dim dsSql As String = "Select TransDate, ChildGuid  from AccountTransactions where ChildGuid = '" & $"{dr("ChildrenGuid")}".Replace("\", "\\").Replace("'", "''") & "' and EntryType = 2 and FeeGenerated = True order by TransDate"
                                Dim dsGetFirstScheduledAttendanceDate As Object = Vars.gblDBConnector.GetSQLValue(dsSql)
                                Me.lblFirstDay.Text = dsGetFirstScheduledAttendanceDate
                                ' The label is set even when nothing comes back, but FirstDay is
                                ' only overwritten when a value is returned.
                                If Not IsNothing(dsGetFirstScheduledAttendanceDate) Then
                                    dr("FirstDay") = dsGetFirstScheduledAttendanceDate
                                End If
                            End If

                            If Len(Trim(txtDateApplied.Text)) > 0 Then
                                If Not IsDate(Trim(txtDateApplied.Text)) Then
                                    MsgBox("The date applied on the Waiting List tab looks a bit odd, dont forget to correct it.", , "Date Applied for Waiting List")
                                Else
                                    dr("WaitListDateApplied") = CDate(txtDateApplied.Text)
                                End If
                            Else
                                dr("WaitListDateApplied") = DBNull.Value
                            End If
                            If Len(Trim(txtDateRequired.Text)) > 0 Then
                                If Not IsDate(Trim(txtDateRequired.Text)) Then
                                    MsgBox("The date required on the Waiting List tab looks a bit odd, dont forget to correct it.", , "Date Required for Waiting List")
                                Else
                                    dr("WaitListDateRequired") = CDate(txtDateRequired.Text)
                                End If
                            Else
                                dr("WaitListDateRequired") = DBNull.Value
                            End If

                            ' These combo values are copied only when something is selected, so an
                            ' empty combo leaves the stored GUID as it was rather than clearing
                            ' it.
                            If Not IsNothing(Me.cmbPriority.SelectedValue) Then
                                dr("WaitListPriorityGuid") = Me.cmbPriority.SelectedValue
                            End If

                            ' Interpolating the value turns Nothing into "", so both Nothing and
                            ' an empty value skip the assignment.
                            If $"{Me.cmbSchool.SelectedValue}" > "" Then
                                dr("SchoolGuid") = Me.cmbSchool.SelectedValue
                            End If

                            dr("TransportRollComment") = txtTransportRollComment.Text

                            If Not IsNothing(Me.cmbChildGroups.SelectedValue) Then
                                dr("ChildGroupGuid") = Me.cmbChildGroups.SelectedValue
                            End If

                            If Not IsNothing(Me.cmbReligion.SelectedValue) Then
                                dr("ReligionGuid") = Me.cmbReligion.SelectedValue
                            End If

                            dr("WaitListComments") = txtWaitListComments.Text
                            dr("ImmNotes") = Me.txtImmNotes.Text

                            dr("ChildEstimatedPercentage") = DecCheck(Me.txtEstimatedPercentage.Text)
                            dr("ChildEstimatedHours") = DecCheck(Me.txtEstimatedHours.Text)

                            dr("IsEligibleForPreSchoolHours") = Me.chkIsEligibleForPreSchoolHours.Checked

                            dr("IsSchoolAge") = Me.chkIsSchoolAge.Checked
                            dr("DoNotEstimateFeeRelief") = Me.chkNotEstimateFeeRelief.Checked

                            dr("QKFSInclude") = Me.chkQKFS_Include.Checked

                            ' Ticked but without a valid start date, the start date is cleared and
                            ' a message shown, yet ChildHealthCareCard is not assigned and keeps
                            ' its previous value. Unticking clears the flag, the date and the text
                            ' box.
                            If Me.chkChildHealthCareCard.Checked Then
                                If IsDate(Trim(Me.txtChildHealthCareCardStartDate.Text)) Then
                                    dr("ChildHealthCareCardStartDate") = CDate(Me.txtChildHealthCareCardStartDate.Text)
                                    dr("ChildHealthCareCard") = True
                                Else
                                    MsgBox("Valid Start Date Required for Child Healthcare Card.", , "Date Required")
                                    dr("ChildHealthCareCardStartDate") = DBNull.Value
                                End If
                            Else
                                dr("ChildHealthCareCardStartDate") = DBNull.Value
                                dr("ChildHealthCareCard") = False
                                Me.txtChildHealthCareCardStartDate.Clear()
                            End If

                            If Me.chkQKFS_childFormalProtectionCare.Checked Then
                                ' DateCheck gives a Date, and Nothing for a Date is its minimum
                                ' value, so dt > Nothing means a real date was read. The same
                                ' pattern repeats for kinship, veteran affairs and ACCS below.
                                Dim dt As Date = DateCheck(Trim(Me.txtchildFormalProtectionCareStartDate.Text))
                                If dt > Nothing Then
                                    ' The text is parsed again with CDate rather than reusing dt.
                                    dr("QKFSChildFormalProtectionCareStartDate") = CDate(Me.txtchildFormalProtectionCareStartDate.Text)
                                    dr("QKFSChildFormalProtectionCare") = True
                                Else
                                    MsgBox("Valid Start Date Required for Protection.", , "Protection Date Required")
                                    dr("QKFSChildFormalProtectionCareStartDate") = DBNull.Value
                                End If
                            Else
                                dr("QKFSChildFormalProtectionCareStartDate") = DBNull.Value
                                dr("QKFSChildFormalProtectionCare") = False
                                Me.txtchildFormalProtectionCareStartDate.Clear()
                            End If

                            If Me.chkQKFS_KinshipCare.Checked Then
                                Dim dt As Date = DateCheck(Trim(Me.txtchildKinshipCareStartDate.Text))
                                If dt > Nothing Then
                                    dr("childKinshipCareStartDate") = CDate(Me.txtchildKinshipCareStartDate.Text)
                                    dr("QKFSChildKinshipCare") = True
                                Else
                                    MsgBox("Valid Start Date Required for Kinship.", , "Kinship Date Required")
                                    dr("childKinshipCareStartDate") = DBNull.Value
                                End If
                            Else
                                dr("childKinshipCareStartDate") = DBNull.Value
                                dr("QKFSChildKinshipCare") = False
                                Me.txtchildKinshipCareStartDate.Clear()
                            End If

                            If Me.chkChildDeptVeteranAffairsCard.Checked Then
                                Dim dt As Date = DateCheck(Trim(Me.txtchildDeptVeteranAffairsCardStartDate.Text))
                                If dt > Nothing Then
                                    dr("childDeptVeteranAffairsCardStartDate") = CDate(Me.txtchildDeptVeteranAffairsCardStartDate.Text)
                                    dr("ChildDeptVeteranAffairsCard") = True
                                Else
                                    MsgBox("Valid Start Date Required for  Veteran Affairs.", , " Veteran Affairs Date Required")
                                    dr("childDeptVeteranAffairsCardStartDate") = DBNull.Value
                                End If
                            Else
                                dr("childDeptVeteranAffairsCardStartDate") = DBNull.Value
                                dr("ChildDeptVeteranAffairsCard") = False
                                Me.txtchildDeptVeteranAffairsCardStartDate.Clear()
                            End If

                            If Me.chkQKFSACCS.Checked Then
                                Dim dt As Date = DateCheck(Trim(Me.txtChildAccsStartDate.Text))
                                If dt > Nothing Then
                                    dr("ChildAccsStartDate") = CDate(Me.txtChildAccsStartDate.Text)
                                    dr("QKFSChildAccs") = True
                                Else
                                    MsgBox("Valid Start Date Required for ACCS.", , "ACCS Date Required")
                                    dr("ChildAccsStartDate") = DBNull.Value
                                End If
                            Else
                                dr("ChildAccsStartDate") = DBNull.Value
                                dr("QKFSChildAccs") = False
                                Me.txtChildAccsStartDate.Clear()
                            End If
                            dr("QKFSChildRepeating") = Me.chkQKFS_ChildRepeating.Checked

                            dr("QKFSChildMultiBirth") = Me.chkQKFS_MultiBrithChild.Checked
                            dr("childFamilyTaxBenefitA") = Me.chkQKFS_ChildFamilyTaxBenefitA.Checked
                            dr("childFamilyTaxBenefitB") = Me.chkQKFS_ChildFamilyTaxBenefitB.Checked

                            dr("QKFSChildIsRefugeeOrHumanitarianVisaHolder") = Me.chkQKFS_RefugeeOrHumanitarianVisa.Checked
                            dr("QKFSchildIsTemporaryResidentVisaHolder") = Me.chkQKFS_TemporaryResidentVisa.Checked

                            Dim iAnswer As Integer = 0
                            Dim sAnswer As String = ""
                            ' The visa code is the combo's SelectedIndex and the description its
                            ' text. The message fires only when the index is 0 and the text is
                            ' empty, and it does not stop the save.
                            If Me.chkQKFS_RefugeeOrHumanitarianVisa.Checked Then
                                iAnswer = NumCheck(Me.cboQKFS_RefugeeOrHumanitarianVisa.SelectedIndex)
                                sAnswer = Me.cboQKFS_RefugeeOrHumanitarianVisa.Text
                                If iAnswer = 0 AndAlso sAnswer = "" Then
                                    MsgBox("Refugee Or Humanitarian Visa Type Required.", , "Visa Holder")
                                End If
                            Else
                                ' Unticked, code and description are reset to 0 and an empty
                                ' string, overwriting any earlier visa type.
                                iAnswer = 0
                                sAnswer = ""
                            End If
                            dr("QKFSChildIsRefugeeOrHumanitarianVisaHolderCode") = iAnswer
                            dr("QKFSChildIsRefugeeOrHumanitarianVisaHolderDescription") = sAnswer

                            Dim iAnswerTFV As Integer = 0
                            Dim sAnswerTFV As String = ""
                            If Me.chkQKFS_TemporaryResidentVisa.Checked Then
                                iAnswerTFV = NumCheck(Me.cboQKFS_TemporaryResidentVisa.SelectedIndex)
                                sAnswerTFV = Me.cboQKFS_TemporaryResidentVisa.Text
                                If iAnswerTFV = 0 AndAlso sAnswerTFV = "" Then
                                    MsgBox("Visa Holder Type Required.", , "Temporary Resident Visa")
                                End If
                            Else
                                iAnswerTFV = 0
                                sAnswerTFV = ""
                            End If
                            dr("QKFSchildIsTemporaryResidentVisaHolderCode") = iAnswerTFV
                            dr("QKFSchildIsTemporaryResidentVisaHolderDescription") = sAnswerTFV
                            dr("QKFSDailyAmount") = DecCheck(Me.txtQKFSDailyAmount.Text)

                            ' A new child gets ChildName as surname then first name and a fresh
                            ' GUID here, after the duplicate check and SetAdded above have already
                            ' run with an empty GUID.
                            If String.IsNullOrEmpty($"{dr("ChildrenGuid")}") Then
                                'New Record
                                dr("ChildName") = Me.txtChildSurname.Text & " " & Me.txtChildFirstname.Text
                                dr("ChildrenGuid") = Guid.NewGuid().ToString
                                ' A blank row with a null ID and empty name goes to the top of
                                ' dtChildren. AcceptChanges marks it Unchanged so a data adapter
                                ' update would not insert it.
                                Dim drr As DataRow = dtChildren.NewRow
                                drr("ID") = System.DBNull.Value
                                drr("ChildName") = ""
                                drr("Visible") = True
                                dtChildren.Rows.InsertAt(drr, 0)
                                drr.AcceptChanges()
                            End If

                            dr("QKFSTransitionToSchool") = NumCheck(Me.cboQKFS_TransitionSchoolType.SelectedIndex)

                            ' Reached only when the family and duplicate checks passed, so a
                            ' rejected record is not stamped.
                            dr("ModifiedOn") = Now()
                            dr("ModifiedBy") = clsCentreDetails.KMLoginFullName
                        End If
                    End If
                End If

                ' This cleanup runs under "Validating" whether or not the checks above passed; any
                ' booking whose first cell is DBNull is deleted from the grid.
                For Each xx As Janus.Windows.GridEX.GridEXRow In grdBookings.GetRows                'blank rows cteated in underlying datatable when open form adding.
                    If IsDBNull(xx.Cells(0).Value) Then
                        xx.Delete()
                    End If
                Next
        End Select

        ' The same TriState is kept in ReturnValue before being converted to Boolean for the
        ' return.
        ReturnValue = intError
        Return intError
    End Function

    ''' <summary>
    ''' Each table is pushed through an adapter built from a Select * query, so the rows' RowState
    ''' decides what is inserted, updated or deleted. Enrolments are checked and written separately,
    ''' then all changes are accepted and the GUIDs published.
    ''' </summary>
    Private Sub SaveToDB()
        Vars.gblDBConnector.GetDataAdapter()
        Dim conn As MySql.Data.MySqlClient.MySqlConnection = Vars.gblDBConnector.GetDBConnection
        conn = Vars.gblDBConnector.GetDBConnection
        ' Children is written first. Immunisations and school transport are updated only when ds
        ' holds those tables, so a form without them saves the child alone.
        Vars.gblDBConnector.BuildDataAdapter(conn, "Select * from Children", "Children").Update(ds)
        If ds.Tables.Contains("Child_immunisations") Then Vars.gblDBConnector.BuildDataAdapter(conn, "Select * from Child_Immunisations", "Child_Immunisations").Update(ds)

        If ds.Tables.Contains("SchoolTransport") Then
            ' should already be replicated
            Vars.gblDBConnector.GetDataAdapter()
            Dim conSchoolTransport As IDbConnection = Vars.gblDBConnector.GetDBConnection()
            Vars.gblDBConnector.BuildDataAdapter(conSchoolTransport, "Select * from SchoolTransport", "SchoolTransport").Update(ds)
        End If

        '#KM8 to sync with KM cloud database.
        grdEnrolments.UpdateData()
        ' UpdateData commits a pending grid edit to the data source, so the table read here
        ' includes it. A new child entered on the row the screen opens with has no enrolment table yet.
        Dim dtEnrolments As DataTable = If(CType(grdEnrolments.DataSource, DataTable), New DataTable)

        ' An empty table skips the check, including the empty DataTable used when the grid had no
        ' data source.
        If dtEnrolments.Rows.Count > 0 Then
            ' BoolCheck reads each row's IsInactiveInKm, and the save stops with an exception if
            ' every enrolment is inactive. The tables above have already been sent by then, and
            ' ds.AcceptChanges below is not reached, so ds keeps its pending changes.
            If dtEnrolments.AsEnumerable().All(Function(row) BoolCheck(row("IsInactiveInKm"))) Then
                Throw New InvalidOperationException("At least one enrolment should be active...")
            End If
        End If

        ' Update enrolments only when needed
        Dim wasChanged As Boolean = dtEnrolments.WasChanged()
        If wasChanged Then
            ' The copy drops arrangementEndDate2 and FullEnrolmentID before the write to
            ' CCSEnrolments, while the grid's own table keeps both columns.
            Dim enrolmentsWithoutEndDateColumn As DataTable = dtEnrolments.Copy()
            enrolmentsWithoutEndDateColumn.Columns.Remove("arrangementEndDate2")
            enrolmentsWithoutEndDateColumn.Columns.Remove("FullEnrolmentID")
            DatabaseUtils.UpdateTableData(enrolmentsWithoutEndDateColumn, "CCSEnrolments", Nothing)
        End If

        ' Set after the write, so this changes only the in-memory first row and not the database
        ' in this call.
        If dtEnrolments.Rows.Count > 0 AndAlso IsDBNull(dtEnrolments.Rows(0)("IsInactiveInKm")) Then
            dtEnrolments.Rows(0)("IsInactiveInKm") = False
        End If


        Dim gblChildGuid As Guid         ''ok - will be passed back to calling code through newFormValues property
        Dim gblFamilyGuid As Guid

        ' A value that is not a valid GUID leaves the variable as Guid.Empty, and that is what
        ' gets published below.
        Guid.TryParse($"{dr("ChildrenGuid")}", gblChildGuid)
        Guid.TryParse($"{dr("FamilyGuid")}", gblFamilyGuid)

        ' Every row in ds becomes Unchanged, so a later SaveToDB on the same data sends nothing
        ' again.
        ds.AcceptChanges() 'moved from in iff so do it even if no dataChanges.

        modPublicVars.gblChildGuid = gblChildGuid
        modPublicVars.gblFamilyGuid = gblFamilyGuid
    End Sub

End Class
