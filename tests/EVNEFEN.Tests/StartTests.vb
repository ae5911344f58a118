Imports System.Reflection
Imports EVNEFEN
Imports MySql.Data.MySqlClient

' The start of the program: the first start's setup (frmSetMySQLConnection) on a database of its
' own, the next start's read of the centre details, and the login. They work on the program's
' globals, so they run one at a time with the other database tests.
<Collection("Program database")>
Public Class StartTests
    Private Const Server As String = "Server=127.0.0.1;Uid=evnefen;Pwd=evnefen;SslMode=Disabled"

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

    ' Runs the action on each modal window (message boxes, the new centre form) from inside its own
    ' modal loop, and counts them.
    Private Class ModalHandler
        Implements IDisposable
        Private ReadOnly timer As New Timer With {.Interval = 100}
        Public Count As Integer

        Public Sub New(action As Action(Of Form))
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                                           Count += 1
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

    Private Shared Sub SetText(form As Form, name As String, text As String)
        form.Controls.Find(name, True).Single().Text = text
    End Sub

    <Fact>
    Public Sub TheSetupCreatesTheDatabaseAndItsTablesAndTheNextStartReadsTheCentre()
        Const Db As String = "evnefen_start_tests"
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}")
        gblXMLFileName = Path.Combine(Path.GetTempPath(), "evnefen-start-tests")
        File.Delete(gblXMLFileName & ".xml")
        gblXMLDB = New XMLDBNEW

        ' The first centre and user, typed into frmNewCentreDetails; message boxes are closed.
        Dim setUp As Boolean
        Using modal As New ModalHandler(Sub(f)
                                            If TypeOf f Is frmNewCentreDetails Then
                                                SetText(f, "txtCentreName", "Wattle Kindy")
                                                CType(f.Controls.Find("cmbCentreType", True).Single(), ComboBox).SelectedIndex = 0
                                                SetText(f, "txtUserFirstname", "Ann")
                                                SetText(f, "txtUserSurname", "Lee")
                                                SetText(f, "txtLoginName", "ann")
                                                SetText(f, "txtLoginPassword", "wattle1")
                                                SetText(f, "txtLoginPasswordConfirm", "wattle1")
                                                CType(f.Controls.Find("butOK", True).Single(), Button).PerformClick()
                                            Else
                                                f.Close()
                                            End If
                                        End Sub),
              form As New frmSetMySQLConnection()
            setUp = form.SetUpDatabase("127.0.0.1", Db, "evnefen", "evnefen")
        End Using
        Assert.True(setUp)
        For Each table In {"CentreDetails", "UserDetails", "Transactions", "CCBSummary", "ReceiptAllocations", "SystemSettings"}
            Assert.True(gblDBConnector.TableExists(table), table)
        Next
        Assert.Equal(1, CInt(gblDBConnector.GetSQLValue("Select Count(*) From UserDetails Where Login = 'ann'")))

        ' The next start, in the order of MyApplication_Startup: the settings file, its password,
        ' the centre details (readable once the upgrade steps have run on the new database).
        gblXMLDB = New XMLDBNEW
        gblConnectionString = ""
        clsCentreDetails.CentreName = ""
        Assert.True(ReadCompanyXMLFile())
        Assert.Equal(Db, gblXMLDB.DatabaseName)
        Assert.NotEqual("evnefen", gblXMLDB.SQLPassword)
        Dim password = New Simple3Des("KM7Key").DecryptData(gblXMLDB.SQLPassword)
        gblDBConnector = New MySqlDB(gblXMLDB)
        gblConnectionString = String.Format("Server={0};Database={1};Uid={2};Pwd={3}; convert zero datetime=True ", gblXMLDB.ServerName, Db, gblXMLDB.SQLUserName, password)
        Dim read As Boolean
        Using modal As New ModalHandler(Sub(f) f.Close())
            read = clsCentreDetails.RefreshCentreDetails()
            If Not read AndAlso clsCentreDetails.DatabaseVersion > 0 Then
                Dim appType = GetType(Simple3Des).Assembly.GetType("EVNEFEN.My.MyApplication")
                appType.GetMethod("CheckforUpdates", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Activator.CreateInstance(appType), {clsCentreDetails.DatabaseVersion})
                read = clsCentreDetails.RefreshCentreDetails()
            End If
        End Using
        Assert.True(read)
        Assert.Equal("Wattle Kindy", clsCentreDetails.CentreName)
        Assert.Equal(DefaultDatabaseVersion, clsCentreDetails.DatabaseVersion)
        File.Delete(gblXMLFileName & ".xml")
    End Sub

    <Fact>
    Public Sub TheLoginAcceptsTheRightPasswordAndRefusesAWrongOne()
        Const Db As String = "evnefen_login_tests"
        Execute(Server, $"DROP DATABASE IF EXISTS {Db}", $"CREATE DATABASE {Db}")
        Dim connection = $"{Server};Database={Db}"
        Execute(connection, "CREATE TABLE UserDetails (UserDetailsGuid VarChar(50) PRIMARY KEY, Login VarChar(15), Password1 VarChar(15), Firstname VarChar(25), Surname VarChar(25), Supervisor TinyInt(1), CCSPersonnelId VarChar(20), LastMessageTimeStamp VarChar(50))",
                "INSERT INTO UserDetails VALUES ('user-1', 'ann', 'wattle1', 'Ann', 'Lee', -1, NULL, NULL)")
        gblConnectionString = connection
        clsCentreDetails.KMLoginUserID = ""

        Using modal As New ModalHandler(Sub(f) f.Close()), login As New FrmLogin()
            login.Show()
            login.UsernameTextBox.Text = "ann"
            login.PasswordTextBox.Text = "wattle2"
            login.OK.PerformClick()
            Assert.Equal(1, modal.Count)
            Assert.Equal(DialogResult.None, login.DialogResult)
            Assert.Equal("", clsCentreDetails.KMLoginUserID)

            login.PasswordTextBox.Text = "wattle1"
            login.OK.PerformClick()
            Assert.Equal(DialogResult.OK, login.DialogResult)
            Assert.Equal("user-1", clsCentreDetails.KMLoginUserID)
            Assert.True(clsCentreDetails.KMSupervisor)
        End Using
    End Sub
End Class
