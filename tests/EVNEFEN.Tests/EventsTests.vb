Imports System.Reflection
Imports EVNEFEN
Imports MySql.Data.MySqlClient

' Screens opened from the main window (JOBS.md J04, J25), driven through their own controls on a
' scratch database of their own.
<Collection("Program database")>
Public Class EventsTests
    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_events_tests"

    Private Shared ReadOnly Tables As String() = {
        "CentreDetails (CentreDetailsGUID VarChar(50) PRIMARY KEY, Name VarChar(50), ServiceType VarChar(50), ServiceID VarChar(20), Street VarChar(50), SuburbGuid VarChar(50), " &
            "Phone VarChar(20), Mobile VarChar(20), Fax VarChar(20), ABN VarChar(20), YearWeek VarChar(4), TypeOfCentre Integer, GroupCode VarChar(50), " &
            "UseBirthdayReminders TinyInt(1), UseImmunisationReminders TinyInt(1), UseFamilyReminders TinyInt(1), GridColumnRatio Decimal(10,4), UseTransportOption TinyInt(1), " &
            "BackGroundColourCode Integer, EnrolmentUpdatedDate DateTime, SupportExpiryDate Date, KioskExpiryDate DateTime, OpeningTime VarChar(20), ClosingTime VarChar(20), " &
            "MaxNumberOfChildren Integer, ShowCCSToolBar TinyInt(1), EstimateCCS TinyInt(1), CCMSLogonID VarChar(50), CCMSPassword VarChar(50), SpecialFlag BigInt, " &
            "EziDebitDigitalKey VarChar(50), EziDebitDownloadedDate DateTime, EziDebitCustomerId VarChar(50), EziDebitCustomerReference VarChar(50), StatementMessage Text, " &
            "BPayBillerCode VarChar(20), BPayCustomerPrefix VarChar(20), EmailAddress VarChar(100), EmailIncoming VarChar(100), EmailOutgoing VarChar(100), EmailUserName VarChar(100), " &
            "EmailPassword VarChar(100), EmailPort Integer, EmailSSL TinyInt(1), EmailClient VarChar(50), EmailDefaultSettings VarChar(50), EmailForAccountsDept VarChar(100), " &
            "Website VarChar(100), ProxyUserName VarChar(50), ProxyUserPassword VarChar(50), SigPath VarChar(255), StatementLogoPath VarChar(255), LogonImagePath VarChar(255), " &
            "SignatoryName VarChar(50), SignatoryPosition VarChar(50), DatabaseVersion Decimal(10,4), KioskType VarChar(20), KioskLastDownLoaded DateTime, " &
            "OnlineEnrolmentsDitigalKey VarChar(50), KMKioskDigitalKey VarChar(50), KioskLastChangesId BigInt, CCSDeviceRegistrationStatus VarChar(20), CCSDeviceName VarChar(50), " &
            "CCSDeviceExpiryOn DateTime, CCSDeviceKeyExpiryOn DateTime, CCSPRODAOrgId VarChar(20), CCSRSAPrivateKeyXML MediumBlob, CCSProviderId VarChar(20), " &
            "BookingsUploadedDateUtc DateTime, EnableInclusionSupport TinyInt(1), CCSPRODADeviceUpdatedOn DateTime, PaymentGatewayType VarChar(50), IncludeSignatureOnReports TinyInt(1), " &
            "EmailAddressName VarChar(100), UseDordaNiaFromAddress TinyInt(1), QKFSSecretKey VarChar(100), QKFSClientKey VarChar(100), QKFSAgreementNumber VarChar(20), " &
            "QKFSBeneficiaryAccountNumber VarChar(20), QKFSProgramType VarChar(10), Account_ID VarChar(50), NSWSEID VarChar(20))",
        "CentreSettings (CentreSettingsGuid VarChar(50) PRIMARY KEY, CentreGuid VarChar(50), SettingsKey VarChar(250), SettingsValue VarChar(250))",
        "UserDefaults (UserDefaultsGuid VarChar(50) PRIMARY KEY DEFAULT (uuid()), ModifiedOn DateTime, ModifiedBy VarChar(50), UserCurrentLocation VarChar(50), UserOption1 VarChar(255), UserOption2 VarChar(255), UserOption3 VarChar(255), UserOption4 VarChar(255), UserOption5 VarChar(255), UserOption6 VarChar(255), UserOption7 VarChar(255))",
        "Classifications (ClassificationsGuid VarChar(50) PRIMARY KEY, ID Integer, TypeID Integer, Name VarChar(50), Text1 VarChar(50), Text2 VarChar(50))",
        "Families (FamilyGuid VarChar(50) PRIMARY KEY, GuardiansFirstName VarChar(50), GuardiansSurname VarChar(50), GuardiansDOB DateTime, CRN VarChar(14))",
        "Children (ChildrenGuid VarChar(50) PRIMARY KEY, FamilyGuid VarChar(50), CRN VarChar(20), FirstName VarChar(50), Surname VarChar(50), DOB DateTime)",
        "Sessions (SessionsGuid VarChar(50) PRIMARY KEY, Name VarChar(50), Hours Decimal(10,4), Cost Decimal(10,4), Start DateTime, Finish DateTime)",
        "CCSEnrolments (CCSEnrolmentsGuid VarChar(50) PRIMARY KEY, ModifiedOn DateTime, ModifiedBy VarChar(50), childGuid VarChar(50), enrolmentID VarChar(20), OccurrenceNumber Integer, " &
            "noticeType VarChar(4), arrangementType VarChar(4), reasonForPEA VarChar(6), arrangementStartDate DateTime, arrangementEndDate DateTime, childFirstName VarChar(50), " &
            "childLastName VarChar(50), childDateOfBirth DateTime, childCRN VarChar(10), individualFirstName VarChar(50), individualLastName VarChar(50), individualDateOfBirth DateTime, " &
            "individualCRN VarChar(10), signingPartyIndividualFirstName VarChar(50), signingPartyIndividualLastName VarChar(50), signingPartyOrganisationName VarChar(50), " &
            "isChildInStateCare TinyInt(1), lateSubmissionReason Text, sessionIndicator VarChar(1), numberOfWeeksCycle VarChar(1), latestStatus VarChar(6), lastEnrolmentSubmittedTime DateTime)",
        "CCSEnrolmentSessions (CCSEnrolmentSessionsGuid VarChar(50) PRIMARY KEY, ModifiedOn DateTime, ModifiedBy VarChar(50), enrolmentGuid VarChar(50), childGuid VarChar(50), " &
            "enrolmentID VarChar(20), cycleWeekNumber VarChar(1), sessionType VarChar(6), sessionDay VarChar(3), startTime DateTime, endTime DateTime, standardAmount Decimal(10,4), " &
            "sessionUnitOfMeasure VarChar(6), casualSessionDescription Text, hoursInCasualSession Decimal(10,4), SessionsGuid VarChar(50))"}

    Private Shared Sub UseDatabase(ParamArray rows As String())
        Dim connection = $"{Server};Database={Db}"
        Using conn As New MySqlConnection(Server)
            conn.Open()
            For Each s In {$"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}", $"USE {Db}"}.Concat(Tables.Select(Function(t) "CREATE TABLE " & t)).Concat(rows)
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        gblXMLDB = New XMLDBNEW With {.DatabaseName = Db}
        gblDBConnector = New MySqlDB(gblXMLDB)
        gblConnectionString = connection
    End Sub

    Private Shared Function Scalar(sql As String) As Object
        Using conn As New MySqlConnection(gblConnectionString)
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    <Fact>
    Public Sub TheCentreDetailsSaveWhatWasTyped()
        UseDatabase("INSERT INTO CentreDetails (CentreDetailsGUID, Name, YearWeek, TypeOfCentre, Phone) VALUES ('centre-1', 'Old Name', '2410', 0, '0700')")
        Try
            Using form As New frmCentreDetails()
                form.Show()
                Assert.Equal("Old Name", form.txtCentreName.Text)
                form.txtCentreName.Text = "Koala Corner"
                form.txtCurrentWeek.Text = "2411"
                form.cmbCentreType.SelectedIndex = 1
                form.chkKindyHub.Checked = True
                form.btnSave.PerformClick()
            End Using
        Finally
            ' The suburb list is kept for the program's run; it was read from this scratch database.
            GetType(Vars).GetField("dsSuburb", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        End Try

        Assert.Equal("Koala Corner|2411|1|0700", Scalar("Select concat_ws('|', Name, YearWeek, TypeOfCentre, Phone) From CentreDetails"))
        Assert.Equal("True", Scalar("Select SettingsValue From CentreSettings Where SettingsKey = 'KindyHubEnabled'"))
        Assert.Equal("Koala Corner", clsCentreDetails.CentreName)
    End Sub

    <Fact>
    Public Sub AWeekGridChangeReachesTheSavedEnrolment()
        UseDatabase("INSERT INTO Families VALUES ('f1', 'Anh', 'Nguyen', '1990-01-01', '111')",
                    "INSERT INTO Children VALUES ('c1', 'f1', '222', 'Minh', 'Tran', '2020-05-01')",
                    "INSERT INTO Sessions VALUES ('am', 'Morning', 5, 50, '2000-01-01 07:00', '2000-01-01 12:00'), ('pm', 'Afternoon', 6, 70, '2000-01-01 12:00', '2000-01-01 18:00')",
                    "INSERT INTO CCSEnrolments (CCSEnrolmentsGuid, childGuid, enrolmentID, OccurrenceNumber, arrangementType, arrangementStartDate, childFirstName, sessionIndicator, numberOfWeeksCycle) " &
                        "VALUES ('e1', 'c1', '555', 1, 'CWA', '2024-03-04', 'Minh', 'R', '1')",
                    "INSERT INTO CCSEnrolmentSessions (CCSEnrolmentSessionsGuid, enrolmentGuid, childGuid, enrolmentID, cycleWeekNumber, sessionType, sessionDay, startTime, endTime, standardAmount, sessionUnitOfMeasure, SessionsGuid) " &
                        "VALUES ('s1', 'e1', 'c1', '555', '1', 'ROUTIN', '1', '2000-01-01 07:00', '2000-01-01 12:00', 50, 'SESSIO', 'am')")

        Using form As New frmCCSEnrolmentArrangement("c1", "e1")
            form.Show()
            Assert.Equal("555", form.txtEnrolmentID.Text)
            ' The user picks the afternoon session in week 1's grid.
            Dim week1 = form.grdWeek1.Controls.OfType(Of DataGridView)().Single()
            week1.Rows(0).Cells("SessionsGuid").Value = "pm"
            form.btnSave.PerformClick()
        End Using

        Assert.Equal("pm|70.0000|12:00:00|18:00:00|1", Scalar("Select concat_ws('|', SessionsGuid, standardAmount, Time(startTime), Time(endTime), cycleWeekNumber) From CCSEnrolmentSessions"))
        Assert.Equal("CWA|R|1|Minh", Scalar("Select concat_ws('|', arrangementType, sessionIndicator, numberOfWeeksCycle, childFirstName) From CCSEnrolments"))
    End Sub
End Class
