Imports System.Security.Cryptography
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports EVNEFEN
Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client.Entities.Enrolments

' Excursions roll, enrolment download mismatches and debt arrangements, on a scratch database of
' their own and the stand-in CCS server.
<Collection("Program database")>
Public Class RestTests
    Implements IClassFixture(Of StandInServers)

    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_rest_tests"

    Private Shared Sub UseDatabase(ParamArray sql As String())
        Using conn As New MySqlConnection(Server)
            conn.Open()
            For Each s In {$"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}", $"USE {Db}"}.Concat(sql)
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        gblConnectionString = $"{Server};Database={Db}"
        gblXMLDB = New XMLDBNEW With {.DatabaseName = Db}
        gblDBConnector = New MySqlDB(gblXMLDB)
    End Sub

    Private Shared Function Columns(names As IEnumerable(Of String)) As String
        Return String.Join(", ", names.Select(Function(n) n & " VARCHAR(100)"))
    End Function

    ' Hands each modal window the job opens to the action, from inside its modal loop; after a
    ' minute every modal window is closed so that a stuck job fails instead of hanging.
    Private Shared Function OnModal(action As Action(Of Form)) As Timer
        Dim seen As New HashSet(Of Form)
        Dim deadline = Date.Now.AddMinutes(1)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                       If Date.Now > deadline Then
                                           f.Close()
                                       ElseIf seen.Add(f) Then
                                           action(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    <Fact>
    Public Sub TheYDExcursionsRollListsTheChildrenOfTheChosenExcursionWithTheCustomColumns()
        Dim family = {"GuardiansSurname", "GuardiansFirstName", "GuardiansHomePhone", "GuardiansMobilePhone", "GuardiansEmployerPhone",
                      "PartnersSurname", "PartnersFirstName", "PartnersHomePhone", "PartnersMobilePhone", "PartnersEmployerPhone"}.
                      Concat(Enumerable.Range(1, 3).SelectMany(Function(i) {$"EmergenceyContact{i}", $"EmergenceyPhone{i}", $"EmergenceyMobile{i}"}))
        UseDatabase("CREATE TABLE Classifications (ClassificationsGuid VARCHAR(50) PRIMARY KEY, TypeID INT, Name VARCHAR(50), Visible TINYINT(1))",
                    "CREATE TABLE AccountTransactions (ChildGuid VARCHAR(50), YearWeek VARCHAR(4), TransDate DATETIME, ExcursionGuid VARCHAR(50), ExcursionAllocation INT, ExcursionAllocationMax INT)",
                    "CREATE TABLE Children (ChildrenGuid VARCHAR(50) PRIMARY KEY, FamilyGuid VARCHAR(50), Surname VARCHAR(50), FirstName VARCHAR(50), Medication VARCHAR(50), Allergies VARCHAR(50))",
                    $"CREATE TABLE Families (FamilyGuid VARCHAR(50) PRIMARY KEY, {Columns(family)})",
                    $"CREATE TABLE CustomReports (CustomReportsGuid VARCHAR(50) PRIMARY KEY, Name VARCHAR(50), {Columns(Enumerable.Range(1, 8).SelectMany(Function(i) {$"Heading{i}", $"Width{i}"}))})",
                    "INSERT INTO Classifications VALUES ('zoo', 11, 'Zoo', 1), ('museum', 11, 'Museum', 1)",
                    "INSERT INTO Children VALUES ('c1', 'f1', 'Nguyen', 'Ava', '', 'Peanuts'), ('c2', 'f1', 'Nguyen', 'Noah', '', '')",
                    "INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName) VALUES ('f1', 'Nguyen', 'Linh')",
                    "INSERT INTO AccountTransactions VALUES ('c1', '2410', '2024-03-06', 'zoo', 1, 20), ('c2', '2410', '2024-03-07', 'museum', 1, 20)",
                    "INSERT INTO CustomReports (CustomReportsGuid, Name, Heading1, Width1, Heading2, Width2) VALUES ('r1', 'Custom Excursions Roll', 'Hat', '3', 'Bus', '0')")
        clsCentreDetails.CentreYearWeek = "2410"
        clsCentreDetails.CentreName = "Little Acorns"
        Dim file = Path.Combine(Path.GetTempPath(), "yd-excursions-2410.pdf")

        Using host As New Form(), roll As New CtrlYDExcursions("Young Discovers Excursions Roll")
            host.Controls.Add(roll)
            host.Show()
            ' The excursions of the week are listed by date: the zoo on Wednesday comes first.
            roll.lbExcursion.SetSelected(0, True)
            Using OnModal(Sub(viewer)
                              Dim report = DirectCast(DirectCast(viewer, frmReportsViewer).CrystalReportViewer1.ReportSource, ReportDocument)
                              report.ExportOptions.DestinationOptions = New DiskFileDestinationOptions With {.DiskFileName = file}
                              report.Export()
                              viewer.Close()
                          End Sub)
                DirectCast(roll, IPrint).Print()
            End Using
        End Using

        Dim text = System.Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(file))
        Assert.Contains("Nguyen Ava", text)
        Assert.Contains("Peanuts", text)
        Assert.DoesNotContain("Nguyen Noah", text)
        ' A custom column with a width of 0 is left out.
        Assert.Contains("Hat", text)
        Assert.DoesNotContain("Bus", text)
    End Sub

    <Fact>
    Public Sub DownloadedEnrolmentsThatMatchNoChildAreTheOnesTheMismatchReportLists()
        Dim enrolment = {"CCSEnrolmentsGuid", "ModifiedOn", "ModifiedBy", "enrolmentId", "childGuid", "childFirstName", "childLastName", "childDateOfBirth",
                         "childCRN", "createdDateTime", "lastUpdatedDateTime", "noticeType", "lateSubmissionReason", "arrangementType", "reasonForPEA",
                         "arrangementStartDate", "arrangementEndDate", "enrolmentEndDate", "signingPartyIndividualLastName", "signingPartyIndividualFirstName",
                         "signingPartyOrganisationName", "individualLastName", "individualFirstName", "individualDateOfBirth", "individualCRN",
                         "isChildInStateCare", "usualEducatorPersonID", "usualEducatorAddressLine1", "usualEducatorAddressLine2", "usualEducatorAddressSuburb",
                         "usualEducatorAddressState", "usualEducatorAddressPostCode", "sessionIndicator", "numberOfWeeksCycle", "isRecordOverwritten",
                         "occurrenceNumber", "latestStatus", "latestStatusReason", "latestStatusDateTime"}
        UseDatabase($"CREATE TABLE CCSEnrolments ({Columns(enrolment)}, PRIMARY KEY (CCSEnrolmentsGuid))",
                    "CREATE TABLE CCSEnrolmentSessions (CCSEnrolmentSessionsGuid VARCHAR(50) PRIMARY KEY, enrolmentGuid VARCHAR(50))",
                    "CREATE TABLE Children (ChildrenGuid VARCHAR(50) PRIMARY KEY, FamilyGuid VARCHAR(50), CRN VARCHAR(20), FirstName VARCHAR(50), Surname VARCHAR(50), DOB DATETIME, Visible TINYINT(1))",
                    "CREATE TABLE Families (FamilyGUID VARCHAR(50) PRIMARY KEY, CRN VARCHAR(20), GuardiansFirstName VARCHAR(50), GuardiansSurname VARCHAR(50), GuardiansDOB DATETIME, Visible TINYINT(1))",
                    "INSERT INTO Families VALUES ('22222222-2222-2222-2222-222222222222', '111111111A', 'Linh', 'Nguyen', '1990-01-01', 1)",
                    "INSERT INTO Children VALUES ('11111111-1111-1111-1111-111111111111', '22222222-2222-2222-2222-222222222222', '222222222B', 'Ava', 'Nguyen', '2021-05-01', 1)")

        Dim notices As New List(Of CcsEnrolmentNotice) From {
            New CcsEnrolmentNotice With {.EnrolmentId = "E1", .ChildCrn = "222222222B", .ChildFirstName = "Ava", .ChildLastName = "Nguyen", .IndividualCrn = "111111111A", .Status = "CONFIR"},
            New CcsEnrolmentNotice With {.EnrolmentId = "E2", .ChildCrn = "333333333C", .ChildFirstName = "Oscar", .ChildLastName = "Brown", .IndividualCrn = "444444444D", .Status = "CONFIR"}}
        Dim result As clsAccountGenerator.EnrolmentsDownloadedResult
        ' A failure shows a message first (closed here), then throws.
        Using OnModal(Sub(f) f.Close())
            result = clsAccountGenerator.SynchronizeEnrolmentsWithCCS(notices)
        End Using

        Assert.Equal(1, result.EnrolmentsUpdated)
        Assert.Equal("E1", gblDBConnector.GetSQLValue("Select enrolmentId From CCSEnrolments Where childGuid = '11111111-1111-1111-1111-111111111111'"))
        frmCCSEnrolmentDownloadMismatchReport.ShowReport(result.EnrolmentsMismatched)
        Using report = Application.OpenForms.OfType(Of frmCCSEnrolmentDownloadMismatchReport)().Single()
            Dim row = Assert.Single(report.gdReport.GetRows())
            Assert.Equal("E2", row.Cells("EnrolmentId").Text)
            Assert.Equal("Brown, Oscar", row.Cells("ChildName").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AWithholdingArrangementSubmittedForADebtReachesCcs()
        ' The centre's PRODA device and CCS identifiers, as the centre details hold them.
        Using rsa As New RSACryptoServiceProvider(2048)
            clsCentreDetails.CCSRSAPrivateKeyXML = rsa.ToXmlString(True)
        End Using
        clsCentreDetails.CCSPRODAOrgId = "2222222222"
        clsCentreDetails.CCSProviderId = "190-00000001"
        clsCentreDetails.CCSLoginPersonnelId = "1000000001"
        clsCentreDetails.CCSDeviceName = "evnefen-test-device"
        Bootstrap.RegisterDependencyInjection()
        Dim serviceId = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)

        Dim answer As DialogResult
        Using OnModal(Sub(f)
                          Dim dialog = TryCast(f, frmCCSDebtSubmitAlternativePaymentDialog)
                          If dialog Is Nothing Then
                              f.Close()   ' the message that tells how the submission went
                              Return
                          End If
                          dialog.cboxArrangementType.SelectedValue = "WHS"
                          dialog.nudOffsettingPercentage.Value = 40
                          dialog.btnSubmit.PerformClick()
                      End Sub)
            answer = frmCCSDebtSubmitAlternativePaymentDialog.ShowSubmitDialog(1200D, 800D, serviceId)
        End Using

        Assert.Equal(DialogResult.OK, answer)
        Dim sent = Assert.Single(StandInServers.Kept("ccs:/rest/ccs/v1.0/debts/arrangements").Where(Function(a) CStr(a("offsettingArrangementServiceID")) = serviceId))
        Assert.Equal("WHS", CStr(sent("paymentArrangementType")))
        Assert.Equal(40, CInt(sent("offsettingArrangementPercentage")))
        Assert.Equal("190-00000001", CStr(sent("providerID")))
    End Sub
End Class
