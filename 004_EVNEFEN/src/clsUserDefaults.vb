' Loads and saves one row of per-screen options from the UserDefaults table. The constructor reads
' the row for a screen into seven string fields and inserts a default row when none exists.
' Callers then change options through the properties and call UpdateDefault to write them back.
' The fields are the only state carried between these steps, and the location kept by the
' constructor is the key UpdateDefault matches on.
Imports MySql.Data.MySqlClient
Public Class clsUserDefaults

#Region " Class development overview "

    'Called from: --- a method exsists in this class to create a default set of values if the user does not have a user defaults record for the screen they working on


#End Region

#Region " Class wide declarations "

    ''' <summary>
    ''' Holds only the constructor's query result; nothing reads it after construction.
    ''' </summary>
    Dim myDataTable As New DataTable
    'These are the public field fields for the user defaults
    Dim _UserCurrentLocation As String = ""
    ''' <summary>
    ''' Each option starts as an empty string, so a newly inserted default screen reads back as
    ''' empty values rather than Nothing.
    ''' </summary>
    Dim _UserOption1 As String = ""
    Dim _UserOption2 As String = ""
    Dim _UserOption3 As String = ""
    Dim _UserOption4 As String = ""
    Dim _UserOption5 As String = ""
    Dim _UserOption6 As String = ""
    Dim _UserOption7 As String = ""
#End Region
#Region "Sub New"

    ''' <summary>
    ''' A Nothing screen name is queried and inserted as an empty string, in the same way
    ''' UpdateDefault later sends a Nothing location.
    ''' </summary>
    Public Sub New(ByVal CurrentUserScreen As String)
        'Populate a datatable with a dataset for each row in the table

        myDataTable = gblDBConnector.GetDataTable("Select * From UserDefaults Where UserCurrentLocation = '" & MySqlHelper.EscapeString(If(CurrentUserScreen, "")) & "'")
    
        ' The result of InsertDefault is not checked, so the options stay empty whether or not the
        ' insert succeeded.
        If myDataTable.Rows.Count = 0 Then
            ' Create a default record for this screen
            InsertDefault(CurrentUserScreen)
            _UserCurrentLocation = CurrentUserScreen
            

        Else
            ' When several rows share the location, only the first is read, yet UpdateDefault
            ' writes to all of them.
            _UserCurrentLocation = myDataTable.Rows(0).Item("UserCurrentLocation").ToString
            ' Rows created by InsertDefault do not set the option columns, so each option is read
            ' through dbNullCheck rather than converted directly.
            _UserOption1 = dbNullCheck(myDataTable.Rows(0)("UserOption1"))
            _UserOption2 = dbNullCheck(myDataTable.Rows(0)("UserOption2"))
            _UserOption3 = dbNullCheck(myDataTable.Rows(0)("UserOption3"))
            _UserOption4 = dbNullCheck(myDataTable.Rows(0)("UserOption4"))
            _UserOption5 = dbNullCheck(myDataTable.Rows(0)("UserOption5"))
            _UserOption6 = dbNullCheck(myDataTable.Rows(0)("UserOption6"))
            _UserOption7 = dbNullCheck(myDataTable.Rows(0)("UserOption7"))
        End If
    End Sub



#End Region


#Region "Public Properties"
    ''' <summary>
    ''' The setters only change the in-memory field; nothing reaches the database until
    ''' UpdateDefault runs.
    ''' </summary>
    Public Property propUserOption1() As String
        Get
            Return _UserOption1
        End Get
        Set(ByVal value As String)
            _UserOption1 = value
        End Set
    End Property

    Public Property propUserOption2() As String
        Get
            Return _UserOption2
        End Get
        Set(ByVal value As String)
            _UserOption2 = value
        End Set
    End Property

    Public Property propUserOption3() As String
        Get
            Return _UserOption3
        End Get
        Set(ByVal value As String)
            _UserOption3 = value
        End Set
    End Property

    Public Property propUserOption4() As String
        Get
            Return _UserOption4
        End Get
        Set(ByVal value As String)
            _UserOption4 = value
        End Set
    End Property

    Public Property propUserOption5() As String
        Get
            Return _UserOption5
        End Get
        Set(ByVal value As String)
            _UserOption5 = value
        End Set
    End Property

    Public Property propUserOption6() As String
        Get
            Return _UserOption6
        End Get
        Set(ByVal value As String)
            _UserOption6 = value
        End Set
    End Property

    Public Property propUserOption7() As String
        Get
            Return _UserOption7
        End Get
        Set(ByVal value As String)
            _UserOption7 = value
        End Set
    End Property

#End Region

#Region "Public Functions and subs"


    ''' <summary>
    ''' Adds a row that holds only the audit columns and the location, leaving every option column
    ''' to the table's own default. Any exception is caught and reported as False, so callers get no
    ''' error details.
    ''' </summary>
    Public Function InsertDefault(ByVal ScreenName As String) As Boolean
        Dim myMySqlCommand As New MySqlCommand
        Dim myMySqlConnection As New MySqlConnection(gblConnectionString)
        ' ModifiedOn is spliced in as text from SqlDate(Now), while the user and location go in as
        ' parameters.
        Dim SqlStr As String = "Insert into UserDefaults ( ModifiedOn, ModifiedBy, UserCurrentLocation) " & _
                                "Values (" & _
                                SqlDate(Now) & ", " & _
                                "@ModifiedBy, " & _
                                "@UserCurrentLocation " & _
                                ")"

        Try
            'Open database connection
            myMySqlConnection.Open()

            'Set command properties
            myMySqlCommand.Connection = myMySqlConnection
            myMySqlCommand.CommandText = SqlStr
            ' A missing login name is stored as an empty string instead of NULL.
            myMySqlCommand.Parameters.AddWithValue("@ModifiedBy", If(clsCentreDetails.KMLoginFullName, ""))
            myMySqlCommand.Parameters.AddWithValue("@UserCurrentLocation", If(ScreenName, ""))

            ' execute Sql
            myMySqlCommand.ExecuteNonQuery()

            'Set return value
            InsertDefault = True

        Catch ex As Exception
            InsertDefault = False
        Finally
            'Close objects
            myMySqlCommand.Dispose()
            ' Disposing in Finally releases the connection whether the insert succeeded or threw.
            myMySqlConnection.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes all seven options back to every row with this location. There is no Catch block, so
    ''' connection and SQL errors reach the caller. It returns True even when no row matched.
    ''' </summary>
    Public Function UpdateDefault() As Boolean

        Dim myMySqlCommand As New MySqlCommand
        Dim myMySqlConnection As New MySqlConnection(gblConnectionString)

        ' ModifiedOn is taken from the client clock through SqlDate(Now), the same way
        ' InsertDefault sets it.
        Dim SqlStr As String = "Update UserDefaults " & _
                                "Set   " & _
                                "UserOption1 = @UserOption1 , " & _
                                "UserOption2 = @UserOption2 , " & _
                                "UserOption3 = @UserOption3 , " & _
                                "UserOption4 = @UserOption4 , " & _
                                "UserOption5 = @UserOption5 , " & _
                                "UserOption6 = @UserOption6 , " & _
                                "UserOption7 = @UserOption7 , " & _
                                "ModifiedOn = " & SqlDate(Now) & " , " & _
                                "ModifiedBy = @ModifiedBy " & _
                                "Where UserCurrentLocation = @UserCurrentLocation "


        Try
        'Open database connection
        myMySqlConnection.Open()

        'Set command properties
        myMySqlCommand.Connection = myMySqlConnection
        myMySqlCommand.CommandText = SqlStr
        With myMySqlCommand.Parameters
            ' Options set to Nothing through the properties are written as empty strings, so the
            ' update never stores NULL in them.
            .AddWithValue("@UserOption1", If(_UserOption1, ""))
            .AddWithValue("@UserOption2", If(_UserOption2, ""))
            .AddWithValue("@UserOption3", If(_UserOption3, ""))
            .AddWithValue("@UserOption4", If(_UserOption4, ""))
            .AddWithValue("@UserOption5", If(_UserOption5, ""))
            .AddWithValue("@UserOption6", If(_UserOption6, ""))
            .AddWithValue("@UserOption7", If(_UserOption7, ""))
            .AddWithValue("@ModifiedBy", If(clsCentreDetails.KMLoginFullName, ""))
            ' Worked trace: when the object is constructed with Nothing, the constructor inserts a
            ' row whose location is an empty string and keeps Nothing here. This fallback turns
            ' Nothing into an empty string, so the update finds that row.
            .AddWithValue("@UserCurrentLocation", If(_UserCurrentLocation, ""))
        End With

        ' Execute the Sql
        myMySqlCommand.ExecuteNonQuery()

        'Set return value
        UpdateDefault = True

        Finally
        'Close objects
        myMySqlCommand.Dispose()
        ' Disposal runs before any connection or SQL error leaves the function.
        myMySqlConnection.Dispose()
        End Try

    End Function


#End Region


End Class
