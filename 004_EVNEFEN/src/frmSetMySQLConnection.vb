Imports MySql.Data.MySqlClient

''' <summary>
''' Takes the MySQL server, database, user and password and writes them to the settings file
''' (the password through Simple3Des). A database that the server does not have yet is created,
''' its tables are built by frmUpdateDataStructure's create routines, and the first centre and
''' user are entered through frmNewCentreDetails.
''' </summary>
Public Class frmSetMySQLConnection

    Private Sub frmSetMySQLConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtServer.Text = gblXMLDB.ServerName
        txtDatabase.Text = gblXMLDB.DatabaseName
        txtUserName.Text = gblXMLDB.SQLUserName
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click
        If Trim(txtServer.Text) = "" Or Trim(txtDatabase.Text) = "" Or Trim(txtUserName.Text) = "" Then
            MsgBox("Server, Database and User Name must be entered", , "Missing Entries")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Try
            If SetUpDatabase(Trim(txtServer.Text), Trim(txtDatabase.Text), Trim(txtUserName.Text), txtPassword.Text) Then
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, , "Database Connection")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Connects to the server, creates the database when it is missing, writes the settings file
    ''' and, when the database has no CentreDetails table, creates the tables. False means that
    ''' no centre was entered (frmNewCentreDetails cancelled). Connection errors are thrown.
    ''' </summary>
    Public Function SetUpDatabase(ByVal server As String, ByVal database As String, ByVal userName As String, ByVal password As String) As Boolean
        Dim objSimple3Des As New Simple3Des("KM7Key")

        gblXMLDB.DatabaseType = XMLDBNEW.DBTYPE_MYSQL
        gblXMLDB.ServerAuthentication = XMLDBNEW.SQL_AUTH
        gblXMLDB.ServerName = server
        gblXMLDB.DatabaseName = database
        gblXMLDB.SQLUserName = userName
        gblXMLDB.SQLPassword = objSimple3Des.EncryptData(password)
        gblXMLDB.UpdatedBy = Environment.UserName
        gblXMLDB.UpdateDate = Now()
        gblDBConnector = New MySqlDB(gblXMLDB)

        ' First the server alone, so that a missing database can be created
        lblStatus.Text = "Connecting to " & server
        Application.DoEvents()
        gblConnectionString = String.Format("Server={0};Uid={1};Pwd={2}; convert zero datetime=True ", server, userName, password)
        Dim blnDatabaseFound As Boolean
        Using conn As MySqlConnection = gblDBConnector.GetDBConnection
            Dim cmd As New MySqlCommand("Select Count(*) From INFORMATION_SCHEMA.SCHEMATA Where SCHEMA_NAME = @Database", conn)
            cmd.Parameters.AddWithValue("@Database", database)
            conn.Open()
            blnDatabaseFound = CInt(cmd.ExecuteScalar()) > 0
        End Using
        If Not blnDatabaseFound Then
            lblStatus.Text = "Creating database " & database
            Application.DoEvents()
            gblDBConnector.CreateDatabase(database)
        End If

        gblConnectionString = String.Format("Server={0};Database={1};Uid={2};Pwd={3}; convert zero datetime=True ", server, database, userName, password)
        WriteCompanyXMLFile()

        If Not gblDBConnector.TableExists(DataStructure.TABLE_CENTREDETAILS) Then
            lblStatus.Text = "Creating tables"
            Application.DoEvents()
            Using objUpdate As New frmUpdateDataStructure
                objUpdate.Show()
                objUpdate.CreateNewTables()
            End Using
        End If

        ' The first centre and its first user. The new row's version is set one below the
        ' current one, so that the next start runs every upgrade step (CheckforUpdates) on it.
        ' The user is made visible: the users screen lists only visible users.
        If CInt(gblDBConnector.GetSQLValue("Select Count(*) From CentreDetails")) = 0 Then
            Using objNewCentre As New frmNewCentreDetails
                objNewCentre.ShowDialog()
                If objNewCentre.UserSelection <> "OK" Then
                    lblStatus.Text = "No centre entered"
                    Return False
                End If
            End Using
            gblDBConnector.ExecuteNonQuery("Update UserDetails Set Visible = True")
            DataStructure.WindBackDBVersion()
        End If
        lblStatus.Text = "Complete"
        Return True
    End Function
End Class
