Imports System.Threading.Tasks
Imports EVNEFEN
Imports MySql.Data.MySqlClient

' The account, attendance and payment activity screens, on a scratch database of their own; they
' work on the program's globals, so they run one at a time with the other database tests.
<Collection("Program database")>
Public Class FormsBTests
    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    Private Const Db As String = "evnefen_formsb_tests"
    Friend Shared ReadOnly Family As String = "0a1b2c3d-0000-4000-8000-000000000001"
    Friend Shared ReadOnly Child As String = "0a1b2c3d-0000-4000-8000-000000000002"

    ' Columns as the program's create routines (frmUpdateDataStructure) make them.
    Private Shared ReadOnly Tables As String() = {
        "Families (FamilyGuid VarChar(50) PRIMARY KEY, GuardiansSurname VarChar(50), GuardiansFirstName VarChar(50), Visible TinyInt(1) DEFAULT 1, GuardiansHomePhone VarChar(20), GuardiansMobilePhone VarChar(20), PartnersSurname VarChar(50), PartnersFirstName VarChar(50), PartnersHomePhone VarChar(20), PartnersMobilePhone VarChar(20), IsPartnerContactKioskVisible TinyInt(1), EmergenceyContact1 VarChar(50), EmergenceyPhone1 VarChar(20), EmergenceyMobile1 VarChar(20), IsEmergencyContact1KioskVisible TinyInt(1), EmergenceyContact2 VarChar(50), EmergenceyPhone2 VarChar(20), EmergenceyMobile2 VarChar(20), IsEmergencyContact2KioskVisible TinyInt(1), EmergenceyContact3 VarChar(50), EmergenceyPhone3 VarChar(20), EmergenceyMobile3 VarChar(20), IsEmergencyContact3KioskVisible TinyInt(1))",
        "Children (ChildrenGuid VarChar(50) PRIMARY KEY, FamilyGuid VarChar(50), FirstName VarChar(50), Surname VarChar(50), Visible TinyInt(1) DEFAULT 1, Gender VarChar(1))",
        "Sessions (SessionsGuid VarChar(50) PRIMARY KEY, Name VarChar(50), ClassGuid VarChar(50), Start DateTime, Finish DateTime)",
        "Classifications (ClassificationsGuid VarChar(50) PRIMARY KEY, CentreGuid VarChar(50), TypeID Integer, Code VarChar(12), Name VarChar(50), Comments MediumText, Visible TinyInt(1) DEFAULT 0)",
        "Receipt (ReceiptGuid VarChar(50) PRIMARY KEY, ReceiptNo Integer, ReceiptDate DateTime, FamilyGuid VarChar(50), PaymentType Integer, PaymentTypeGuid VarChar(50), TotalAmount Decimal(10,4), Reference VarChar(50), YearWeek VarChar(4), Description VarChar(50), EziPaymentReference VarChar(50), ModifiedOn DateTime, ModifiedBy VarChar(50))",
        "AccountTransactions (AccountTransactionsGuid VarChar(50) PRIMARY KEY, ChildGuid VarChar(50), FamilyGuid VarChar(50), YearWeek VarChar(4), TransDate DateTime, EntryType Integer, Amount Decimal(10,4), AdditionalFeeAmount Decimal(10,4), ExcursionCost Decimal(10,4), ThirdPartyAmount Decimal(10,4), FeeGenerated TinyInt(1), EntryGuid VarChar(50), Description VarChar(75), EziPaymentReference VarChar(100), SessionTimeIn DateTime, SessionTimeOut DateTime, SignedTimeIn DateTime, SignedTimeOut DateTime, Absent TinyInt(1), ModifiedOn DateTime, ModifiedBy VarChar(50))",
        "AccountSummary (AccountSummaryGuid VarChar(50) PRIMARY KEY, ChildGuid VarChar(50), FamilyGuid VarChar(50), YearWeek VarChar(4), CCSAttendancesStatus VarChar(50), WeeklySessionHoursCBC Decimal(10,4) DEFAULT 0, WeeklySessionHoursBSC Decimal(10,4) DEFAULT 0, WeeklySessionHoursASC Decimal(10,4) DEFAULT 0, WeeklySessionHoursVAC Decimal(10,4) DEFAULT 0, WeeklyFee Decimal(10,4) DEFAULT 0, WeeklyISHours Decimal(10,4) DEFAULT 0, CCSAmount Decimal(10,4) DEFAULT 0, SurchargesCCSYes Decimal(10,4) DEFAULT 0, SurchargesCCSNo Decimal(10,4) DEFAULT 0, CreditsCCSYes Decimal(10,4) DEFAULT 0, CreditsCCSNo Decimal(10,4) DEFAULT 0, AmountDue Decimal(10,4) DEFAULT 0, ExcursionsCCSYes Decimal(10,4) DEFAULT 0, ExcursionsCCSNo Decimal(10,4) DEFAULT 0, AmountPaid Decimal(10,4) DEFAULT 0, RefundGiven Decimal(10,4) DEFAULT 0, ISSRecordPresent TinyInt(1) DEFAULT 0, KFundingSchemeAmount Decimal(10,4) DEFAULT 0, KFundingSchemeHours Decimal(10,4) DEFAULT 0, ThirdPartyAmount Decimal(10,4) DEFAULT 0, StateFundingAmount Decimal(10,4) DEFAULT 0)"}

    Friend Shared Sub Execute(connection As String, ParamArray sql As String())
        Using conn As New MySqlConnection(connection)
            conn.Open()
            For Each s In sql
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Shared Function Row(sql As String) As DataRow
        Return gblDBConnector.GetDataTable(sql).Rows(0)
    End Function

    ' A fresh database with these tables and rows, made the program's current database.
    Friend Shared Sub UseDatabase(ParamArray rows As String())
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}")
        Dim connection = $"{Server};Database={Db}"
        Execute(connection, Tables.Select(Function(t) "CREATE TABLE " & t).ToArray())
        If rows.Length > 0 Then Execute(connection, rows)
        gblXMLDB = New XMLDBNEW With {.DatabaseName = Db}
        gblDBConnector = New MySqlDB(gblXMLDB)
        gblConnectionString = connection
        clsCentreDetails.CentreGUID = "centre-1"
    End Sub

    <Fact>
    Public Sub TheAccountScreenShowsTheWeekAndTheFamilyBalanceLessAReceiptPostedForIt()
        ' Week 2410 starts on Monday 4 March 2024: a fee of 100 is due that week.
        UseDatabase($"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName) VALUES ('{Family}', 'Smith', 'Jo')",
                    $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname) VALUES ('{Child}', '{Family}', 'Bella', 'Smith')",
                    $"INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, WeeklyFee, AmountDue) VALUES ('s1', '{Child}', '{Family}', '2410', 100, 100)",
                    $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, Amount, FeeGenerated) VALUES ('t1', '{Child}', '{Family}', '2410', '2024-03-05', 2, 100, 1)")
        clsCentreDetails.CentreYearWeek = "2410"
        gblChildGuid = Guid.Parse(Child)

        Using form As New frmAccountEntry()
            form.Show()
            Assert.Equal("Smith, Bella", form.txtChildName.Text)
            Assert.Equal("Smith Jo", form.txtFamilyName.Text)
            ' The centre's week is the row chosen, with what is due for it.
            Assert.Equal("2410", CStr(form.grdAccount.GetRow().Cells("YearWeek").Value))
            Assert.Equal(100D, CDec(form.grdAccount.GetRow().Cells("AmountDue").Value))
            Assert.Equal(100D.ToString("n2"), form.txtFamilyBalance.Text)

            ' A payment of 40 for the family, received on the Wednesday, becomes a receipt.
            Dim payment As New EziDebitPaymentDetails With {.FamilyGuid = Family, .PaymentDate = #3/6/2024#, .TotalAmount = 40D, .EziDebitPaymentReference = "PAY-1"}
            payment.PaymentItens.Add(New EziDebitPaymentItem With {.ChildGuid = Child, .Amount = 40D})
            Using manager As New PaymentManager()
                manager.ProcessPayment(payment)
            End Using

            form.btnRefresh.PerformClick()
            Assert.Equal(60D.ToString("n2"), form.txtFamilyBalance.Text)
            form.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SigningInAndOutStoresTheTimesOfTheDayAndAnAbsentBookingKeepsNoTimes()
        Dim today = Date.Today.ToString("yyyy-MM-dd")
        UseDatabase($"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('{Child}', '{Family}', 'Bella', 'Adams', 1), ('c2', '{Family}', 'Liam', 'Brown', 1), ('c3', '{Family}', 'Old', 'Gone', 0)",
                    "INSERT INTO Sessions (SessionsGuid, Name) VALUES ('s1', 'Full day')",
                    $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, TransDate, EntryType, EntryGuid, SessionTimeIn, SessionTimeOut) VALUES
                        ('b1', '{Child}', '{today}', 2, 's1', '{today} 07:30', '{today} 18:00'),
                        ('b2', 'c2', '{today}', 2, 's1', '{today} 07:30', '{today} 18:00'),
                        ('b3', 'c3', '{today}', 2, 's1', '{today} 07:30', '{today} 18:00'),
                        ('b4', '{Child}', '{Date.Today.AddDays(-1):yyyy-MM-dd}', 2, 's1', NULL, NULL)")

        Using form As New frmAttendancesTimes()
            form.Show()
            ' Only today's bookings of the children still here.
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

            Dim bella = Row("Select SignedTimeIn, SignedTimeOut, Absent From AccountTransactions Where AccountTransactionsGuid = 'b1'")
            Assert.InRange(CDate(bella("SignedTimeIn")), before, Date.Now)
            Assert.Equal(Date.Today, CDate(bella("SignedTimeOut")).Date)
            Assert.False(CBool(bella("Absent")))
            Dim liam = Row("Select SignedTimeIn, SignedTimeOut, Absent From AccountTransactions Where AccountTransactionsGuid = 'b2'")
            Assert.True(CBool(liam("Absent")))
            Assert.True(IsDBNull(liam("SignedTimeIn")))
        End Using
    End Sub

    <Fact>
    Public Sub ThePaymentActivityReportListsTheFamiliesWithNoPaymentSinceTheDateAndWhatTheyOwe()
        Dim paidRecently = Date.Today.AddDays(-10).ToString("yyyy-MM-dd")
        Dim paidLongAgo = Date.Today.AddDays(-30).ToString("yyyy-MM-dd")
        UseDatabase("INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName) VALUES ('f1', 'One', 'A'), ('f2', 'Two', 'B'), ('f3', 'Three', 'C'), ('f4', 'Left', 'D')",
                    "INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Visible) VALUES ('c1', 'f1', 'X', 'One', 1), ('c2', 'f2', 'Y', 'Two', 1), ('c3', 'f3', 'Z', 'Three', 1), ('c4', 'f4', 'W', 'Left', 0)",
                    $"INSERT INTO Receipt (ReceiptGuid, ReceiptNo, ReceiptDate, FamilyGuid, TotalAmount) VALUES ('r1', 1, '{paidRecently}', 'f1', 30), ('r2', 2, '{paidLongAgo}', 'f2', 25)",
                    "INSERT INTO AccountSummary (AccountSummaryGuid, ChildGuid, FamilyGuid, YearWeek, AmountDue, AmountPaid) VALUES ('s2', 'c2', 'f2', '2410', 75, 25), ('s3', 'c3', 'f3', '2410', 20, 0)")

        Using form As New frmLastPaymentActiviy()
            form.Show()
            ' Every family with a child here, before a date is chosen.
            Assert.Equal(3, form.grdActivity.RowCount)

            form.chkNoPaymentSince.Checked = True
            form.dtpSince.Value = Date.Today.AddDays(-14)
            form.btnShow.PerformClick()
            Dim rows = form.grdActivity.GetRows()
            Assert.Equal({"Three, C", "Two, B"}, rows.Select(Function(r) $"{r.Cells("Family").Value}"))
            Assert.Equal(50D, CDec(rows(1).Cells("Balance").Value))
            Assert.Equal(30, CInt(rows(1).Cells("DaysSincePayment").Value))
            Assert.Equal(25D, CDec(rows(1).Cells("LastPaymentAmount").Value))
            form.Close()
        End Using
    End Sub
End Class

' The kiosk upload, answered by the kiosk server's stand-in.
<Collection("Program database")>
Public Class FormsBServerTests
    Implements IClassFixture(Of StandInServers)

    <Fact>
    Public Async Function UploadingAWeekSendsItsBookingsToTheKioskAndRemovesTheOnesNoLongerBookedHere() As Task
        ' Bookings of this run's own, in a week kept for this test, so that what the kiosk stand-in
        ' already holds does not count.
        Dim booked = Guid.NewGuid().ToString()
        Dim cancelled = Guid.NewGuid().ToString()
        FormsBTests.UseDatabase($"INSERT INTO Families (FamilyGuid, GuardiansSurname, GuardiansFirstName) VALUES ('{FormsBTests.Family}', 'Smith', 'Jo')",
                                $"INSERT INTO Children (ChildrenGuid, FamilyGuid, FirstName, Surname, Gender) VALUES ('{FormsBTests.Child}', '{FormsBTests.Family}', 'Bella', 'Smith', 'F')",
                                "INSERT INTO Classifications (ClassificationsGuid, TypeID, Name) VALUES ('room', 1, 'Koalas')",
                                "INSERT INTO Sessions (SessionsGuid, Name, ClassGuid, Start, Finish) VALUES ('s1', 'Full day', 'room', '2019-01-01 07:30', '2019-01-01 18:00')",
                                $"INSERT INTO AccountTransactions (AccountTransactionsGuid, ChildGuid, FamilyGuid, YearWeek, TransDate, EntryType, EntryGuid) VALUES
                                    ('{booked}', '{FormsBTests.Child}', '{FormsBTests.Family}', '1933', '2019-08-12', 2, 's1'), ('{cancelled}', '{FormsBTests.Child}', '{FormsBTests.Family}', '1933', '2019-08-13', 2, 's1')")
        clsCentreDetails.KmKioskDigitalKey = "formsb-kiosk-key"
        StandInServers.TestCall($"/stub/vendor/centre/{clsCentreDetails.CentreGUID}", "{""KMKioskKey"": ""formsb-kiosk-key""}")
        Dim log As New List(Of String)

        Await frmKioskUpload.UploadWeekAsync(frmKioskUpload.NewKioskClient(), "1933", Nothing, AddressOf log.Add)
        FormsBTests.Execute(gblConnectionString, $"DELETE FROM AccountTransactions WHERE AccountTransactionsGuid = '{cancelled}'")
        Await frmKioskUpload.UploadWeekAsync(frmKioskUpload.NewKioskClient(), "1933", Nothing, AddressOf log.Add)

        Dim kept = StandInServers.Kept("vendor:bookings")
        Dim stillBooked = kept.Single(Function(b) CStr(b("id")) = booked)
        Assert.False(CBool(stillBooked("deleted")))
        Assert.Equal(FormsBTests.Child, CStr(stillBooked("studentId")))
        Assert.True(CBool(kept.Single(Function(b) CStr(b("id")) = cancelled)("deleted")))
        Assert.Equal("Upload complete.", log.Last())
    End Function
End Class
