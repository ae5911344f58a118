Imports System.Net.Http
Imports System.Reflection
Imports System.Security.Cryptography
Imports EVNEFEN
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq

' The CCS screens (JOBS.md J25 to J34) on a centre of its own made by the program's setup, with a
' PRODA device and CCS identifiers of the run's own, against the stand-in CCS and CCMS servers.
' What CCS itself makes (entitlements, debts, IS cases, messages) is put there as CCS would.
<Collection("Program database")>
Public Class JobsCcsTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Admin As String = Server & ";Database=administration"
    Private Const ClassGuid As String = "6a6c2a1e-0000-4000-8000-00000000c1a5"
    Private Const SessionGuid As String = "6a6c2a1e-0000-4000-8000-000000005e55"
    Private Const FamilyGuid As String = "6a6c2a1e-0000-4000-8000-00000000fa01"
    Private Const ChildGuid As String = "6a6c2a1e-0000-4000-8000-00000000c001"
    Private Db As String
    Private ReadOnly ServiceId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly ProviderId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)

    ' Handles each modal window (message boxes, dialogs) from inside its own loop.
    Private Class ModalHandler
        Implements IDisposable
        Private ReadOnly timer As New Timer With {.Interval = 100}

        Public Sub New(action As Action(Of Form))
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                           action(f)
                                       Next
                                       timer.Start()
                                   End Sub
            timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Dispose()
        End Sub
    End Class

    Private Shared Sub Execute(connection As String, ParamArray sql As String())
        Using conn As New MySqlConnection(connection)
            conn.Open()
            For Each s In sql
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Function Scalar(sql As String) As Object
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' Lets the screens' timers, tasks and invokes run until the condition holds (at most 30 s).
    Private Shared Function WaitFor(condition As Func(Of Boolean)) As Boolean
        Dim deadline = Date.Now.AddSeconds(30)
        While Not condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return True
    End Function

    ' A new centre as the first start makes it, with a family, a child, a class and a session, and
    ' the centre's PRODA device and CCS identifiers as the centre details hold them.
    Private Sub NewCentre(name As String)
        Db = "evnefen_jobsccs_" & name
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}")
        gblXMLFileName = Path.Combine(Path.GetTempPath(), Db)
        gblXMLDB = New XMLDBNEW
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmNewCentreDetails Then
                                                Dim find = Function(n As String) f.Controls.Find(n, True).Single()
                                                find("txtCentreName").Text = "Wattle Grove Early Learning"
                                                CType(find("cmbCentreType"), ComboBox).SelectedIndex = 0
                                                find("txtUserFirstname").Text = "Sam"
                                                find("txtUserSurname").Text = "Lee"
                                                find("txtLoginName").Text = "sam"
                                                find("txtLoginPassword").Text = "secret1"
                                                find("txtLoginPasswordConfirm").Text = "secret1"
                                                CType(find("butOK"), Button).PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmSetMySQLConnection()
            Assert.True(form.SetUpDatabase("127.0.0.1", Db, "evnefen", "evnefen"))
        End Using
        Using modal As New ModalHandler(Sub(f) f.Close())
            If Not clsCentreDetails.RefreshCentreDetails() Then
                Dim appType = GetType(Simple3Des).Assembly.GetType("EVNEFEN.My.MyApplication")
                appType.GetMethod("CheckforUpdates", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Activator.CreateInstance(appType), {clsCentreDetails.DatabaseVersion})
            End If
        End Using
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        Execute(gblConnectionString,
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'JOE', 'Joeys', 1, 0)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Long Day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 120, 1)",
                $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, GuardiansDOB, CRN, Visible) VALUES ('{FamilyGuid}', 'Nguyen', 'Linh', '1990-02-01', '211111111A', 1)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, Surname, FirstName, DOB, CRN, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Nguyen', 'Ava', '2021-05-01', '222222222B', 1)")
        Using rsa As New RSACryptoServiceProvider(2048)
            clsCentreDetails.CCSRSAPrivateKeyXML = rsa.ToXmlString(True)
        End Using
        clsCentreDetails.CCSPRODAOrgId = "6000000006"
        clsCentreDetails.CCSDeviceName = "jobs-ccs-device"
        clsCentreDetails.CCSProviderId = ProviderId
        clsCentreDetails.CCSServiceID = ServiceId
        clsCentreDetails.CCSLoginPersonnelId = "1000000001"
        clsCentreDetails.CCMSLoginID = "wattleccms"
        clsCentreDetails.CCMSPassword = "secret1"
        Bootstrap.RegisterDependencyInjection()
    End Sub

    ' An enrolment of the child as the enrolments download keeps it.
    Private Shared Sub AddEnrolment(enrolmentId As String)
        Execute(gblConnectionString, $"INSERT INTO CCSEnrolments (CCSEnrolmentsGuid, childGuid, enrolmentID, OccurrenceNumber, arrangementType, arrangementStartDate, latestStatus, IsInactiveInKm) " &
                                     $"VALUES ('{Guid.NewGuid()}', '{ChildGuid}', '{enrolmentId}', 1, 'CWA', '2026-12-14', 'CONFIR', 0)")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Db IsNot Nothing Then
            Execute(Admin, $"DELETE FROM Enrolment_Details WHERE CentreGuid = '{clsCentreDetails.CentreGUID}'")
            Execute(Server, $"DROP DATABASE IF EXISTS {Db}")
        End If
        If gblXMLFileName IsNot Nothing Then File.Delete(gblXMLFileName & ".xml")
    End Sub

    ' Puts a record at the CCS stand-in as CCS would have it (signed in as any PRODA device).
    Private Shared Sub AtCcs(resource As String, record As JObject)
        Dim part = Function(json As String) Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(json)).TrimEnd("="c).Replace("+"c, "-"c).Replace("/"c, "_"c)
        Using http As New HttpClient()
            Dim form As New FormUrlEncodedContent(New Dictionary(Of String, String) From {
                {"grant_type", "urn:ietf:params:oauth:grant-type:jwt-bearer"}, {"assertion", $"{part("{""alg"":""none""}")}.{part("{""sub"":""ccs""}")}.x"}})
            Dim token = CStr(JObject.Parse(http.PostAsync("http://127.0.0.1:8790/mga/sps/oauth/oauth20/token", form).Result.Content.ReadAsStringAsync().Result)("access_token"))
            http.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Bearer", token)
            Dim answer = http.PostAsync("http://127.0.0.1:8790" & resource, New StringContent(record.ToString(), Text.Encoding.UTF8, "application/json")).Result
            Assert.True(answer.IsSuccessStatusCode, answer.ToString())
        End Using
    End Sub

    ' A click on the row's cell of the grid's button column.
    Private Shared Sub ClickButtonCell(grid As Janus.Windows.GridEX.GridEX, row As Integer)
        Dim view = grid.Controls.OfType(Of DataGridView)().Single()
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(view, {New DataGridViewCellEventArgs(view.Columns("ButtonColumn").Index, row)})
    End Sub

    <Fact>
    Public Sub J25_AnEnrolmentSubmittedFromItsArrangementIsListedAndDownloadedWithItsCcsStatus()
        NewCentre("j25")
        Dim enrolmentId As String
        Using list As New frmCCSEnrolments(), modal As New ModalHandler(Sub(f) f.Close())
            list.Show()
            ' The list loads once the screen has shown: the child, with no enrolment yet.
            Assert.True(WaitFor(Function() list.grdEnrolments.RowCount = 1))

            Using form As New frmCCSEnrolmentArrangement(ChildGuid, "")
                form.Show()
                form.cboxArrangementType.SelectedValue = "CWA"
                form.cboxSessionIndicator.SelectedValue = "R"
                form.rbtnWeek1.Checked = True
                form.txtStartDate.Text = Date.Today.ToShortDateString()
                form.txtSigningPartyFirstName.Text = "Linh"
                form.txtSigningPartyLastName.Text = "Nguyen"
                form.butWeek1Insert.PerformClick()
                Dim week1 = form.grdWeek1.Controls.OfType(Of DataGridView)().Single()
                week1.Rows(0).Cells("sessionDay").Value = "1"
                week1.Rows(0).Cells("sessionUnitOfMeasure").Value = "SESSIO"
                week1.Rows(0).Cells("SessionsGuid").Value = SessionGuid
                form.btnSubmit.PerformClick()
                Assert.True(WaitFor(Function() form.lblProcessStatus.Text = "Submitted"), form.lblProcessStatus.Text)
            End Using
            enrolmentId = CStr(Scalar("Select enrolmentID From CCSEnrolments"))
            Dim sent = Assert.Single(StandInServers.Kept("ccs:/rest/ccs/v3.0/enrolments").Where(Function(e) CStr(e("serviceID")) = ServiceId))
            Assert.Equal(enrolmentId, CStr(sent("enrolmentID")))
            Assert.Equal("120.0000", CStr(sent("Sessions")(0)("standardAmount")))

            ' Downloaded again, the enrolment keeps its row and takes the status CCS gives it.
            list.butSynchronizeEnrolments.PerformClick()
            Assert.True(WaitFor(Function() $"{Scalar("Select latestStatus From CCSEnrolments")}" = "PENDIN"))
        End Using
        Assert.Equal($"{enrolmentId}|1|1", Scalar("Select concat_ws('|', enrolmentID, OccurrenceNumber, count(*)) From CCSEnrolments"))
    End Sub

    <Fact>
    Public Sub J25_AnEnrolmentsRowButtonOpensItsHistoryAtCcs()
        NewCentre("j25h")
        AddEnrolment("5000000025")
        AtCcs("/rest/ccs/v3.0/enrolments", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000025"}, {"arrangementType", "CWA"}, {"startDate", "2026-12-14"}})
        Dim shown As String = Nothing
        Using list As New frmCCSEnrolments(), modal As New ModalHandler(Sub(f)
                                                                              ' The history dialog is closed once it has loaded.
                                                                              Dim history = TryCast(f, frmEnrolmentHistoryDialog)
                                                                              If history Is Nothing OrElse Not history.pgbLoading.Visible Then
                                                                                  If history IsNot Nothing Then shown = $"{history.txtEnrolmentId.Text}|{history.grdEnrolments.RowCount}"
                                                                                  f.Close()
                                                                              End If
                                                                          End Sub)
            list.Show()
            Assert.True(WaitFor(Function() list.grdEnrolments.RowCount = 1))
            ClickButtonCell(list.grdEnrolments, 0)
            Assert.True(WaitFor(Function() shown IsNot Nothing))
        End Using
        Assert.Equal("5000000025|1", shown)
    End Sub

    <Fact>
    Public Sub J26_SynchronisedEntitlementsGiveTheEnrolmentAndTheChildTheirPercentage()
        NewCentre("j26")
        AddEnrolment("5000000026")
        AtCcs("/rest/ccs/v2.0/entitlements", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000026"}, {"CCSPercentage", "85.0"},
                  {"CCSTotalHoursPerFortnight", "72"}, {"CCSWithholdingPercentage", "5"}, {"absenceCount", "3"}, {"dateOfEntitlement", Date.Today.ToString("yyyy-MM-dd")}})
        Using list As New frmCCSEnrolmentEntitlementList(),
              modal As New ModalHandler(Sub(f)
                                            ' The synchronise dialog is closed once it has finished.
                                            Dim dialog = TryCast(f, frmCCSSynchroniseChildrenEntitlementDialog)
                                            If dialog Is Nothing OrElse dialog.btnClose.Enabled Then f.Close()
                                        End Sub)
            list.Show()
            Assert.True(WaitFor(Function() list.grdEnrolments.RowCount = 1))
            list.btnSynchronisePercentages.PerformClick()
        End Using
        Assert.Equal("85.0000|72.0000|5.0000", Scalar("Select concat_ws('|', EntitlementPercentage, EntitlementMaximumHours, EntitlementWithholding) From CCSEnrolments"))
        Assert.Equal("85.00|72.00", Scalar($"Select concat_ws('|', ChildEstimatedPercentage, ChildEstimatedHours) From Children Where ChildrenGuid = '{ChildGuid}'"))
    End Sub

    <Fact>
    Public Sub J27_ADeterminationListedByCcsOpensInItsDetails()
        NewCentre("j27")
        ' CCS stamps each determination with the time it was last updated.
        AtCcs("/rest/ccs/v3.0/accs/determinations", New JObject From {{"providerID", ProviderId}, {"serviceID", ServiceId}, {"childFirstName", "Ava"}, {"childLastName", "Nguyen"},
                  {"childCRN", "222222222B"}, {"determinationStartDate", "2026-12-21"}, {"weeksAtRisk", 1}, {"additionalInfo", "Bruising reported by the carer."}})
        Dim summary As String = Nothing
        Using list As New frmCWBDeterminations(),
              modal As New ModalHandler(Sub(f)
                                            Dim details = TryCast(f, frmCWBDeterminationDetails)
                                            If details IsNot Nothing Then summary = $"{details.txtChildName.Text}|{details.txtChildCrn.Text}"
                                            f.Close()
                                        End Sub)
            list.Show()
            Assert.True(WaitFor(Function() list.grdDeterminations.RowCount = 1))
            list.btnDetails.PerformClick()
            Assert.True(WaitFor(Function() summary IsNot Nothing))
        End Using
        Assert.Equal("Nguyen, Ava|222222222B", summary)
    End Sub

    <Fact>
    Public Sub J27_AChildEnrolledThroughItsArrangementIsOfferedForACertificate()
        NewCentre("j27e")
        Using form As New frmCCSEnrolmentArrangement(ChildGuid, ""), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.cboxArrangementType.SelectedValue = "CWA"
            form.cboxSessionIndicator.SelectedValue = "R"
            form.txtStartDate.Text = Date.Today.ToShortDateString()
            form.btnSave.PerformClick()
            Assert.Equal("Saved", form.lblProcessStatus.Text)
        End Using
        Dim children = ChildWellbeingFormHelpers.LoadChildrenLookupTableWithEnrolmentId()
        Assert.Equal("Ava", CStr(Assert.Single(children.Rows.Cast(Of DataRow)())("Firstname")))
    End Sub

    <Fact>
    Public Sub J28_InclusionSupportCasesAreSynchronisedFromCcmsWithTheCentresSignIn()
        NewCentre("j28")
        ' The Inclusion Agency's case, as CCMS lists it for the service.
        Using http As New HttpClient()
            http.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Basic", Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("agency:secret")))
            Dim isCase = New JObject From {{"ISCase", New JObject From {{"ISCaseId", "IS-" & ServiceId}, {"ApprovalId", ServiceId}, {"StartDate", "2026-07-01T00:00:00"},
                {"EndDate", "2027-06-30T00:00:00"}, {"Status", "APPROV"}, {"CaseServiceType", "IMM"},
                {"ListOfISEnrolments", New JObject From {{"ISEnrolment", New JArray(New JObject From {{"EnrolmentId", "5000000028"}})}}},
                {"ListOfSupportHours", New JObject From {{"SupportHours", New JArray(New JObject From {{"PaymentType", "ISS"}, {"Period", "WEEKLY"}, {"Hours", "20"}})}}},
                {"ListOfCareHours", New JObject From {{"CareHours", New JArray(New JObject From {{"DayOfCare", "MON"}, {"PaymentType", "ISS"}, {"DayHours", "5"}})}}}}}}
            Assert.True(http.PostAsync("http://127.0.0.1:8790/childcare/ccms/iscase/json/queryiscases", New StringContent(isCase.ToString(), Text.Encoding.UTF8, "application/json")).Result.IsSuccessStatusCode)
        End Using
        Dim shown As New List(Of String)
        Using viewer As New frmISCasesViewer(), modal As New ModalHandler(Sub(f)
                                                                                shown.Add(String.Join(" ", f.Controls.OfType(Of Control)().Select(Function(c) c.Text)))
                                                                                f.Close()
                                                                            End Sub)
            viewer.Show()
            viewer.btnSyncCases.PerformClick()
            Assert.True(WaitFor(Function() $"{Scalar("Select count(*) From ISCasePaymentType")}" = "1"), String.Join("; ", shown))
        End Using
        Assert.Equal($"IS-{ServiceId}|5000000028|APPROV", Scalar("Select concat_ws('|', ISCaseId, EnrolmentId, Status) From ISCase"))
        Assert.EndsWith(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("wattleccms:secret1")),
                        Directory.GetFiles(Path.Combine(StandInServers.DataDir, "requests"), "*ccms*").Select(Function(f) File.ReadAllText(f)).
                            Last(Function(t) t.Contains("ApprovalId=" & ServiceId)).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Authorization")).Trim())

        ' The claim screen: Erin, the centre's IS educator, 2 hours on the Monday and 3 on the
        ' Tuesday of week 2650 make 5 hours claimed.
        AddEnrolment("5000000028")
        Execute(gblConnectionString, "INSERT INTO CentreEmployees (CentreEmployeesGuid, Firstname, Surname, ISSEducator, Visible) VALUES ('6a6c2a1e-0000-4000-8000-0000000000ed', 'Erin', 'Ward', 1, 1)",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, YearWeek, TransDate, EntryType, EntryGuid, EnrolmentGuid, ISCaseID, SessionHours, Absent) SELECT uuid(), '{ChildGuid}', '2650', d, 2, '{SessionGuid}', CCSEnrolmentsGuid, 'IS-{ServiceId}', 8, 0 FROM CCSEnrolments, (SELECT '2026-12-14' d UNION SELECT '2026-12-15') days")
        Using form As New frmCreateClaimv2(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.txtYW.Text = "2650"
            Dim view = form.grdChildren.Controls.OfType(Of DataGridView)().Single()
            For Each day In {0, 1}
                view.CurrentCell = view(view.Columns("ISEducatorID").Index, day)
                view.CurrentCell.Value = "6a6c2a1e-0000-4000-8000-0000000000ed"
                view.CurrentCell = view(view.Columns("EducatorHours").Index, day)
                view.CurrentCell.Value = 2D + day
            Next
            Assert.Equal({"Ward, Erin", "005:00"}, {form.grdChildren.GetRow(0).Cells("ISEducatorID").Text, form.txtHoursClaimed.Text})
        End Using
    End Sub

    <Fact>
    Public Sub J29_TheSubsidyEntitlementStatementOfATickedFamilyIsSavedAsAPdf()
        NewCentre("j29")
        Dim saved As String = Nothing
        Using form As New frmSessionSubsidyFamilySelector(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.txtFromWeek.Text = "2646"
            form.txtToWeek.Text = "2650"
            CType(form.grdFamilies.DataSource, DataTable).Rows(0)("Selected") = True
            form.btnSavePdf.PerformClick()
            Assert.True(WaitFor(Function() form.lblStatus.Text.StartsWith("1 statement(s) saved")), form.lblStatus.Text)
            saved = form.lblStatus.Text
        End Using
        Dim folder = saved.Substring(saved.IndexOf(" saved in ") + " saved in ".Length)
        Dim pdf = Directory.GetFiles(folder, $"{Date.Today:yyyyMMdd}_Nguyen*Linh_*.pdf").Single()
        Assert.StartsWith("%PDF", Text.Encoding.ASCII.GetString(File.ReadAllBytes(pdf), 0, 4))
        File.Delete(pdf)
    End Sub

    <Fact>
    Public Sub J30_ASessionReportListedOpensItsHistoryFromItsRowButton()
        NewCentre("j30")
        clsCentreDetails.CentreYearWeek = "2650"
        AddEnrolment("5000000030")
        AtCcs("/rest/ccs/v2.0/sessionreports", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000030"}, {"sessionReportStartDate", "2026-12-07"},
                  {"sessionReportEndDate", "2026-12-13"}, {"reportType", "AC"}, {"SessionOfCares", New JArray(New JObject From {{"date", "2026-12-07"}, {"amountCharged", "120.00"}})}})
        Dim history As Form = Nothing
        Using list As New frmCCSListSessionReports(), modal As New ModalHandler(Sub(f)
                                                                                     ' The history is closed once it has loaded its report.
                                                                                     Dim view = TryCast(f, frmCCSSessionReportHistoryView)
                                                                                     If view IsNot Nothing AndAlso (view.grdReports.RowCount = 0 OrElse view.UseWaitCursor) Then Return
                                                                                     history = f
                                                                                     f.Close()
                                                                                 End Sub)
            list.Show()
            list.txtYearWeek.Text = "2649"
            list.btnDisplayAttendances.PerformClick()
            Assert.True(WaitFor(Function() list.grdReports.RowCount = 1))
            ClickButtonCell(list.grdReports, 0)
            Assert.True(WaitFor(Function() history IsNot Nothing))
        End Using
        Assert.IsType(Of frmCCSSessionReportHistoryView)(history)
    End Sub

    <Fact>
    Public Sub J31_TheWeeksVacanciesAreUploadedDayByDay()
        NewCentre("j31")
        Using form As New frmMyChildVacancies(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            Assert.True(WaitFor(Function() form.cboxSavedVacancyList.SelectedIndex = 0))
            form.rbMondayYes.PerformClick()
            form.btnUploadVacancies.PerformClick()
            Assert.True(WaitFor(Function() StandInServers.Kept("ccs:/rest/ccs/v2.0/care/vacancy").Any(Function(v) CStr(v("serviceID")) = ServiceId)))
        End Using
        Dim days = StandInServers.Kept("ccs:/rest/ccs/v2.0/care/vacancy").Single(Function(v) CStr(v("serviceID")) = ServiceId)("Vacancies")("Days")
        Assert.Equal("1", String.Join(",", days.Where(Function(d) CBool(d("areVacanciesAvailable"))).Select(Function(d) CStr(d("day")))))
    End Sub

    <Fact>
    Public Sub J32_ADebtsRowButtonOpensTheAlternativePaymentArrangementForIt()
        NewCentre("j32")
        AtCcs("/rest/ccs/v1.0/debts", New JObject From {{"providerID", ProviderId}, {"issuedDate", Date.Today.AddDays(-7).ToString("yyyy-MM-dd")}, {"status", "OPEN"},
                  {"originalAmount", "500.00"}, {"outstandingBalance", "450.00"}, {"serviceID", ServiceId}, {"serviceName", "Wattle Grove"}})
        Dim shown As String = Nothing
        Using form As New frmDebtManagement(), modal As New ModalHandler(Sub(f)
                                                                               Dim dialog = TryCast(f, frmCCSDebtSubmitAlternativePaymentDialog)
                                                                               If dialog IsNot Nothing Then shown = $"{dialog.txtOutstandingBalance.Text}|{dialog.txtOffsettingServiceId.Text}"
                                                                               f.Close()
                                                                           End Sub)
            form.Show()
            form.btnDisplayDebts.PerformClick()
            Assert.True(WaitFor(Function() form.grdDebt.RowCount = 1))
            ClickButtonCell(form.grdDebt, 0)
            Assert.True(WaitFor(Function() shown IsNot Nothing))
        End Using
        Assert.Equal($"$450.00|{ServiceId}", shown)
    End Sub

    <Fact>
    Public Sub J33_ANewUserAddedToTheServiceAtCcsIsLinkedToItsPersonnel()
        NewCentre("j33")
        Using form As New frmUsersDetail(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            Assert.True(WaitFor(Function() form.gdUserRoles.DataSource IsNot Nothing))
            form.btnNewUser.PerformClick()
            form.txtKMFirstName.Text = "Kim"
            form.txtKMLastName.Text = "Park"
            form.txtKMUserName.Text = "kim"
            form.txtKMPassword.Text = "secret2"
            form.btnSave.PerformClick()
            form.btnCCSLinkNewUser.PerformClick()
            form.txtFirstName.Text = "Kim"
            form.txtLastName.Text = "Park"
            form.txtEmail.Text = "kim@wattle.example"
            ' The user's role at the provider, as typed in the roles grid.
            Dim roles = CType(form.gdUserRoles.DataSource, DataTable)
            roles.Rows.Add("MANCON", "Z16", "Manager", Date.Today)
            form.btnCCSAddUserToService.PerformClick()
            Assert.True(WaitFor(Function() $"{Scalar("Select CCSPersonnelId From UserDetails Where Login = 'kim'")}" <> ""))
        End Using
        Dim personId = CStr(Scalar("Select CCSPersonnelId From UserDetails Where Login = 'kim'"))
        Dim personnel = StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles").Single(Function(p) CStr(p("personID")) = personId)
        Assert.Equal(ProviderId, CStr(personnel("providerID")))
        Assert.Contains("""MANCON""", personnel.ToString())
    End Sub

    <Fact>
    Public Sub J34_TheServicesCorrespondencesAreListed()
        NewCentre("j34")
        AtCcs("/rest/ccs/v2.0/messages/correspondences", New JObject From {{"providerID", ProviderId}, {"serviceID", ServiceId}, {"subject", "Enrolment confirmed"}})
        Using form As New frmCCSCorrespondenceList(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.btnServiceCorrespondences.PerformClick()
            Assert.True(WaitFor(Function() form.grdCorrespondences.RowCount = 1))
            Assert.Equal("Enrolment confirmed", form.grdCorrespondences.GetRow(0).Cells("subject").Text)
        End Using
    End Sub
End Class
