Imports EVNEFEN
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient

''' <summary>
''' Report jobs run against MariaDB on 127.0.0.1 (scripts/db.sh), in a database of their own.
''' </summary>
Public Class ReportTests
    Private Const Db As String = "evnefen_reporttests"

    Private Shared Sub Exec(conn As MySqlConnection, ParamArray sql() As String)
        For Each s In sql
            Using cmd As New MySqlCommand(s, conn)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    <Fact>
    Public Sub BirthdayListOfAWeekExportsOnlyTheChildrenWithABirthdayThatWeek()
        Using conn As New MySqlConnection("Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled")
            conn.Open()
            Exec(conn, $"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}", $"USE {Db}",
                 "CREATE TABLE Classifications (ClassificationsGuid VARCHAR(36) PRIMARY KEY, TypeID INT, Name VARCHAR(50), Code VARCHAR(10))",
                 "CREATE TABLE Children (ChildrenGuid VARCHAR(36) PRIMARY KEY, Surname VARCHAR(50), FirstName VARCHAR(50), DOB DATETIME, Visible TINYINT(1), Gender VARCHAR(1), FamilyGuid VARCHAR(36))",
                 "CREATE TABLE Sessions (SessionsGuid VARCHAR(36) PRIMARY KEY, ClassGuid VARCHAR(36), Name VARCHAR(50))",
                 "CREATE TABLE AccountTransactions (ChildGuid VARCHAR(36), YearWeek VARCHAR(4), EntryGuid VARCHAR(36), EntryType INT, TransDate DATETIME, Absent TINYINT(1))",
                 "INSERT INTO Classifications VALUES ('age', 16, 'Pre-school', '72'), ('room', 1, 'Koalas', '')",
                 "INSERT INTO Sessions VALUES ('s1', 'room', 'Full day')",
                 "INSERT INTO Children VALUES ('c1', 'Birthday', 'Bella', '2021-03-06', 1, 'F', 'f1'), ('c2', 'Later', 'Liam', '2021-07-20', 1, 'M', 'f2')",
                 "INSERT INTO AccountTransactions VALUES ('c1', '2410', 's1', 2, '2024-03-04', 0), ('c2', '2410', 's1', 2, '2024-03-05', 0)")
        End Using
        gblDBConnector = New MySqlDB(New XMLDBNEW)
        gblConnectionString = $"Server=127.0.0.1;Database={Db};Uid=evnefen;Pwd=evnefen;SslMode=Disabled"
        clsCentreDetails.CentreName = "Test Centre"
        ' The program reads dates back the Australian way (modLibrary.DateCheck), as on a centre's PC.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-AU")

        ' Week 2410 starts on Monday 4 March 2024: Bella turns three that week, Liam in July.
        Dim list As New BirthdayListReport With {.PrintByAgeGroup = True, .SelectedWeekNo = "2410",
            .ChildBirthdayWithinWeek = True, .OrderBy = ReportOrderByEnum.Name}
        Try
            list.CreateReport()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Dim file = Path.Combine(Path.GetTempPath(), "birthdays-2410.pdf")
        With list.Rpt.ExportOptions
            .ExportDestinationType = ExportDestinationType.DiskFile
            .ExportFormatType = ExportFormatType.PortableDocFormat
            .DestinationOptions = New DiskFileDestinationOptions With {.DiskFileName = file}
        End With
        list.Rpt.Export()

        Dim text = System.Text.Encoding.GetEncoding(28591).GetString(IO.File.ReadAllBytes(file))
        Assert.StartsWith("%PDF", text)
        Assert.Contains("Birthday | Bella", text)
        Assert.Contains("Pre-school", text)
        Assert.DoesNotContain("Liam", text)
    End Sub
End Class
