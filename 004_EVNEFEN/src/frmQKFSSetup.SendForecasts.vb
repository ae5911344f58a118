' Builds a single forecast JSON document from the selected forecast, its programs, their enrolled
' children and their teachers, then posts it through ApiClient and shows what comes back. The
' first send button runs the post as a simulation; a valid simulation reveals the second button,
' which posts the live forecast and marks the forecast and its enrolments as lodged in the
' database. Data is gathered program by program from dgvDisplayProgramsForecast rows. Each missing
' or mismatched piece of data stops the whole handler with a message, so nothing is posted until
' every program and child passes. Responses are shown in lblReturnMessage, DataGridView1 (response
' headers) and DataGridView2 (error body).
Imports System.Runtime.InteropServices.ComTypes
Imports System.Net.Http
Imports VALLANOR.CCS.Client
Imports Newtonsoft.Json

Partial Public Class frmQKFSSetup
    Inherits Form

    ''' <summary>
    ''' Shared handler for both send buttons; which button raised the click decides whether the post
    ''' is a simulation or a live submission.
    ''' </summary>
    Private Async Sub butSendForecasts_Click(sender As Object, e As EventArgs) Handles butSendForecasts2.Click, butSendForecasts1.Click

        ' Runs before any validation, so it happens even when the send later aborts.
        SaveForecastDescription()
        Dim dtEnrolments As New DataTable
        lblReturnMessage.Text = "Processing . . . . "
        lblReturnMessage.Visible = True
        Application.DoEvents()
        ' Hiding the live button on every click means it only reappears after a fresh run that
        ' ends valid.
        butSendForecasts2.Visible = False
        Application.DoEvents()
        ' Defaults to simulation; only a click on butSendForecasts2, read late-bound through
        ' sender.name, switches to a live send.
        Dim Simulate As Boolean = True

        If sender.name = "butSendForecasts2" Then
            Simulate = False

        End If

        ' Takes the first selected grid row; its QKFSForecastsGuid keys every later query for
        ' enrolments, program days and status updates.
        Dim drv As DataRowView = CType(dgvForecasts.SelectedRows.Item(0).DataBoundItem, DataRowView)
        Dim dr As DataRow = drv.Row
        Dim ForecastGuid As String = drv("QKFSForecastsGuid").ToString
        ' Confirms the guid exists in the in-memory forecasts table; with no match the user is
        ' told and the handler ends before any data is gathered.
        Dim dda_Forecast() As DataRow = ds_ProgramGroup.Tables("table_Forecasts").Select(String.Format("QKFSForecastsGuid = '{0}'", ForecastGuid))
        Dim outYear As String
        Dim outPeriod As String
        If dda_Forecast.Length > 0 Then
            outYear = dda_Forecast(0)("Year")
            outPeriod = dda_Forecast(0)("Period")
        Else
            MsgBox("Forecast Not Selected",, "Forecast?")
            Exit Sub
        End If
        ' A list is built, but only its first element is serialised and posted.
        Dim Fields As New List(Of QKFSForecastFields)

        Dim NewForecast As New QKFSForecastFields

        NewForecast.softwareType = "DordaNia"
        NewForecast.type = "2"
        ' Period and year are taken from the selected grid row, not from the dataset row found
        ' above.
        NewForecast.period = drv("period").ToString()
        NewForecast.year = drv("Year").ToString()
        NewForecast.yourDescription = txtForecastDescription.Text
        ' Test mode swaps in fixed placeholder agreement and beneficiary values; simulate is
        ' assigned only in the other branch, from the clicked button.
        If chkUseTestLinks.Checked = True Then
            NewForecast.agreementNumber = "TEST_AGREEMENT_NUMBER"
            NewForecast.beneficiaryAccountNumber = "TEST_BENEFICIARY_ACCOUNT_NUMBER"
        Else
            NewForecast.agreementNumber = clsCentreDetails.QKFSAgreementNumber
            NewForecast.beneficiaryAccountNumber = clsCentreDetails.QKFSBeneficiaryAccountNumber
            NewForecast.simulate = Simulate

        End If

        Dim addresses As New DataTable

        Dim Programs As New List(Of QKFSProgramsFields)
        ' Created fresh for each program further down, so teachers never carry over between
        ' programs.
        Dim Teachers As List(Of QKFSProgramsTeacherFields)

        ' Each grid row becomes one program entry; cell 1 holds the program guid used by every
        ' per-program query below.
        For Each dgvrPrograms In dgvDisplayProgramsForecast.Rows
            Dim ProgramWeekGuid As String = dgvrPrograms.cells(1).value.tostring

            ' Program day rows for this forecast and program, ordered by YearWeek, supply the
            ' day-by-day operating values for weeks 1 to 13.
            Dim dtProgramDays As DataTable = Vars.gblDBConnector.GetDataTable($"  SELECT * FROM QKFSProgramDays 
                                                                WHERE    QKFSForecastGuid = '{ForecastGuid}' and QKFSProgramGuid = '{ProgramWeekGuid}'
                                                                Order By YearWeek ")
            Dim dtPrograms As DataTable = Vars.gblDBConnector.GetDataTable($"Select * From QKFSPrograms Where QKFSProgramsGuid = '{ProgramWeekGuid}' ")

            Dim ProgramIndividual As New QKFSProgramsFields
            ' The expected enrolment count is taken against SelectedQKFSForecastGuid, while the
            ' joined enrolment query below uses ForecastGuid from the selected row; the two counts
            ' are compared to catch mismatches.
            Dim programKnownEnrolments = Vars.gblDBConnector.GetSQLValue($"Select Count(*) as EnrolCount From QKFSProgramEnrolments Where   QKFSForecastsGuid = '{SelectedQKFSForecastGuid}' and  QKFSProgramGuid = '{ProgramWeekGuid}'")
            ProgramIndividual.programKnownEnrolments = CInt(programKnownEnrolments)
            ' Assumes the program guid has a row in QKFSPrograms; Rows(0) is read without a count
            ' check.
            ProgramIndividual.programId = dtPrograms.Rows(0)("programid")

            ' Each day row fills the five weekday fields of the week named by its WeekNumber;
            ' numbers outside 1 to 13 match no branch and are ignored, and a repeated week number
            ' overwrites earlier values.
            For Each programweeks In dtProgramDays.Rows
                Dim programweek = programweeks.Item("WeekNumber")

                If programweek = 1 Then
                    ProgramIndividual.programOperatingWeek1Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek1Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek1Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek1Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek1Fri = programweeks.Item("Friday")
                ElseIf programweek = 2 Then
                    ProgramIndividual.programOperatingWeek2Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek2Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek2Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek2Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek2Fri = programweeks.Item("Friday")

                ElseIf programweek = 3 Then
                    ProgramIndividual.programOperatingWeek3Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek3Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek3Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek3Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek3Fri = programweeks.Item("Friday")


                ElseIf programweek = 4 Then
                    ProgramIndividual.programOperatingWeek4Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek4Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek4Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek4Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek4Fri = programweeks.Item("Friday")
                ElseIf programweek = 5 Then
                    ProgramIndividual.programOperatingWeek5Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek5Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek5Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek5Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek5Fri = programweeks.Item("Friday")
                ElseIf programweek = 6 Then
                    ProgramIndividual.programOperatingWeek6Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek6Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek6Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek6Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek6Fri = programweeks.Item("Friday")
                ElseIf programweek = 7 Then
                    ProgramIndividual.programOperatingWeek7Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek7Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek7Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek7Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek7Fri = programweeks.Item("Friday")
                ElseIf programweek = 8 Then
                    ProgramIndividual.programOperatingWeek8Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek8Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek8Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek8Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek8Fri = programweeks.Item("Friday")
                ElseIf programweek = 9 Then
                    ProgramIndividual.programOperatingWeek9Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek9Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek9Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek9Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek9Fri = programweeks.Item("Friday")
                ElseIf programweek = 10 Then
                    ProgramIndividual.programOperatingWeek10Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek10Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek10Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek10Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek10Fri = programweeks.Item("Friday")
                ElseIf programweek = 11 Then
                    ProgramIndividual.programOperatingWeek11Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek11Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek11Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek11Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek11Fri = programweeks.Item("Friday")
                ElseIf programweek = 12 Then
                    ProgramIndividual.programOperatingWeek12Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek12Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek12Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek12Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek12Fri = programweeks.Item("Friday")
                ElseIf programweek = 13 Then
                    ProgramIndividual.programOperatingWeek13Mon = programweeks.Item("Monday")
                    ProgramIndividual.programOperatingWeek13Tue = programweeks.Item("Tuesday")
                    ProgramIndividual.programOperatingWeek13Wed = programweeks.Item("Wednesday")
                    ProgramIndividual.programOperatingWeek13Thu = programweeks.Item("Thursday")
                    ProgramIndividual.programOperatingWeek13Fri = programweeks.Item("Friday")
                End If

            Next
            ' Joins enrolments to children and families so that each row carries child, family and
            ' address keys; ordered by ChildsFullName, which fixes the order of children in the
            ' JSON.
            dtEnrolments = Vars.gblDBConnector.GetDataTable($" SELECT * FROM (QKFSProgramEnrolments 
                                                                              Inner Join Children on QKFSProgramEnrolments.ChildrenGuid = Children.ChildrenGuid)
                                                                              Inner Join Families on Children.FamilyGuid = Families.FamilyGuid
                                                                              Where QKFSProgramGuid = '{ProgramWeekGuid}'  And QKFSForecastsGuid = '{ForecastGuid}'
                                                                              Order By ChildsFullName")

            ' Example: 10 rows counted in QKFSProgramEnrolments but only 9 rows here gives the
            ' first message and ends the handler without posting.
            If dtEnrolments.Rows.Count < ProgramIndividual.programKnownEnrolments Then
                MsgBox($"{ProgramIndividual.programId}  1 (or more) Children have PreSchool Booked  " & vbCrLf & "But Have Not been Included in the Program " & vbCrLf & " " & vbCrLf & " Move to the Enrolments Tab " & vbCrLf & " Check (QKFS Eligible) is Checked ",, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Exit Sub
            End If

            ' The opposite case, such as 9 counted and 10 joined, gives the second message; only
            ' equal counts let the program continue.
            If dtEnrolments.Rows.Count > ProgramIndividual.programKnownEnrolments Then
                MsgBox($"{ProgramIndividual.programId}  Has 1 (or more) Children with PreSchool Hours  " & vbCrLf & "But QKFS Eligible is Not Selected " & vbCrLf & " " & vbCrLf & " Close This Screen and Go To Children " & vbCrLf & " QKFS Tab - Check QKFS Eligible - Save ",, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Exit Sub
            End If
            ' Reminders whose StartDate falls between the two label dates; re-queried for each
            ' program and used only for the per-child ACCS notice below.
            Dim dtReminders As DataTable = Vars.gblDBConnector.GetDataTable($" Select * From CCSReminders Where StartDate Between {SqlDate(DateCheck(lblStartDate.Text))} and {SqlDate(DateCheck(lblEndDate.Text))} ")

            Dim addressesChildren As New List(Of QKFSChildDetailsFields)

            ' Each enrolment row becomes one child entry; any child failing the address or hours
            ' check ends the whole send, not just that child.
            For Each drEnrolments In dtEnrolments.Rows
                lblReturnMessage.Text = "Processing . . . ."
                Dim childs As New QKFSChildDetailsFields
                childs.childHealthCareCard = BoolCheck(drEnrolments.Item("ChildHealthCareCard"))

                childs.childIdentifier = drEnrolments.Item("ChildrenGuid")

                ' Finds approved reminders matching the child's CRN.
                Dim AccsCheck() As DataRow = dtReminders.Select($" ChildCRN  = '{drEnrolments.Item("CRN")}' and NoticeStatus = 'Approved' ")
                childs.childAccs = BoolCheck(drEnrolments.Item("QKFSChildAccs"))
                ' An approved reminder while the child's own ACCS flag is false only shows an
                ' information message; processing carries on and the flag is sent unchanged.
                If AccsCheck.Length > 0 AndAlso childs.childAccs = False Then
                    MsgBox(drEnrolments.Item("Surname").ToString() & " " & drEnrolments.Item("Firstname").ToString() & " Has ACCS ",, "Info ")
                End If

                ' Date of birth is sent as yyyy-MM-dd text.
                childs.childDateOfBirth = Format(drEnrolments.Item("DOB"), "yyyy-MM-dd")
                childs.childDeptVeteranAffairsCard = BoolCheck(drEnrolments.Item("childDeptVeteranAffairsCard"))
                ' Blank or "No" gives False; any other text, such as "Yes", gives True.
                childs.childDisability = If(String.IsNullOrWhiteSpace(dbNullCheck(drEnrolments.Item("Disabilities"))) OrElse dbNullCheck(drEnrolments.Item("Disabilities")) = "No", False, True)
                childs.childFamilyTaxBenefitA = BoolCheck(drEnrolments.Item("childFamilyTaxBenefitA"))
                childs.childFamilyTaxBenefitB = BoolCheck(drEnrolments.Item("childFamilyTaxBenefitB"))
                ' Gender letters map to codes: M to 1, F to 2, B to 3, anything else including
                ' empty to 9.
                Select Case drEnrolments.Item("Gender")
                    Case "M"
                        childs.childGender = "1"
                    Case "F"
                        childs.childGender = "2"
                    Case "B"
                        childs.childGender = "3"
                    Case Else
                        childs.childGender = "9"
                End Select
                ' Starts at 4, so "Leave Blank" and any unlisted text both send 4; only the three
                ' listed combinations change it to 1, 2 or 3.
                Dim igncode As String = "4"
                Select Case dbNullCheck(drEnrolments("IndigenousStatus"))
                    Case "Leave Blank"

                    Case "Aboriginal not TS Islander"
                        igncode = "1"
                    Case "TS Islander not Aboriginal"
                        igncode = "2"
                    Case "Aboriginal and TS Islander"
                        igncode = "3"
                    Case "Not Aboriginal nor TS Islander"
                        igncode = "4"
                End Select
                childs.childIsAboriginalOrTorresStraitIslander = igncode


                childs.childIsRefugeeOrHumanitarianVisaHolder = BoolCheck(drEnrolments.Item("QKFSChildIsRefugeeOrHumanitarianVisaHolder"))

                ' A visa type is copied only for children flagged as refugee or humanitarian visa
                ' holders; otherwise the field is left as the object's default.
                If childs.childIsRefugeeOrHumanitarianVisaHolder = True Then


                    childs.childVisaType = dbNullCheck(drEnrolments.Item("QKFSVisaTypeCode"))

                End If

                ' Set for every child sent.
                childs.childKfs = True

                childs.childKinshipCare = BoolCheck(drEnrolments.Item("QKFSChildKinshipCare"))
                childs.childMultiBirth = BoolCheck(drEnrolments.Item("QKFSChildMultiBirth"))
                childs.childFormalProtectionCare = BoolCheck(drEnrolments.Item("QKFSChildFormalProtectionCare"))

                ' Asterisks are removed from names; the suburb name gets the same treatment below.
                childs.childNameFirst = drEnrolments.Item("Firstname").ToString().Replace("*", "")
                childs.childNameLast = drEnrolments.Item("Surname").ToString().Replace("*", "")
                ' The interpolation turns a database null into empty text, so only an exact "Yes"
                ' yields True.
                childs.childNonEnglishSpeakingBackground = $"{drEnrolments.Item("NonEnglishBackground")}" = "Yes"
                childs.childRepeating = BoolCheck(drEnrolments.Item("QKFSChildRepeating"))


                Dim childaddresses As New List(Of QKFSChildDetailsFields.ChildsAddress)

                ' The family row is joined to its suburb classification, whose Name, Text1 and
                ' Text2 columns become suburb, state and postcode.
                Dim dtChildAddress As DataTable = Vars.gblDBConnector.GetDataTable($"Select * From Families Inner Join Classifications on Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid Where FamilyGuid  = '{drEnrolments.Item("FamilyGuid")}'")

                Dim childAddress As New QKFSChildDetailsFields.ChildsAddress
                If dtChildAddress.Rows.Count > 0 Then
                    ' Street, suburb, state and postcode must all be non-empty; any one empty
                    ' aborts the whole send, naming the child and guardian.
                    If dbNullCheck(dtChildAddress.Rows(0)("GuardiansStreet")) = "" Or
                       dbNullCheck(dtChildAddress.Rows(0)("Name")) = "" Or
                       dbNullCheck(dtChildAddress.Rows(0)("Text1")) = "" Or
                       dbNullCheck(dtChildAddress.Rows(0)("Text2")) = "" Then
                        MsgBox($"Child:  {childs.childNameLast}  {childs.childNameFirst}  " & vbCrLf &
                               $"Family: {drEnrolments.Item("GuardiansSurname")}  {drEnrolments.Item("GuardiansFirstname")}" & vbCrLf & " " & vbCrLf & " Address Incomplete ",, "Data Not Sent")
                        lblReturnMessage.Text = ""
                        Exit Sub
                    End If
                    childAddress.childAddressLine1 = dbNullCheck(dtChildAddress.Rows(0)("GuardiansStreet"))
                    ' The second address line is always sent empty.
                    childAddress.childAddressLine2 = ""
                    childAddress.childAddressSuburb = dbNullCheck(dtChildAddress.Rows(0)("Name")).ToString.Replace("*", "")
                    childAddress.childAddressState = dbNullCheck(dtChildAddress.Rows(0)("Text1"))
                    childAddress.childAddressPostcode = dbNullCheck(dtChildAddress.Rows(0)("Text2"))
                Else
                    MsgBox($"Child:  {childs.childNameLast}  {childs.childNameFirst}  " & vbCrLf &
                           $"Family: {drEnrolments.Item("GuardiansSurname")}  {drEnrolments.Item("GuardiansFirstname")}" & vbCrLf & " " & vbCrLf & " Address Incomplete ",, "Data Not Sent")
                    lblReturnMessage.Text = ""

                    Exit Sub
                End If

                childaddresses.Add(childAddress)

                ' Each child carries a one-element address list.
                childs.childAddresses = childaddresses

                ' Charge rows for the child inside the typed YearWeek range with EntryType 2 and
                ' positive PreSchoolHours, ordered by date; single quotes in the range text are
                ' doubled before being placed in the SQL.
                Dim dtTA As DataTable = Vars.gblDBConnector.GetDataTable($" Select   YearWeek, TransDate, PreSchoolHours 
                                                                            From     AccountTransactions 
                                                                            Where    YearWeek between '{txtStartYW.Text.Replace("'", "''")}' and '{txtEndYW.Text.Replace("'", "''")}' 
                                                                                       And ChildGuid = '{drEnrolments.Item("ChildrenGuid")}' 
                                                                                       And EntryType    = 2   
                                                                                       And PreSchoolHours > 0
                                                                            Order By TransDate        ")

                If dtTA.Rows.Count > 0 Then

                    Dim EnrolledHours As New QKFSChildDetailsFields.EnroledHours


                    ' AllocateEnrolmentHours turns the ordered transaction rows into the enrolment
                    ' hours object sent for this child.
                    EnrolledHours = AllocateEnrolmentHours(dtTA)
                    childs.enrolment = EnrolledHours
                    ' A child is added to the program only after its hours are found.
                    addressesChildren.Add(childs)

                Else
                    MsgBox($"{childs.childNameFirst}  {childs.childNameLast} Has No PreSchool Hours for Selected Forecast " & vbCrLf & "Needs To Remove Child From Program " & vbCrLf & " " & vbCrLf & " Move to the Enrolments Tab ",, "Data Not Sent")
                    lblReturnMessage.Text = "Data Not Sent"
                    Exit Sub

                End If


            Next
            ProgramIndividual.children = addressesChildren

            Teachers = New List(Of QKFSProgramsTeacherFields)
            Dim dtTeachers As DataTable = Vars.gblDBConnector.GetDataTable($"Select * From QKFSProgramTeachers Where QKFSProgramGuid = '{ProgramWeekGuid}' ")
            ' Each teacher row is copied field by field with no checks; a program with no teacher
            ' rows sends an empty list.
            For Each drTeachers As DataRow In dtTeachers.Rows

                Dim Teacher As New QKFSProgramsTeacherFields
                Teacher.teacherNameFirst = drTeachers("teacherNameFirst")
                Teacher.teacherNameLast = drTeachers("teacherNameLast")

                Teacher.teacherQualificationStatus = drTeachers("teacherQualificationStatus")

                Teachers.Add(Teacher)
            Next
            ProgramIndividual.teachers = Teachers

            Programs.Add(ProgramIndividual)
        Next

        ' Reached only when every program and child passed the checks above.
        lblReturnMessage.Text = "Uploading . . . . "
        Application.DoEvents()
        NewForecast.programs = Programs
        Fields.Add(NewForecast)
        ' Only the first forecast in the list is serialised, as an indented JSON object rather
        ' than an array; the same text is shown in txtJson.
        Dim forecastJSON As String = Newtonsoft.Json.JsonConvert.SerializeObject(Fields(0), Formatting.Indented)

        ' The test-links checkbox is passed through to the client, matching the test values chosen
        ' for the agreement fields.
        Dim Client As New ApiClient(chkUseTestLinks.Checked)
        txtJson.Text = forecastJSON.ToString
        Dim response As New Object
        Dim isValid As Boolean

        ' The lookup is awaited before the forecast is posted; its returned object is replaced by
        ' the post's result.
        response = Await Client.Get("AgreementLookUp", "2023")
        isValid = False


        response = Await Client.Post("Forecast", forecastJSON, "2023")
        ' The post's result is treated as an HttpResponseMessage for the header, reason and body
        ' checks below.
        Dim msg As HttpResponseMessage = CType(response, HttpResponseMessage)
        Try
            ' When the response has a sap-messages header, its first value is parsed as a JSON
            ' table and shown in DataGridView1; any exception here ends the handler with a
            ' credentials hint.
            If msg.Headers.Contains("sap-messages") Then

                Dim dtMessages As DataTable = JsonConvert.DeserializeObject(Of System.Data.DataTable)(msg.Headers.GetValues("sap-messages")(0).ToString)
                DataGridView1.DataSource = dtMessages

            End If

        Catch ex As Exception
            MsgBox(ex.Message,, "Check QKFS Login Credentials")
            Return
        End Try

        Dim msgerror As String = ""
        ' An exact reason phrase of "OK" is the only way isValid starts out True; any other phrase
        ' is kept as the error text.
        If msg.ReasonPhrase = "OK" Then
            isValid = True
        Else
            msgerror = msg.ReasonPhrase

        End If

        ' All body handling depends on this flag on ApiClient; when it is False the handler ends
        ' with the label still reading "Uploading" and the buttons left as they are.
        If ApiClient.Valid_Credentials = True Then
            Try


                ' The body is read as a CustomMessageBody through a JSON formatter, blocking on
                ' Result.
                Dim status As QKFSChildDetailsFields.CustomMessageBody = msg.Content.ReadAsAsync(Of QKFSChildDetailsFields.CustomMessageBody)(New System.Net.Http.Formatting.MediaTypeFormatter() {
                        New System.Net.Http.Formatting.JsonMediaTypeFormatter()
                    }).Result

                ' An error object in the body can override the reason-phrase result.
                If Not IsNothing(status.error) Then
                    msgerror = status.error.message

                    ' Codes "400" and "200" both force isValid to False, even after an "OK" reason
                    ' phrase.
                    If status.error.code = "400" Or status.error.code = "200" Then
                        isValid = False
                    End If
                    Dim dtError As New DataTable
                    dtError.Columns.Add("Code")
                    dtError.Columns.Add("Message")
                    dtError.Columns.Add("Target")
                    dtError.Columns.Add("CommonnumericSeverity")
                    Dim drError As DataRow = dtError.NewRow
                    ' Any code other than "QG-000" shows the HTTP status code, success flag and
                    ' reason phrase in DataGridView2, puts the error message in the label and ends
                    ' the handler; "QG-000" shows the error body's own fields and continues.
                    ' Example: "OK" with code "QG-000" stays valid, while code "400" is invalid
                    ' and ends here.
                    If status.error.code <> "QG-000" Then
                        drError("Code") = msg.StatusCode
                        drError("Message") = msg.IsSuccessStatusCode
                        drError("Target") = msg.ReasonPhrase
                        drError("CommonnumericSeverity") = ""
                        dtError.Rows.Add(drError)
                        DataGridView2.DataSource = dtError

                        lblReturnMessage.Text = msgerror
                        lblReturnMessage.Visible = True
                        Application.DoEvents()
                        Exit Sub
                    Else
                        drError("Code") = status.error.code
                        drError("Message") = status.error.message
                        drError("Target") = status.error.target
                        drError("CommonnumericSeverity") = status.error.CommonnumericSeverity
                        dtError.Rows.Add(drError)
                        DataGridView2.DataSource = dtError
                        lblReturnMessage.Text = drError("Message").ToString

                        Application.DoEvents()
                    End If


                End If
                Application.DoEvents()


                ' A valid result, from either button, reveals the live-send button and marks the
                ' simulate button green.
                If isValid Then
                    butSendForecasts2.Visible = True
                    butSendForecasts1.BackColor = Color.LightGreen
                End If


                ' A valid simulation only reports completion; nothing is written to the database.
                If Simulate = True And isValid = True Then


                    lblReturnMessage.Text = "Validation Complete"
                    lblReturnMessage.Visible = True
                End If

                ' A valid live send marks the forecast as submitted, then swaps the return label
                ' for the upload-complete label.
                If Simulate = False And isValid = True Then

                    Dim UpdateStr As String = $"Update QKFSForecasts Set Status =  'Forecast Submitted' Where QKFSForecastsGuid = '{ForecastGuid}' "

                    Vars.gblDBConnector.ExecuteNonQuery(UpdateStr)
                    lblReturnMessage.Visible = False
                    lblUploadComplete.Visible = True

                    Try

                        ' Marks every enrolment of SelectedQKFSForecastGuid as lodged; an
                        ' exception from this update is caught and ignored, so the forecast status
                        ' set above stays in place.
                        Dim upStr As String = $"Update QKFSProgramEnrolments Set ForecastLodged = 1 Where QKFSForecastsGuid = '{SelectedQKFSForecastGuid}'   "
                        Vars.gblDBConnector.ExecuteNonQuery(upStr)

                    Catch ex As Exception

                    End Try

                End If

            Catch ex As Exception
                ' Any failure reading or handling the response body is shown both in the label and
                ' in a message box.
                lblReturnMessage.Text = ex.Message
                lblReturnMessage.Visible = True
                MsgBox(ex.Message,, "Error")
            End Try

        End If
    End Sub


End Class
