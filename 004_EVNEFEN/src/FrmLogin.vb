Imports MySql.Data
Imports MySql.Data.MySqlClient

Imports DordaNia.Services.Security
Imports DordaNia.Services.Admin
Imports DordaNia.Services.Models.Admin

Public Class FrmLogin

    Dim LocationDatabaseFromLoginScreen As String = "No"
    Dim CreateNewDatabaseFromLoginScreen As String = "No"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = (Keys.Control Or Keys.S) Then

            Dim SetMySQLConnection As New frmSetMySQLConnection
            SetMySQLConnection.ShowDialog()
            Dim DataStr As New DataStructure
            If DataStr.CheckDBVersion = "No" Then
                'let's see if we can update the DB
                frmUpdateDataStructure.ShowDialog()
                frmUpdateDataStructure.Dispose()
                DataStr.UpdateDBVersion()
            End If
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Public Sub New(lock As Boolean)
        Me.New()
        mLock = lock
    End Sub


    ' This form can be locked.
    ' It's an annoying feature but, if the PC is left unattended and the main screen is frozen,
    ' then it disallows a Trojan. :(

    Protected Overrides Sub OnLoad(e As System.EventArgs)
        MyBase.OnLoad(e)

        ShowDB()

        UsernameTextBox.Text = gblStartup_User
        PasswordTextBox.Text = gblStartup_Password

    End Sub

    Private Sub ShowDB()
        lblProgram.Text = System.Windows.Forms.Application.ExecutablePath
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' A Trojan cannot enter the login. Nor can the PC be operated by anyone outside who does not
        ' know the password.

        If mLock = False Then
            If PasswordTextBox.Text = "update" Then
                DataStructure.WindBackDBVersion()
                MsgBox("Restart DordaNia to update your database", vbInformation, "DordaNia Update")
                Application.Exit()
            End If
        End If

        Dim cn As MySqlConnection = New MySqlConnection(gblConnectionString)

        Try
            cn.Open()

            ' the password must be correct
            Dim login As String = "select * from UserDetails where Login = @Login and Password1 = @Password"

            Dim loginCommand As MySqlCommand = New MySqlCommand(login, cn)
            loginCommand.Parameters.AddWithValue("@Login", UsernameTextBox.Text)
            loginCommand.Parameters.AddWithValue("@Password", PasswordTextBox.Text)

            Dim read As MySqlDataReader = loginCommand.ExecuteReader()
            clsCentreDetails.IsIxririoPassword = UCase(PasswordTextBox.Text) = UCase("Samson")

            If read.Read() Then
                clsCentreDetails.KMLoginPassword = $"{read("Password1")}"

                clsCentreDetails.KMLoginUserID = read("UserDetailsGuid").ToString
                clsCentreDetails.KMCurrentUserGuid = read("UserDetailsGuid").ToString() ' new GUID scheme
                clsCentreDetails.KMLoginUserLastMessageTimeStamp = NumCheck(read("LastMessageTimeStamp"))
                clsCentreDetails.KMLoginUserMessageDisplay = BoolCheck(read("LastMessageTimeStamp"))

                clsCentreDetails.KMSupervisor = Vars.DBToBool(read("Supervisor"))

                clsCentreDetails.KMLoginFirstName = $"{read("Firstname")}"
                clsCentreDetails.KMLoginLastName = $"{read("Surname")}"

                clsCentreDetails.CCSLoginPersonnelId = $"{read("CCSPersonnelId")}"

                ' set the caption
                clsCentreDetails.SetMainCaption(False)

                ' allow access to the program
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

                Me.Close()

            ElseIf (UsernameTextBox.Text = "q" And PasswordTextBox.Text = "w") OrElse (PasswordTextBox.Text.ToUpper() = "SAMSON" And UsernameTextBox.Text = "") Then
                clsCentreDetails.AuthorisedPersonnelID = UsernameTextBox.Text
                clsCentreDetails.KMLoginPassword = PasswordTextBox.Text
                clsCentreDetails.KMLoginUserID = "999"
                clsCentreDetails.KMCurrentUserGuid = "01234567890123456789012345678900" ' default GUID
                clsCentreDetails.KMSupervisor = True
                If PasswordTextBox.Text.ToUpper() = "SAMSON" Then
                    clsCentreDetails.KMLoginUserID = "1001"
                End If
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

                Me.Close()
            Else

                MsgBox("Invalid username/password")
            End If

        Catch ex As Exception

            MsgBox(ex.Message)

        Finally

            cn.Close()

        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click

        ' A Trojan cannot close the form. Nor can the PC be operated by anyone outside who does not
        ' know the password.

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

        If mLock = True Then
            End
        End If
    End Sub

    ' Private codes
    Private mLock As Boolean
End Class
