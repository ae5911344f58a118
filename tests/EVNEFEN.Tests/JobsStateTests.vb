Imports EVNEFEN
Imports Newtonsoft.Json.Linq

' The payment gateway, state funding and report jobs (J35 to J41), each on a centre of its own:
' the database, its tables and the first centre made by the program's setup, then a QLD (or NSW)
' centre with the Kindy class, its day session, the Lee family and their child Mia, booked Monday
' and Tuesday in weeks 2640 and 2641. They work on the program's globals, so they run one at a
' time with the other database tests.
<Collection("Program database")>
Public Class JobsStateTests
    Implements IDisposable, IClassFixture(Of StandInServers)

    Private Db As String
    Private Agreement As String
    Private ClassGuid, SessionGuid, FamilyGuid, ChildGuid, ProgramGuid As String
    Private ReadOnly Messages As New List(Of String)

    Private Function CloseAndKeep() As ModalHandler
        Return KeepAndClose(Messages)
    End Function

    Private Shared Function Value(sql As String) As Object
        Return gblDBConnector.GetSQLValue(sql)
    End Function

    ' Lets the form's async handlers run until the condition holds.
    Private Shared Sub WaitFor(condition As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(60)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    ' A new centre as the first start makes it, then set up in Queensland with its QKFS keys (an
    ' agreement number of this run's own), the Kindy class and session, the Lee family at 2 High
    ' St Ashgrove, Mia (QKFS eligible, with her CCS enrolment) booked for 7.5 pre-school hours on
    ' Mondays and Tuesdays of weeks 2640 and 2641, and the P001 program from 9:00 to 16:00.
    Private Sub NewCentre(name As String, Optional state As String = "QLD")
        Db = "evnefen_jobsstate_" & name
        SetUpCentre(Db)
        Agreement = (DateTime.UtcNow.Ticks Mod 10000000000L).ToString("0000000000")
        Dim suburb = Guid.NewGuid().ToString()
        ClassGuid = Guid.NewGuid().ToString()
        SessionGuid = Guid.NewGuid().ToString()
        FamilyGuid = Guid.NewGuid().ToString()
        ChildGuid = Guid.NewGuid().ToString()
        ProgramGuid = Guid.NewGuid().ToString()
        Dim sql As New List(Of String) From {
            $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Name, Text1, Text2, Visible) VALUES ('{suburb}', 14, 'ASHGROVE', '{state}', '4060', 1)",
            $"UPDATE CentreDetails SET YearWeek = '2642', SuburbGuid = '{suburb}', QKFSClientKey = 'wattle-client', QKFSSecretKey = 's3cret', QKFSAgreementNumber = '{Agreement}', QKFSBeneficiaryAccountNumber = '1010770000'",
            $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'KIN', 'Kindy', 1, 0)",
            $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Kindy Day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 80, 1)",
            $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, GuardiansStreet, GuardiansSuburbGuid, Visible) VALUES ('{FamilyGuid}', 'Lee', 'Anna', '2 High St', '{suburb}', 1)",
            $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, DOB, Gender, IndigenousStatus, Disabilities, QKFSInclude, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Mia', 'Lee', '2021-10-15', 'F', 'Not Aboriginal nor TS Islander', 'No', 1, 1)",
            $"INSERT INTO CCSEnrolments (CCSEnrolmentsGuid, childGuid, enrolmentID, arrangementType, arrangementStartDate, latestStatus, EntitlementPercentage, EntitlementMaximumHours, EntitlementWithholding, OccurrenceNumber) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '1000000001', 'CWA', '2026-01-19', 'CONFIR', 85, 100, 5, 1)",
            $"INSERT INTO QKFSPrograms (QKFSProgramsGuid, ProgramId, programHours, programOutOfPocketFee, ProgramStartTime, ProgramFinishTime) VALUES ('{ProgramGuid}', 'P001', 7.5, 80, '2026-01-01 09:00', '2026-01-01 16:00')"}
        For Each day In {#10/5/2026#, #10/6/2026#, #10/12/2026#, #10/13/2026#}
            sql.Add($"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount, SessionHours, PreSchoolHours, PreSchoolIndicator, SessionTimeIN, SessionTimeOut, SessionName, Absent, FeeGenerated) " &
                    $"VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '{If(day.Day < 10, "2640", "2641")}', '{day:yyyy-MM-dd}', 2, '{SessionGuid}', 80, 8, 7.5, 'Inhouse', '{day:yyyy-MM-dd} 09:00', '{day:yyyy-MM-dd} 17:00', 'Kindy Day', 0, 1)")
        Next
        Execute(gblConnectionString, sql.ToArray())
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        Assert.Equal(state, clsCentreDetails.State)
        Bootstrap.RegisterDependencyInjection()
        clsCentreDetails.KMLoginFirstName = "Ann"
        clsCentreDetails.KMLoginLastName = "Lee"
    End Sub

    ' The 2026 term 3 and term 4 forecasts, with P001 in term 4 only (13 weeks, every weekday),
    ' Mia enrolled in it and Tess Tan, fully qualified, teaching it.
    Private Function Term4Forecast() As String
        Dim term3 = Guid.NewGuid().ToString()
        Dim term4 = Guid.NewGuid().ToString()
        Dim sql As New List(Of String) From {
            $"INSERT INTO QKFSForecasts (QKFSForecastsGuid, SoftwareType, Period, Year, StartYearWeek, EndYearWeek, ForecastName, YourDescription, Status) VALUES ('{term3}', 'DordaNia', '3', '2026', '2627', '2639', '2026 Term 3 Forecast ', '', 'Not Submitted')",
            $"INSERT INTO QKFSForecasts (QKFSForecastsGuid, SoftwareType, Period, Year, StartYearWeek, EndYearWeek, ForecastName, YourDescription, Status) VALUES ('{term4}', 'DordaNia', '4', '2026', '2640', '2652', '2026 Term 4 Forecast ', '', 'Not Submitted')",
            $"INSERT INTO QKFSForecastPrograms (QKFSForecastProgramsGuid, QKFSForecastGuid, QKFSProgramGuid, QKFSProgramName, QKFSForecastName) VALUES ('{Guid.NewGuid()}', '{term4}', '{ProgramGuid}', 'P001', '2026 Term 4 Forecast ')",
            $"INSERT INTO QKFSProgramEnrolments (QKFSProgramEnrolmentsGuid, ChildrenGuid, QKFSProgramGuid, ChildsFullName, ChildsDOB, QKFSForecastsGuid, Year, Period, ForecastLodged, AcquittalLodged) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{ProgramGuid}', 'Lee Mia', '2021-10-15', '{term4}', '2026', '4', 0, 0)",
            $"INSERT INTO QKFSProgramTeachers (QKFSProgramTeachersGuid, QKFSProgramGuid, teacherNameFirst, teacherNameLast, teacherFullName, teacherQualificationStatus) VALUES ('{Guid.NewGuid()}', '{ProgramGuid}', 'Tess', 'Tan', 'Tess Tan', 'F')"}
        For week = 1 To 13
            sql.Add($"INSERT INTO QKFSProgramDays (QKFSProgramDaysGuid, QKFSForecastGuid, QKFSProgramGuid, PeriodNumber, Year, YearWeek, WeekNumber, Monday, Tuesday, Wednesday, Thursday, Friday) VALUES ('{Guid.NewGuid()}', '{term4}', '{ProgramGuid}', 4, '2026', '{2639 + week}', {week}, 1, 1, 1, 1, 1)")
        Next
        Execute(gblConnectionString, sql.ToArray())
        Return term4
    End Function

    ' Picks the forecast in the grid as a click does.
    Private Shared Sub SelectForecast(grid As DataGridView, forecastGuid As String)
        Dim row = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{CType(r.DataBoundItem, DataRowView)("QKFSForecastsGuid")}" = forecastGuid)
        grid.CurrentCell = row.Cells(0)
        row.Selected = True
        Application.DoEvents()
    End Sub

    ' What the QKFS stand-in was last sent to the path for this run's agreement.
    Private Function LastSent(path As String) As JObject
        Return StandInServers.Kept("qkfs:" & path).Where(Function(o) $"{o("agreementNumber")}" = Agreement).Last()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        DropCentre(Db)
    End Sub

    <Fact>
    Public Sub J36_ATermIsForecastThenAcquittedWithItsProgramChildAndTeacher()
        NewCentre("j36")
        Dim term4 = Term4Forecast()
        Execute(gblConnectionString, "UPDATE Children SET NonEnglishBackground = 'No'")

        Using modal = CloseAndKeep(), form As New frmQKFSForecast()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            Assert.Equal("P001", $"{CType(form.dgvDisplayProgramsForecast.Rows(0).DataBoundItem, DataRowView)("QKFSProgramName")}")
            form.butSendForecasts1.PerformClick()
            WaitFor(Function() form.lblReturnMessage.Text = "Validation Complete")
            Dim forecast = LastSent("/QGK4A/v2/k4a/Forecast")
            Assert.Equal({"4", "2026", "True"}, {$"{forecast("period")}", $"{forecast("year")}", $"{forecast("simulate")}"})
            Dim program = forecast("programs")(0)
            Assert.Equal("P001", $"{program("programId")}")
            Assert.Equal("Tess", $"{program("teachers")(0)("teacherNameFirst")}")
            Dim child = program("children")(0)
            Assert.Equal({"Mia", "2", "ASHGROVE", "False"}, {$"{child("childNameFirst")}", $"{child("childGender")}", $"{child("childAddresses")(0)("childAddressSuburb")}", $"{child("childNonEnglishSpeakingBackground")}"})
            ' Week 1 is 5 October: Monday and Tuesday booked, at 85% CCS and 5% withheld.
            Assert.Equal(85D, CDec(child("cgsd")("childCcsPercentWeek1Mon")))
            Assert.Equal(5D, CDec(child("cgsd")("childWithholdingPercentWeek1Tue")))
            Assert.Equal(0D, CDec(child("cgsd")("childCcsPercentWeek1Wed")))

            form.butSendForecasts2.PerformClick()
            WaitFor(Function() form.lblUploadComplete.Visible)
            Assert.Equal("False", $"{LastSent("/QGK4A/v2/k4a/Forecast")("simulate")}")

            ' The Forecast Query tab: the lodged forecast double-clicked lists P001 with the id QKFS gave it,
            form.QKFSSetup.SelectedTab = form.tpForecastQuery
            form.btnQueryForecast.PerformClick()
            WaitFor(Function() form.DgvForecastResult.DataSource IsNot Nothing)
            Dim lodged = form.DgvForecastResult.Rows.Cast(Of DataGridViewRow)().Last(Function(r) $"{r.Cells("Agreement").Value}" = Agreement).Index
            Dim doubleClick = Sub(grid As DataGridView, row As Integer) GetType(DataGridView).GetMethod("OnCellMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellMouseEventArgs(0, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))})
            doubleClick(form.DgvForecastResult, lodged)
            Assert.Equal(CStr(LastSent("/QGK4A/v2/k4a/Forecast")("programs")(0)("id")), $"{form.DgvPrograms.Rows(0).Cells("ProgramGuid").Value}")
            doubleClick(form.DgvPrograms, 0)   ' and P001 double-clicked lists its child
            Assert.Equal("Lee Mia", $"{form.DgvChildSummaries.Rows(0).Cells("Child").Value}")
        End Using
        Assert.Equal("Forecast Submitted", Value($"SELECT Status FROM QKFSForecasts WHERE QKFSForecastsGuid = '{term4}'"))
        Assert.True(CBool(Value("SELECT ForecastLodged FROM QKFSProgramEnrolments")))

        Using modal = CloseAndKeep(), form As New frmQKFSAcquittal2024()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            form.butSendAcquittal1.PerformClick()
            WaitFor(Function() form.lblReturnMessage.Text = "Validation Complete")
            Dim acquittal = LastSent("/QGK4A/v2/k4a/Acquittal")
            Assert.Equal({"P001", "Mia", "True", "False"}, {$"{acquittal("programs")(0)("programId")}", $"{acquittal("programs")(0)("children")(0)("childNameFirst")}", $"{acquittal("simulate")}", $"{acquittal("programs")(0)("children")(0)("childNonEnglishSpeakingBackground")}"})
            Assert.Equal(85D, CDec(acquittal("programs")(0)("children")(0)("cgsd")("childCcsPercentWeek2Tue")))
            form.butSendAcquittal2.PerformClick()
            WaitFor(Function() form.lblUploadComplete.Visible)
        End Using
        Assert.Equal("Acquittal Submitted", Value($"SELECT Status FROM QKFSForecasts WHERE QKFSForecastsGuid = '{term4}'"))
        Assert.True(CBool(Value("SELECT AcquittalLodged FROM QKFSProgramEnrolments")))
        Assert.Empty(Messages)
    End Sub

    ' Term 4 reached in the forecasts list by the keyboard (no click), so the Enrolments tab's list
    ' still shows another term when P001 is clicked there; term 4 then picked in the Terms tab's
    ' list shows P001's 13 weeks and Mia, enrolled in it for term 4.
    <Fact>
    Public Sub J36_TheTermPickedOnTheTermsTabShowsItsProgramDaysAndChildren()
        NewCentre("pickterm")
        Dim term4 = Term4Forecast()
        Using modal = CloseAndKeep(), form As New frmQKFSForecast()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            form.QKFSSetup.SelectedTab = form.tpProgramEnrolments
            Assert.NotEqual(term4, form.cboForecastsEnrolments.SelectedValue)
            form.dgvDisplayProgramsEnrolments.CurrentCell = form.dgvDisplayProgramsEnrolments.Rows(0).Cells(0)
            GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.dgvDisplayProgramsEnrolments, {New DataGridViewCellEventArgs(0, 0)})
            form.QKFSSetup.SelectedTab = form.tpTerms
            form.cboForecastsTerms.SelectedValue = term4
            Assert.Equal(13, form.gridexQKFSProgramDays.RowCount)
            Assert.Equal("Lee Mia", $"{CType(form.dgvQKFSEnrolmentsAllocation.Rows(0).DataBoundItem, DataRowView)("ChildsFullName")}")
        End Using
        Assert.Empty(Messages)
    End Sub

    ' The 2023 QKFS screen opened the first time makes the 2023 terms; P001 picked and saved again
    ' keeps its cost, and the P002 program saved there is added to term 2, the second forecast.
    <Fact>
    Public Sub J36_TheQkfsSetupMakesThe2023TermsAndAddsAProgramToTheTermPicked()
        NewCentre("setup")
        Dim term2 As String
        Using modal = CloseAndKeep(), form As New frmQKFSSetup()
            form.Show()
            Assert.Equal(4, CInt(Value("SELECT Count(*) FROM QKFSForecasts WHERE Year = '2023'")))
            term2 = $"{Value("SELECT QKFSForecastsGuid FROM QKFSForecasts WHERE Year = '2023' AND Period = '2'")}"
            form.QKFSSetup.SelectedTab = form.tpPrograms
            form.dgvQKFSPrograms.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{CType(r.DataBoundItem, DataRowView)("ProgramID")}" = "P001").Selected = True
            form.butSaveProgram.PerformClick()
            Assert.Equal(80D, CDec(Value("SELECT programOutOfPocketFee FROM QKFSPrograms WHERE ProgramID = 'P001'")))
            form.butNewProgram.PerformClick()
            form.txtProgramID.Text = "P002"
            form.butSaveProgram.PerformClick()
            form.QKFSSetup.SelectedTab = form.tpForescasts
            SelectForecast(form.dgvForecasts, term2)
            form.cboAddProgram.SelectedIndex = form.cboAddProgram.FindStringExact("P002")
            form.butAddProgramToForecast.PerformClick()
            Assert.Equal("P002", $"{CType(form.dgvDisplayProgramsForecast.Rows(0).DataBoundItem, DataRowView)("QKFSProgramName")}")
        End Using
        Assert.Equal(13, CInt(Value($"SELECT Count(*) FROM QKFSProgramDays WHERE QKFSForecastGuid = '{term2}' AND QKFSProgramGuid = (SELECT QKFSProgramsGuid FROM QKFSPrograms WHERE ProgramID = 'P002')")))
        Assert.Equal(1, CInt(Value("SELECT Count(*) FROM QKFSForecastPrograms")))   ' the program's link alone, no empty row
        Assert.Equal("2314", $"{Value($"SELECT Min(YearWeek) FROM QKFSProgramDays WHERE QKFSForecastGuid = '{term2}'")}")
        Assert.Empty(Messages)
    End Sub

    ' Free kindy for week 2641 on the list of QLD Free Kindy children: Mia (15 hours booked) is
    ' given the weekly $100, within the $160 due.
    <Fact>
    Public Sub J37_StateFundingIsAllocatedWeeklyToTheChildrenOnTheList()
        NewCentre("funding")
        ' The state's funding types, as Ctrl+S on the State Funding codes makes them.
        CheckClassificationDefaults(TypeOfClassification.StateFunding)
        Dim freeKindy = $"{Value("SELECT ClassificationsGuid FROM Classifications WHERE Code = 'QKFS-Free'")}"
        Execute(gblConnectionString,
                $"INSERT INTO StateFundingLists (StateFundingListsGuid, FundingTypeGuid, ChildGuid) VALUES ('{Guid.NewGuid()}', '{freeKindy}', '{ChildGuid}')",
                $"INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, WeeklyFee, AmountDue, StateFundingAmount) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2641', 160, 160, 0)")
        Using modal = CloseAndKeep(), form As New frmQKSFAllocation()
            form.Show()
            form.txtWeekNo.Text = "2641"
            form.cboFundingType.SelectedValue = freeKindy
            form.txtFundingAmount.Text = "100"
            form.butRefreshWeekly.PerformClick()
            form.cboAllocateMethod.SelectedIndex = 2
            form.butProcess.PerformClick()
            Assert.True(form.lblUpdateComplete.Visible)
        End Using
        Assert.Equal(100D, CDec(Value($"SELECT Amount FROM AccountTransactions WHERE EntryType = 17 AND YearWeek = '2641' AND ChildGuid = '{ChildGuid}' AND EntryGuid = '{freeKindy}'")))
        Assert.Empty(Messages)
    End Sub

    ' Mia already has $40 of each of two other funding types in week 2641, so free kindy gives her
    ' only the $80 left of the $160 due, not the weekly $100.
    <Fact>
    Public Sub J37_StateFundingLeavesRoomForEveryOtherFundingTypeOfTheWeek()
        NewCentre("fundingcap")
        CheckClassificationDefaults(TypeOfClassification.StateFunding)
        Dim freeKindy = $"{Value("SELECT ClassificationsGuid FROM Classifications WHERE Code = 'QKFS-Free'")}"
        Execute(gblConnectionString,
                $"INSERT INTO StateFundingLists (StateFundingListsGuid, FundingTypeGuid, ChildGuid) VALUES ('{Guid.NewGuid()}', '{freeKindy}', '{ChildGuid}')",
                $"INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, WeeklyFee, AmountDue, StateFundingAmount) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2641', 160, 160, 80)",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, Amount) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2641', '2026-10-18', 17, '{Guid.NewGuid()}', 40), ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2641', '2026-10-18', 17, '{Guid.NewGuid()}', 40)")
        Using modal = CloseAndKeep(), form As New frmQKSFAllocation()
            form.Show()
            form.txtWeekNo.Text = "2641"
            form.cboFundingType.SelectedValue = freeKindy
            form.txtFundingAmount.Text = "100"
            form.butRefreshWeekly.PerformClick()
            form.cboAllocateMethod.SelectedIndex = 2
            form.butProcess.PerformClick()
        End Using
        Assert.Equal(80D, CDec(Value($"SELECT Amount FROM AccountTransactions WHERE EntryType = 17 AND ChildGuid = '{ChildGuid}' AND EntryGuid = '{freeKindy}'")))
        Assert.Empty(Messages)
    End Sub

    ' A voucher added for Mia in the NSW vouchers grid (its child column picked, the rest left as
    ' the new row has them) is saved with the $500 a voucher is worth. The transactions of all
    ' children in week 2640 then offer the centre's excursion in their excursion list.
    <Fact>
    Public Sub J37_AVoucherAddedForAChildIsSaved()
        NewCentre("vouchers")
        Execute(gblConnectionString, "INSERT INTO Classifications (ClassificationsGuid, TypeID, Name, Visible) VALUES (uuid(), 11, 'Zoo Visit', 1)")
        Using modal = CloseAndKeep(), form As New frmNSWVouchers()
            form.Show()
            form.btnInsert.PerformClick()
            form.btnSave.PerformClick()
            Assert.Equal({"No New Entrys", "0"}, {Messages.Single().Split({": "}, StringSplitOptions.None).Last(), $"{Value("SELECT count(*) FROM StateVouchers")}"})
            Messages.Clear()
            Dim view = form.grdVouchers.Controls.OfType(Of DataGridView)().Single()
            view.CurrentCell = view(view.Columns("ChildrenGuid").Index, view.RowCount - 1)
            view.CurrentCell.Value = ChildGuid
            Assert.Equal("Lee Mia", form.grdVouchers.GetRow(view.RowCount - 1).Cells("ChildrenGuid").Text)
            form.btnSave.PerformClick()
            form.cmbChildren.SelectedIndex = 1
            form.txtYearWeek.Text = "2640"
            Assert.Equal({"Zoo Visit"}, form.grdTransactions.DropDowns("DropDownExcursion").GetRows().Select(Function(r) $"{r.Cells("ExcursionName").Value}"))
        End Using
        Assert.Empty(Messages)
        Assert.Equal(500D, CDec(Value($"SELECT VoucherValue FROM StateVouchers WHERE ChildrenGuid = '{ChildGuid}'")))
    End Sub

    ' The QLD census of week 2640: Mia, four at the census date, counted enrolled and attending,
    ' and her 15 pre-school hours written to the upload file, not repeating (2). With pre-school
    ' hours of March 2025 as well, she repeats the program.
    <Fact>
    Public Sub J36_TheQldCensusCountsTheChildrenAndWritesTheirUploadFile()
        NewCentre("census")
        Dim upload, repeats As String
        Using modal = CloseAndKeep(), form As New frmQLDCensus()
            form.Show()
            form.txtYearWeek.Text = "2640"
            form.butCalculate.PerformClick()
            Assert.Equal({"1", "1"}, {$"{CType(form.gdxEnrolled.DataSource, DataTable).Rows(0)("Age5")}", $"{CType(form.gdxAttendance.DataSource, DataTable).Rows(0)("Age5")}"})
            CType(form.Section4.Parent, TabControl).SelectedTab = form.Section4
            form.butDisplayChildrenDetails.PerformClick()
            form.butCreateCSVFile.PerformClick()
            upload = form.lblAttachMessage2.Text.Replace("Name of file is ", "")
            Execute(gblConnectionString, $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid, PreSchoolHours, FeeGenerated) VALUES (uuid(), '{ChildGuid}', '{FamilyGuid}', '2510', '2025-03-03', 2, '{SessionGuid}', 7.5, 1)")
            form.butDisplayChildrenDetails.PerformClick()
            repeats = $"{CType(form.gdxChildrensDetails.DataSource, DataTable).Rows(0)("PreschoolProgramRepeatIndicator")}"
        End Using
        Assert.Equal({"Process Complete: File Created Successfully"}, Messages)
        Assert.Equal("Mia,Lee,15/10/2021,2,4,2,2,2 High St,ASHGROVE,4060,QLD,15,15,0,2,2", File.ReadAllLines(upload)(1))
        Assert.Equal("Yes", repeats)
    End Sub

    ' Mia's visa picked in the global QKFS options grid is saved to her record.
    <Fact>
    Public Sub J36_AVisaPickedInTheGlobalQkfsOptionsIsSaved()
        NewCentre("options")
        Term4Forecast()
        Using modal = CloseAndKeep(), form As New frmGlobalQKFSOptions()
            form.Show()
            Dim view = form.GridEXQKSFOptions.Controls.OfType(Of DataGridView)().Single()
            Assert.False(view.Columns("QKFSVisaTypeCode1").Visible)
            view.CurrentCell = view(view.Columns("QKFSVisaTypeCode").Index, 0)
            view.CurrentCell.Value = "8"
            Assert.Equal("CLASS_866 Protection Visa (subclass 866)", form.GridEXQKSFOptions.GetRow(0).Cells("QKFSVisaTypeCode").Text)
            form.btnSave.PerformClick()
        End Using
        Assert.Empty(Messages)
        Assert.Equal("8", $"{Value($"SELECT QKFSVisaTypeCode FROM Children WHERE ChildrenGuid = '{ChildGuid}'")}")
    End Sub

    ' NSW Start Strong for week 2641: $4340 a year over 40 weeks gives Mia, ticked on the
    ' children tab, $108.50 of the $160 due.
    <Fact>
    Public Sub J37_StartStrongPaysTheWeeklyShareOfTheYearsAmount()
        NewCentre("startstrong", "NSW")
        Execute(gblConnectionString, $"INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, WeeklyFee, AmountDue, StateFundingAmount) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{FamilyGuid}', '2641', 160, 160, 0)")
        Using modal = CloseAndKeep(), form As New frmNSWStartStrong()
            form.Show()
            form.TabNSWStartStrong.SelectedTab = form.TabChildren
            form.dgvChildren4YearOlds.CurrentCell = form.dgvChildren4YearOlds.Rows(0).Cells("StartStrong")
            form.dgvChildren4YearOlds.CurrentCell.Value = True
            form.BindingSourceChildren.EndEdit()
            form.btnSave.PerformClick()
            form.TabNSWStartStrong.SelectedTab = form.TabSettings
            Dim year = form.dgvSettings.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{r.Cells("Year").Value}" = "2026")
            year.Cells("AnnualAmountPerChild").Value = 4340
            year.Cells("NumberOfWeeks").Value = 40
            form.butSaveSettings.PerformClick()
            form.TabNSWStartStrong.SelectedTab = form.TabWeeklyProcess
            form.txtWeekNo.Text = "2641"
            form.butRefresh.PerformClick()
            form.butProcess.PerformClick()
            Assert.True(form.lblUpdateComplete.Visible)
        End Using
        Assert.Empty(Messages)
        Assert.Equal(108.5D, CDec(Value($"SELECT Amount FROM AccountTransactions WHERE EntryType = 17 AND YearWeek = '2641' AND ChildGuid = '{ChildGuid}'")))
    End Sub

    ' EzyPay's reports of the last month, each saved where the user picks: the Lees' $100
    ' invoice, not yet collected, in the outstanding collections; and the file of the settlement
    ' EzyPay made of it.
    <Fact>
    Public Sub J35_EzyPaysOutstandingAndSettlementReportsAreSaved()
        NewCentre("ezypay")
        Execute(gblConnectionString, "UPDATE CentreDetails SET PaymentGatewayType = 'ezypay'",
                "INSERT INTO PaymentGatewaySettings (GatewayType, SettingKey, SettingValue) VALUES ('ezypay', 'client-id', 'wattle'), ('ezypay', 'client-secret', 's3cret'), ('ezypay', 'username', 'ann'), ('ezypay', 'password', 'wattle1'), ('ezypay', 'merchant-id', 'm-1')")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        RegisterGateways()
        Dim gateway = Bootstrap.GetCurrentPaymentGateway()
        Dim request As New DordaNia.Services.PaymentGateways.Primitives.PaymentRequest With {.CustomerId = FamilyGuid, .GatewayCustomerId = "lee-" & Agreement}
        request.AddItem(New DordaNia.Services.PaymentGateways.Primitives.PaymentRequestItem With {.Amount = 100, .ReferenceCode = ChildGuid})
        request.ReferenceCode = request.GenerateReferenceCode(gateway.ReferenceCodeMaxLength)
        Dim invoice = Task.Run(Function() gateway.RequestPaymentAsync(request)).Result
        Assert.True(invoice.WasSuccessful, invoice.ErrorReason)
        Using client As New Net.Http.HttpClient()
            client.DefaultRequestHeaders.Add("merchant", "m-1")
            Dim settled = New JObject From {{"status", "settled"}, {"transactions", New JArray(New JObject From {{"invoice", invoice.Result.Id}, {"customer", "lee-" & Agreement}, {"amount", 100}})}}
            Assert.True(client.PostAsync("http://127.0.0.1:8790/v2/billing/settlements", New Net.Http.StringContent(settled.ToString(), Text.Encoding.UTF8, "application/json")).Result.IsSuccessStatusCode)
        End Using

        Dim folder = Path.Combine(Path.GetTempPath(), Db)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        Dim saved As New List(Of String)
        Dim seen As New HashSet(Of Form)
        ' Each file dialog takes a path of this test's own and saves.
        Using modal As New ModalHandler(Sub(f)
                                            If Not seen.Add(f) Then Return
                                            Dim named = Descendants(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                                            Dim save = Descendants(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
                                            If named IsNot Nothing AndAlso save IsNot Nothing Then
                                                named.Text = Path.Combine(folder, $"report{saved.Count}.csv")
                                                saved.Add(named.Text)
                                                f.BeginInvoke(New MethodInvoker(AddressOf save.PerformClick))
                                            Else
                                                Messages.Add(f.Text & ": " & MessageText(f))
                                                f.Close()
                                            End If
                                        End Sub)
            Using form As New frmEzyPayOutstandingReport()
                form.Show()
                form.btnGenerate.PerformClick()
                WaitFor(Function() form.btnGenerate.Enabled)
            End Using
            Using form As New frmEzyPaySettlementReport()
                form.Show()
                form.btnList.PerformClick()
                WaitFor(Function() form.grdSettlements.RowCount > 0 OrElse Messages.Any())
                form.grdSettlements.MoveToRowIndex(form.grdSettlements.RowCount - 1)
                form.btnDownload.PerformClick()
                WaitFor(Function() form.lblStatus.Text.StartsWith("Settlement saved") OrElse Messages.Any())
            End Using
        End Using
        Assert.Empty(Messages)
        Dim outstanding = File.ReadAllLines(saved(0)).Single(Function(l) l.Contains(request.ReferenceCode)).Split(","c)
        Assert.Equal({invoice.Result.Id, "lee-" & Agreement, "100"}, {outstanding(0), outstanding(1), CDec(outstanding(3)).ToString("0")})
        Assert.Equal({"invoice,customer,amount", $"{invoice.Result.Id},lee-{Agreement},100"}, File.ReadAllLines(saved(1)))
    End Sub

    ' The 2023 setup and acquittal screens: term 4 with P001, Mia (of English-speaking background)
    ' and Tess validated as a forecast, then as an acquittal, then submitted.
    <Fact>
    Public Sub J36_TheAcquittalScreenValidatesThenSubmitsATerm()
        NewCentre("acquittal")
        Dim term4 = Term4Forecast()
        Execute(gblConnectionString, "UPDATE Children SET NonEnglishBackground = 'No'", $"UPDATE QKFSForecasts SET Year = '2023' WHERE QKFSForecastsGuid = '{term4}'")
        Using modal = CloseAndKeep(), form As New frmQKFSSetup()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            form.butSendForecasts1.PerformClick()
            WaitFor(Function() form.lblReturnMessage.Text = "Validation Complete" OrElse Messages.Any())
            Assert.Equal("False", $"{LastSent("/QGK4A/kindy4-all/Forecast")("programs")(0)("children")(0)("childNonEnglishSpeakingBackground")}")
        End Using
        Execute(gblConnectionString, $"UPDATE QKFSForecasts SET Year = '2026' WHERE QKFSForecastsGuid = '{term4}'")
        Using modal = CloseAndKeep(), form As New frmQKSFAcquittal()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            form.butSendForecasts1.PerformClick()
            WaitFor(Function() form.lblReturnMessage.Text = "Validation Complete" OrElse Messages.Any())
            Assert.Empty(Messages)
            Dim acquittal = LastSent("/QGK4A/kindy4-all/Acquittal")
            Assert.Equal({"P001", "Mia", "True", "False"}, {$"{acquittal("programs")(0)("programId")}", $"{acquittal("programs")(0)("children")(0)("childNameFirst")}", $"{acquittal("simulate")}", $"{acquittal("programs")(0)("children")(0)("childNonEnglishSpeakingBackground")}"})
            form.butSendForecasts2.PerformClick()
            WaitFor(Function() form.lblUploadComplete.Visible OrElse Messages.Any())
            ' Remove Program takes P001 off the term, also once it is added there again.
            For Each add In {False, True}
                If add Then form.butAddProgramToForecast.PerformClick()
                form.dgvDisplayProgramsForecast.Rows(0).Selected = True
                form.butRemoveProgramToForecast.PerformClick()
            Next
        End Using
        Assert.Empty(Messages)
        Assert.Equal("Acquittal Submitted", Value($"SELECT Status FROM QKFSForecasts WHERE QKFSForecastsGuid = '{term4}'"))
        Assert.Equal(0, CInt(Value("SELECT Count(*) FROM QKFSForecastPrograms")))   ' and no empty row
    End Sub

    ' The NSW vouchers screen brings the children's CCS entitlements and session subsidies of the
    ' last weeks down with the centre's PRODA device, telling each step as it goes.
    <Fact>
    Public Sub J37_TheVouchersScreenSynchronisesSessionsFromCcs()
        NewCentre("vouchersync", "NSW")
        CcsDevice("190-60000006", "190-60000016")
        Using modal = CloseAndKeep(), form As New frmNSWVouchers()
            form.Show()
            form.TabNSWVouchers.SelectedTab = form.tabOutput
            form.btnSync.PerformClick()
            Dim until = Date.Now.AddSeconds(60)
            While form.lblProgress.Text <> "Sync Completed" AndAlso Not Messages.Any() AndAlso Date.Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
            Assert.Empty(Messages)
            Assert.Equal("Sync Completed", form.lblProgress.Text)
        End Using
    End Sub

    ' The QKFS forecast screen opened the first time makes the terms from 2024, and P001 added
    ' to 2026 term 4 there gets its 13 weeks and no empty link. The Enrolments tab's term is
    ' picked once; P001 is taken off the term and added again; Tess (FQ) is added to P001, removed
    ' and added again; P001 is clicked as the mouse does; Mia is added and removed, and Leo is then
    ' added with no new pick. Each removal reaches the database in the same opening and leaves the
    ' term picked.
    <Fact>
    Public Sub J36_AProgramIsAddedToATermTheForecastScreenHasJustMade()
        NewCentre("forecastterms")
        Dim tess = Guid.NewGuid().ToString(), leo = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{leo}', '{FamilyGuid}', 'Leo', 'Lee', 1)")
        Execute(gblConnectionString, $"INSERT INTO CentreEmployees (CentreEmployeesGuid, Firstname, Surname, QualificationStatus, Visible, KindergartenTeacher) VALUES ('{tess}', 'Tess', 'Tan', 'FQ', 1, 1)")
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Using modal = CloseAndKeep(), form As New frmQKFSForecast()
            form.Show()
            Dim term4 = $"{Value("SELECT QKFSForecastsGuid FROM QKFSForecasts WHERE Year = '2026' AND Period = '4'")}"
            SelectForecast(form.dgvForecasts, term4)
            GetType(Control).GetMethod("OnClick", flags).Invoke(form.dgvForecasts, {EventArgs.Empty})
            form.cboAddProgram.SelectedValue = ProgramGuid
            form.butAddProgramToForecast.PerformClick()
            Assert.Equal(13, CInt(Value($"SELECT Count(*) FROM QKFSProgramDays WHERE QKFSForecastGuid = '{term4}' AND QKFSProgramGuid = '{ProgramGuid}'")))
            Assert.Equal(1, CInt(Value("SELECT Count(*) FROM QKFSForecastPrograms")))

            ' P001 also has a week in 2025 term 4, which its removal from 2026 term 4 keeps.
            Dim term4of2025 = $"{Value("SELECT QKFSForecastsGuid FROM QKFSForecasts WHERE Year = '2025' AND Period = '4'")}"
            Execute(gblConnectionString, $"INSERT INTO QKFSProgramDays (QKFSProgramDaysGuid, QKFSForecastGuid, QKFSProgramGuid, PeriodNumber, Year, YearWeek, WeekNumber) VALUES (UUID(), '{term4of2025}', '{ProgramGuid}', 4, '2025', '2540', 1)")

            form.QKFSSetup.SelectedTab = form.tpProgramEnrolments
            form.cboForecastsEnrolments.SelectedValue = term4
            form.QKFSSetup.SelectedTab = form.tpForescasts
            form.dgvDisplayProgramsForecast.Rows(0).Selected = True
            form.butRemoveProgramToForecast.PerformClick()
            Assert.Equal(0, CInt(Value("SELECT Count(*) FROM QKFSForecastPrograms")))
            Assert.Equal(1, CInt(Value($"SELECT Count(*) FROM QKFSProgramDays WHERE QKFSForecastGuid = '{term4of2025}'")))
            form.butAddProgramToForecast.PerformClick()
            Assert.Equal(1, CInt(Value("SELECT Count(*) FROM QKFSForecastPrograms")))
            form.QKFSSetup.SelectedTab = form.tpProgramTeachers
            form.cboTeachers.SelectedValue = tess
            form.butAddTeacher.PerformClick()
            Assert.Equal("FQ", Value("SELECT teacherQualificationStatus FROM QKFSProgramTeachers"))
            form.dgvQKFSTeachersAllocated.Rows(0).Selected = True
            form.butRemoveTeacher.PerformClick()
            Assert.Equal(0, CInt(Value("SELECT Count(*) FROM QKFSProgramTeachers")))
            form.butAddTeacher.PerformClick()   ' she can be added again
            Assert.Equal(1, CInt(Value("SELECT Count(*) FROM QKFSProgramTeachers")))

            form.QKFSSetup.SelectedTab = form.tpProgramEnrolments
            Assert.Equal(term4, form.cboForecastsEnrolments.SelectedValue)
            Dim p001 = form.dgvDisplayProgramsEnrolments.GetCellDisplayRectangle(0, 0, False)
            GetType(DataGridView).GetMethod("OnMouseDown", flags, Nothing, {GetType(MouseEventArgs)}, Nothing).Invoke(form.dgvDisplayProgramsEnrolments, {New MouseEventArgs(MouseButtons.Left, 1, p001.X + 5, p001.Y + 5, 0)})
            form.cboChildren.SelectedValue = ChildGuid
            form.butAddChild.PerformClick()
            Assert.Equal(term4, Value($"SELECT QKFSForecastsGuid FROM QKFSProgramEnrolments WHERE ChildrenGuid = '{ChildGuid}'"))
            form.dgvQKFSEnrolmentsAllocation.Rows(0).Selected = True
            form.butRemoveChildFromProgram.PerformClick()
            Assert.Equal(0, CInt(Value("SELECT Count(*) FROM QKFSProgramEnrolments")))
            form.cboChildren.SelectedValue = leo
            form.butAddChild.PerformClick()
            Assert.Equal(term4, Value($"SELECT QKFSForecastsGuid FROM QKFSProgramEnrolments WHERE ChildrenGuid = '{leo}'"))

            ' A program of no term, WTK-C Kindy, is saved and deleted on the Programs tab.
            form.QKFSSetup.SelectedTab = form.tpPrograms
            form.butNewProgram.PerformClick()
            form.txtProgramID.Text = "WTK-C Kindy"
            form.dtpStartTime.Value = #1/1/2026 9:00#
            form.dtpEndTime.Value = #1/1/2026 15:00#
            form.butSaveProgram.PerformClick()
            form.dgvQKFSPrograms.Rows.Cast(Of DataGridViewRow)().Single(Function(r) $"{CType(r.DataBoundItem, DataRowView)("ProgramID")}" = "WTK-C Kindy").Selected = True
            form.butDeleteProgram.PerformClick()
            Assert.Equal(0, CInt(Value("SELECT Count(*) FROM QKFSPrograms WHERE ProgramID = 'WTK-C Kindy'")))
        End Using
        Assert.Empty(Messages)
    End Sub

    ' A new program saved on the forecast screen's Programs tab with 3 unknown Kindy Plus children
    ' keeps them.
    <Fact>
    Public Sub J36_ANewProgramKeepsItsUnknownKindyPlusChildren()
        NewCentre("kindyplus")
        Using modal = CloseAndKeep(), form As New frmQKFSForecast()
            form.Show()
            form.QKFSSetup.SelectedTab = form.tpPrograms
            form.butNewProgram.PerformClick()
            form.txtProgramID.Text = "P002"
            form.dtpStartTime.Value = #1/1/2026 9:00#
            form.dtpEndTime.Value = #1/1/2026 15:00#
            form.txtprogramUnknownKFSPlus.Text = "3"
            form.butSaveProgram.PerformClick()
        End Using
        Assert.Equal("3", $"{Value("SELECT programUnknownKindyPlus FROM QKFSPrograms WHERE ProgramID = 'P002'")}")
        Assert.Empty(Messages)
    End Sub

    ' Term 4 reached in the 2023 setup's forecasts list by the keyboard (no click), so the
    ' Enrolments tab's list still shows another term: Leo, added there to the program current, is
    ' enrolled in the term that list shows, with its year and period.
    <Fact>
    Public Sub J36_AChildAddedInTheQkfsSetupIsEnrolledInTheTermItsListShows()
        NewCentre("setupenrol")
        Dim term4 = Term4Forecast()
        Dim leo = Guid.NewGuid().ToString()
        Execute(gblConnectionString, "UPDATE QKFSForecasts SET Year = '2023'", $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, DOB, Visible) VALUES ('{leo}', '{FamilyGuid}', 'Leo', 'Lee', '2021-11-01', 1)")
        Dim shown As String
        Using modal = CloseAndKeep(), form As New frmQKFSSetup()
            form.Show()
            SelectForecast(form.dgvForecasts, term4)
            form.QKFSSetup.SelectedTab = form.tpProgramEnrolments
            shown = $"{form.cboForecastsEnrolments.SelectedValue}"
            Assert.NotEqual(term4, shown)
            form.dgvDisplayProgramsEnrolments.CurrentCell = form.dgvDisplayProgramsEnrolments.Rows(0).Cells(0)
            form.cboChildren.SelectedValue = leo
            form.butAddChild.PerformClick()
        End Using
        Assert.Equal(1, CInt(Value($"SELECT Count(*) FROM QKFSProgramEnrolments e JOIN QKFSForecasts f ON f.QKFSForecastsGuid = e.QKFSForecastsGuid AND f.Year = e.Year AND f.Period = e.Period WHERE e.ChildrenGuid = '{leo}' AND e.QKFSForecastsGuid = '{shown}'")))
        Assert.Empty(Messages)
    End Sub

    ' Mia's sessions of week 2640 on the vouchers screen: her Wednesday, a day with no booking and
    ' so no receipt, double-clicked deletes nothing and asks nothing.
    <Fact>
    Public Sub J37_ADayWithNoReceiptDoubleClickedOnTheVouchersScreenDoesNothing()
        NewCentre("voucherday")
        Execute(gblConnectionString, $"INSERT INTO StateVouchers (StateVouchersGuid, ChildrenGuid, VoucherValue, VoucherActive, VoucherDate) VALUES (uuid(), '{ChildGuid}', 500, 1, '2026-01-05')")
        Using modal = CloseAndKeep(), form As New frmNSWVouchers()
            form.Show()
            form.cmbChildren.SelectedIndex = 1
            form.txtYearWeek.Text = "2640"
            Dim view = form.grdTransactions.Controls.OfType(Of DataGridView)().Single()
            Dim wednesday = form.grdTransactions.GetRows().Select(Function(r, i) New With {r, i}).Single(Function(x) CDate(x.r.Cells("TransDate").Value) = #10/7/2026#).i
            view.CurrentCell = view(view.Columns.Cast(Of DataGridViewColumn)().First(Function(c) c.Visible).Index, wednesday)
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(view, {EventArgs.Empty})
        End Using
        Assert.Empty(Messages)
    End Sub

    ' The weekly roll of week 2640 for the Kindy class: the viewer lists Mia, in on Monday and
    ' Tuesday.
    <Fact>
    Public Sub J38_TheWeeklyRollShowsTheChildrenBookedEachDay()
        NewCentre("roll")
        Dim mia As String() = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then
                                                Application.DoEvents()
                                                Dim row = CType(f, frmReportsViewer).CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().
                                                    Single(Function(r) $"{r.Cells("ChildsFullName").Value}".Contains("Mia"))
                                                mia = {"AttendedMon", "AttendedTue", "AttendedWed"}.Select(Function(c) $"{row.Cells(c).Value}").ToArray()
                                            End If
                                            Messages.Add(f.Text)
                                            f.Close()
                                        End Sub),
              form As New frmRollReportSelection(False, "", "")
            form.Show()
            form.lbClassificationType.SelectedItem = "Roll - Weekly"
            Dim selection = form.Panel1.Controls.OfType(Of CtrlWeeklyRollByGroupSelection)().Single()
            selection.lbClasses.SetSelected(0, True)
            selection.txtWeekNo.Text = "2640"
            form.btnPrint.PerformClick()
        End Using
        Assert.Equal({"Weekly Roll"}, Messages)
        Assert.Equal({"True", "True", "False"}, mia)
    End Sub

    ' The same roll gives Mia's age at the week's Monday in completed months: born 15 October 2021,
    ' she is 4 years and 11 months on Monday 5 October 2026.
    <Fact>
    Public Sub J38_TheWeeklyRollGivesEachChildsAgeInCompletedMonths()
        NewCentre("rollage")
        Dim age As String = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then
                                                Application.DoEvents()
                                                Dim row = CType(f, frmReportsViewer).CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().
                                                    Single(Function(r) $"{r.Cells("ChildsFullName").Value}".Contains("Mia"))
                                                age = $"{row.Cells("ChildAge").Value}"
                                            End If
                                            f.Close()
                                        End Sub),
              form As New frmRollReportSelection(False, "", "")
            form.Show()
            form.lbClassificationType.SelectedItem = "Roll - Weekly"
            Dim selection = form.Panel1.Controls.OfType(Of CtrlWeeklyRollByGroupSelection)().Single()
            selection.lbClasses.SetSelected(0, True)
            selection.txtWeekNo.Text = "2640"
            form.btnPrint.PerformClick()
        End Using
        Assert.Equal("4Y 11M", age)
    End Sub

    ' Mia away on Tuesday 13 October: the absence register of the year shows that day.
    <Fact>
    Public Sub J41_TheAbsenceRegisterListsTheDaysAChildWasAway()
        NewCentre("absences")
        Execute(gblConnectionString, "UPDATE AccountTransactions SET Absent = 1, Description = 'Kindy Day' WHERE TransDate = '2026-10-13'")
        Using modal = CloseAndKeep(), form As New frmAbsencesReport()
            form.Show()
            form.dtpStart.Value = #7/2/2026#
            form.dtpEnd.Value = #6/30/2027#
            form.butSelectAll.PerformClick()
            form.butPrintRegister.PerformClick()
            Dim viewer = Application.OpenForms.OfType(Of frmReportsViewer)().Single()
            Application.DoEvents()
            Dim grid = viewer.CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single()
            Dim away = grid.Rows.Cast(Of DataGridViewRow)().Single()
            Assert.Equal({"Mia", "2026-10-13"}, {$"{away.Cells("FirstName").Value}", CDate(away.Cells("TransDate").Value).ToString("yyyy-MM-dd")})
            viewer.Close()
        End Using
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub J41_TheAbsenceRegisterWithNoChildPickedPrintsNoDays()
        NewCentre("noabsences")
        Execute(gblConnectionString, "UPDATE AccountTransactions SET Absent = 1, Description = 'Kindy Day' WHERE TransDate = '2026-10-13'")
        Using modal = CloseAndKeep(), form As New frmAbsencesReport()
            form.Show()
            form.dtpStart.Value = #7/2/2026#
            form.dtpEnd.Value = #6/30/2027#
            form.dgvChildGuardian.ClearSelection()
            form.butPrintRegister.PerformClick()
            Dim viewer = Application.OpenForms.OfType(Of frmReportsViewer)().Single()
            Application.DoEvents()
            Dim grid = viewer.CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single()
            Assert.Empty(grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow))
            viewer.Close()
        End Using
        Assert.Empty(Messages)
    End Sub
End Class
