Imports System.Net.Http
Imports System.Reflection
Imports EVNEFEN
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json.Linq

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

' Runs the action on each modal window (message boxes, dialogs, report viewers) from inside its
' own modal loop.
Public Class ModalHandler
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

' What the tests on the program's database share. The screens work on the program's globals, so
' these tests run one at a time (the "Program database" collection).
Public Module ProgramDatabase
    Public Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"

    Public Sub Execute(connection As String, ParamArray sql As String())
        Using conn As New MySqlConnection(connection)
            conn.Open()
            For Each s In sql
                Using cmd As New MySqlCommand(s, conn)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Public Function Scalar(sql As String, Optional connection As String = Nothing) As Object
        Using conn As New MySqlConnection(If(connection, gblConnectionString))
            conn.Open()
            Using cmd As New MySqlCommand(sql, conn)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ' A new centre "Wattle Kindy" on the database named, with its first user Ann (ann / wattle1,
    ' supervisor), as the setup form makes it on the first start (frmSetMySQLConnection: the
    ' database, its tables by frmUpdateDataStructure, frmNewCentreDetails), then brought up to date
    ' by the upgrade steps of the next start, whose message boxes go to the action given.
    Public Sub SetUpCentre(db As String, Optional startDate As Date = Nothing, Optional upgradeMessage As Action(Of Form) = Nothing)
        Execute(Server, $"DROP DATABASE IF EXISTS {db}")
        gblXMLFileName = Path.Combine(Path.GetTempPath(), db)
        gblXMLDB = New XMLDBNEW
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmNewCentreDetails Then
                                                Dim find = Function(n As String) f.Controls.Find(n, True).Single()
                                                find("txtCentreName").Text = "Wattle Kindy"
                                                CType(find("cmbCentreType"), ComboBox).SelectedIndex = 0
                                                find("txtUserFirstname").Text = "Ann"
                                                find("txtUserSurname").Text = "Lee"
                                                find("txtLoginName").Text = "ann"
                                                find("txtLoginPassword").Text = "wattle1"
                                                find("txtLoginPasswordConfirm").Text = "wattle1"
                                                If startDate <> Nothing Then CType(find("dtpStartDate"), DateTimePicker).Value = startDate
                                                CType(find("butOK"), Button).PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmSetMySQLConnection()
            Assert.True(form.SetUpDatabase("127.0.0.1", db, "evnefen", "evnefen"))
        End Using
        Using modal As New ModalHandler(If(upgradeMessage, Sub(f) f.Close()))
            If Not clsCentreDetails.RefreshCentreDetails() Then
                Dim appType = GetType(Simple3Des).Assembly.GetType("EVNEFEN.My.MyApplication")
                appType.GetMethod("CheckforUpdates", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Activator.CreateInstance(appType), {clsCentreDetails.DatabaseVersion})
            End If
        End Using
    End Sub

    ' Drops the centre's database and its settings file.
    Public Sub DropCentre(db As String)
        If db IsNot Nothing Then Execute(Server, $"DROP DATABASE IF EXISTS {db}")
        If gblXMLFileName IsNot Nothing Then File.Delete(gblXMLFileName & ".xml")
    End Sub

    ' What a message box says: Mono's message box draws its text, which it keeps in msgbox_text.
    Public Function MessageText(f As Form) As String
        Return $"{f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)}"
    End Function

    ' Closes each modal window, keeping what it said: a message box its title and text, another
    ' window its title and the text of its controls.
    Public Function KeepAndClose(messages As List(Of String)) As ModalHandler
        Return New ModalHandler(Sub(f)
                                    Dim text = MessageText(f)
                                    messages.Add(f.Text & ": " & If(text <> "", text, String.Join(" ", Descendants(f).Select(Function(c) c.Text)).Trim()))
                                    f.Close()
                                End Sub)
    End Function

    Public Function Rows(sql As String) As DataRow()
        Return gblDBConnector.GetDataTable(sql).Rows.Cast(Of DataRow).ToArray()
    End Function

    ' Answers Yes where a message box asks, else closes it.
    Public Sub AnswerYes(f As Form)
        Dim yes = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Yes")
        If yes IsNot Nothing Then yes.PerformClick() Else f.Close()
    End Sub

    ' The controls inside the control, at every depth.
    Public Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each d In Descendants(child)
                Yield d
            Next
        Next
    End Function

    ' The grid stand-in draws through a DataGridView: editing one of its cells is the user's edit.
    Public Sub Edit(grid As Janus.Windows.GridEX.GridEX, row As Integer, key As String, value As Object)
        Dim view = grid.Controls.OfType(Of DataGridView)().Single()
        view.CurrentCell = view(view.Columns(key).Index, row)
        view.CurrentCell.Value = value
    End Sub

    ' The centre's mail goes to the stand-in's SMTP sink, set where the centre details screen keeps
    ' it, through the services registered as the program's start registers them.
    Public Sub MailToTheSink()
        Dim smtp As New clsUserDefaults("MailService:Smtp")
        smtp.propUserOption1 = "127.0.0.1"
        smtp.propUserOption2 = "2525"
        smtp.propUserOption3 = "False"
        smtp.UpdateDefault()
        clsCentreDetails.EmailDefaultSettings = "MailService:Smtp"
        Bootstrap.RegisterEmailServices()
        Bootstrap.RegisterDependencyInjection()
    End Sub

    ' The centre's PRODA device (a key of its own) and CCS identifiers, as the centre details hold
    ' them, and the services registered as the program's start registers them.
    Public Sub CcsDevice(providerId As String, serviceId As String)
        Using rsa As New Security.Cryptography.RSACryptoServiceProvider(2048)
            clsCentreDetails.CCSRSAPrivateKeyXML = rsa.ToXmlString(True)
        End Using
        clsCentreDetails.CCSPRODAOrgId = "6000000006"
        clsCentreDetails.CCSDeviceName = "jobs-ccs-device"
        clsCentreDetails.CCSProviderId = providerId
        clsCentreDetails.CCSServiceID = serviceId
        clsCentreDetails.CCSLoginPersonnelId = "1000000001"
        Bootstrap.RegisterDependencyInjection()
    End Sub

    ' The payment gateways registered as the program registers them (at its start, on saving the
    ' centre details): under the main window, whose menu then shows the centre's gateway.
    Public Sub RegisterGateways()
        Using main As New frmMDIParent()
            Assert.NotEqual(IntPtr.Zero, main.Handle)
            Bootstrap.RegisterPaymentGateways()
        End Using
    End Sub

    ' The mails the sink kept since the time given.
    Public Function MailsSince(since As Date) As String()
        Return New DirectoryInfo(Path.Combine(StandInServers.DataDir, "mail")).GetFiles("*.eml").Where(Function(f) f.LastWriteTime >= since).
            Select(Function(f) File.ReadAllText(f.FullName)).ToArray()
    End Function

    ' Puts a record at the CCS stand-in as CCS would have it (signed in as any PRODA device).
    Public Sub AtCcs(resource As String, record As JObject)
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
End Module
