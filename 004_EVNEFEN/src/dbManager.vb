' Locates, loads, saves and applies the company database settings. FindXMLFileName picks a company
' name from the command line, and ReadCompanyXMLFile and WriteCompanyXMLFile move gblXMLDB to and
' from the file named by gblXMLFileName plus ".xml". SetDatabaseSettings and GetDatabase turn a
' settings object into an IDatabase connector, and GetDataStructure supplies the version-handling
' DataStructure.
Imports System.Xml.Serialization
Imports System.IO


Public Class DBManager

    Public Shared Function FindXMLFileName() As String

        Dim sCompany As String = "Default Company"

        Try
            'Check Command Line
            Select Case Environment.GetCommandLineArgs().Length
                Case 1 'should have a cmd line ready to use
                    sCompany = "Default Company"
                Case 2 'this is what we should have
                    sCompany = Environment.GetCommandLineArgs()(1)
                Case Else
                    MsgBox("Your Parameters are not quite right, Please refer to users manual.")
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Return sCompany

    End Function

    ''' <summary>
    ''' The globals change only when Connect succeeds; an unknown type or a failed connect returns
    ''' False and leaves them as they were.
    ''' </summary>
    Public Shared Function SetDatabaseSettings(ByVal vDatabaseType As String, ByVal vDatabaseLocation As String, ByVal vServerName As String, ByVal vServerAuthentication As String, ByVal vSqlPassword As String, ByVal vsqlusername As String, ByVal vDatabaseName As String) As Boolean

        Dim xmldb As XMLDBNEW
        Dim db As IDatabase


        xmldb = New XMLDBNEW

        xmldb.DatabaseLocation = vDatabaseLocation
        xmldb.DatabaseName = vDatabaseName
        xmldb.DatabaseType = vDatabaseType
        xmldb.ServerAuthentication = vServerAuthentication
        xmldb.ServerName = vServerName
        xmldb.SQLPassword = vSqlPassword
        xmldb.SQLUserName = vsqlusername

        db = DBManager.GetDatabase(xmldb)
        If Not db Is Nothing Then
            If db.Connect Then
                gblDBConnector = db
                gblXMLDB = xmldb
                Return True
            Else
                'set this so they can connect to another database
                Return False
            End If
        End If
        Return False

    End Function

    ''' <summary>
    ''' Returns Nothing on any failure, whether the file is missing or the XML is bad, closing the
    ''' reader first; callers must test for Nothing.
    ''' </summary>
    Public Shared Function ReadCompanyXMLFile() As XMLDB
        Dim serializer As XmlSerializer
        Dim reader As StreamReader = Nothing
        Dim xmldb As XMLDB

        'Check file exists
        Try
            serializer = New XmlSerializer(GetType(XMLDB))

            reader = New StreamReader(gblXMLFileName & ".xml")
            xmldb = serializer.Deserialize(reader)
            reader.Close()

            Return xmldb

        Catch ex As Exception

            If reader IsNot Nothing Then reader.Close()
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' On failure it shows the error and returns False. An existing file is overwritten.
    ''' </summary>
    Public Shared Function WriteCompanyXMLFile() As Boolean
        Dim serializer As XmlSerializer
        Dim writer As StreamWriter = Nothing

        'Check file exists
        Try
            serializer = New XmlSerializer(GetType(XMLDB))

            writer = New StreamWriter(gblXMLFileName & ".xml")
            serializer.Serialize(writer, gblXMLDB)
            writer.Close()
            Return True

        Catch ex As Exception
            If writer IsNot Nothing Then writer.Close()
            MsgBox(ex.Message, , "Error Writting File")
            Return False
        End Try

    End Function

    Public Shared Function GetDatabase(ByVal xmldb As XMLDBNEW) As IDatabase
        ' Only MYSQL and ACCDB yield a connector; the empty SQL case and any other text fall out
        ' with the default Nothing.
        Select Case xmldb.DatabaseType
            Case "SQL"
            Case "MYSQL" : Return New EVNEFEN.MySqlDB(xmldb)
            Case "ACCDB" : Return New AccessDB(xmldb)
            Case Else
                Return Nothing
        End Select
    End Function

    Public Shared Function GetDataStructure() As DataStructure
        ' All three branches return a new DataStructure, so ConnectionType does not change the
        ' result.
        If gblDBConnector.ConnectionType = "ACCDB" Then
            Return New DataStructure
        ElseIf gblDBConnector.ConnectionType = "SQL" Then
            Return New DataStructure
        Else

            Return New DataStructure
        End If
    End Function

End Class
