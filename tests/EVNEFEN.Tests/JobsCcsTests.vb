Imports System.Net.Http
Imports System.Reflection
Imports EVNEFEN
Imports Newtonsoft.Json.Linq

' The CCS screens (JOBS.md J25 to J34) on a centre of its own made by the program's setup, with a
' PRODA device and CCS identifiers of the run's own, against the stand-in CCS and CCMS servers.
' What CCS itself makes (entitlements, debts, IS cases, messages) is put there as CCS would.
<Collection("Program database")>
Public Class JobsCcsTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Const Admin As String = Server & ";Database=administration"
    Private Const ClassGuid As String = "6a6c2a1e-0000-4000-8000-00000000c1a5"
    Private Const SessionGuid As String = "6a6c2a1e-0000-4000-8000-000000005e55"
    Private Const FamilyGuid As String = "6a6c2a1e-0000-4000-8000-00000000fa01"
    Private Const ChildGuid As String = "6a6c2a1e-0000-4000-8000-00000000c001"
    Private Db As String
    Private ReadOnly ServiceId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)
    Private ReadOnly ProviderId As String = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)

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
        SetUpCentre(Db)
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        Execute(gblConnectionString,
                $"INSERT INTO Classifications (ClassificationsGuid, TypeID, Code, Name, Visible, TypeOfCare) VALUES ('{ClassGuid}', 1, 'JOE', 'Joeys', 1, 0)",
                $"INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish, Hours, Cost, Visible) VALUES ('{SessionGuid}', 'Long Day', '{ClassGuid}', '2026-01-01 09:00', '2026-01-01 17:00', 8, 120, 1)",
                $"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName, GuardiansDOB, CRN, Visible) VALUES ('{FamilyGuid}', 'Nguyen', 'Linh', '1990-02-01', '211111111A', 1)",
                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, Surname, FirstName, DOB, CRN, Visible) VALUES ('{ChildGuid}', '{FamilyGuid}', 'Nguyen', 'Ava', '2021-05-01', '222222222B', 1)")
        clsCentreDetails.CCMSLoginID = "wattleccms"
        clsCentreDetails.CCMSPassword = "secret1"
        CcsDevice(ProviderId, ServiceId)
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
        Using list As New frmCCSEnrolments(), modal As New ModalHandler(Sub(f) If f.Text = "CCS Enrolments" Then AnswerYes(f) Else f.Close())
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

            ' Downloaded again, the enrolment keeps its row and takes the status CCS gives it; the
            ' child's enrolment that CCS holds from before comes down active, as Locate Child offers it;
            ' one of a child not known here is listed in the mismatch report.
            AtCcs("/rest/ccs/v3.0/enrolments", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000125"}, {"noticeType", "200A"}, {"arrangementType", "CWA"},
                  {"startDate", "2026-01-05"}, {"childFirstName", "Ava"}, {"childLastName", "Nguyen"}, {"childCRN", "222222222B"}, {"status", "CONFIR"}})
            AtCcs("/rest/ccs/v3.0/enrolments", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000099"}, {"childCRN", "333333333C"}, {"childFirstName", "Oscar"}, {"childLastName", "Brown"}})
            list.butSynchronizeEnrolments.PerformClick()
            Assert.True(WaitFor(Function() list.lblProccess.Text = "Done"))
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of frmCCSEnrolmentDownloadMismatchReport)().Any()))
            Using report = Application.OpenForms.OfType(Of frmCCSEnrolmentDownloadMismatchReport)().Single()
                Dim row = Assert.Single(report.gdReport.GetRows())
                Assert.Equal("5000000099|Brown, Oscar", $"{row.Cells("EnrolmentId").Text}|{row.Cells("ChildName").Text}")
            End Using
        End Using
        Assert.Equal($"{enrolmentId}|1|PENDIN|1", Scalar($"Select concat_ws('|', enrolmentID, OccurrenceNumber, latestStatus, count(*)) From CCSEnrolments Where enrolmentID = '{enrolmentId}'"))
        Assert.Equal(2, ChildWellbeingFormHelpers.LoadChildrenLookupTableWithEnrolmentId().Rows.Count)

        ' Ceased at CCS, the enrolment is enrolled again from the start date on the form, with no end date.
        Execute(gblConnectionString, $"UPDATE CCSEnrolments SET latestStatus = 'CEASED', arrangementEndDate = '{Date.Today.AddDays(14):yyyy-MM-dd}' WHERE enrolmentID = '{enrolmentId}'")
        Using form As New frmCCSEnrolmentArrangement(ChildGuid, CStr(Scalar($"Select CCSEnrolmentsGuid From CCSEnrolments Where enrolmentID = '{enrolmentId}'"))),
              modal As New ModalHandler(AddressOf AnswerYes)
            form.Show()
            form.txtStartDate.Text = Date.Today.AddDays(7).ToShortDateString()
            form.btnReenrol.PerformClick()
            Assert.True(WaitFor(Function() form.lblProcessStatus.Text = "Submitted"), form.lblProcessStatus.Text)
        End Using
        Dim again = StandInServers.Kept("ccs:/rest/ccs/v3.0/enrolments").Last(Function(e) CStr(e("serviceID")) = ServiceId AndAlso CStr(e("childCRN")) = "222222222B")
        Assert.Equal($"{Date.Today.AddDays(7):yyyy-MM-dd}|", $"{CDate(again("startDate")):yyyy-MM-dd}|{again("endDate")}")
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
                  {"childCRN", "222222222B"}, {"determinationStartDate", "2026-12-21"}, {"weeksAtRisk", 4}, {"additionalInfo", "Bruising reported by the carer."},
                  {"StateTerritory", New JObject From {{"isNoticeToStateTerritory", True}, {"dateNoticeGiven", "2026-12-14"}, {"bodyType", "CODE12"}}}})
        Dim summary As String = Nothing
        Using list As New frmCWBDeterminations(),
              modal As New ModalHandler(Sub(f)
                                            Dim details = TryCast(f, frmCWBDeterminationDetails)
                                            If details IsNot Nothing Then summary = $"{details.txtChildName.Text}|{details.txtChildCrn.Text}|{details.txtAdditionalInfo.Text}|" &
                                                                                    $"{details.cboxWeekAtRisk.Text}|{details.chkNoticeToStateStateTerritory.Checked}|{details.cboxBodyType.SelectedValue}"
                                            f.Close()
                                        End Sub)
            list.Show()
            Assert.True(WaitFor(Function() list.grdDeterminations.RowCount = 1))
            list.btnDetails.PerformClick()
            Assert.True(WaitFor(Function() summary IsNot Nothing))
        End Using
        Assert.Equal("Nguyen, Ava|222222222B|Bruising reported by the carer.|4 Weeks|True|CODE12", summary)
    End Sub

    <Fact>
    Public Sub J27_ACertificateListedByCcsOpensWithItsWeeksEvidenceAndStateNotice()
        NewCentre("j27c")
        AtCcs("/rest/ccs/v3.0/accs/certificates", New JObject From {{"providerID", ProviderId}, {"serviceID", ServiceId}, {"childFirstName", "Ava"}, {"childLastName", "Nguyen"},
                  {"childCRN", "222222222B"}, {"certificateStartDate", "2026-12-21"}, {"weeksAtRisk", 3}, {"isEvidenceHeld", True},
                  {"StateTerritory", New JObject From {{"isNoticeToStateTerritory", True}, {"dateNoticeGiven", "2026-12-14"}, {"bodyType", "CODE05"}}}})
        Dim shown As String = Nothing
        Using list As New frmCWBCertificates(),
              modal As New ModalHandler(Sub(f)
                                            Dim details = TryCast(f, frmCWBCertificateDetails)
                                            If details IsNot Nothing Then shown = $"{details.cboxWeekAtRisk.Text}|{details.chkIsEvidenceHeld.Checked}|{details.chkNoticeToStateStateTerritory.Checked}|{details.cboxBodyType.SelectedValue}"
                                            f.Close()
                                        End Sub)
            list.Show()
            Assert.True(WaitFor(Function() list.grdCertificates.RowCount = 1 AndAlso list.btnDetails.Enabled))
            list.btnDetails.PerformClick()
            Assert.True(WaitFor(Function() shown IsNot Nothing))
        End Using
        Assert.Equal("3 Weeks|True|True|CODE05", shown)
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
        AddEnrolment("5000000028")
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
                                                                                shown.Add(MessageText(f))
                                                                                f.Close()
                                                                            End Sub)
            viewer.Show()
            viewer.btnSyncCases.PerformClick()
            Assert.True(WaitFor(Function() shown.Any()), String.Join("; ", shown))
            Assert.Equal("Inclusion Support Cases Synchronised.", shown.Single())
            ' The case is shown with its child and its care hours.
            Assert.Equal("Nguyen Ava", viewer.grdCases.GetRow(0).Cells("ChildName").Text)
            Assert.Equal("MON", viewer.grdCareHours.GetRow(0).Cells("DayOfCare").Text)
        End Using
        Assert.Equal("1", $"{Scalar("Select count(*) From ISCasePaymentType")}")
        Assert.Equal($"IS-{ServiceId}|5000000028|APPROV", Scalar("Select concat_ws('|', ISCaseId, EnrolmentId, Status) From ISCase"))
        Assert.EndsWith(Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("wattleccms:secret1")),
                        Directory.GetFiles(Path.Combine(StandInServers.DataDir, "requests"), "*ccms*").Select(Function(f) File.ReadAllText(f)).
                            Last(Function(t) t.Contains("ApprovalId=" & ServiceId)).Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Authorization")).Trim())

        ' The claim screen: Erin, the centre's IS educator, 2 hours on the Monday and 3 on the
        ' Tuesday of week 2650 make 5 hours claimed.
        Execute(gblConnectionString, "INSERT INTO CentreEmployees (CentreEmployeesGuid, Firstname, Surname, ISSEducator, Visible) VALUES ('6a6c2a1e-0000-4000-8000-0000000000ed', 'Erin', 'Ward', 1, 1)",
                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, YearWeek, TransDate, EntryType, EntryGuid, EnrolmentGuid, ISCaseID, SessionHours, Absent) SELECT uuid(), '{ChildGuid}', '2650', d, 2, '{SessionGuid}', CCSEnrolmentsGuid, 'IS-{ServiceId}', 8, 0 FROM CCSEnrolments, (SELECT '2026-12-14' d UNION SELECT '2026-12-15') days")
        shown.Clear()
        Using form As New frmCreateClaimv2(), modal = KeepAndClose(shown)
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
            ' Sent as a declared IHC claim (Non Face-to-Face, the one provision offered in BCP mode), it is
            ' saved as CCMS received it.
            form.chkDeclaration.Checked = True
            form.cmbPaymentType.SelectedItem = "IHC-Inclusion Support"
            form.cmbServiceProvision.SelectedItem = "Non Face-to-Face"
            form.btnSend.PerformClick()
            ' A second click while the claim is on its way sends no second claim.
            form.btnSend.PerformClick()
            Assert.True(WaitFor(Function() shown.Any()))
        End Using
        Assert.EndsWith(": Claim Uploaded", shown.Single())
        Dim claimId = CStr(Scalar($"Select ISCaseClaimID From ISCaseClaim Where ISCaseID = 'IS-{ServiceId}' And YearWeek = '2650' And HoursClaimed = '005:00'"))
        ' A centre whose database lacks the claim gets it back from CCMS in the week's claims.
        Execute(gblConnectionString, "DELETE FROM ISCaseClaim")
        shown.Clear()
        Using query As New frmQryISSv2(), modal = KeepAndClose(shown)
            query.Show()
            query.txtYearWeek.Text = "2650"
            query.butSynchronizeWithFaHSCIA.PerformClick()
            Assert.True(WaitFor(Function() shown.Any()))
            Assert.EndsWith(": Claims Synchronized", shown.Single())
            Assert.Equal(1, query.dgvISSClaims.Rows.Count)
            Assert.Equal({claimId, "005:00"}, {"ISCaseClaimID", "HoursClaimed"}.Select(Function(c) $"{query.dgvISSClaims.Rows(0).Cells(c).FormattedValue}"))
        End Using
        Assert.Equal(claimId, CStr(Scalar("Select ISCaseClaimID From ISCaseClaim")))
    End Sub

    <Fact>
    Public Sub J28_TheClaimsScreenListsTheClaimsOfEachWeekSynchronised()
        NewCentre("j28w")
        Execute(gblConnectionString, "INSERT INTO ISCaseClaim (ISCaseClaimGuid, ISCaseID, ISCaseClaimID, YearWeek, HoursClaimed) VALUES (uuid(), 'IS-1', 'C-2649', '2649', '004:00'), (uuid(), 'IS-1', 'C-2650', '2650', '005:00')")
        Dim shown As New List(Of String)
        Using query As New frmQryISSv2(), modal = KeepAndClose(shown)
            query.Show()
            ' One week, then the next, each entered and synchronised in turn.
            For Each week In {"2649", "2650"}
                shown.Clear()
                query.txtYearWeek.Text = week
                query.butSynchronizeWithFaHSCIA.PerformClick()
                Assert.True(WaitFor(Function() shown.Any()))
                Assert.EndsWith(": Claims Synchronized", shown.Single())
                Assert.Equal({"C-" & week}, query.dgvISSClaims.Rows.Cast(Of DataGridViewRow)().Select(Function(r) $"{r.Cells("ISCaseClaimID").FormattedValue}"))
            Next
        End Using
    End Sub

    ' A remittance line that CCMS pays for an enrolment of the centre's child is shown with the
    ' child's name on the remittance advice.
    <Fact>
    Public Sub J28_ARemittanceLinePaidForAnEnrolmentShowsItsChild()
        NewCentre("j28remit")
        AddEnrolment("5000000086")
        Execute(gblConnectionString, "UPDATE CCSEnrolments SET childFirstName = 'Ava', childLastName = 'Nguyen'")
        Dim clearing = "86" & ServiceId.Substring(4)
        ' The department's remittance line, as CCMS lists it for the clearing.
        Using http As New HttpClient()
            http.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Basic", Convert.ToBase64String(Text.Encoding.ASCII.GetBytes("department:secret")))
            Dim payment = New JObject From {{"Payment", New JObject From {{"PaymentLineItemId", "PL-" & clearing}, {"ClearingNumber", clearing}, {"PayeeId", ServiceId},
                {"DatePaid", "2026-12-10T00:00:00"}, {"PaymentType", "ISS"}, {"GSTExclusiveAmount", "150.00"}, {"OffsetIndicator", "N"}, {"EnrolmentId", "5000000086"}}}}
            Assert.True(http.PostAsync("http://127.0.0.1:8790/childcare/ccms/remittance/json/queryremittance", New StringContent(payment.ToString(), Text.Encoding.UTF8, "application/json")).Result.IsSuccessStatusCode)
        End Using
        Dim shown As New List(Of String)
        Dim names As String() = Nothing
        Using form As New frmRemittancev2(), modal = KeepAndClose(shown)
            form.Show()
            form.cmbClearingNumbers.Text = clearing
            form.btnRemittanceAdvice.PerformClick()
            Assert.True(WaitFor(Function() Application.OpenForms.OfType(Of frmReportsViewer)().Any() OrElse shown.Any()), String.Join("|", shown))
            Dim viewer = Application.OpenForms.OfType(Of frmReportsViewer)().Single()
            Application.DoEvents()
            names = viewer.CrystalReportViewer1.Controls.OfType(Of DataGridView)().Single().Rows.Cast(Of DataGridViewRow)().Select(Function(r) $"{r.Cells("ChildName").Value}").ToArray()
            viewer.Close()
        End Using
        Assert.Empty(shown)
        Assert.Equal({"Nguyen Ava"}, names)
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

    ' Check Attendances clicked before a week is displayed says it failed, and the screen stays
    ' open for a week to be displayed.
    <Fact>
    Public Sub J30_CheckAttendancesBeforeAWeekIsDisplayedSaysItFailed()
        NewCentre("j30check")
        clsCentreDetails.Street = "1 Wattle St"
        clsCentreDetails.Suburb = "Wattle Grove"
        clsCentreDetails.State = "NSW"
        clsCentreDetails.PostCode = "2173"
        Dim shown As New List(Of String)
        ' The handler comes first: the screen's empty week box already warns as it is made.
        Using modal = KeepAndClose(shown), form As New frmUploadAttendances()
            form.Show()
            form.btnCheckAttendances.PerformClick()
            Assert.True(WaitFor(Function() shown.Any(Function(m) m.StartsWith("Unsuccessful")) AndAlso form.btnClose.Enabled), String.Join("|", shown))
            Assert.False(form.IsDisposed)
        End Using
    End Sub

    ' A check of a displayed week whose download of the reports lodged at CCS fails (the centre's
    ' PRODA device has no key yet) says it failed, and not that the week was checked and can be
    ' uploaded: nothing is taken as lodged.
    <Fact>
    Public Sub J30_ACheckWhoseDownloadFailsSaysSoAndNotThatTheWeekWasChecked()
        NewCentre("j30fail")
        clsCentreDetails.Street = "1 Wattle St"
        clsCentreDetails.Suburb = "Wattle Grove"
        clsCentreDetails.State = "NSW"
        clsCentreDetails.PostCode = "2173"
        clsCentreDetails.CentreYearWeek = "2650"
        clsCentreDetails.CCSRSAPrivateKeyXML = Nothing
        Bootstrap.RegisterDependencyInjection()
        Dim shown As New List(Of String)
        Using modal = KeepAndClose(shown), form As New frmUploadAttendances()
            form.Show()
            form.butDisplayAttendance.PerformClick()
            form.btnCheckAttendances.PerformClick()
            Assert.True(WaitFor(Function() shown.Any(Function(m) m.StartsWith("Unsuccessful")) AndAlso form.btnClose.Enabled), String.Join("|", shown))
            Assert.DoesNotContain("Attendances checked", form.lblProcessing.Text)
        End Using
    End Sub

    ' The statement printed from a week's session subsidy, when CCS has subsidised only one of the
    ' week's two reported sessions: the statement is made, the other session with no CCS amount.
    <Fact>
    Public Sub J30_TheStatementOfAWeekIsPrintedWhenASessionReportedHasNoSubsidyYet()
        NewCentre("j30soe")
        AddEnrolment("5000000078")
        Dim care = Function(day As String) New JObject From {{"date", day}, {"startTime", "09:00:00"}, {"endTime", "17:00:00"}, {"amountCharged", "120.00"}}
        AtCcs("/rest/ccs/v2.0/sessionreports", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000078"}, {"sessionReportStartDate", "2026-12-07"},
                  {"sessionReportEndDate", "2026-12-13"}, {"reportType", "AC"}, {"SessionOfCares", New JArray(care("2026-12-07"), care("2026-12-08"))}})
        AtCcs("/rest/ccs/v1.0/sessionsubsidy", New JObject From {{"serviceID", ServiceId}, {"enrolmentID", "5000000078"}, {"sessionReportStartDate", "2026-12-07"},
                  {"initialSubmittedDateTime", "2026-12-14T10:00:00+10:00"}, {"weeklyFeeChargedByService", "240.00"}, {"weeklyHoursInCare", "16"}, {"weeklySubsidisedHours", "8"},
                  {"SessionOfCares", New JArray(New JObject From {{"date", "2026-12-07"}, {"startTime", "09:00:00"}, {"endTime", "17:00:00"},
                      {"Entitlements", New JArray(New JObject From {{"type", "CCS"}, {"amount", "100.00"}})}})}})
        ' What the session subsidy dialog's Print Statement previews.
        Dim made = New CCSReportHelpers().GenerateReportDocument(New List(Of String) From {"5000000078"}, "2649", "2649")
        Assert.True(WaitFor(Function() made.IsCompleted))
        Assert.Null(made.Exception)
        Assert.NotNull(made.Result)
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
    Public Sub J32_ADebtsRowButtonOpensTheAlternativePaymentArrangementSubmittedForIt()
        NewCentre("j32")
        AtCcs("/rest/ccs/v1.0/debts", New JObject From {{"providerID", ProviderId}, {"issuedDate", Date.Today.AddDays(-7).ToString("yyyy-MM-dd")}, {"status", "OPEN"},
                  {"originalAmount", "500.00"}, {"outstandingBalance", "450.00"}, {"serviceID", ServiceId}, {"serviceName", "Wattle Grove"}})
        Dim shown As String = Nothing
        ' The arrangement: 40% withheld from the service's subsidy; the message after it is closed.
        Using form As New frmDebtManagement(), modal As New ModalHandler(Sub(f)
                                                                               Dim dialog = TryCast(f, frmCCSDebtSubmitAlternativePaymentDialog)
                                                                               If dialog Is Nothing Then f.Close() : Return
                                                                               If shown IsNot Nothing Then Return
                                                                               shown = $"{dialog.txtOutstandingBalance.Text}|{dialog.txtOffsettingServiceId.Text}"
                                                                               dialog.cboxArrangementType.SelectedValue = "WHS"
                                                                               dialog.nudOffsettingPercentage.Value = 40
                                                                               dialog.btnSubmit.PerformClick()
                                                                           End Sub)
            form.Show()
            form.btnDisplayDebts.PerformClick()
            Assert.True(WaitFor(Function() form.grdDebt.RowCount = 1))
            ClickButtonCell(form.grdDebt, 0)
            Assert.True(WaitFor(Function() StandInServers.Kept("ccs:/rest/ccs/v1.0/debts/arrangements").Any(Function(a) CStr(a("offsettingArrangementServiceID")) = ServiceId)))
        End Using
        Assert.Equal($"$450.00|{ServiceId}", shown)
        Dim sent = StandInServers.Kept("ccs:/rest/ccs/v1.0/debts/arrangements").Single(Function(a) CStr(a("offsettingArrangementServiceID")) = ServiceId)
        Assert.Equal($"WHS|40|{ProviderId}", $"{sent("paymentArrangementType")}|{sent("offsettingArrangementPercentage")}|{sent("providerID")}")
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
            ' Unbound first: Mono's grid raises SelectionChanged while the form is disposed.
            CType(form.Controls.Find("dgvUsers", True).Single(), DataGridView).DataSource = Nothing
        End Using
        Dim personId = CStr(Scalar("Select CCSPersonnelId From UserDetails Where Login = 'kim'"))
        Dim personnel = StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles").Single(Function(p) CStr(p("personID")) = personId)
        Assert.Equal(ProviderId, CStr(personnel("providerID")))
        Assert.Contains("""MANCON""", personnel.ToString())
    End Sub

    ' A service role with no end date, taken off the personnel in the roles grid, ends at CCS from
    ' tomorrow.
    <Fact>
    Public Sub J33_AServiceRoleRemovedFromAPersonnelIsEndedAtCcs()
        NewCentre("j33r")
        Dim personId = ServiceId.Substring(4)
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
            form.txtPersonnelId.Text = personId
            form.txtFirstName.Text = "Kim"
            form.txtLastName.Text = "Park"
            Dim roles = CType(form.gdUserRoles.DataSource, DataTable)
            roles.Rows.Add("OPERAT", Nothing, Nothing, Date.Today.AddYears(-1))
            roles.AcceptChanges()
            roles.Rows(0).Delete()
            form.btnCCSUpdateUserDetails.PerformClick()
            Assert.True(WaitFor(Function() StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles").Any(Function(p) CStr(p("personID")) = personId)))
            CType(form.Controls.Find("dgvUsers", True).Single(), DataGridView).DataSource = Nothing
        End Using
        Dim personnel = StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles").Single(Function(p) CStr(p("personID")) = personId)
        Dim role = personnel("Roles").Single(Function(r) CStr(r("type")) = "OPERAT")
        Assert.Equal("03", CStr(role("action")))
        Assert.Equal(Date.Today.AddDays(1), role.Value(Of Date)("endDate"))
    End Sub

    <Fact>
    Public Sub J33_TheProviderAtCcsIsShownWithItsServicesWhenItHasNoBankAccountOnRecord()
        NewCentre("j33p")
        AtCcs("/rest/ccs/v2.0/providerprofiles", New JObject From {{"providerID", ProviderId}, {"Service", New JObject From {{"results", New JArray(New JObject From {{"serviceID", ServiceId}})}}}})
        Using form As New frmCCSProviderDetails(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            Assert.True(WaitFor(Function() form.dgvServiceDetails.RowCount = 1))
        End Using
    End Sub

    ' Ann, key personnel on file for the service's approval (no row of hers is current), updates her
    ' details at CCMS, which takes her as the authorised person, first name first.
    <Fact>
    Public Sub J33_AnApprovalPersonnelUpdateNamesTheKeyPersonnelOnFileAsTheAuthorisedPerson()
        NewCentre("j33a")
        clsCentreDetails.ServiceCCBApprovalIDLDC = ServiceId
        clsCentreDetails.KMLoginFirstName = "Ann"
        clsCentreDetails.KMLoginLastName = "Lee"
        Execute(gblConnectionString, "INSERT INTO Approvals_Users (ID, CCBApprovalID, Firstname, Lastname, IsCurrent, IsKeyPersonnel, IsAuthorisedPerson, AuthorisationStatus, SPPersonnelId, PhoneNumber, Qualification1, DateOfEffect, StartDate) " &
                $"VALUES (1, '{ServiceId}', 'Ann', 'Lee', 0, 1, 0, 'Authorised', '{ServiceId}', '0400000000', 'Diploma', '2026-01-01', '2026-01-01')")
        Using form As New frmCCMSApprovalUsers(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.DataGridView1.Rows(1).Selected = True
            form.cmbKMUsers.SelectedIndex = 1
            form.butUpdateCCMS.PerformClick()
        End Using
        Dim sent = StandInServers.Kept("soap:ccms.dss.gov.au/SPInterface/provider.interface").Single(Function(c) CStr(c("arguments")("CCBApprovalId")) = ServiceId)("arguments")
        Assert.Equal($"Ann|Lee|{ServiceId}", $"{sent("AuthorisedPersonFirstName")}|{sent("AuthorisedPersonLastName")}|{sent("AuthorisedPersonId")}")
    End Sub

    ' A synchronise of the approval's personnel that CCMS answers with no approval keeps the
    ' personnel on file.
    <Fact>
    Public Sub J33_ASynchroniseThatGetsNoApprovalKeepsThePersonnelOnFile()
        NewCentre("j33s")
        clsCentreDetails.ServiceCCBApprovalIDLDC = ServiceId
        Execute(gblConnectionString, $"INSERT INTO Approvals_Users (ID, CCBApprovalID, Firstname, Lastname, IsCurrent) VALUES (1, '{ServiceId}', 'Ann', 'Lee', 1)")
        Using form As New frmCCMSApprovalUsers(), modal As New ModalHandler(Sub(f) f.Close())
            form.Show()
            form.butSynchronizeAll.PerformClick()
        End Using
        Assert.Equal("Ann", $"{Scalar("Select GROUP_CONCAT(Firstname) From Approvals_Users")}")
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
