' Builds a CCS enrolment notice from the arrangement form's controls, checks it against the
' arrangement, notice-type and session rules, and sends it to the server only when no rule fails.
' SubmitEnrolment gathers the text boxes, combo boxes and the two week grids into a
' CcsEnrolmentNotice, then passes it to ValidateEnrolmentToSubmit. That function returns every
' failing rule as a dash-prefixed line, and the caller shows them together. Both methods share
' form state such as enrolmentID, occurrenceNumber, enrolmentDataRow and
' IsNoticeTypeChangedByUser.
Imports System.Data.OleDb
Imports VALLANOR.CCS.Client.Entities.Enrolments
Imports VALLANOR.CCS.Client
Imports KM.Reports
Imports DordaNia.Services
Imports Microsoft.Office.Interop

Partial Public Class frmCCSEnrolmentArrangement
    Inherits Form

    ''' <summary>
    ''' Checks every rule without stopping at the first failure, so the list can hold several
    ''' messages. An empty list means the notice may be submitted.
    ''' </summary>
    Private Function ValidateEnrolmentToSubmit(ByVal enrolment As CcsEnrolmentNotice) As IList(Of String)

        Dim notice = enrolment
        Dim results As New List(Of String)

        If String.IsNullOrWhiteSpace(notice.ArrangementType) Then
            results.Add(" - Arrangement Type is required.")
        End If
        ' New DateTime() is the value StartDate keeps when the start text fails to parse, so an
        ' unparsed start date is rejected here. Example: with today 1 March, a start of 22 March
        ' passes and 23 March fails.
        If DateTime.Compare(notice.StartDate, New DateTime()) = 0 Or DateTime.Compare(notice.StartDate, DateAdd(DateInterval.Day, 21, DateTime.Today)) > 0 Then 'Changed to 21 days (3 weeks)
            results.Add(" - Invalid Arrangement Start Date, it must be less then 1 week in advance.")
        End If
        ' An end date equal to the start date is rejected, because Compare returns 0 for it.
        If notice.EndDate IsNot Nothing AndAlso DateTime.Compare(notice.EndDate.Value, notice.StartDate) <= 0 Then
            results.Add(" - Invalid Arrangement End Date, it must be greater than the arrangement start date.")
        End If

        If notice.ArrangementType = "CWA" Then
            ' For CWA the individual's first and last names are demanded only when a CRN or a date
            ' of birth has been entered.
            If Not (String.IsNullOrWhiteSpace(notice.IndividualCrn) AndAlso notice.IndividualDateOfBirth Is Nothing) AndAlso (String.IsNullOrWhiteSpace(notice.IndividualFirstName) OrElse String.IsNullOrWhiteSpace(notice.IndividualLastName)) Then
                results.Add(" - Individual First and Last Name are required.")
            End If
            ' A date of birth later than the arrangement start counts as invalid, the same as a
            ' missing one.
            If Not String.IsNullOrWhiteSpace(notice.IndividualCrn) AndAlso (notice.IndividualDateOfBirth Is Nothing OrElse notice.IndividualDateOfBirth > notice.StartDate) Then
                results.Add(" - Individual Date of Birth invalid.")
            End If
        Else
            If Not String.IsNullOrWhiteSpace(notice.IndividualFirstName) OrElse Not String.IsNullOrWhiteSpace(notice.IndividualLastName) Then
                results.Add(" - Individual First and Last Name must be empty for this type of arrangement.")
            End If
            If Not (String.IsNullOrWhiteSpace(notice.IndividualCrn) AndAlso notice.IndividualDateOfBirth Is Nothing) Then
                results.Add(" - Individual CRN and DOB must be empty for this type of arrangement.")
            End If
        End If

        If String.IsNullOrWhiteSpace(notice.ChildFirstName) OrElse String.IsNullOrWhiteSpace(notice.ChildLastName) Then
            results.Add(" - Child's name invalid or empty.")
        End If

        ' The child's date of birth is checked only when a child CRN is present.
        If Not String.IsNullOrWhiteSpace(notice.ChildCrn) AndAlso (notice.ChildDateOfBirth Is Nothing OrElse notice.ChildDateOfBirth > notice.StartDate) Then
            results.Add(" - Child's DOB is invalid.")
        End If

        If notice.ChildDateOfBirth IsNot Nothing AndAlso String.IsNullOrWhiteSpace(notice.ChildCrn) Then
            results.Add(" - Child's CRN is required when provided the child's DOB.")
        End If

        If notice.NoticeType = "200A" And notice.DateOfEvent IsNot Nothing Then
            results.Add(" - Date of event must be empty for this notice type.")
        End If
        If notice.NoticeType = "200D" Then
            ' A 200D with no DateOfEvent gives Nothing for both comparisons, which If treats as
            ' False, so no message is added. SubmitEnrolment always sets DateOfEvent to today for
            ' non-200A notices, so the start date must not be after today.
            If notice.DateOfEvent < notice.StartDate OrElse notice.DateOfEvent > DateTime.Today Then
                results.Add(" - Date of event is invalid.")
            End If
        End If
        If notice.ArrangementType = "CWA" OrElse notice.ArrangementType = "CWA" Then
            If String.IsNullOrWhiteSpace(notice.SessionIndicator) Then
                results.Add(" - Session Indicator is required.")
            End If
        End If
        ' A blank indicator is grouped with C here, so a weeks cycle without an indicator is also
        ' rejected.
        If notice.SessionIndicator = "C" OrElse String.IsNullOrWhiteSpace(notice.SessionIndicator) Then
            If notice.NumberOfWeeksCycle IsNot Nothing Then
                results.Add(" - Number of Weeks Cycle must be empty for this type of Session and/or Arrangement.")
            End If
        End If
        If notice.SessionIndicator = "R" OrElse notice.SessionIndicator = "B" Then
            If notice.NumberOfWeeksCycle Is Nothing Then
                results.Add(" - Number of Weeks Cycle is required.")
            End If
        End If
        If notice.ArrangementType = "CWA" OrElse notice.ArrangementType = "RA" Then
            If String.IsNullOrWhiteSpace(notice.SigningPartyIndividualFirstName) OrElse
                           String.IsNullOrWhiteSpace(notice.SigningPartyIndividualLastName) Then
                results.Add(" - Signing Party Name is required.")
            End If
        End If

        If notice.ArrangementType = "OA" AndAlso String.IsNullOrWhiteSpace(notice.SigningPartyOrganisationName) Then
            results.Add(" - Signing Party Organisation is required.")
        End If

        ' IsDate on a Nothing end date returns False, so a PEA with no end date fails.
        If notice.ArrangementType = "PEA" AndAlso Not IsDate(notice.EndDate) Then
            results.Add(" - End date is required.")
        End If

        ' The null-conditional Count gives Nothing for a missing Sessions array, and
        ' GetValueOrDefault turns that into 0. Both a missing and an empty array therefore take
        ' the Else branch.
        If (notice.Sessions?.Count()).GetValueOrDefault() > 0 Then

            If String.IsNullOrWhiteSpace(notice.SessionIndicator) Then
                results.Add(" - Session indicator is required when there are sessions provided.")
            End If

            ' If NumberOfWeeksCycle is Nothing, the comparison with 1 is Nothing and If treats it
            ' as False, so this check is skipped.
            If notice.SessionIndicator.StringIn("R", "B") AndAlso notice.NumberOfWeeksCycle = 1 Then 'New Rule
                If Not notice.Sessions.Any(Function(s) s.CycleWeekNumber.GetValueOrDefault() = 1) Then
                    results.Add(" - For this Session Indicator and Number of Weeks, at least one entry should be provided in Week 1.")
                End If
            End If

            If notice.SessionIndicator.StringIn("R", "B") AndAlso notice.NumberOfWeeksCycle = 2 Then 'New Rule
                ' Fails when any session has no CycleWeekNumber.
                If notice.Sessions.Any(Function(s) Not s.CycleWeekNumber.HasValue) Then
                    results.Add(" - For this Session Indicator and Number of Weeks, at least one entry should be provided in either weeks 1 or 2.")
                End If
            End If


            If notice.SessionIndicator = "R" AndAlso notice.Sessions.Any(Function(s) s.SessionType <> "ROUTIN") Then

                results.Add(" - For Session Indicator = Routine, all sessions must be of type Routine also.")
            End If

            If notice.SessionIndicator = "C" AndAlso notice.Sessions.Any(Function(s) s.SessionType <> "CASUAL") Then

                results.Add(" - For Session Indicator = Casual, all sessions must be of type Casual also.")
            End If


            If notice.Sessions.Any(Function(s) s.SessionType = "ROUTIN" AndAlso String.IsNullOrEmpty(s.SessionDay)) Then
                results.Add(" - Sessions with type Routine must have the session day specified.")
            End If

            ' A zero TimeSpan is read as "not entered", so a routine session that starts at
            ' midnight is also reported here.
            If notice.Sessions.Any(Function(s) s.SessionType = "ROUTIN" AndAlso s.StartTime = TimeSpan.Zero) Then
                results.Add(" - Sessions with type Routine must have the start time specified.")
            End If

            If notice.Sessions.Any(Function(s) s.SessionType = "ROUTIN" AndAlso s.EndTime = TimeSpan.Zero) Then
                results.Add(" - Sessions with type Routine must have the end time specified.")
            End If

            ' Unlike the routine checks, this one covers every session type.
            If notice.Sessions.Any(Function(s) String.IsNullOrEmpty(s.SessionUnitOfMeasure)) Then
                results.Add(" - All sessions must have the unit of measure specified")
            End If

            If notice.Sessions.Any(Function(s) String.IsNullOrEmpty(s.CasualSessionDescription) AndAlso s.SessionType = "CASUAL") Then
                results.Add(" - Sessions with type Casual must have the Session Description specified.")
            End If

        Else
            If Not String.IsNullOrWhiteSpace(notice.SessionIndicator) Then
                results.Add(" - When session indicator is provided, need to add at least one session.")
            End If
            If (notice.ArrangementType = "CWA" OrElse notice.ArrangementType = "PEA") Then
                results.Add(" - Sessions are required for this type of arrangement.")
            End If
        End If

        ' Returns a fresh List copy of the collected messages.
        Return results.ToList
    End Function

    ''' <summary>
    ''' Async Sub, so callers cannot await it. The surrounding Try is what keeps failures from both
    ''' the form reads and SubmitToServer from escaping. The reEnrol flag only turns off the
    ''' automatic notice-type choice below.
    ''' </summary>
    Private Async Sub SubmitEnrolment(Optional ByVal reEnrol As Boolean = False)

        Try

            Dim notice As New CcsEnrolmentNotice

            ' When the ID box is editable, the typed value replaces the form-level enrolmentID.
            ' The new value is then used both for the notice and for the notice-type decision.
            If txtEnrolmentID.ReadOnly = False Then
                enrolmentID = txtEnrolmentID.Text
            End If

            notice.EnrolmentId = enrolmentID

            notice.ServiceId = clsCentreDetails.CCSServiceID

            notice.NoticeType = $"{cboxNoticeType.SelectedValue}"

            ' This defaults the enrolment notice type code to 200D when modifying a 200A that has been submitted.
            ' will not change if the user has chosen a notice type code. If the user wants a 200A then specify it explicitly
            ' IsNoticeTypeChangedByUser is used to determine if the user has selected a different notice code to use
            If Not IsNoticeTypeChangedByUser AndAlso Not reEnrol Then
                Dim noticeType = $"{cboxNoticeType.SelectedValue}"
                ' A 200A with an existing enrolment ID becomes 200D in two cases: the record's
                ' created date, formatted as yyyy-MM-dd text, is later than the cutoff, or a last
                ' submission time is recorded. A missing data row gives empty strings for both
                ' values.
                If "200A".Equals(noticeType) AndAlso Not String.IsNullOrEmpty(enrolmentID) Then
                    Dim enrolmentDataCreatedDateTime = $"{enrolmentDataRow?("createdDateTime"):yyyy-MM-dd}"
                    Dim lastEnrolmentSubmittedTime = $"{enrolmentDataRow?("lastEnrolmentSubmittedTime")}"
                    If enrolmentDataCreatedDateTime > ENROLMENT_TRANSITION_CUTOFF_DATE OrElse Not String.IsNullOrEmpty(lastEnrolmentSubmittedTime) Then
                        noticeType = "200D"
                    End If
                ElseIf Not String.IsNullOrEmpty(enrolmentID) Then
                    ' Any other notice type with an existing ID is forced to 200D. With no ID the
                    ' selected type is kept.
                    noticeType = "200D"
                End If
                notice.NoticeType = noticeType
                ' Writes the chosen type back to the combo box, so the screen shows what will be
                ' sent.
                cboxNoticeType.SelectedValue = noticeType
            End If
            ' Only non-200A notices carry the stored occurrence number.
            If notice.NoticeType = "200A" Then
                notice.OccurrenceNumber = Nothing
            Else
                notice.OccurrenceNumber = occurrenceNumber
            End If

            notice.ArrangementType = cboxArrangementType.SelectedValue

            Dim reasonCodeJson = ""

            If cboxArrangementType.SelectedValue = "PEA" Then
                reasonCodeJson = cBoxReasonForPEA.SelectedValue
                Dim reasonForPEAJson = cBoxReasonForPEA.Text
            End If

            ' ReasonCode and ReasonForPEA both get the PEA reason combo's value, and they stay
            ' empty for other arrangement types.
            notice.ReasonCode = reasonCodeJson
            notice.ReasonForPEA = reasonCodeJson

            notice.ChildFirstName = txtChildFirstName.Text
            notice.ChildLastName = txtChildLastName.Text
            Dim d As Date
            ' The same variable d is reused for each parse. A property is set only when its own
            ' text parses, so an unparseable field keeps the notice's default.
            If DateTime.TryParse(txtStartDate.Text, d) Then notice.StartDate = d
            If DateTime.TryParse(txtChildDateOfBirth.Text, d) Then notice.ChildDateOfBirth = d


            notice.ChildCrn = txtChildCRN.Text
            ' A blank child CRN drops any parsed child date of birth. Because of this, the
            ' validator's "CRN required when DOB given" message cannot arise from this form.
            If txtChildCRN.Text.Trim.Length = 0 Then
                notice.ChildDateOfBirth = Nothing
            End If

            If DateTime.TryParse(txtEndDate.Text, d) Then notice.EndDate = d

            If notice.NoticeType = "200A" Then
                notice.DateOfEvent = Nothing
            Else
                ' Non-200A notices always report today as the date of event, and the validator
                ' rejects that only when the start date is in the future.
                notice.DateOfEvent = DateTime.Today
            End If

            If DateTime.TryParse(txtIndividualDateOfBirth.Text, d) Then notice.IndividualDateOfBirth = d

            notice.IndividualCrn = txtIndividualCRN.Text
            ' A blank individual CRN clears the individual's date of birth in the same way as for
            ' the child.
            If txtIndividualCRN.Text.Trim.Length = 0 Then
                notice.IndividualDateOfBirth = Nothing
            End If
            notice.IndividualFirstName = txtIndividualFirstName.Text
            notice.IndividualLastName = txtIndividualLastName.Text

            If Not rbtnWeek2.Checked Then
                ' Runs DeleteAll on the week 2 grid before GetSessionList reads that grid below.
                ' This order decides whether week 2 rows end up in the submitted sessions.
                DeleteAll(grdWeek2, Week2TableName)
            End If

            ' given all the discussion in the past year, we will keep the current value of the session indicator , even for arrangement type of PEA.
            notice.SessionIndicator = cboxSessionIndicator.SelectedValue

            notice.SigningPartyIndividualFirstName = txtSigningPartyFirstName.Text
            notice.SigningPartyIndividualLastName = txtSigningPartyLastName.Text
            ' Blank organisation and late-reason text are sent as Nothing rather than as
            ' whitespace.
            notice.SigningPartyOrganisationName = If(String.IsNullOrWhiteSpace(txtSigningPartyOrganisation.Text), Nothing, txtSigningPartyOrganisation.Text)
            notice.IsChildInStateCare = ckbIsChildInStateCare.Checked
            notice.LateSubmissionReason = If(String.IsNullOrWhiteSpace(txtLateSubmissionReason.Text), Nothing, txtLateSubmissionReason.Text)

            Dim intNumberOfWeeksCycle As Integer? = New Integer?()

            ' The weeks-in-cycle value comes from the tag of the checked radio button in
            ' pnWeeksInCycle, and is read only for indicators B and R. Otherwise it stays Nothing,
            ' which the validator requires for C or blank.
            If $"{cboxSessionIndicator.SelectedValue}".StringIn("B", "R") Then
                intNumberOfWeeksCycle = CInt(FormUtils.GetCheckedRadioButtonTagValue(Of String)(pnWeeksInCycle, Nothing))
            End If
            notice.NumberOfWeeksCycle = intNumberOfWeeksCycle

            Dim listSession1 = GetSessionList(grdWeek1, cboxSessionIndicator.SelectedValue)
            Dim listSession2 = GetSessionList(grdWeek2, cboxSessionIndicator.SelectedValue)

            ' Week 1 sessions come first, then week 2, in one array.
            Dim totalSessions = New List(Of EnrolmentSession)
            totalSessions.AddRange(listSession1)
            totalSessions.AddRange(listSession2)

            notice.Sessions = totalSessions.ToArray()

            Dim errors = ValidateEnrolmentToSubmit(notice)
            ' All failing rules are shown in one dialog, one per line, and nothing is sent to the
            ' server.
            If errors.Count > 0 Then
                MessageBox.Show(String.Join(Environment.NewLine, errors), "Validation", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' The status label is updated before the awaited server call, so it shows while the
            ' submission is pending.
            lblProcessStatus.Text = "Saving Data"
            Await SubmitToServer(notice)

        Catch ex As Exception
            ' Any exception, from reading the controls or from the server call, is reported in one
            ' error dialog titled "Unsuccessful".
            FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")
            Exit Sub
        End Try

    End Sub


End Class
