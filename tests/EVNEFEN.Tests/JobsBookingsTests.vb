Imports System.Reflection
Imports System.Threading.Tasks
Imports EVNEFEN

' The bookings and attendance jobs (J15 to J20), each on a centre of its own: the database, its
' tables and the first centre made by the program's setup, then a class, a session, a family and
' a child. They work on the program's globals, so they run one at a time with the other
' database tests.
<Collection("Program database")>
Public Class JobsBookingsTests
    Implements IDisposable, IClassFixture(Of StandInServers)

    Private Const Week As String = "2611"
    Private ReadOnly Monday As Date = #3/16/2026#
    Private Db As String
    Private ClassGuid, SessionGuid, FamilyGuid, ChildGuid As String
    ' What the message boxes said, in order.
    Private ReadOnly Messages As New List(Of String)

    Private Function CloseAndKeep() As ModalHandler
        Return KeepAndClose(Messages)
    End Function

    ' A new centre as the first start makes it (frmSetMySQLConnection, frmNewCentreDetails, then
    ' the upgrade steps of the next start), in week 2611 with its kiosk key, with the Koalas class,
    ' its Full day session ($100, 9:00 to 17:00), the Smith family and their child Bella.
    Private Sub NewCentre(name As String)
        Db = "evnefen_jobsbookings_" & name
        SetUpCentre(Db)
        ClassGuid = Guid.NewGuid().ToString()
        SessionGuid = Guid.NewGuid().ToString()
        FamilyGuid = Guid.NewGuid().ToString()
        ChildGuid = Guid.NewGuid().ToString()
        Execute(gblConnectionString,
                $"UPDATE CentreDetails SET YearWeek = '{Week}', KMKioskDigitalKey = 'wattle-kiosk-key'",
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'KOALA', 'Koalas', 1, 0)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Full day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 100, 1)",
                $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, Visible) VALUES ('{FamilyGuid}', 'Smith', 'Jo', 1)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Gender, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Bella', 'Smith', 'F', 1)")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        ' As Centre Details saves it with BCP Payments unticked (the generation refuses later weeks
        ' while it is on).
        CentreSettingsManager.Initialise()
        CentreSettingsManager.SaveValue("BCPPaymentsEnabled", False)
        clsCentreDetails.KMLoginFirstName = "Ann"
        clsCentreDetails.KMLoginLastName = "Lee"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DropCentre(Db)
    End Sub

    ' The position in the grid of the row whose column holds the value.
    Private Shared Function IndexOf(grid As Janus.Windows.GridEX.GridEX, key As String, value As Object) As Integer
        Return Array.FindIndex(grid.GetRows(), Function(r) Equals(r.Cells(key).Value, value))
    End Function

    <Fact>
    Public Sub J15_AWeekBookedFromTheTemplateAndABookingAddedByHandAreSaved()
        NewCentre("j15")
        gblChildGuid = Guid.Parse(ChildGuid)
        Using modal = CloseAndKeep(), form As New frmCCSBooking()
            form.Show()
            Assert.Equal("Smith, Bella", form.txtChildName.Text)

            ' The template: Monday and Wednesday, the Full day session.
            For Each day In {1, 3}
                form.btnTemplateInsert.PerformClick()
                ' The new row has no day yet, so it sorts first.
                Dim i = 0
                Edit(form.grdTemplate, i, "DayOfWeekNo", day)
                Edit(form.grdTemplate, i, "SessionGuid", SessionGuid)
            Next
            form.butSaveTemplate.PerformClick()
            Assert.Equal({1, 3}, Rows($"Select DayOfWeekNo From BookingsTemplate Where ChildGuid = '{ChildGuid}' Order By DayOfWeekNo").Select(Function(r) CInt(r(0))))

            ' The centre's week, chosen in the summary, is booked from the template.
            form.grdSummary.MoveToRowIndex(IndexOf(form.grdSummary, "YearWeek", Week))
            Assert.Equal(Week, CStr(form.grdSummary.SelectedItems(0).GetRow().DataRow("YearWeek")))
            form.btnUpdateBookingsFromTemplate.PerformClick()
            Dim booked = Rows($"Select TransDate, EntryGuid, Amount, FamilyGuid From AccountTransactions Where ChildGuid = '{ChildGuid}' And YearWeek = '{Week}' And EntryType = 2 Order By TransDate")
            Assert.Equal({Monday, Monday.AddDays(2)}, booked.Select(Function(r) CDate(r("TransDate"))))
            Assert.All(booked, Sub(r)
                                   Assert.Equal(SessionGuid, CStr(r("EntryGuid")))
                                   Assert.Equal(100D, CDec(r("Amount")))
                                   Assert.Equal(FamilyGuid, CStr(r("FamilyGuid")))
                               End Sub)
            Assert.Equal(2, form.grdBooking.RowCount)

            ' Friday added by hand in the week grid.
            form.btnBookingInsert.PerformClick()
            Dim added = form.grdBooking.RowCount - 1
            Dim view = form.grdBooking.Controls.OfType(Of DataGridView)().Single()
            view.CurrentCell = view(view.Columns("EntryGuid").Index, added)
            view.BeginEdit(True)   ' as a click on its session cell does
            Edit(form.grdBooking, added, "EntryGuid", SessionGuid)
            Assert.Equal("KOALA - Full day", form.grdBooking.GetRow(added).Cells("EntryGuid").Text)
            Edit(form.grdBooking, added, "TransDate", Monday.AddDays(4))
            form.butSaveBookings.PerformClick()
            Assert.Empty(Messages)
            Dim friday = Rows($"Select SessionTimeIn, Amount From AccountTransactions Where ChildGuid = '{ChildGuid}' And TransDate = '2026-03-20'").Single()
            Assert.Equal(100D, CDec(friday("Amount")))
            Assert.Equal(New TimeSpan(9, 0, 0), CDate(friday("SessionTimeIn")).TimeOfDay)
            form.Close()
        End Using
    End Sub

    ' The next page of the summary keeps the same row picked, and the week grid follows it to the
    ' week that row now holds.
    <Fact>
    Public Sub J15_TheNextPageOfWeeksShowsTheWeekOfThePickedRow()
        NewCentre("j15page")
        BookMondayAndWednesday()
        gblChildGuid = Guid.Parse(ChildGuid)
        Using modal = CloseAndKeep(), form As New frmCCSBooking()
            form.Show()
            form.grdSummary.MoveToRowIndex(IndexOf(form.grdSummary, "YearWeek", Week))
            Assert.Equal(2, form.grdBooking.RowCount)
            form.Button2.PerformClick()
            Dim picked = CStr(form.grdSummary.SelectedItems(0).GetRow().DataRow("YearWeek"))
            Assert.Equal({"2623", "Week No 2623", "0"}, {picked, form.grdBooking.RootTable.Caption, $"{form.grdBooking.RowCount}"})
            form.Close()
        End Using
    End Sub

    ' A booking's time out changed in the week grid gives it the hours from its time in: 9:00 to
    ' 15:00 is 6 hours.
    <Fact>
    Public Sub J15_ABookingsTimeOutChangedInTheWeekGridGivesItsHours()
        NewCentre("j15hours")
        BookMondayAndWednesday()
        gblChildGuid = Guid.Parse(ChildGuid)
        Using modal = CloseAndKeep(), form As New frmCCSBooking()
            form.Show()
            form.grdSummary.MoveToRowIndex(IndexOf(form.grdSummary, "YearWeek", Week))
            Dim timeOut = CDate(form.grdBooking.GetRow(0).Cells("SessionTimeOut").Value)
            Edit(form.grdBooking, 0, "SessionTimeOut", timeOut.Date.AddHours(15))
            form.butSaveBookings.PerformClick()
            form.Close()
        End Using
        Assert.Empty(Messages)
        Assert.Equal({6D, 8D}, Rows($"Select SessionHours From AccountTransactions Where ChildGuid = '{ChildGuid}' And EntryType = 2 Order By SessionHours").Select(Function(r) CDec(r(0))))
    End Sub

    ' A third party amount typed on Monday's booking with no third party picked, then the form
    ' closed and the save answered Yes: the save says what is wrong and the form stays open.
    <Fact>
    Public Sub J15_ClosingWithABookingInErrorAndSavingKeepsTheFormOpen()
        NewCentre("j15error")
        BookMondayAndWednesday()
        gblChildGuid = Guid.Parse(ChildGuid)
        Dim answer = "Yes"
        Using modal As New ModalHandler(Sub(f)
                                            Messages.Add(f.Text & ": " & MessageText(f))
                                            If answer = "Yes" Then AnswerYes(f) Else f.Close()
                                        End Sub),
              form As New frmCCSBooking()
            form.Show()
            form.grdSummary.MoveToRowIndex(IndexOf(form.grdSummary, "YearWeek", Week))
            Edit(form.grdBooking, 0, "ThirdPartyAmount", 20D)
            form.Close()
            Assert.True(form.Visible)
            ' Closed again, not saving.
            answer = "No"
            form.Close()
        End Using
        Assert.Equal({"Confirmation: Do you wish to save the changes?", "Validation: There are errors in the transaction grid, please check it.", "Confirmation: Do you wish to save the changes?"}, Messages)
    End Sub

    ' Delete All in the week grid, then the form closed and the save answered Yes: the week's
    ' bookings are gone.
    <Fact>
    Public Sub J15_BookingsDeletedWithDeleteAllAreSavedWhenTheFormIsClosed()
        NewCentre("j15deleteall")
        BookMondayAndWednesday()
        gblChildGuid = Guid.Parse(ChildGuid)
        Using modal As New ModalHandler(Sub(f)
                                            Messages.Add(f.Text & ": " & MessageText(f))
                                            AnswerYes(f)
                                        End Sub),
              form As New frmCCSBooking()
            form.Show()
            form.grdSummary.MoveToRowIndex(IndexOf(form.grdSummary, "YearWeek", Week))
            Assert.Equal(2, form.grdBooking.RowCount)
            form.btnBookingDeleteAll.PerformClick()
            form.Close()
        End Using
        Assert.Equal({"Confirmation: Do you wish to save the changes?"}, Messages)
        Assert.Empty(Rows($"Select * From AccountTransactions Where ChildGuid = '{ChildGuid}' And EntryType = 2"))
    End Sub

    ' Monday and Wednesday booked through the program's template booking (BookingManager).
    Private Sub BookMondayAndWednesday()
        Execute(gblConnectionString, $"INSERT INTO BookingsTemplate (BookingsTemplateGuid, ChildGuid, DayOfWeekNo, SessionGuid, SessionTimeIn, SessionTimeOut, KFundingScheme) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', 1, '{SessionGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 0),
                    ('{Guid.NewGuid()}', '{ChildGuid}', 3, '{SessionGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 0)")
        Call New BookingManager().GenerateBookingsFromTemplate(Guid.Parse(ChildGuid), Week)
    End Sub

    ' Pumps the window messages until the condition holds (the form works on a thread of its own).
    Private Shared Sub WaitFor(condition As Func(Of Boolean), Optional state As Func(Of String) = Nothing)
        Dim until = Date.Now.AddSeconds(60)
        While Not condition() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition(), "timed out " & state?.Invoke())
    End Sub

    <Fact>
    Public Sub J16_GeneratingTheWeekPricesItsBookingsSummarisesTheAccountAndMovesTheCentreOn()
        NewCentre("j16")
        BookMondayAndWednesday()
        Using modal = CloseAndKeep(), form As New frmGenerateFeeCCS()
            form.Show()
            Assert.Equal(Week, form.txtYearWeek.Text)
            form.btnSelectAll.PerformClick()
            form.btnGenerate.PerformClick()
            WaitFor(Function() form.btnGenerate.Text = "Finished", Function() String.Join("|", form.lbxProcressComments.Items.Cast(Of Object)) & "||" & String.Join("|", Messages))
            Assert.Equal("No of Children: 1", form.lblNumberOfChildren.Text)
            form.Close()
        End Using
        Dim fees = Rows($"Select FeeGenerated, Amount, Description From AccountTransactions Where ChildGuid = '{ChildGuid}' And YearWeek = '{Week}' And EntryType = 2")
        Assert.Equal(2, fees.Length)
        Assert.All(fees, Sub(r)
                             Assert.True(CBool(r("FeeGenerated")))
                             Assert.Equal("KOALA - Full day", CStr(r("Description")))
                         End Sub)
        Dim summary = Rows($"Select WeeklyFee, FamilyGuid From AccountSummary Where ChildGuid = '{ChildGuid}' And YearWeek = '{Week}'").Single()
        Assert.Equal(200D, CDec(summary("WeeklyFee")))
        Assert.Equal("2612", clsCentreDetails.CentreYearWeek)
        Assert.Equal("2612", CStr(gblDBConnector.GetSQLValue("Select YearWeek From CentreDetails")))
    End Sub

    <Fact>
    Public Sub J16_GeneratingTheWeekAgainKeepsTheChildsLastDay()
        NewCentre("lastday")
        BookMondayAndWednesday()
        Using modal = CloseAndKeep()
            GenerateFees(Week)
            GenerateFees(Week)
        End Using
        Assert.Empty(Messages)
        Assert.Equal(Monday.AddDays(2), CDate(Rows($"Select LastDay From Children Where ChildrenGuid = '{ChildGuid}'").Single()(0)))
    End Sub

    ' The week's fees, generated as frmGenerateFeeCCS does for every day.
    Private Shared Sub GenerateFees(yearWeek As String)
        Call New AccountFeeGenerator With {.Monday = True, .Tuesday = True, .Wednesday = True, .Thursday = True, .Friday = True}.GenerateFeesForYearWeek(yearWeek)
    End Sub

    <Fact>
    Public Sub J17_GlobalUpdatesBookTheTemplatesChargeAndRemoveAnExcursionAndMarkAnAbsence()
        NewCentre("j17")
        Dim nextWeek = clsYearWeekDates.AddToYearWeek(Week, 1)
        Execute(gblConnectionString, $"INSERT INTO BookingsTemplate (BookingsTemplateGuid, ChildGuid, DayOfWeekNo, SessionGuid, KFundingScheme) VALUES
                    ('{Guid.NewGuid()}', '{ChildGuid}', 1, '{SessionGuid}', 0), ('{Guid.NewGuid()}', '{ChildGuid}', 3, '{SessionGuid}', 0)",
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, SubsidyValue) VALUES ('{Guid.NewGuid()}', 11, 'ZOO', 'Zoo', 1, 15)")
        Using modal = CloseAndKeep()
            ' Global bookings update: every child, booked from the template for two weeks.
            Using form As New frmGlobalBookingsUpdateCCS()
                form.Show()
                WaitFor(Function() form.pnMain.Enabled)
                form.butSelectAll.PerformClick()
                form.txtFromWeek.Text = Week
                form.txtToWeek.Text = nextWeek
                form.butUpdate.PerformClick()
                WaitFor(Function() form.butUpdate.Text = "Close")
                form.Close()
            End Using
            Assert.Equal(4, Rows($"Select * From AccountTransactions Where ChildGuid = '{ChildGuid}' And YearWeek In ('{Week}', '{nextWeek}') And EntryType = 2").Length)
            GenerateFees(Week)

            ' Global excursion: the Zoo, $15, for the Koalas booked on the Monday.
            Using form As New frmGlobalExcursionsAdd()
                form.Show()
                form.txtWeekNo.Text = Week
                form.butSelectAll.PerformClick()
                form.RadioButtonMonday.Checked = True
                form.butRefreshGrid.PerformClick()
                Assert.Equal(1, form.grdDisplay.RowCount)
                form.cmbExcursion.SelectedIndex = 1   ' picked by the user: the Zoo's $15 is filled in
                form.GetType().GetMethod("cmbExcursion_SelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.cmbExcursion, EventArgs.Empty})
                Assert.Equal(15D, CDec(form.txtExcursionAmount.Text))
                form.butSelectAllChildren.PerformClick()
                form.butAllocate.PerformClick()
                Assert.Equal(15D.ToString("C2"), form.lblTotalSurchargeAmount.Text)
                form.Close()
            End Using
            Dim mondayBooking = $"Select ExcursionCost From AccountTransactions Where ChildGuid = '{ChildGuid}' And TransDate = '{Monday:yyyy-MM-dd}'"
            Assert.Equal(15D, CDec(Rows(mondayBooking).Single()(0)))
            Assert.Equal(15D, CDec(Rows($"Select ExcursionsCCSNo + ExcursionsCCSYes From AccountSummary Where ChildGuid = '{ChildGuid}' And YearWeek = '{Week}'").Single()(0)))

            ' ... and removed again.
            Using form As New frmGlobalExcursionsRemove()
                form.Show()
                form.dtpDate.Value = Monday
                form.butRefreshGrid.PerformClick()
                form.butSelectAll.PerformClick()
                form.butRemove.PerformClick()
                form.Close()
            End Using
            Assert.Equal(0D, CDec(Rows(mondayBooking).Single()(0)))

            ' Global mark absences: the Wednesday of the week, with a reason, found as the CCS reports find it (Absent = True).
            Using form As New frmGlobalMarkAbsencesCCS()
                form.Show()
                form.txtFromWeekNo.Text = Week
                form.butRefresh.PerformClick()
                Assert.Equal(2, form.GridEX1.RowCount)
                Edit(form.GridEX1, IndexOf(form.GridEX1, "TransDate", Monday.AddDays(2)), "Selected", True)
                form.cmbAbsenceReasons.SelectedIndex = 1
                form.btnUpdate.PerformClick()
                Dim absences = Function() Rows($"Select TransDate, Absent = True As Absent, AbsenceReason From AccountTransactions Where ChildGuid = '{ChildGuid}' And YearWeek = '{Week}' Order By TransDate")
                Assert.Equal({False, True}, absences().Select(Function(r) CBool(r("Absent"))))
                Assert.NotEqual("", CStr(absences()(1)("AbsenceReason")))
                ' ... and cleared again.
                Edit(form.GridEX1, IndexOf(form.GridEX1, "TransDate", Monday.AddDays(2)), "Selected", True)
                form.btnClearAbsence.PerformClick()
                Assert.Equal({False, False}, absences().Select(Function(r) CBool(r("Absent"))))
                form.Close()
            End Using
        End Using
    End Sub

    ' A template day left blank stops the load of the global bookings update with its message; a
    ' click on the children grid then shows nothing.
    <Fact>
    Public Sub J17_AClickOnTheChildrenAfterABlankTemplateDayStoppedTheLoadDoesNothing()
        NewCentre("j17blank")
        Execute(gblConnectionString, $"INSERT INTO BookingsTemplate (BookingsTemplateGuid, ChildGuid, DayOfWeekNo, SessionGuid, KFundingScheme) VALUES ('{Guid.NewGuid()}', '{ChildGuid}', 0, '{SessionGuid}', 0)")
        Using modal = CloseAndKeep(), form As New frmGlobalBookingsUpdateCCS()
            form.Show()
            WaitFor(Function() form.pnMain.Enabled)
            form.GetType().GetMethod("grdChildren_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.grdChildren, EventArgs.Empty})
            Assert.Null(form.grdDays.DataSource)
            form.Close()
        End Using
        Assert.Contains("Please check the Bookings Template for", Assert.Single(Messages))
    End Sub

    ' The absences print of Bella's charged Monday shows the enrolment the booking was made under.
    <Fact>
    Public Sub J17_TheMarkAbsencesPrintShowsEachBookingsEnrolment()
        NewCentre("j17print")
        Dim enrolment = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO CCSEnrolments (CCSEnrolmentsGuid, childGuid, enrolmentID) VALUES ('{enrolment}', '{ChildGuid}', 'EN0001')",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, TransDate, YearWeek, EntryType, EntryGuid, FeeGenerated, EnrolmentGuid) VALUES (UUID(), '{ChildGuid}', '{Monday:yyyy-MM-dd}', '{Week}', 2, '{SessionGuid}', 1, '{enrolment}')")
        Dim printed As String() = Nothing
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmReportsViewer Then
                                                Application.DoEvents()
                                                printed = CType(f, frmReportsViewer).CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().
                                                    Select(Function(r) $"{r.Cells("Child").Value} {r.Cells("EnrolmentID").Value}").ToArray()
                                            Else
                                                Messages.Add(MessageText(f))
                                            End If
                                            f.Close()
                                        End Sub),
              form As New frmGlobalMarkAbsencesCCS()
            form.Show()
            form.txtFromWeekNo.Text = Week
            form.butRefresh.PerformClick()
            ' The designer keeps the Print button hidden, so its handler is called as its click would.
            form.GetType().GetMethod("butPrint_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form.butPrint, EventArgs.Empty})
            form.Close()
        End Using
        Assert.Empty(Messages)
        Assert.Equal({"Smith Bella EN0001"}, printed)
    End Sub

    ' Excursions by child: Bella's Full day on the Monday, with the Zoo, is saved on that day and
    ' given its place in the class and on the excursion.
    <Fact>
    Public Sub J17_ABookingWithAnExcursionAddedForAChildIsSavedOnItsDay()
        NewCentre("j17child")
        Dim zoo = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"UPDATE Classifications SET Maximum = 20 WHERE ClassificationsGuid = '{ClassGuid}'",
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, SubsidyValue, Maximum) VALUES ('{zoo}', 11, 'ZOO', 'Zoo', 1, 15, 10)")
        Using modal = CloseAndKeep(), form As New frmExcursionsByChildCCS()
            form.Show()
            form.cmbChildren.SelectedIndex = 1
            Edit(form.gridexBookings, 0, "EntryGuid", SessionGuid)
            Edit(form.gridexBookings, 0, "ExcursionGuid", zoo)
            form.butSaveSessions.PerformClick()
        End Using
        Assert.Empty(Messages)
        Dim booking = Rows($"Select TransDate, BookingAllocation, ExcursionAllocation From AccountTransactions Where ChildGuid = '{ChildGuid}'").Single()
        Assert.Equal({$"{Monday:d}", "1", "1"}, {$"{CDate(booking("TransDate")):d}", $"{booking("BookingAllocation")}", $"{booking("ExcursionAllocation")}"})
    End Sub

    <Fact>
    Public Sub J18_ATransportBookingForASchoolIsSavedWithItsChildAndDays()
        NewCentre("j18")
        Dim school = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, ID) VALUES ('{school}', 9, 'WPS', 'Wattle Primary', 1, 7)")
        Using modal = CloseAndKeep(), form As New frmTransportBookings()
            form.Show()
            form.cmbSchools.SelectedIndex = 1
            form.btnBookingInsert.PerformClick()
            Edit(form.grdBookings, 0, "ChildGuid", ChildGuid)
            Assert.Equal("Smith Bella", form.grdBookings.GetRow(0).Cells("ChildGuid").Text)
            Edit(form.grdBookings, 0, "AMMon", True)
            Edit(form.grdBookings, 0, "PMWed", True)
            form.btnSave.PerformClick()
            form.Close()
        End Using
        Dim booking = Rows($"Select ChildGuid, AMMon, AMTue, PMWed, CentreGuid, SchoolID From SchoolTransport Where SchoolGuid = '{school}'").Single()
        Assert.Equal({ChildGuid, "7"}, {CStr(booking("ChildGuid")), CStr(booking("SchoolID"))})
        Assert.Equal({True, False, True}, {CBool(booking("AMMon")), CBool(booking("AMTue")), CBool(booking("PMWed"))})
        Assert.Equal(clsCentreDetails.CentreGUID, CStr(booking("CentreGuid")))
    End Sub

    <Fact>
    Public Sub J18_SigningInAndOutStoresTheTimesOfTheDayAndAnAbsentBookingKeepsNoTimes()
        NewCentre("signin")
        Dim liam = Guid.NewGuid().ToString(), old = Guid.NewGuid().ToString(), bella = Guid.NewGuid().ToString(), liams = Guid.NewGuid().ToString()
        Dim day = Function(d As Date) $"'{d:yyyy-MM-dd}', 2, '{SessionGuid}', '{d:yyyy-MM-dd} 09:00', '{d:yyyy-MM-dd} 17:00'"
        ' Today's bookings of Bella and Liam, of Old who has left, and Bella's of yesterday.
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{liam}', '{FamilyGuid}', 'Liam', 'Smith', 1), ('{old}', '{FamilyGuid}', 'Old', 'Smith', 0)",
                "INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, TransDate, EntryType, EntryGuid, SessionTimeIn, SessionTimeOut) VALUES " &
                $"('{bella}', '{ChildGuid}', {day(Date.Today)}), ('{liams}', '{liam}', {day(Date.Today)}), (UUID(), '{old}', {day(Date.Today)}), (UUID(), '{ChildGuid}', {day(Date.Today.AddDays(-1))})")
        Using form As New frmAttendancesTimes()
            form.Show()
            Assert.Equal(2, form.grdAttendances.RowCount)
            Assert.Equal("Full day", CStr(form.grdAttendances.GetRow(0).Cells("Session").Value))
            form.grdAttendances.MoveToRowIndex(0)
            Dim before = Date.Now.AddSeconds(-Date.Now.Second - 1)
            form.btnSignIn.PerformClick()
            form.btnSignOut.PerformClick()
            form.grdAttendances.MoveToRowIndex(1)
            form.grdAttendances.SetValue("SignIn", "08:05")
            form.grdAttendances.SetValue("Absent", True)
            form.btnSave.PerformClick()
            form.Close()
            Dim signed = Rows($"Select SignedTimeIn, SignedTimeOut, Absent From AccountTransactions Where AccountTransactionsGuid = '{bella}'").Single()
            Assert.InRange(CDate(signed("SignedTimeIn")), before, Date.Now)
            Assert.Equal(Date.Today, CDate(signed("SignedTimeOut")).Date)
            Assert.False(CBool(signed("Absent")))
        End Using
        Assert.Equal("1", Scalar($"Select concat_ws('|', Absent, SignedTimeIn) From AccountTransactions Where AccountTransactionsGuid = '{liams}'"))
    End Sub

    <Fact>
    Public Sub J10_TheChildLookupOffersTheChildrenStillHereByTheSurnameTyped()
        NewCentre("lookup")
        Dim liam = Guid.NewGuid().ToString()
        Execute(gblConnectionString, $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{liam}', '{FamilyGuid}', 'Liam', 'Adams', 1), (UUID(), '{FamilyGuid}', 'Sam', 'Smyth', 0)")
        gblChildGuid = Guid.Parse(liam)
        Dim offered As Integer
        Using modal As New ModalHandler(Sub(f)
                                            Dim lookup = TryCast(f, frmLookupSingle)
                                            If lookup Is Nothing Then f.Close() : Return
                                            lookup.txtSearch.Text = "Sm"
                                            offered = lookup.BindingSource1.Count
                                            lookup.btnOK.PerformClick()
                                        End Sub),
              form As New frmCCSBooking()
            form.Show()
            Assert.Equal("Adams, Liam", form.txtChildName.Text)
            form.btnSelectChild.PerformClick()
            Assert.Equal("Smith, Bella", form.txtChildName.Text)
            form.Close()
        End Using
        ' Sam Smyth, who has left, is not offered.
        Assert.Equal(1, offered)
    End Sub

    <Fact>
    Public Sub J19_TheWeekGoesToOnlineBookingsAndToKindyHubAndTheRequestsAreListed()
        NewCentre("j19")
        BookMondayAndWednesday()
        Execute(gblConnectionString, $"UPDATE Children SET KindyHubFlag = 1 WHERE ChildrenGuid = '{ChildGuid}'")
        Using modal = CloseAndKeep()
            Using form As New frmBookingsToOnlineRequests()
                form.Show()
                form.txtFromWeek.Text = Week
                form.txtToWeek.Text = Week
                form.btnUpload.PerformClick()
                WaitFor(Function() form.btnUpload.Enabled AndAlso form.lblStatus.Text <> "Uploading...", Function() String.Join("|", Messages))
                form.Close()
            End Using
            Dim online = StandInServers.Kept("vendor:online-centres").Single(Function(c) CStr(c("centre")("id")) = clsCentreDetails.CentreGUID)
            Assert.Equal(2, CType(online("bookings"), Newtonsoft.Json.Linq.JArray).Count)
            Assert.Contains(ChildGuid, online("students").ToString())

            ' Manage bookings: no parent has asked for anything yet.
            Using form As New frmBookingRequests()
                form.Show()
                WaitFor(Function() form.grdRequests.DataSource IsNot Nothing, Function() String.Join("|", Messages))
                Assert.Equal(0, form.grdRequests.RowCount)
                form.Close()
            End Using

            Using form As New frmBookingsIntergration()
                form.Show()
                form.txtToWeek.Text = Week
                form.btnSend.PerformClick()
                WaitFor(Function() form.btnSend.Enabled, Function() String.Join("|", Messages))
                Assert.True($"2 booking(s) of weeks {Week} to {Week} sent." = form.lblStatus.Text, String.Join("|", Messages))
                form.Close()
            End Using
        End Using
        Dim sent = StandInServers.Kept("vendor:/api/integrations/data/upload").Last(Function(u) CStr(u("centreId")) = clsCentreDetails.CentreGUID)
        Assert.Equal(ChildGuid, CStr(sent("children")(0)("Id")))
    End Sub

    <Fact>
    Public Sub J20_TheKioskGetsTheChildsWeekAndItsSignInsComeBackWithTheDownload()
        NewCentre("j20")
        ' The vendor has issued the centre its kiosk key (a paid add-on).
        StandInServers.TestCall($"/stub/vendor/centre/{clsCentreDetails.CentreGUID}", "{""KMKioskKey"": ""wattle-kiosk-key""}")
        BookMondayAndWednesday()
        Dim mondayId = CStr(Rows($"Select AccountTransactionsGuid From AccountTransactions Where ChildGuid = '{ChildGuid}' And TransDate = '{Monday:yyyy-MM-dd}'").Single()(0))
        Dim signedIn = Monday.AddHours(8.25)
        Using modal = CloseAndKeep()
            ' Kiosk settings: a PIN for the centre's kiosks and the address of its reports.
            Using form As New frmKioskSettings()
                form.Show()
                WaitFor(Function() form.grdDevices.DataSource IsNot Nothing, Function() String.Join("|", Messages))
                form.txtPinNumber.Text = "4321"
                form.txtEmail.Text = "ann@wattle.example"
                form.btnSave.PerformClick()
                WaitFor(Function() Messages.Count > 0)
                form.Close()
            End Using
            Assert.Equal("4321", CStr(StandInServers.Kept("vendor:kiosk-settings").Single(Function(k) CStr(k("centreId")) = clsCentreDetails.CentreGUID)("settingsPinNumber")))

            ' Single update: Bella's week goes to the kiosk.
            Using form As New frmKioskSingleUpdate()
                form.Show()
                Assert.Equal(ChildGuid, CStr(form.cboChild.SelectedValue))
                form.txtYearWeek.Text = Week
                form.btnUpload.PerformClick()
                WaitFor(Function() form.btnUpload.Enabled, Function() String.Join("|", Messages))
                Assert.Equal("Upload complete.", CStr(form.lstLog.Items(form.lstLog.Items.Count - 1)))
                form.Close()
            End Using

            ' At the kiosk, Bella is signed in and out on the Monday.
            Dim kiosk = frmKioskUpload.NewKioskClient()
            Dim signing = Task.Run(Async Function()
                                       Await kiosk.UpdateBookingDetails(Await kiosk.KioskAuthenticate(), mondayId, New Newtonsoft.Json.Linq.JObject From {
                                           {"attendanceStatus", "signedOut"}, {"signInDateTime", signedIn}, {"signOutDateTime", Monday.AddHours(16)}, {"signInIdentifyName", "Jo Smith"}})
                                   End Function)
            WaitFor(Function() signing.IsCompleted)
            Assert.Equal(TaskStatus.RanToCompletion, signing.Status)

            ' The download brings the times back and reports each booking.
            Using form As New frmKioskDownload()
                form.Show()
                WaitFor(Function() form.GetType().GetField("dtChildren", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form) IsNot Nothing, Function() String.Join("|", Messages))
                form.txtYearWeek.Text = Week
                form.btnStart.PerformClick()
                WaitFor(Function() form.btnStart.Visible)
                Dim log = String.Join("|", form.lstLog.Items.Cast(Of Object))
                Assert.True(Not log.Contains("error"), log)
                Dim report = Application.OpenForms.OfType(Of frmKioskDownloadReport).Single()
                Assert.True(CInt(report.lblSuccessCount.Text) >= 2, log)
                Assert.True(report.gdReport.RowCount >= 2)
                report.Close()
                form.Close()
            End Using

            ' The kiosk's weekly bookings report, asked of the admin server.
            Using form As New frmWeeklyBookingsReport()
                form.Show()
                form.txtYearWeek.Text = Week
                form.btnRequest.PerformClick()
                WaitFor(Function() form.Panel1.Enabled AndAlso Messages.Any(Function(m) m.Contains("Report requested")), Function() String.Join("|", Messages))
            End Using
        End Using
        Assert.Contains(Messages, Function(m) m.Contains("Booking downloaded successfully."))
        ' Opening the download with the centre's week shows no invalid week on the way.
        Assert.DoesNotContain(Messages, Function(m) m.Contains("Not a Valid Week Number"))
        Dim signedRow = Rows($"Select SignedTimeIn, SignInIdentifyName From AccountTransactions Where AccountTransactionsGuid = '{mondayId}'").Single()
        Assert.Equal(signedIn, CDate(signedRow("SignedTimeIn")))
        Assert.Equal("Jo Smith", CStr(signedRow("SignInIdentifyName")))
    End Sub

    ' Download on the kiosk's booking list, for a week the centre has moved past: the download of
    ' that week starts by itself, brings Bella's sign-in back and closes.
    <Fact>
    Public Sub J20_TheDownloadStartedForAWeekBringsThatWeeksSignInsBack()
        NewCentre("j20w")
        StandInServers.TestCall($"/stub/vendor/centre/{clsCentreDetails.CentreGUID}", "{""KMKioskKey"": ""wattle-kiosk-key""}")
        BookMondayAndWednesday()
        Dim mondayId = CStr(Rows($"Select AccountTransactionsGuid From AccountTransactions Where ChildGuid = '{ChildGuid}' And TransDate = '{Monday:yyyy-MM-dd}'").Single()(0))
        Dim signedIn = Monday.AddHours(8.5)
        Using modal = CloseAndKeep()
            Using form As New frmKioskSingleUpdate()
                form.Show()
                form.txtYearWeek.Text = Week
                form.btnUpload.PerformClick()
                WaitFor(Function() form.btnUpload.Enabled, Function() String.Join("|", Messages))
                form.Close()
            End Using
            Dim kiosk = frmKioskUpload.NewKioskClient()
            Dim signing = Task.Run(Async Function()
                                       Await kiosk.UpdateBookingDetails(Await kiosk.KioskAuthenticate(), mondayId, New Newtonsoft.Json.Linq.JObject From {
                                           {"attendanceStatus", "signedIn"}, {"signInDateTime", signedIn}})
                                   End Function)
            WaitFor(Function() signing.IsCompleted)
            Assert.Equal(TaskStatus.RanToCompletion, signing.Status)
            Execute(gblConnectionString, "UPDATE CentreDetails SET YearWeek = '2612'")
            Assert.True(clsCentreDetails.RefreshCentreDetails())

            frmKioskDownload.ShowAndStartDownload(Week)
            Dim download = Application.OpenForms.OfType(Of frmKioskDownload).Single()
            Try
                WaitFor(Function() download.IsDisposed, Function() String.Join("|", Messages))
            Finally
                download.Dispose()
                For Each report In Application.OpenForms.OfType(Of frmKioskDownloadReport).ToArray()
                    report.Close()
                Next
            End Try
        End Using
        Assert.Contains(Messages, Function(m) m.Contains("Booking downloaded successfully."))
        Assert.Equal(signedIn, CDate(gblDBConnector.GetSQLValue($"Select SignedTimeIn From AccountTransactions Where AccountTransactionsGuid = '{mondayId}'")))
    End Sub
End Class

