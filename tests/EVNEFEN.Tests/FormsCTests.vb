Imports EVNEFEN
Imports MySql.Data.MySqlClient

''' <summary>
''' Statistics and list screens (JOBS.md J40, J42) run against MariaDB on 127.0.0.1
''' (scripts/db.sh), in a database of their own. Week 2410 starts on Monday 4 March 2024.
''' </summary>
Public Class FormsCTests
    Private Const Db As String = "evnefen_formsctests"

    Private Shared Sub UseDatabase(ParamArray rows() As String)
        Using conn As New MySqlConnection("Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled")
            conn.Open()
            Dim sql As New List(Of String) From {
                $"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}", $"USE {Db}",
                "CREATE TABLE Classifications (ClassificationsGuid VARCHAR(36) PRIMARY KEY, TypeID INT, Name VARCHAR(50), Maximum INT)",
                "CREATE TABLE Sessions (SessionsGuid VARCHAR(36) PRIMARY KEY, ClassGuid VARCHAR(36))",
                "CREATE TABLE Families (FamilyGuid VARCHAR(36) PRIMARY KEY, GuardiansFirstName VARCHAR(30), GuardiansSurname VARCHAR(30), GuardiansMobilePhone VARCHAR(20))",
                "CREATE TABLE Children (ChildrenGuid VARCHAR(36) PRIMARY KEY, FamilyGuid VARCHAR(36), Surname VARCHAR(50), FirstName VARCHAR(50), DOB DATETIME, " &
                    "IndigenousStatus VARCHAR(30), Disabilities VARCHAR(30), NonEnglishBackground VARCHAR(30), Visible TINYINT(1))",
                "CREATE TABLE AccountTransactions (ChildGuid VARCHAR(36), YearWeek VARCHAR(4), EntryGuid VARCHAR(36), EntryType INT, TransDate DATETIME, " &
                    "Absent TINYINT(1) NULL DEFAULT '0', FeeGenerated TINYINT(1) NULL DEFAULT '0', SessionHours DECIMAL(10,4))",
                "INSERT INTO Classifications VALUES ('koala', 1, 'Koalas', 2), ('wombat', 1, 'Wombats', 10)",
                "INSERT INTO Sessions VALUES ('am', 'koala'), ('pm', 'koala'), ('wday', 'wombat')",
                "INSERT INTO Families VALUES ('f1', 'Grace', 'Cooper', '0400'), ('f2', 'Sam', 'Nguyen', '0411')"}
            sql.AddRange(rows)
            For Each s In sql
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
        gblDBConnector = New MySqlDB(New XMLDBNEW)
        gblConnectionString = $"Server=127.0.0.1;Database={Db};Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
    End Sub

    <Fact>
    Public Sub IndigenousListHoldsTheIndigenousChildrenBookedInTheChosenClassesThatWeek()
        UseDatabase(
            "INSERT INTO Children VALUES ('c1', 'f1', 'Cooper', 'Mia', '2020-05-01', 'Aboriginal and TS Islander', '', '', 1), " &
                "('c2', 'f2', 'Nguyen', 'Leo', '2020-06-01', 'Not Aboriginal nor TS Islander', '', '', 1), " &
                "('c3', 'f1', 'Cooper', 'Jack', '2021-01-01', 'TS Islander not Aboriginal', '', '', 1), " &
                "('c4', 'f1', 'Cooper', 'Ava', '2021-02-01', 'Aboriginal not TS Islander', '', '', 1)",
            "INSERT INTO AccountTransactions (ChildGuid, YearWeek, EntryGuid, EntryType, TransDate) VALUES " &
                "('c1', '2410', 'am', 2, '2024-03-04'), ('c1', '2410', 'pm', 2, '2024-03-04'), ('c2', '2410', 'am', 2, '2024-03-04'), " &
                "('c3', '2410', 'wday', 2, '2024-03-05'), ('c4', '2411', 'am', 2, '2024-03-11')")

        Using form As New frmIndigenousReport()
            Dim list = form.GetIndigenousChildren("2410", {"koala"})
            ' Leo is not indigenous, Jack is in an unchosen class and Ava is booked another week.
            Assert.Equal(1, list.Rows.Count)
            Assert.Equal("Mia", list.Rows(0)("FirstName"))
            Assert.Equal("Koalas", list.Rows(0)("ClassName"))
            Assert.Equal("Grace Cooper", list.Rows(0)("Guardian"))
        End Using
    End Sub

    <Fact>
    Public Sub UtilisationIsThePlacesFilledEachWeekdayOverTheClassPlacesOfTheWeeks()
        UseDatabase(
            "INSERT INTO AccountTransactions (ChildGuid, YearWeek, EntryGuid, EntryType, TransDate, Absent, FeeGenerated) VALUES " &
                "('c1', '2410', 'am', 2, '2024-03-04', 0, 1), ('c1', '2410', 'pm', 2, '2024-03-04', 0, 1), " &
                "('c2', '2410', 'am', 2, '2024-03-04', 1, 1), ('c1', '2411', 'am', 2, '2024-03-12', 0, 1), " &
                "('c3', '2411', 'am', 2, '2024-03-12', 0, 0), ('c3', '2412', 'am', 2, '2024-03-19', 0, 1)")

        Using form As New frmUtilisation()
            ' Koalas offer 2 places a day over two weeks: Monday holds Mia (two sessions, one place)
            ' and Leo's absence, Tuesday Mia; Jack's unbilled and later bookings are left out.
            Dim koalas = form.CalculateUtilisation("2410", "2411", True).Rows.Find("Koalas")
            Assert.Equal(50D, koalas("Mon"))
            Assert.Equal(25D, koalas("Tue"))
            Assert.Equal(0D, koalas("Wed"))
            Assert.Equal(15D, koalas("Utilisation"))

            Dim attended = form.CalculateUtilisation("2410", "2411", False).Rows.Find("Koalas")
            Assert.Equal(25D, attended("Mon"))
            Assert.Equal(10D, attended("Utilisation"))
        End Using
    End Sub

    <Fact>
    Public Sub NSWQueriesCountTheWeeksChildrenByAgeWithTheirBookedHours()
        UseDatabase(
            "INSERT INTO Children VALUES ('c1', 'f1', 'Cooper', 'Mia', '2020-05-01', 'Aboriginal and TS Islander', '', '', 1), " &
                "('c2', 'f2', 'Nguyen', 'Leo', '2019-06-01', 'Not Aboriginal nor TS Islander', 'Yes', 'Yes', 1), " &
                "('c3', 'f1', 'Cooper', 'Jack', '2020-01-01', 'TS Islander not Aboriginal', '', '', 0), " &
                "('c4', 'f1', 'Cooper', 'Ava', '2017-02-01', '', '', '', 1)",
            "INSERT INTO AccountTransactions (ChildGuid, YearWeek, EntryGuid, EntryType, TransDate, FeeGenerated, SessionHours) VALUES " &
                "('c1', '2410', 'am', 2, '2024-03-04', 1, 6), ('c1', '2410', 'pm', 2, '2024-03-05', 1, 6), " &
                "('c2', '2410', 'am', 2, '2024-03-04', 1, 5), ('c3', '2410', 'am', 2, '2024-03-04', 1, 5), " &
                "('c4', '2410', 'am', 2, '2024-03-04', 1, 4), ('c4', '2411', 'am', 2, '2024-03-11', 1, 4)")

        Using form As New frmNSWQueries()
            ' Ages at Sunday 10 March 2024: Mia 3, Leo 4, Ava 7; Jack is no longer visible.
            Dim byAge = form.RunQueries("2410").Rows.Cast(Of DataRow).ToDictionary(
                Function(r) r("Age").ToString,
                Function(r) $"{r("Children")} {r("Indigenous")} {r("Disabilities")} {r("NonEnglish")} {CDec(r("Hours")):0.##}")
            ' Children, indigenous, with a disability, non English speaking, booked hours.
            Assert.Equal("1 1 0 0 12", byAge("3"))
            Assert.Equal("1 0 1 1 5", byAge("4"))
            Assert.Equal("1 0 0 0 4", byAge("6 and Over"))
            Assert.Equal("3 1 1 1 21", byAge("Total"))
        End Using
    End Sub

    <Fact>
    Public Sub DailyChartShowsEachDaysAttendedAndAbsentChildren()
        UseDatabase(
            "INSERT INTO AccountTransactions (ChildGuid, YearWeek, EntryGuid, EntryType, TransDate, Absent, FeeGenerated) VALUES " &
                "('c1', '2410', 'am', 2, '2024-03-04', 0, 1), ('c2', '2410', 'am', 2, '2024-03-04', 1, 1), " &
                "('c1', '2410', 'am', 2, '2024-03-05', 0, 1), ('c1', '2410', 'pm', 2, '2024-03-05', 1, 1), " &
                "('c2', '2411', 'am', 2, '2024-03-11', 0, 1)")

        Using form As New frmDailyChart()
            form.ShowDailyChart("2410", "2410")
            ' Monday: Mia came, Leo was away; Tuesday: Mia came for the morning only.
            Dim days = form.DailyTotals.Rows.Cast(Of DataRow).Select(
                Function(r) $"{CDate(r("AttDate")):yyyy-MM-dd} {r("Attended")} {r("Absent")}")
            Assert.Equal({"2024-03-04 1 1", "2024-03-05 1 0"}, days)
        End Using
    End Sub
End Class
