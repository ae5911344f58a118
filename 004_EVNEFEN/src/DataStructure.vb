' Names the tables, and reads and stamps the schema version kept in the database, all through the
' shared gblDBConnector. CheckDBVersion rebuilds that connector from gblXMLDB and compares
' CentreDetails.DatabaseVersion with DefaultDatabaseVersion, which UpdateDBVersion and
' WindBackDBVersion write. The overridable GetDatabaseVersion and UpdateVersion use the
' DatabaseVersion column of SystemSettings instead.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Public Class DataStructure

    Public Const TABLE_USER = "UserDetails"
    Public Const TABLE_CENTREDETAILS = "CentreDetails"
    Public Const TABLE_SUBURBS = "Suburbs"
    Public Const TABLE_CLASSIFICATIONS = "Classifications"
    Public Const TABLE_SYSTEM_SETTINGS = "SystemSettings"
    Public Const TABLE_CLASSES = "Classes"
    Public Const TABLE_SCHOOLS = "Schools"

    Public Const TABLE_SESSIONS = "Sessions"
    Public Const TABLE_BOOKINGS = "Bookings"
    Public Const TABLE_BOOKING_DETAILS = "BookingDetails"
    Public Const TABLE_LOGOS = "Logos"
    Public Const TABLE_CCMSENROLMENTS = "CCMSEnrolments"
    Public Const TABLE_CONTACTS = "Contacts"
    Public Const TABLE_CCBAPPROVALS = "CCBApprovals"
    Public Const TABLE_GUARDIAN = "Guardians"
    Public Const TABLE_CHILDREN = "Children"
    Public Const TABLE_TRANSACTIONS = "Transactions"

    Protected Overridable Function GetDatabaseVersion() As String
        Dim rst As IDataReader
        Dim conn As IDbConnection
        Dim nDatabaseVersion As Decimal

        Dim sqlConn As IDbConnection

        'Check Database Version
        If gblDBConnector.Connect Then
            conn = gblDBConnector.GetDBConnection()
            Try
                conn.Open()
                rst = gblDBConnector.ExecuteQuery("select DatabaseVersion from  CentreDetails", conn)

                If rst.Read Then
                    nDatabaseVersion = rst.Item(0)
                End If
            Catch ex As Exception

            Finally
                If Not conn Is Nothing Then
                    conn.Close()
                    conn = Nothing
                End If
            End Try
        End If

        sqlConn = Nothing
        ' Stays empty when there is no connection, no SystemSettings row or a null column, or when
        ' any step throws, since the Catch swallows errors.
        GetDatabaseVersion = ""
        Try
            If gblDBConnector.Connect() Then
                sqlConn = gblDBConnector.GetDBConnection()
            End If
            Using conn2 As IDbConnection = sqlConn
                rst = gblDBConnector.GetDataReader("Select * From SystemSettings", sqlConn)
                If rst.Read AndAlso Not IsDBNull(rst.Item("DatabaseVersion")) Then
                    ' The format keeps two decimals and drops a lone leading zero: 3.5 gives
                    ' "3.50", and 0.5 gives ".50".
                    GetDatabaseVersion = String.Format("{0:#.00}", rst.Item("DatabaseVersion"))
                End If
            End Using
        Catch

        Finally
            If sqlConn IsNot Nothing Then
                sqlConn.Close()
            End If
        End Try

    End Function

    ''' <summary>
    ''' Probes for any SystemSettings row, then updates every row or inserts one. The version text
    ''' goes into the SQL unquoted, so it must already be a numeric literal such as 3.50.
    ''' </summary>
    Protected Overridable Sub UpdateVersion(ByVal version As String)

        Dim found As Boolean
        Dim conn As IDbConnection
        conn = gblDBConnector.GetDBConnection

        Dim rst = gblDBConnector.GetDataReader("select * from SystemSettings", conn)

        If rst.Read Then
            found = True
        Else
            found = False
        End If
        conn.Close()
        If found Then
            gblDBConnector.ExecuteNonQuery(String.Format("update {0} set DatabaseVersion = {1}", TABLE_SYSTEM_SETTINGS, version))
        Else
            gblDBConnector.ExecuteNonQuery(String.Format("insert into {0} (DatabaseVersion) values({1})", TABLE_SYSTEM_SETTINGS, version))
        End If

    End Sub

    ''' <summary>
    ''' Returns "Yes" when CentreDetails holds DefaultDatabaseVersion, "No CentreDetails" when the
    ''' read gave 0 (no row, or an error swallowed below), and "No" otherwise, including when
    ''' Connect fails.
    ''' </summary>
    Function CheckDBVersion() As String
        Dim rst As IDataReader
        Dim conn As IDbConnection
        Dim db As IDatabase

        CheckDBVersion = "No"
        db = DBManager.GetDatabase(gblXMLDB)
        ' Keeps gblDBConnector and both connection strings in step with gblXMLDB. If GetDatabase
        ' gives Nothing, the old connector stays.
        If db IsNot Nothing Then gblDBConnector = db : gblXMLDB.MainConnectionString = gblDBConnector.GetConnectionString : gblConnectionString = gblXMLDB.MainConnectionString


        'Check Database Version
        Dim nDatabaseVersion As Decimal
        nDatabaseVersion = 0

        If gblDBConnector.Connect Then

            conn = gblDBConnector.GetDBConnection()
            Try
                conn.Open()
                rst = gblDBConnector.ExecuteQuery("Select DatabaseVersion from  CentreDetails", conn)

                If rst.Read Then
                    nDatabaseVersion = rst.Item(0)
                End If
            Catch ex As Exception

            Finally
                If Not conn Is Nothing Then
                    conn.Close()
                    conn = Nothing
                End If
            End Try

            If nDatabaseVersion = DefaultDatabaseVersion Then
                CheckDBVersion = "Yes"
            End If


            ' This is tested after the match, so a version of 0 always reports "No CentreDetails".
            If nDatabaseVersion = 0 Then
                CheckDBVersion = "No CentreDetails"
            End If
        End If

    End Function

    ''' <summary>
    ''' Writes DefaultDatabaseVersion into every CentreDetails row, so a later CheckDBVersion
    ''' returns "Yes" if its read succeeds.
    ''' </summary>
    Sub UpdateDBVersion()
        gblDBConnector.ExecuteNonQuery("update CentreDetails set DatabaseVersion = " & DefaultDatabaseVersion)


    End Sub

    Shared Sub WindBackDBVersion()
        ' Shared, so no instance is needed. Subtraction binds tighter than &, so a
        ' DefaultDatabaseVersion of 12 writes 11, and CheckDBVersion then answers "No".
        gblDBConnector.ExecuteNonQuery("update CentreDetails set DatabaseVersion = " & DefaultDatabaseVersion - 1)


    End Sub
End Class
