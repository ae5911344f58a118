Imports System.Net.Http
Imports System.Net.Http.Formatting
Imports Newtonsoft.Json

Partial Public Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    Private Shared ReadOnly AcquittalDays As String() = {"Mon", "Tue", "Wed", "Thu", "Fri"}
    Private Shared ReadOnly ProgramDayColumns As String() = {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday"}

    ''' <summary>
    ''' The slot (1 to 13) of a year week within its term, and the weekday name of a date; Nothing
    ''' for a weekend.
    ''' </summary>
    Private Shared Function TermWeek(yearWeek As Object) As Integer
        Return ((CInt(Mid($"{yearWeek}", 3, 2)) - 1) Mod 13) + 1
    End Function

    Private Shared Function WeekDayName(transDate As Object) As String
        Dim day = CDate(transDate).DayOfWeek
        Return If(day = DayOfWeek.Saturday OrElse day = DayOfWeek.Sunday, Nothing, AcquittalDays(day - 1))
    End Function

    ''' <summary>
    ''' butSendAcquittal1 validates the acquittal of the selected forecast (simulate); butSendAcquittal2,
    ''' shown once it validated, lodges it.
    ''' </summary>
    Private Async Sub butSendAcquittal_Click(sender As Object, e As EventArgs) Handles butSendAcquittal1.Click, butSendAcquittal2.Click
        If dgvForecasts.SelectedRows.Count = 0 Then
            MsgBox("Forecast Not Selected", vbOKOnly, "Forecast?")
            Exit Sub
        End If
        SaveForecastDescription()
        Dim simulate As Boolean = sender IsNot butSendAcquittal2
        butSendAcquittal2.Visible = False
        butSendAcquittal1.BackColor = Color.Transparent
        lblUploadComplete.Visible = False
        lblReturnMessage.Visible = True
        lblReturnMessage.Text = "Processing . . . . "
        Application.DoEvents()

        Dim forecastRow As DataRowView = CType(dgvForecasts.SelectedRows(0).DataBoundItem, DataRowView)
        Dim forecastGuid As String = $"{forecastRow("QKFSForecastsGuid")}"
        Dim acquittal As New QKFSAcquittalFields With {
            .softwareType = "DordaNia", .type = "2", .period = $"{forecastRow("period")}", .year = $"{forecastRow("Year")}",
            .yourDescription = txtForecastDescription.Text, .simulate = simulate, .programs = New List(Of QKFSAcquittal_ProgramsFields2024)}
        If chkUseTestLink1.Checked Then
            acquittal.agreementNumber = "2140000211"
            acquittal.beneficiaryAccountNumber = "1010771838"
        ElseIf chkUseTestLink2.Checked Then
            acquittal.agreementNumber = "2140000212"
            acquittal.beneficiaryAccountNumber = "1010771839"
        Else
            acquittal.agreementNumber = clsCentreDetails.QKFSAgreementNumber
            acquittal.beneficiaryAccountNumber = clsCentreDetails.QKFSBeneficiaryAccountNumber
        End If

        Dim startYW As String = txtStartYW.Text
        Dim endYW As String = txtEndYW.Text
        Dim maxHourlyRate As Decimal = clsCCSCalculator.GetMaxHourlyRate(txtStartYW.Text, False)

        For Each programGridRow As DataGridViewRow In dgvDisplayProgramsForecast.Rows
            Dim programGuid As String = $"{programGridRow.Cells("QKFSProgramGuid").Value}"
            If programGuid = "" Then Continue For
            Dim programTable As DataTable = ParamSql.Table("Select * From QKFSPrograms Where QKFSProgramsGuid = @program ", "@program", programGuid)
            If programTable.Rows.Count = 0 Then Continue For
            Dim programRow = programTable.Rows(0)
            Dim programHours As Decimal = Math.Round(DecCheck(programRow("programHours")), 2)
            Dim program As New QKFSAcquittal_ProgramsFields2024 With {
                .programId = $"{programRow("programid")}",
                .programOutOfPocketFee = DecCheck(programRow("programOutOfPocketFee")),
                .programKnownEnrolments = CInt(ParamSql.Value("Select Count(*) From QKFSProgramEnrolments Where QKFSForecastsGuid = @forecast and QKFSProgramGuid = @program", "@forecast", forecastGuid, "@program", programGuid)),
                .children = New List(Of QKFSChildDetailsFields_Acquittal2024),
                .teachers = New List(Of QKFSProgramsTeacherFields_Acquittal2024)}

            For Each dayRow As DataRow In ParamSql.Table("Select * From QKFSProgramDays Where QKFSForecastGuid = @forecast and QKFSProgramGuid = @program Order By YearWeek", "@forecast", forecastGuid, "@program", programGuid).Rows
                Dim week = CInt(NumCheck(dayRow("WeekNumber")))
                If week < 1 OrElse week > 13 Then Continue For
                For d = 0 To 4
                    Dim operating = BoolCheck(dayRow(ProgramDayColumns(d)))
                    CallByName(program, $"programOperatingWeek{week}{AcquittalDays(d)}", CallType.Let, $"{dayRow(ProgramDayColumns(d))}")
                    CallByName(program, $"programDeliveryHoursWeek{week}{AcquittalDays(d)}", CallType.Let, If(operating, programHours, 0D))
                Next
            Next

            Dim enrolments As DataTable = ParamSql.Table(" SELECT * FROM (QKFSProgramEnrolments 
                                                                              Inner Join Children on QKFSProgramEnrolments.ChildrenGuid = Children.ChildrenGuid)
                                                                              Inner Join Families on Children.FamilyGuid = Families.FamilyGuid
                                                                              Where QKFSProgramGuid = @program And QKFSForecastsGuid = @forecast
                                                                              Order By ChildsFullName", "@program", programGuid, "@forecast", forecastGuid)
            If enrolments.Rows.Count <> program.programKnownEnrolments Then
                MsgBox($"{program.programId}  The children of the program differ from its enrolments {vbCrLf}{vbCrLf} Move to the Enrolments Tab {vbCrLf} Check (QKFS Eligible) is Checked ", vbOKOnly, "Data Not Sent")
                lblReturnMessage.Text = "Data Not Sent"
                Exit Sub
            End If

            For Each childRow As DataRow In enrolments.Rows
                Dim child = BuildAcquittalChild(childRow, startYW, endYW, programRow, programHours, maxHourlyRate)
                If child Is Nothing Then
                    lblReturnMessage.Text = "Data Not Sent"
                    Exit Sub
                End If
                program.children.Add(child)
            Next

            For Each teacherRow As DataRow In ParamSql.Table("Select * From QKFSProgramTeachers Where QKFSProgramGuid = @program ", "@program", programGuid).Rows
                program.teachers.Add(New QKFSProgramsTeacherFields_Acquittal2024 With {
                    .teacherNameFirst = $"{teacherRow("teacherNameFirst")}",
                    .teacherNameLast = $"{teacherRow("teacherNameLast")}",
                    .teacherQualificationStatus = $"{teacherRow("teacherQualificationStatus")}"})
            Next
            acquittal.programs.Add(program)
        Next

        lblReturnMessage.Text = "Uploading . . . . "
        Application.DoEvents()
        Dim json As String = JsonConvert.SerializeObject(acquittal, Formatting.Indented)
        txtJson.Text = json
        Dim api As New ApiClient(chkUseTestLink1.Checked OrElse chkUseTestLink2.Checked)
        Await api.Get("AgreementLookUp", "2024")
        Dim response As HttpResponseMessage = Await api.Post("Acquittal", json, "2024")
        Try
            If response.Headers.Contains("sap-messages") Then
                DataGridView1.DataSource = JsonConvert.DeserializeObject(Of DataTable)(response.Headers.GetValues("sap-messages")(0))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Check QKFS Login Credentials")
            lblReturnMessage.Text = "Data Not Sent - Check QKFS Login Credentials"
            Exit Sub
        End Try

        Dim accepted As Boolean = response.ReasonPhrase = "OK" OrElse response.ReasonPhrase = "Created"
        Dim message As String = response.ReasonPhrase
        If ApiClient.Valid_Credentials Then
            Try
                Dim body = Await response.Content.ReadAsAsync(Of QKFSChildDetailsFields_Acquittal2024.CustomMessageBody_Acquittal2024)({New JsonMediaTypeFormatter})
                If body?.error IsNot Nothing Then
                    message = body.error.message
                    If body.error.code = "400" OrElse body.error.code = "200" Then accepted = False
                    Dim results As New DataTable
                    results.Columns.Add("Code") : results.Columns.Add("Message") : results.Columns.Add("Target") : results.Columns.Add("CommonnumericSeverity")
                    results.Rows.Add(body.error.code, body.error.message, body.error.target, body.error.CommonnumericSeverity)
                    DataGridView2.DataSource = results
                End If
            Catch ex As Exception
                ' A reply without a message body leaves the reason phrase as the message.
            End Try
        Else
            accepted = False
        End If

        lblReturnMessage.Text = message
        If Not accepted Then Exit Sub
        If simulate Then
            lblReturnMessage.Text = "Validation Complete"
            butSendAcquittal2.Visible = True
            butSendAcquittal1.BackColor = Color.LightGreen
        Else
            ParamSql.Execute("Update QKFSForecasts Set Status = 'Acquittal Submitted' Where QKFSForecastsGuid = @forecast ", "@forecast", forecastGuid)
            ParamSql.Execute("Update QKFSProgramEnrolments Set AcquittalLodged = 1 Where QKFSForecastsGuid = @forecast ", "@forecast", forecastGuid)
            lblReturnMessage.Visible = False
            lblUploadComplete.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' One child of a program with the hours booked, attended and funded in the acquittal weeks;
    ''' Nothing, after a message, when the family's address or the child's enrolment is missing.
    ''' </summary>
    Private Function BuildAcquittalChild(row As DataRow, startYW As String, endYW As String, programRow As DataRow, programHours As Decimal, maxHourlyRate As Decimal) As QKFSChildDetailsFields_Acquittal2024
        Dim childGuid As String = $"{row("ChildrenGuid")}"
        Dim child As New QKFSChildDetailsFields_Acquittal2024 With {
            .childIdentifier = childGuid,
            .childNameFirst = $"{row("Firstname")}".Replace("*", ""),
            .childNameLast = $"{row("Surname")}".Replace("*", ""),
            .childDateOfBirth = Format(row("DOB"), "yyyy-MM-dd"),
            .childGender = If($"{row("Gender")}" = "M", "1", If($"{row("Gender")}" = "F", "2", "3")),
            .childNonEnglishSpeakingBackground = $"{row("NonEnglishBackground")}" = "Yes",
            .childDisability = Not String.IsNullOrWhiteSpace($"{row("Disabilities")}") AndAlso $"{row("Disabilities")}" <> "No",
            .childRepeating = BoolCheck(row("QKFSChildRepeating")),
            .childKfs = True,
            .childHealthCareCard = BoolCheck(row("ChildHealthCareCard")),
            .childDeptVeteranAffairsCard = BoolCheck(row("childDeptVeteranAffairsCard")),
            .childKinshipCare = BoolCheck(row("QKFSChildKinshipCare")),
            .childMultiBirth = BoolCheck(row("QKFSChildMultiBirth")),
            .childFormalProtectionCare = BoolCheck(row("QKFSChildFormalProtectionCare")),
            .childIsRefugeeOrHumanitarianVisaHolder = BoolCheck(row("QKFSChildIsRefugeeOrHumanitarianVisaHolder")),
            .childIsTemporaryResidentVisaHolder = BoolCheck(row("QKFSchildIsTemporaryResidentVisaHolder")),
            .childIneligibility = New QKFSChildDetailsFields_Acquittal2024.Ineligibility2024,
            .cgsd = New QKFSChildDetailsFields_Acquittal2024.Child_CGSD2024}
        Select Case dbNullCheck(row("IndigenousStatus"))
            Case "Aboriginal not TS Islander" : child.childIsAboriginalOrTorresStraitIslander = "1"
            Case "TS Islander not Aboriginal" : child.childIsAboriginalOrTorresStraitIslander = "2"
            Case "Aboriginal and TS Islander" : child.childIsAboriginalOrTorresStraitIslander = "3"
            Case Else : child.childIsAboriginalOrTorresStraitIslander = "4"
        End Select
        If child.childIsRefugeeOrHumanitarianVisaHolder OrElse child.childIsTemporaryResidentVisaHolder Then child.childVisaType = dbNullCheck(row("QKFSVisaTypeCode"))

        Dim address As DataTable = ParamSql.Table("Select * From Families Inner Join Classifications on Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid Where FamilyGuid = @family", "@family", $"{row("FamilyGuid")}")
        If address.Rows.Count = 0 OrElse {"GuardiansStreet", "Name", "Text1", "Text2"}.Any(Function(c) dbNullCheck(address.Rows(0)(c)) = "") Then
            MsgBox($"Child:  {child.childNameLast}  {child.childNameFirst}  {vbCrLf}Family: {row("GuardiansSurname")}  {row("GuardiansFirstname")}{vbCrLf}{vbCrLf} Address Incomplete ", vbOKOnly, "Data Not Sent")
            Return Nothing
        End If
        child.childAddresses = New List(Of QKFSChildDetailsFields_Acquittal2024.ChildsAddress_2024) From {
            New QKFSChildDetailsFields_Acquittal2024.ChildsAddress_2024 With {
                .childAddressLine1 = dbNullCheck(address.Rows(0)("GuardiansStreet")), .childAddressLine2 = "",
                .childAddressSuburb = dbNullCheck(address.Rows(0)("Name")).Replace("*", ""),
                .childAddressState = dbNullCheck(address.Rows(0)("Text1")), .childAddressPostcode = dbNullCheck(address.Rows(0)("Text2"))}}

        Dim booked As DataTable = ParamSql.Table("Select YearWeek, TransDate, PreSchoolHours, SessionHours, SignedTimeIn, SignedTimeOut From AccountTransactions
                                                               Where YearWeek between @start and @end And ChildGuid = @child And EntryType = 2 And PreSchoolHours > 0
                                                               Order By TransDate", "@start", startYW, "@end", endYW, "@child", childGuid)
        child.enrolment = AllocateEnrolmentHours(booked)
        child.attendance = AllocateAttendanceHours(booked)

        Dim enrolment As DataTable = ParamSql.Table("Select * From CCSEnrolments Where childGuid = @child Order By OccurrenceNumber Desc LIMIT 1", "@child", childGuid)
        If enrolment.Rows.Count = 0 Then
            MsgBox($"Child:  {child.childNameLast}  {child.childNameFirst}  {vbCrLf}{vbCrLf} No Enrolment ", vbOKOnly, "Data Not Sent")
            Return Nothing
        End If
        Dim sessions As DataTable = ParamSql.Table("Select AccountTransactions.YearWeek, AccountTransactions.TransDate, AccountTransactions.SessionHours,
                                                                  Sessions.Start as SessionStartTime, Sessions.Finish as SessionFinishTime, Sessions.Cost as SessionCost
                                                                  From AccountTransactions Inner Join Sessions on AccountTransactions.EntryGuid = Sessions.SessionsGuid
                                                                  Where ChildGuid = @child and YearWeek Between @start and @end and EntryType = 2 and PreSchoolHours > 0
                                                                  Order By AccountTransactions.YearWeek, AccountTransactions.TransDate", "@child", childGuid, "@start", startYW, "@end", endYW)
        sessions.Columns.Add("RemainingCCSEligibleHours", GetType(Decimal))
        AllocateRemainingCCSEligibleHours(sessions, enrolment)

        Dim ccsPercent As Decimal = DecCheck(enrolment.Rows(0)("EntitlementPercentage"))
        Dim withholding As Decimal = DecCheck(enrolment.Rows(0)("EntitlementWithholding"))
        For Each session As DataRow In sessions.Rows
            Dim day = WeekDayName(session("TransDate"))
            If day Is Nothing OrElse DecCheck(session("SessionHours")) = 0 Then Continue For
            Dim slot = $"Week{TermWeek(session("YearWeek"))}{day}"
            Dim coveredHours As Decimal
            Dim freeKindy = CalculateQKFS($"{session("YearWeek")}", CDate(session("TransDate")), childGuid, DateCheck(session("SessionStartTime")), DateCheck(session("SessionFinishTime")),
                                          DecCheck(session("SessionCost")), DecCheck(session("SessionHours")), DateCheck(programRow("ProgramStartTime")), DateCheck(programRow("ProgramFinishTime")),
                                          programHours, maxHourlyRate, ccsPercent, withholding, DecCheck(session("RemainingCCSEligibleHours")), $"{enrolment.Rows(0)("arrangementType")}", coveredHours)
            CallByName(child.cgsd, $"childCcsPercent{slot}", CallType.Let, ccsPercent)
            CallByName(child.cgsd, $"childWithholdingPercent{slot}", CallType.Let, withholding)
            CallByName(child.cgsd, $"childCcsHoursCovered{slot}", CallType.Let, coveredHours)
            CallByName(child.cgsd, $"childTotalFee{slot}", CallType.Let, DecCheck(session("SessionCost")))
            CallByName(child.cgsd, $"childCcmsCalcFreeKindy{slot}", CallType.Let, freeKindy)
        Next
        Return child
    End Function

End Class
