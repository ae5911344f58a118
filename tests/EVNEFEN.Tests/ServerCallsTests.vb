Imports System.Security.Cryptography
Imports System.Threading.Tasks
Imports DordaNia.Services.Sms
Imports EVNEFEN
Imports Microsoft.Extensions.DependencyInjection
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Entities.Enrolments

' Starts the stand-ins for the outside servers once (scripts/servers.sh: the program's fixed hosts
' mapped to this machine, HTTP and the SMTP sink) and reads what they keep.
Public Class StandInServers
    Public Shared ReadOnly DataDir As String = If(Environment.GetEnvironmentVariable("EVNEFEN_STUBS_DIR"), "/tmp/evnefen-stubs")

    Public Sub New()
        Dim root = New DirectoryInfo(Path.GetDirectoryName(GetType(StandInServers).Assembly.Location))
        While Not File.Exists(Path.Combine(root.FullName, "scripts", "servers.sh"))
            If root.Parent Is Nothing Then Throw New FileNotFoundException("scripts/servers.sh is not above the tests.")
            root = root.Parent
        End While
        Dim start As New ProcessStartInfo("bash", """" & Path.Combine(root.FullName, "scripts", "servers.sh") & """") With {.UseShellExecute = False}
        Using script = Process.Start(start)
            script.WaitForExit()
            If script.ExitCode <> 0 Then Throw New InvalidOperationException("scripts/servers.sh did not start the stand-ins.")
        End Using
    End Sub

    Public Shared Function Kept(name As String) As IEnumerable(Of JObject)
        Dim store = JObject.Parse(File.ReadAllText(Path.Combine(DataDir, "store.json")))
        Return If(TryCast(store(name), JArray), New JArray()).OfType(Of JObject)()
    End Function

    ' A test's own call to the stand-ins (README: a kiosk key issued, a payment settled).
    Public Shared Sub TestCall(path As String, json As String)
        Using http As New Net.Http.HttpClient()
            Assert.True(http.PostAsync("http://127.0.0.1:8790" & path, New Net.Http.StringContent(json)).Result.IsSuccessStatusCode)
        End Using
    End Sub
End Class

' The program's calls to the outside servers, through its own code, answered by the stand-ins.
<Collection("Program database")>
Public Class ServerCallsTests
    Implements IClassFixture(Of StandInServers)

    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"

    <Fact>
    Public Async Function AnEnrolmentSubmittedFromTheProgramIsThenListedByIt() As Task
        ' The centre's PRODA device and CCS identifiers, as the centre details hold them; a service
        ' of this run's own keeps the listing to this enrolment.
        Using rsa As New RSACryptoServiceProvider(2048)
            clsCentreDetails.CCSRSAPrivateKeyXML = rsa.ToXmlString(True)
        End Using
        clsCentreDetails.CCSPRODAOrgId = "2222222222"
        clsCentreDetails.CCSProviderId = "190-00000001"
        clsCentreDetails.CCSServiceID = "190-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        clsCentreDetails.CCSLoginPersonnelId = "1000000001"
        clsCentreDetails.CCSDeviceName = "evnefen-test-device"

        Bootstrap.RegisterDependencyInjection()
        Dim client = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        Dim submitted = Await client.Enrolment.SubmitEnrolmentAsync(New CcsEnrolmentNotice With {
            .ServiceId = clsCentreDetails.CCSServiceID, .StartDate = New Date(2025, 1, 6),
            .ChildFirstName = "Ava", .ChildLastName = "Nguyen"})
        Assert.True(submitted.Success)
        Assert.False(String.IsNullOrEmpty(submitted.Result.EnrolmentId))

        Dim listed = Await client.Enrolment.GetEnrolmentsAsync()
        Dim enrolment = Assert.Single(listed)
        Assert.Equal(submitted.Result.EnrolmentId, enrolment.EnrolmentId)
        Assert.Equal("Ava", enrolment.ChildFirstName)
    End Function

    <Fact>
    Public Async Function ATestMailArrivesAtTheSmtpSink() As Task
        ' The centre's SMTP settings, kept where the centre details screen keeps them.
        Const Db As String = "evnefen_servercalls_tests"
        Using conn As New MySqlConnection(Server)
            conn.Open()
            Using cmd As New MySqlCommand($"DROP DATABASE IF EXISTS {Db}; CREATE DATABASE {Db}", conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        gblConnectionString = $"{Server};Database={Db}"
        gblXMLDB = New XMLDBNEW With {.DatabaseName = Db}
        gblDBConnector = New MySqlDB(gblXMLDB)
        gblDBConnector.CreateTable("UserDefaults", "UserDefaultsGuid")
        gblDBConnector.AddField("UserCurrentLocation", "UserDefaults", ColType.VarChar, 50)
        For i = 1 To 5
            gblDBConnector.AddField("UserOption" & i, "UserDefaults", ColType.VarChar, 50)
        Next
        gblDBConnector.AddField("UserOption6", "UserDefaults", ColType.VarChar, 100)
        gblDBConnector.AddField("UserOption7", "UserDefaults", ColType.Memo, 0)
        Dim smtp As New clsUserDefaults("MailService:Smtp")
        smtp.propUserOption1 = "127.0.0.1"
        smtp.propUserOption2 = "2525"
        smtp.propUserOption3 = "False"
        smtp.UpdateDefault()
        clsCentreDetails.EmailDefaultSettings = "MailService:Smtp"
        clsCentreDetails.CentreName = "Little Acorns"

        Bootstrap.RegisterEmailServices()
        Dim subject = "Test mail " & Guid.NewGuid().ToString("N")
        Await SendMailAsync("office@centre.example", "parent@family.example", subject, "Hello from the centre.", New String() {})

        Dim mail = Directory.GetFiles(Path.Combine(StandInServers.DataDir, "mail"), "*.eml").
            Select(Function(f) File.ReadAllText(f)).SingleOrDefault(Function(text) text.Contains(subject))
        Assert.NotNull(mail)
        Assert.Contains("X-Envelope-To: <parent@family.example>", mail)
    End Function

    <Fact>
    Public Async Function AnSmsListSendReachesTheSmsStandIn() As Task
        ' As the SMS list sends: the SMS service the program registers, with the centre's kiosk key.
        clsCentreDetails.KmKioskDigitalKey = "evnefen-test-kiosk-key"
        Bootstrap.RegisterDependencyInjection()
        Dim sms = Bootstrap.ServiceProvider.GetService(Of ISmsService)()
        Dim text = "Excursion tomorrow " & Guid.NewGuid().ToString("N")

        Await sms.SendTextAsync(text, New List(Of String) From {"412345678", "498765432"})

        Dim sent = StandInServers.Kept("vendor:sms").Where(Function(m) CStr(m("text")) = text).Select(Function(m) CStr(m("to"))).ToList()
        Assert.Equal(New List(Of String) From {"412345678", "498765432"}, sent)
    End Function

    <Fact>
    Public Async Function CentreDetailsComeBackFromTheAdminStandIn() As Task
        Dim centreId = Guid.NewGuid().ToString()
        Dim admin As New AdminApiClient()
        ' A centre the admin server doesn't know gives no details.
        Assert.Null(Await admin.FetchCentreDetails(centreId))

        Await admin.UpdateCentreDetails(New AdminCentrePayloadUpload With {.Id = centreId, .Name = "Little Acorns", .VersionNo = "8.2.1"})
        Await admin.UpdateCentrePaymentDetails(centreId, "CUST-1", "REF-1")
        Dim details = Await admin.FetchCentreDetails(centreId)

        Assert.Equal("8.2.1", details.Centre.KMVersion)
        Assert.Equal("CUST-1", details.Centre.PaymentGatewayCustomerId)
        Assert.Equal("REF-1", details.Centre.PaymentGatewayReference)
        ' The admin server answers no support or kiosk expiry date, so those checks stay in force.
        Assert.Null(details.Centre.SupportExpiryDate)
        Assert.Null(details.Centre.KioskExpiryDate)
    End Function
End Class
