' Builds an acquittal payload for the selected forecast from database rows and form fields. It
' serialises the payload to JSON, posts it through ApiClient, and shows the response on the form.
' The click handler walks each row of the programs grid and reads that program's weekly day
' pattern, enrolments, per-child details and teachers. It stops with a message at the first data
' check that fails, so nothing is posted unless every program passes. One handler serves both
' buttons. butSendForecasts1 sends a simulated run, and only a response treated as valid makes
' butSendForecasts2 visible for the real send. EscapeSqlStringLiteral prepares the year-week text
' for the attendance query.
Imports CCMS
Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class frmQKSFAcquittal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared handler for both send buttons. As an Async Sub it hands control back to the form at
    ''' each Await. Every early Return leaves the status label, or a message box, explaining why
    ''' nothing was sent.
    ''' </summary>
    Private Async Sub butSendForecasts_Click(sender As Object, e As EventArgs) Handles butSendForecasts2.Click, butSendForecasts1.Click

        ' Called before any data check, so it runs even when the send is later abandoned.
        SaveForecastDescription()

        ' The real-send button is hidden here and is shown again only by a run judged valid at the
        ' end, so a failed run leaves it hidden.
        butSendForecasts2.Visible = False

        butSendForecasts1.BackColor = Color.Transparent
        lblUploadComplete.Visible = False
        ' DoEvents lets the form repaint the reset controls before the long synchronous database
        ' work that follows.
        Application.DoEvents()

        'Confirm Forcast is Validation Only 

        Dim Validation As Boolean = True
        ' Late-bound name check. Only butSendForecasts2 turns simulation off, and any other sender
        ' keeps Validation True, which later becomes the simulate flag.
        If sender.name = "butSendForecasts2" Then
            Validation = False
        End If


        ' The status label stays at this text until a check or the response replaces it.
        lblReturnMessage.Visible = True
        lblReturnMessage.Text = "Processing  . . . "
        Application.DoEvents()
        ' Works on the first selected forecast row; with no row selected, SelectedRows(0) throws
        ' before anything is built.
        Dim dataRowView As DataRowView = DirectCast(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView)
        Dim selectedRow As DataRow = dataRowView.Row

        ' This guid keys the day, enrolment and attendance-related queries below and the final
        ' status update.
        Dim strForecastGuid As String = dataRowView("QKFSForecastsGuid").ToString


        Dim QKFSForecastBody As New List(Of QKFSForecastFields_Acquittal)
        Dim QKFSForecast As New QKFSForecastFields_Acquittal
        ' Fixed header values sent with every acquittal; type goes out as the string "2".
        QKFSForecast.softwareType = "DordaNia"
        QKFSForecast.type = "2"
        ' Period and year come from the selected forecast row as text.
        QKFSForecast.period = dataRowView("period").ToString
        QKFSForecast.year = dataRowView("Year").ToString


        QKFSForecast.yourDescription = txtForecastDescription.Text


        ' With test links checked, fixed agreement and beneficiary numbers replace the centre's
        ' stored ones. The same checkbox is later passed to ApiClient.
        If chkUseTestLinks.Checked Then
            QKFSForecast.agreementNumber = 2140000211
            QKFSForecast.beneficiaryAccountNumber = 1010771838
        Else
            QKFSForecast.agreementNumber = clsCentreDetails.QKFSAgreementNumber
            QKFSForecast.beneficiaryAccountNumber = clsCentreDetails.QKFSBeneficiaryAccountNumber
        End If

        ' True for the first button, so that run asks the service to simulate rather than record
        ' the acquittal.
        QKFSForecast.simulate = Validation

        Dim QKFSProgramBody As New List(Of QKFSProgramsFields_Acquittal)

        ' One program entry is built per row of dgvDisplayProgramsForecast; cell 1 of each row
        ' must hold the program guid.
        For Each programRow In dgvDisplayProgramsForecast.Rows
            Dim strProgramGuid As String = programRow.cells(1).value.ToString
            Dim dt As DataTable = Vars.gblDBConnector.GetDataTable("  SELECT * FROM QKFSProgramDays 
                                                                WHERE    QKFSForecastGuid = '" & strForecastGuid & "' and QKFSProgramGuid = '" & strProgramGuid & "'
                                                                Order By YearWeek ")
            ' dt2.Rows(0) below assumes the guid exists in QKFSPrograms; an empty result throws.
            Dim dt2 As DataTable = Vars.gblDBConnector.GetDataTable("Select * From QKFSPrograms Where QKFSProgramsGuid = '" & strProgramGuid & "' ")

            Dim QKFSProgram As New QKFSProgramsFields_Acquittal

            ' This count becomes programKnownEnrolments, the reference figure that the joined
            ' enrolment list must equal before any child of this program is sent.
            Dim strKnownEnrolmentsCount = Vars.gblDBConnector.GetSQLValue("Select Count(*) as EnrolCount From QKFSProgramEnrolments Where   QKFSForecastsGuid = '" & SelectedQKFSForecastGuid & "' and  QKFSProgramGuid = '" & strProgramGuid & "'")
            QKFSProgram.programKnownEnrolments = strKnownEnrolmentsCount
            QKFSProgram.programId = dt2.Rows(0)("programid")

            ' Copies each stored week's Monday to Friday values into the matching numbered fields.
            ' A WeekNumber outside 1 to 13 matches no Case and is dropped, and a week with no row
            ' keeps the fields' defaults. A duplicate week number overwrites the earlier row, so
            ' the last one in YearWeek order wins.
            For Each row In dt.Rows
                Select Case row.item("WeekNumber")
                    Case 1
                        QKFSProgram.programOperatingWeek1Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek1Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek1Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek1Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek1Fri = row.item("Friday")
                    Case 2
                        QKFSProgram.programOperatingWeek2Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek2Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek2Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek2Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek2Fri = row.item("Friday")
                    Case 3
                        QKFSProgram.programOperatingWeek3Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek3Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek3Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek3Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek3Fri = row.item("Friday")
                    Case 4
                        QKFSProgram.programOperatingWeek4Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek4Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek4Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek4Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek4Fri = row.item("Friday")
                    Case 5
                        QKFSProgram.programOperatingWeek5Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek5Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek5Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek5Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek5Fri = row.item("Friday")
                    Case 6
                        QKFSProgram.programOperatingWeek6Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek6Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek6Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek6Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek6Fri = row.item("Friday")
                    Case 7
                        QKFSProgram.programOperatingWeek7Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek7Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek7Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek7Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek7Fri = row.item("Friday")
                    Case 8
                        QKFSProgram.programOperatingWeek8Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek8Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek8Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek8Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek8Fri = row.item("Friday")
                    Case 9
                        QKFSProgram.programOperatingWeek9Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek9Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek9Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek9Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek9Fri = row.item("Friday")
                    Case 10
                        QKFSProgram.programOperatingWeek10Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek10Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek10Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek10Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek10Fri = row.item("Friday")
                    Case 11
                        QKFSProgram.programOperatingWeek11Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek11Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek11Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek11Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek11Fri = row.item("Friday")
                    Case 12
                        QKFSProgram.programOperatingWeek12Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek12Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek12Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek12Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek12Fri = row.item("Friday")
                    Case 13
                        QKFSProgram.programOperatingWeek13Mon = row.item("Monday")
                        QKFSProgram.programOperatingWeek13Tue = row.item("Tuesday")
                        QKFSProgram.programOperatingWeek13Wed = row.item("Wednesday")
                        QKFSProgram.programOperatingWeek13Thu = row.item("Thursday")
                        QKFSProgram.programOperatingWeek13Fri = row.item("Friday")

                End Select
            Next

            ' Inner joins mean an enrolment whose child or family row is missing drops out. The
            ' count comparison that follows detects that difference.
            Dim dtEnrolments As DataTable = Vars.gblDBConnector.GetDataTable(" SELECT * FROM (QKFSProgramEnrolments 
                                                                              Inner Join Children on QKFSProgramEnrolments.ChildrenGuid = Children.ChildrenGuid)
                                                                              Inner Join Families on Children.FamilyGuid = Families.FamilyGuid
                                                                              Where QKFSProgramGuid = '" & strProgramGuid & "'  And QKFSForecastsGuid = '" & strForecastGuid & "'
                                                                              Order By ChildsFullName")
            ' Any mismatch with the known count stops the whole send. For example, a known count
            ' of 5 with 4 joined rows gives the first message, and 6 joined rows gives the second.
            If dtEnrolments.Rows.Count < QKFSProgram.programKnownEnrolments Then
                MsgBox(QKFSProgram.programId & "  1 (or more) Children have PreSchool Booked  " & vbCrLf &
                                      "But Have Not been Included in the Program " & vbCrLf &
                                       " " & vbCrLf &
                                       " Move to the Enrolments Tab " & vbCrLf &
                                       " Check (QKFS Eligible) is Checked ", vbOKOnly, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Return
            ElseIf dtEnrolments.Rows.Count > QKFSProgram.programKnownEnrolments Then
                MsgBox(QKFSProgram.programId & "  Has 1 (or more) Children with PreSchool Hours  " & vbCrLf &
                                      "But QKFS Eligible is Not Selected " & vbCrLf &
                                      " " & vbCrLf &
                                      " Close This Screen and Go To Children " & vbCrLf &
                                      " QKFS Tab - Check QKFS Eligible - Save ", vbOKOnly, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Return
            End If

            ' Reminders whose StartDate lies between the form's start and end labels. They are
            ' used only for the per-child warning below.
            Dim dtReminders As DataTable = Vars.gblDBConnector.GetDataTable(" Select * From CCSReminders Where StartDate Between " & SqlDate(DateCheck(lblStartDate.Text)) & " and " & SqlDate(DateCheck(lblEndDate.Text)) & " ")


            ' The list is created per program, so each program carries only its own children.
            Dim QKFSChildDetailBody As New List(Of QKFSChildDetailsFields_Acquittal)

            For Each row In dtEnrolments.Rows
                Dim QKFSChildDetail As New QKFSChildDetailsFields_Acquittal


                QKFSChildDetail.childIdentifier = row.item("ChildrenGuid")

                ' Matches the child's CRN with Approved status. An approved reminder on a child
                ' whose QKFSChildAccs flag is off only raises a message and does not stop the
                ' send.
                Dim dro As DataRow() = dtReminders.Select(" ChildCRN  = '" & row.item("CRN") & "' and NoticeStatus = 'Approved' ")
                QKFSChildDetail.childAccs = BoolCheck(row.item("QKFSChildAccs"))
                If dro.Length > 0 Then
                    If QKFSChildDetail.childAccs = False Then
                        MsgBox(row.item("Surname").ToString & " " & row.item("Firstname").ToString & " Has ACCS ", vbOKOnly, "Info ")
                    End If
                End If


                ' All dates are sent as yyyy-MM-dd text.
                QKFSChildDetail.childDateOfBirth = Format(row.item("DOB"), "yyyy-MM-dd")
                QKFSChildDetail.childHealthCareCard = BoolCheck(row.item("ChildHealthCareCard"))
                ' A health care card without a valid start date aborts the entire send, not just
                ' this child, and leaves the reason in the status label.
                If BoolCheck(row.item("ChildHealthCareCard")) Then
                    If IsDate(row.item("childHealthCareCardStartDate")) Then
                        QKFSChildDetail.childHealthCareCardStartDate = Format(row.item("childHealthCareCardStartDate"), "yyyy-MM-dd")
                    Else
                        lblReturnMessage.Text = "Child:  " & row.item("Surname").ToString & "  " & row.item("Firstname").ToString & "  Healthcare Start Date Required"
                        Return
                    End If
                End If
                QKFSChildDetail.childDeptVeteranAffairsCard = BoolCheck(row.item("childDeptVeteranAffairsCard"))
                If BoolCheck(row.item("childDeptVeteranAffairsCard")) Then
                    QKFSChildDetail.childDeptVeteranAffairsCardStartDate = Format(row.item("childDeptVeteranAffairsCardStartDate"), "yyyy-MM-dd")
                End If
                QKFSChildDetail.childAccs = BoolCheck(row.item("QKFSChildAccs"))
                If BoolCheck(row.item("QKFSChildAccs")) Then
                    QKFSChildDetail.childAccsChangedDate = Format(row.item("ChildAccsStartDate"), "yyyy-MM-dd")
                End If
                ' True for any non-blank Disabilities text other than exactly "No". For example,
                ' "Yes" or any condition name gives True, and blank or null gives False.
                QKFSChildDetail.childDisability = (Not String.IsNullOrWhiteSpace($"{row.item("Disabilities")}") AndAlso $"{row.item("Disabilities")}" <> "No")
                QKFSChildDetail.childFamilyTaxBenefitA = BoolCheck(row.item("childFamilyTaxBenefitA"))
                QKFSChildDetail.childFamilyTaxBenefitB = BoolCheck(row.item("childFamilyTaxBenefitB"))
                ' Gender letters M, F and B map to codes "1", "2" and "3"; any other value becomes
                ' "9".
                Select Case row.item("Gender")
                    Case "M"
                        QKFSChildDetail.childGender = "1"
                    Case "F"
                        QKFSChildDetail.childGender = "2"
                    Case "B"
                        QKFSChildDetail.childGender = "3"
                    Case Else
                        QKFSChildDetail.childGender = "9"
                End Select
                ' Defaults to "4", so unmatched text sends the same code as "Leave Blank" and "Not
                ' Aboriginal nor TS Islander".
                Dim strChildIndigenousStatus As String = "4"
                Select Case dbNullCheck(row("IndigenousStatus"))
                    Case "Leave Blank"
                        strChildIndigenousStatus = "4"
                    Case "Aboriginal not TS Islander"
                        strChildIndigenousStatus = "1"
                    Case "TS Islander not Aboriginal"
                        strChildIndigenousStatus = "2"
                    Case "Aboriginal and TS Islander"
                        strChildIndigenousStatus = "3"
                    Case "Not Aboriginal nor TS Islander"
                        strChildIndigenousStatus = "4"
                End Select
                QKFSChildDetail.childIsAboriginalOrTorresStraitIslander = strChildIndigenousStatus
                QKFSChildDetail.childIsRefugeeOrHumanitarianVisaHolder = BoolCheck(row.item("QKFSChildIsRefugeeOrHumanitarianVisaHolder"))
                ' A visa type is sent only for refugee or humanitarian visa holders; otherwise the
                ' field keeps its default.
                If QKFSChildDetail.childIsRefugeeOrHumanitarianVisaHolder = True Then
                    QKFSChildDetail.childVisaType = dbNullCheck(row.item(("QKFSVisaTypeCode")))
                End If
                ' Every child sent is flagged true here, whatever the stored data says.
                QKFSChildDetail.childKfs = True

                QKFSChildDetail.childKinshipCare = BoolCheck(row.item("QKFSChildKinshipCare"))
                QKFSChildDetail.childMultiBirth = BoolCheck(row.item("QKFSChildMultiBirth"))
                QKFSChildDetail.childFormalProtectionCare = BoolCheck(row.item("QKFSChildFormalProtectionCare"))
                ' Asterisks are stripped from names, and from the suburb below, before sending.
                QKFSChildDetail.childNameFirst = row.item("Firstname").ToString.Replace("*", "")
                QKFSChildDetail.childNameLast = row.item("Surname").ToString.Replace("*", "")
                QKFSChildDetail.childNonEnglishSpeakingBackground = $"{row.item("NonEnglishBackground")}" = "Yes"
                QKFSChildDetail.childRepeating = BoolCheck(row.item("QKFSChildRepeating"))

                Dim childAddressList As New List(Of QKFSChildDetailsFields_Acquittal.ChildsAddress)

                ' The address comes from Families joined to Classifications through the suburb
                ' guid. The Name column gives the suburb, and Text1 and Text2 give state and
                ' postcode.
                Dim dtChildFamilyAddress As DataTable = Vars.gblDBConnector.GetDataTable("Select * From Families Inner Join Classifications on Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid Where FamilyGuid  = '" & row.item("FamilyGuid") & "'")
                Dim childAddress As New QKFSChildDetailsFields_Acquittal.ChildsAddress
                If dtChildFamilyAddress.Rows.Count > 0 Then
                    ' A blank street, suburb, state or postcode aborts the whole send. The status
                    ' label is cleared rather than set to a failure message.
                    If dbNullCheck(dtChildFamilyAddress.Rows(0)("GuardiansStreet")) = "" Or dbNullCheck(dtChildFamilyAddress.Rows(0)("Name")) = "" Or dbNullCheck(dtChildFamilyAddress.Rows(0)("Text1")) = "" Or dbNullCheck(dtChildFamilyAddress.Rows(0)("Text2")) = "" Then
                        MsgBox("Child:  " & QKFSChildDetail.childNameLast & "  " & QKFSChildDetail.childNameFirst & "  " & vbCrLf _
                            & "Family: " & row.Item("GuardiansSurname") & "  " & row.Item("GuardiansFirstname") & vbCrLf & " " & vbCrLf & " Address Incomplete ", vbOKOnly, "Data Not Sent")
                        lblReturnMessage.Text = ""
                        Return
                    End If

                    childAddress.childAddressLine1 = dbNullCheck(dtChildFamilyAddress.Rows(0)("GuardiansStreet"))
                    childAddress.childAddressLine2 = ""
                    childAddress.childAddressSuburb = dbNullCheck(dtChildFamilyAddress.Rows(0)("Name")).ToString.Replace("*", "")
                    childAddress.childAddressState = dbNullCheck(dtChildFamilyAddress.Rows(0)("Text1"))
                    childAddress.childAddressPostcode = dbNullCheck(dtChildFamilyAddress.Rows(0)("Text2"))


                Else
                    ' No matching family or suburb row at all is treated the same as an incomplete
                    ' address.
                    MsgBox("Child:  " & QKFSChildDetail.childNameLast & "  " & QKFSChildDetail.childNameFirst & "  " & vbCrLf _
                         & "Family: " & row.Item("GuardiansSurname") & "  " & row.Item("GuardiansFirstname") & vbCrLf & " " & vbCrLf & " Address Incomplete ", vbOKOnly, "Data Not Sent")
                    lblReturnMessage.Text = ""
                    Return
                End If

                ' One address is sent per child, always with an empty second line.
                childAddressList.Add(childAddress)

                QKFSChildDetail.childAddresses = childAddressList

                ' Reads attendance rows for this child between the two year-week text boxes,
                ' limited to EntryType 2 rows with preschool hours. AttendedHours is sign-out
                ' minus sign-in, in hours rounded to two places. For example, 08:30 to 14:45 gives
                ' 22500 seconds, and 22500 / 3600 = 6.25.
                Dim dtAto As DataTable = Vars.gblDBConnector.GetDataTable(" Select   YearWeek, TransDate, PreSchoolHours, Round(TIME_TO_SEC(TIMEDIFF(SignedTimeOut, SignedTimeIn)) / 3600, 2) as AttendedHours
                                                                            From     AccountTransactions 
                                                                            Where    YearWeek between '" & EscapeSqlStringLiteral(txtStartYW.Text) & "' and '" & EscapeSqlStringLiteral(txtEndYW.Text) & "' 
                                                                                       And ChildGuid = '" & row.item("ChildrenGuid") & "' 
                                                                                       And EntryType    = 2   
                                                                                       And PreSchoolHours > 0
                                                                            Order By TransDate        ")

                Dim ineligibleBlock As New QKFSChildDetailsFields_Acquittal.Ineligibility
                QKFSChildDetail.childIneligibility = ineligibleBlock

                Dim enrolledHoursBlock As New QKFSChildDetailsFields_Acquittal.EnroledHours
                ' Enrolled and attended hour blocks are both derived from the same dtAto rows. The
                ' returned objects replace the New instances made just above.
                enrolledHoursBlock = AllocateEnrolmentHours(dtAto, ineligibleBlock)

                QKFSChildDetail.enrolment = enrolledHoursBlock

                Dim activeHoursBlock As New QKFSChildDetailsFields_Acquittal.ActualHours
                activeHoursBlock = AllocateActualHours(dtAto)

                QKFSChildDetail.attendance = activeHoursBlock
                Dim transBlock As New QKFSChildDetailsFields_Acquittal.TransStatement

                ' For QKFSTransitionToSchool values 1, 2 or 3, exactly one flag (state,
                ' independent or catholic) becomes 1. Any other value leaves all three at 0.
                transBlock.transStatementCatholic = 0
                transBlock.transStatementIndependent = 0
                transBlock.transStatementState = 0
                Select Case NumCheck(row.item("QKFSTransitionToSchool"))
                    Case 1
                        transBlock.transStatementState = 1
                    Case 2
                        transBlock.transStatementIndependent = 1
                    Case 3
                        transBlock.transStatementCatholic = 1
                End Select

                QKFSChildDetail.transitionStatement = transBlock


                QKFSChildDetailBody.Add(QKFSChildDetail)
            Next
            QKFSProgram.children = QKFSChildDetailBody


            Dim QKFSProgramTeachersBody As New List(Of QKFSProgramsTeacherFields_Acquittal)
            ' Teachers are selected by program guid alone, without the forecast guid.
            Dim dtTeachers As DataTable = Vars.gblDBConnector.GetDataTable("Select * From QKFSProgramTeachers Where QKFSProgramGuid = '" & strProgramGuid & "' ")
            For Each row As DataRow In dtTeachers.Rows
                Dim QKFSProgramTeacher As New QKFSProgramsTeacherFields_Acquittal
                QKFSProgramTeacher.teacherNameFirst = row("teacherNameFirst")
                QKFSProgramTeacher.teacherNameLast = row("teacherNameLast")
                QKFSProgramTeacher.teacherQualificationStatus = row("teacherQualificationStatus")
                QKFSProgramTeachersBody.Add(QKFSProgramTeacher)
            Next
            QKFSProgram.teachers = QKFSProgramTeachersBody

            QKFSProgramBody.Add(QKFSProgram)

        Next

        ' The list is attached only after every program has passed its checks, so any earlier
        ' Return means nothing was posted.
        QKFSForecast.programs = QKFSProgramBody
        QKFSForecastBody.Add(QKFSForecast)

        'Convert to json 

        Dim json As String = JsonConvert.SerializeObject(QKFSForecastBody(0), Formatting.Indented)
        ' The same checkbox that chose the test numbers is passed to ApiClient.
        Dim api As New ApiClient(chkUseTestLinks.Checked)

        ' The JSON is shown before posting, so the payload can be inspected even if the post
        ' fails.
        txtJson.Text = json.ToString

        Dim postResult As HttpResponseMessage

        Dim blnValidationOK As Boolean

        ' Both calls pass "2023" as their last argument, and the lookup completes before the
        ' acquittal is posted.
        Dim response = Await api.Get("AgreementLookUp", "2023")

        blnValidationOK = False

        postResult = Await api.Post("Acquittal", json, "2023")

        Try

            ' When the response carries the messages header, its first value is parsed as a JSON
            ' table into DataGridView1. A parse failure is reported as a credentials problem and
            ' ends the handler.
            If postResult.Headers.Contains("sap-messages") Then
                Dim responseContent As String = postResult.Headers.GetValues("sap-messages")(0).ToString()
                Dim data As DataTable = JsonConvert.DeserializeObject(Of DataTable)(responseContent)
                DataGridView1.DataSource = data
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Check QKFS Login Credentials")
            lblReturnMessage.Text = "Data Not Sent" & " - " & "Check QKFS Login Credentials"
            Return
        End Try


        ' The ReasonPhrase text decides the outcome, not the numeric status. "OK" marks the run
        ' valid, while "Created" skips all of the body handling below and only shows "Already
        ' Created".
        If postResult.ReasonPhrase = "OK" Then
            blnValidationOK = True
        End If


        If postResult.ReasonPhrase = "Created" Then
            lblReturnMessage.Text = "Already Created"
        Else
            ' When Valid_Credentials is False nothing further is shown, and the label keeps its
            ' "Processing" text.
            If ApiClient.Valid_Credentials Then
                Dim strMessage As String
                Try
                    ' Reads the body synchronously through .Result. An empty result returns with
                    ' no further update to the form.
                    Dim myObject = postResult.Content.ReadAsAsync(Of QKFSChildDetailsFields_Acquittal.CustomMessageBody_Acquittal)({New JsonMediaTypeFormatter}).Result
                    If IsNothing(myObject) Then
                        Return
                    End If

                    strMessage = myObject.error.message

                    ' Error codes "400" or "200" in the body override an OK reason phrase and mark
                    ' the run invalid.
                    If myObject.error.code = "400" Or myObject.error.code = "200" Then
                        blnValidationOK = False
                    End If

                    Dim dtReturnDt As New DataTable

                    dtReturnDt.Columns.Add("Code")
                    dtReturnDt.Columns.Add("Message")
                    dtReturnDt.Columns.Add("Target")
                    dtReturnDt.Columns.Add("CommonnumericSeverity")


                    Dim row As DataRow = dtReturnDt.NewRow()

                    ' For any code other than "QG-000", the grid shows the HTTP status, success
                    ' flag and reason phrase in the Code, Message and Target columns. For "QG-000"
                    ' it shows the body's own error fields.
                    If Not myObject.error.code = "QG-000" Then

                        row("Code") = postResult.StatusCode
                        row("Message") = postResult.IsSuccessStatusCode
                        row("Target") = postResult.ReasonPhrase
                        row("CommonnumericSeverity") = ""
                        dtReturnDt.Rows.Add(row)

                        DataGridView2.DataSource = dtReturnDt

                        lblReturnMessage.Text = strMessage
                        lblReturnMessage.Visible = True
                        Application.DoEvents()
                    Else

                        row("Code") = myObject.error.code
                        row("Message") = myObject.error.message
                        row("Target") = myObject.error.target
                        row("CommonnumericSeverity") = myObject.error.CommonnumericSeverity
                        dtReturnDt.Rows.Add(row)

                        DataGridView2.DataSource = dtReturnDt

                        lblReturnMessage.Text = row("Message").ToString
                        Application.DoEvents()
                    End If


                    ' A valid response on either button makes butSendForecasts2 visible and turns
                    ' butSendForecasts1 green. An invalid one puts the body's message in the
                    ' label.
                    If blnValidationOK Then
                        butSendForecasts2.Visible = True
                        butSendForecasts1.BackColor = Color.LightGreen
                    Else
                        lblReturnMessage.Text = strMessage
                    End If

                    If Validation = True And blnValidationOK = True Then
                        lblReturnMessage.Text = "Validation Complete"
                        lblReturnMessage.Visible = True

                    End If
                    ' Only a real, non-simulated send judged valid marks the forecast as submitted
                    ' and calls SetAcquittalFlagForChildren. A simulated run only reports that
                    ' validation is complete.
                    If Validation = False And blnValidationOK = True Then
                        Vars.gblDBConnector.ExecuteNonQuery("Update QKFSForecasts Set Status =  'Acquittal Submitted'  Where QKFSForecastsGuid = '" & strForecastGuid & "' ")
                        lblReturnMessage.Visible = False
                        lblUploadComplete.Visible = True

                        SetAcquittalFlagForChildren()

                    End If
                Catch ex As Exception
                    ' Catches errors anywhere in the body handling, including the status update
                    ' and SetAcquittalFlagForChildren, so the database may already have been
                    ' changed when this message appears.
                    MsgBox(ex.Message, vbOKOnly, "Data Not Sent")
                    lblReturnMessage.Text = "Data Not Sent" & " - " & ex.Message
                    lblReturnMessage.Visible = True
                End Try
            End If
        End If


    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the year-week text can sit inside a quoted SQL
    ''' literal, and turns Nothing into an empty string. For example, 2024'01 becomes 2024''01.
    ''' </summary>
    Private Shared Function EscapeSqlStringLiteral(value As String) As String
        If value Is Nothing Then
            Return String.Empty
        End If
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
