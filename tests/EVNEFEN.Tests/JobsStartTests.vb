Imports EVNEFEN
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client.DeviceRegistration

' The setup and start jobs (J01 to J05), each on a centre of its own made by the program's setup
' (frmSetMySQLConnection), then started as the next start does. They work on the program's
' globals, so they run one at a time with the other database tests.
<Collection("Program database")>
Public Class JobsStartTests
    Implements IClassFixture(Of StandInServers), IDisposable

    Private Db As String
    ' What the message boxes said, in order, and what they said during the upgrade steps.
    Private ReadOnly Messages As New List(Of String)
    Private UpgradeMessages As List(Of String)

    ' Keeps what a message box says, then answers Yes where it asks and closes it otherwise.
    Private Sub KeepAndAnswerYes(f As Form)
        Messages.Add(f.Text & ": " & MessageText(f))
        AnswerYes(f)
    End Sub

    ' Pumps the window messages until the condition holds (the forms await work of their own).
    Private Shared Sub WaitFor(condition As Func(Of Boolean), what As String)
        Dim until = Date.Now.AddSeconds(60)
        While Not condition()
            Assert.True(Date.Now < until, "Timed out waiting for " & what)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ' A new centre "Wattle Kindy" with its first user Ann (ann / wattle1, supervisor), as the
    ' setup form makes it, and then the next start: the upgrade steps and the centre details.
    Private Sub NewCentre(name As String)
        ' Of this run alone: other runs of these tests may share the server.
        Db = $"evnefen_jobsstart_{name}_{Diagnostics.Process.GetCurrentProcess().Id}"
        ' Wednesday of week 11 of 2026 (the weeks count from Monday 5 January).
        SetUpCentre(Db, New Date(2026, 3, 18), AddressOf KeepAndAnswerYes)
        UpgradeMessages = Messages.ToList()
        Messages.Clear()
        Execute(gblConnectionString, "UPDATE CentreDetails SET CCSProviderId = '190-00012345', ServiceID = CONCAT('190-', SUBSTRING(REPLACE(UUID(), '-', ''), 1, 8))")
        Assert.True(clsCentreDetails.RefreshCentreDetails())
        CentreSettingsManager.Initialise()
        Bootstrap.RegisterDependencyInjection()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        DropCentre(Db)
    End Sub

    ' The login form, as the start shows it.
    Private Shared Sub LogIn(user As String, password As String, Optional result As DialogResult = DialogResult.OK)
        Using login As New FrmLogin()
            login.Show()
            login.UsernameTextBox.Text = user
            login.PasswordTextBox.Text = password
            login.OK.PerformClick()
            Assert.Equal(result, login.DialogResult)
        End Using
    End Sub

    ' The main window, once its start tasks (Bootstrap.Start, RunLoadedTasks) have put the
    ' centre's name in the status bar.
    Private Function OpenMainWindow() As frmMDIParent
        Dim main As New frmMDIParent()
        main.Show()
        WaitFor(Function() main.StripStatusLabel.Text = clsCentreDetails.CentreName OrElse Messages.Any(), "the main window's start tasks")
        Assert.True(Messages.Count = 0, String.Join("|", Messages))
        Return main
    End Function

    <Fact>
    Public Sub J01_ANewCentreIsUpToDateAfterItsFirstStartWithoutMessagesAndItsUserIsListed()
        NewCentre("j01")
        ' The upgrade steps find the tables they add columns to: no "Table ... doesn't exist".
        Assert.True(UpgradeMessages.Count = 0, String.Join("|", UpgradeMessages))
        Assert.Equal(DefaultDatabaseVersion, clsCentreDetails.DatabaseVersion)
        ' The start date typed on the setup form is the centre's current week.
        Assert.Equal("2611", clsCentreDetails.CentreYearWeek)
        ' The CWA verification and CCMS sign-in read the centre "Where ID > 0".
        Assert.Equal(clsCentreDetails.CentreName, CStr(gblDBConnector.GetSQLValue("Select Name From CentreDetails Where ID > 0")))
        Assert.Equal(2L, CLng(gblDBConnector.GetSQLValue($"Select Count(*) From information_schema.columns Where table_schema = '{Db}' And " &
                                                           "((table_name = 'QKFSForecastTransactions' And column_name = 'EnrolmentID') Or (table_name = 'NSWStartStrongSettings' And column_name = 'WeeklyAmountPerChild3YearOlds'))")))

        ' The users screen lists the first user.
        Using users As New frmUsersDetail()
            users.Show()
            Dim grid = users.Controls.Find("dgvUsers", True).OfType(Of DataGridView)().Single()
            WaitFor(Function() grid.Rows.Count > 0, "the users list")
            Assert.Equal("Ann Lee", CStr(CType(grid.Rows(0).DataBoundItem, DataRowView)("Name")))
        End Using

        ' The next start reads the settings file the setup wrote, its password kept encrypted.
        gblXMLDB = New XMLDBNEW
        Assert.True(ReadCompanyXMLFile())
        Assert.Equal(Db, gblXMLDB.DatabaseName)
        Assert.Equal("evnefen", New Simple3Des("KM7Key").DecryptData(gblXMLDB.SQLPassword))
    End Sub

    <Fact>
    Public Sub J02_TheMainWindowShowsTheSettingsToASupervisorOnly()
        NewCentre("j02")
        Execute(gblConnectionString, "INSERT INTO UserDetails (UserDetailsGuid, Firstname, Surname, Login, Password1, Supervisor, Visible) VALUES (UUID(), 'Ben', 'Ng', 'ben', 'gum2', 0, 1), (UUID(), 'Vic', 'Ng', 'vic', '<master_password>', 0, 1)")
        Using modal As New ModalHandler(AddressOf KeepAndAnswerYes)
            ' A wrong password is refused with a message, the support word and the day's code too.
            LogIn("ann", "wattle2", DialogResult.None)
            LogIn("ann", "Samson", DialogResult.None)
            LogIn("kindy", CStr(Today.Day * Today.Month * 13), DialogResult.None)
            Assert.Equal(3, Messages.Count)
            Messages.Clear()
            LogIn("ann", "wattle1")
            Using main = OpenMainWindow()
                Assert.True(main.tsbSettings1.Available)
                Assert.Contains("Ann", main.Text)
            End Using
            LogIn("ben", "gum2")
            Using main = OpenMainWindow()
                Assert.False(main.tsbSettings1.Available)
                Assert.True(main.tsbFamilies.Available)
            End Using
            ' The master password (17 characters) shows the maintenance menus.
            LogIn("vic", "<master_password>")
            Using main = OpenMainWindow()
                Assert.True(main.UpdateDatabaseToolStripMenuItem.Available)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub J07_ABackgroundColourPickedFromTheSettingsMenuShowsAtOnce()
        NewCentre("j07")
        ' The colour dialog is answered OK with the colour it offers first (black).
        Using modal As New ModalHandler(Sub(f)
                                            If f.GetType().Name <> "DialogForm" Then KeepAndAnswerYes(f) : Return
                                            CType(Descendants(f).First(Function(c) TypeOf c Is Button AndAlso c.Text = "OK"), Button).PerformClick()
                                        End Sub)
            LogIn("ann", "wattle1")
            Using main = OpenMainWindow()
                main.BackgroundColorToolStripMenuItem.PerformClick()
                Assert.Equal(Drawing.Color.Black.ToArgb(), main.Controls.OfType(Of MdiClient)().Single().BackColor.ToArgb())
            End Using
        End Using
        Assert.Equal(Drawing.Color.Black.ToArgb(), CInt(gblDBConnector.GetSQLValue("Select BackGroundColourCode From CentreDetails")))
    End Sub

    <Fact>
    Public Sub J03_TheStartRefreshesACCSDeviceKeyDueWithinAWeekAndSendsTheCentreToTheAdminServer()
        NewCentre("j03")
        ' The centre's PRODA device, registered as the centre details screen does.
        Dim service = Bootstrap.ServiceProvider.GetService(Of ICCSDeviceManagementService)()
        Dim registered = Task.Run(Function() service.RegisterDeviceAsync(New RegistrationDevicePayload With {
                                      .PRODAOrgId = "2222222222", .DeviceName = "wattle-" & Db.Substring(Db.Length - 10), .DeviceActivationCode = "abc1234567"})).Result
        Assert.True(registered.IsDeviceActivated)
        Dim manager As New CCSDeviceManager()
        manager.SaveDeviceRegistration(registered)
        manager.UpdateCentreDetailsProperties(registered)
        Execute(gblConnectionString, "UPDATE CentreDetails SET CCSDeviceKeyExpiryOn = DATE_ADD(NOW(), INTERVAL 2 DAY)")
        Assert.True(clsCentreDetails.RefreshCentreDetails())

        Using modal As New ModalHandler(AddressOf KeepAndAnswerYes)
            LogIn("ann", "wattle1")
            Using main = OpenMainWindow()
                ' No kiosk key issued to the centre: the Kiosk button asks to have it activated.
                main.tsbKiosk.PerformClick()
                WaitFor(Function() Messages.Any(Function(m) m.Contains("to have the Kiosk option activated")), "the kiosk prompt")
            End Using
            ' Once the admin server issues one, the next start sets up the kiosk menu instead.
            Using http As New Net.Http.HttpClient()
                http.PostAsync($"http://127.0.0.1:8790/stub/vendor/centre/{clsCentreDetails.CentreGUID}", New Net.Http.StringContent("{""KMKioskKey"":""wattle-kiosk-key"",""OnlineBookingsEnabled"":false}", Text.Encoding.UTF8, "application/json")).Result.EnsureSuccessStatusCode()
            End Using
            Messages.Clear()
            Using main = OpenMainWindow()
                WaitFor(Function() main.tsmiKioskListBookings.Tag IsNot Nothing, "the kiosk menu")
                main.tsbKiosk.PerformClick()
                Application.DoEvents()
                Assert.Empty(Messages)
            End Using
        End Using
        Assert.True(CDate(gblDBConnector.GetSQLValue("Select CCSDeviceKeyExpiryOn From CentreDetails")) > Date.Today.AddDays(30))
        ' The centre's row in the vendor's database, written once the start's kiosk call has
        ' answered and brought up to date by the next start (OtherDetails) although the admin
        ' server gave no kiosk expiry, names its database but keeps no password of it.
        Dim row = Function(column As String) $"{Scalar($"Select {column} From CentreDetails Where CentreGuid = '{clsCentreDetails.CentreGUID}'", Server & ";Database=administration")}"
        WaitFor(Function() row("OtherDetails") <> "", "the centre's row on the vendor's server, updated by the second start")
        Dim uploaded As New MySql.Data.MySqlClient.MySqlConnectionStringBuilder(row("ConnectionString"))
        Assert.Equal(Db, uploaded.Database)
        Assert.Equal("", uploaded.Password)
        Assert.Contains(StandInServers.Kept("vendor:centres"), Function(c) CStr(c("Id")) = clsCentreDetails.CentreGUID AndAlso CStr(c("Name")) = "Wattle Kindy")
    End Sub

    <Fact>
    Public Sub J04_ATestMailFromTheCentreDetailsReachesTheSmtpSink()
        NewCentre("j04")
        Dim subject = "Test mail " & Guid.NewGuid().ToString("N")
        Dim ticks As Integer
        Using modal As New ModalHandler(Sub(f)
                                            Dim test = TryCast(f, frmTestMail)
                                            If test Is Nothing Then
                                                KeepAndAnswerYes(f)
                                            ElseIf ticks < 2 Then
                                                ' Once the window has loaded its mail settings, the user sends; the click runs
                                                ' outside this handler so that its own messages are handled too.
                                                ticks += 1
                                                If ticks < 2 Then Return
                                                test.Controls.Find("txtEmails", True).Single().Text = "ann@wattle.example"
                                                test.Controls.Find("txtSubject", True).Single().Text = subject
                                                test.BeginInvoke(New MethodInvoker(Sub() CType(test.Controls.Find("btnSend", True).Single(), Button).PerformClick()))
                                            ElseIf test.Controls.Find("Panel1", True).Single().Enabled Then
                                                ' The send has ended; what it logged is kept unless it says it was sent.
                                                Dim log = CType(test.Controls.Find("lstLog", True).Single(), ListBox).Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToList()
                                                If Not log.Contains("E-mail sent..") Then Messages.Add("Test mail: " & String.Join(" / ", log))
                                                test.Close()
                                            End If
                                        End Sub),
              details As New frmCentreDetails()
            details.Show()
            ' BCP payments not yet set are on, as the fees read them.
            Assert.True(details.chkBCPSupport.Checked)
            ' The Email tab.
            Dim page As Control = details.btnSendTestEmail
            While Not TypeOf page Is TabPage
                page = page.Parent
            End While
            CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
            details.txtEmailAddress.Text = "office@wattle.example"
            details.rbtnMailTypeSmtp.PerformClick()
            details.txtSMTPServer.Text = "127.0.0.1"
            details.txtSMTPPort.Text = "2525"
            details.btnSendTestEmail.PerformClick()

            ' Saved with a new name and KindyHub on: the mail settings are kept with them.
            details.txtCentreName.Text = "Koala Corner"
            details.chkKindyHub.Checked = True
            details.btnSave.PerformClick()
        End Using
        Assert.True(Messages.Count = 0, String.Join("|", Messages))
        Assert.Equal("Koala Corner|office@wattle.example", Scalar("Select concat_ws('|', Name, EmailAddress) From CentreDetails"))
        Assert.Equal("True", Scalar("Select SettingsValue From CentreSettings Where SettingsKey = 'KindyHubEnabled'"))
        Assert.Equal("Koala Corner", clsCentreDetails.CentreName)
        Dim mail = Directory.GetFiles(Path.Combine(StandInServers.DataDir, "mail"), "*.eml").
            Select(Function(f) File.ReadAllText(f)).SingleOrDefault(Function(text) text.Contains(subject))
        Assert.NotNull(mail)
        Assert.Contains("X-Envelope-To: <ann@wattle.example>", mail)
        Assert.Contains("From: office@wattle.example", mail)
    End Sub

    <Fact>
    Public Sub J03_AnAdminMessageClosedIsMarkedReadForTheUser()
        NewCentre("msg")
        Using modal As New ModalHandler(Sub(f) f.Close())
            LogIn("ann", "wattle1")
            ' As the main window shows a message from the admin server.
            Call New DisplayMessage("Closed on Friday", "News", 9).ShowMsg()
        End Using
        Assert.Equal(9L, clsCentreDetails.KMLoginUserLastMessageTimeStamp)
        Assert.Equal("9", Scalar($"Select LastMessageTimeStamp From UserDetails Where UserDetailsGuid = '{clsCentreDetails.KMLoginUserID}'"))
    End Sub

    <Fact>
    Public Sub J05_AUserAddedAtCCSCanBeRemovedThereAndDeleted()
        NewCentre("j05")
        ' The centre's PRODA device and the personnel signing in, as the centre details hold them.
        Using rsa As New Security.Cryptography.RSACryptoServiceProvider(2048)
            clsCentreDetails.CCSRSAPrivateKeyXML = rsa.ToXmlString(True)
        End Using
        clsCentreDetails.CCSPRODAOrgId = "2222222222"
        clsCentreDetails.CCSDeviceName = "wattle-j05"
        clsCentreDetails.CCSLoginPersonnelId = "1000000001"
        Dim userRow = Function() gblDBConnector.GetDataTable("Select * From UserDetails Where Login = 'ben'").Rows.Cast(Of DataRow)().SingleOrDefault()

        ' The removal's reason dialog is confirmed as it comes (its first reason, today).
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmSelectRemovalReasonDialog Then
                                                CType(f.Controls.Find("btnConfirm", True).Single(), Button).PerformClick()
                                            Else
                                                KeepAndAnswerYes(f)
                                            End If
                                        End Sub),
              users As New frmUsersDetail()
            Try
                users.Show()
                Dim find = Function(n As String) users.Controls.Find(n, True).Single()
                Dim click = Sub(n As String) CType(find(n), Button).PerformClick()
                WaitFor(Function() CType(find("dgvUsers"), DataGridView).Rows.Count > 0, "the users list")

                ' A new user Ben, saved, then added at CCS.
                click("btnNewUser")
                find("txtKMFirstName").Text = "Ben"
                find("txtKMLastName").Text = "Ng"
                find("txtKMUserName").Text = "ben"
                find("txtKMPassword").Text = "gum2"
                click("btnSave")
                Assert.Equal("Ben", CStr(userRow()("Firstname")))
                click("btnCCSLinkNewUser")
                find("txtFirstName").Text = "Ben"
                find("txtLastName").Text = "Ng"
                find("txtPhoneNumber").Text = "0400111222"
                find("txtEmail").Text = "ben@wattle.example"
                click("btnCCSAddUserToService")
                WaitFor(Function() Messages.Any(), "CCS's answer")
                Dim personnelId = CStr(userRow()("CCSPersonnelId"))
                Assert.Contains(StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles"), Function(p) CStr(p("personID")) = personnelId AndAlso CStr(p("firstName")) = "Ben")

                ' The linked user's CCS tab offers to remove it from the provider at CCS.
                Assert.Contains("successfully", Messages.Single())
                Dim tabs = CType(find("tcUserDetails"), TabControl)
                tabs.SelectedTab = tabs.TabPages.Cast(Of TabPage)().Single(Function(p) p.Name = "tpCCSDetails")
                WaitFor(Function() Not users.UseWaitCursor, "the personnel download")
                WaitFor(Function() find("btnRemoveFromCCSProvider").Visible, "the remove button")
                Messages.Clear()
                click("btnRemoveFromCCSProvider")
                WaitFor(Function() Messages.Any(), "CCS's answer to the removal")
                Assert.True(IsDBNull(userRow()("CCSPersonnelId")))
                Assert.Contains(StandInServers.Kept("ccs:/rest/ccs/v2.0/personnelprofiles"), Function(p) CStr(p("personID")) = personnelId AndAlso Not String.IsNullOrEmpty(CStr(p("removalReason"))))

                ' A deleted user is gone, so it no longer logs in.
                click("btnDelete")
                Assert.Null(userRow())
            Finally
                ' Unbound first: Mono's grid raises SelectionChanged while the form is disposed.
                CType(users.Controls.Find("dgvUsers", True).Single(), DataGridView).DataSource = Nothing
            End Try
        End Using
    End Sub
End Class
