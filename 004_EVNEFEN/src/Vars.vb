' Shared helpers that turn database column values into .NET values and strings and back, treating
' DBNull as a default, and that look up or add classification rows (suburbs, religions, child
' groups) in the Classifications table. Suburb, religion and child-group rows are loaded once into
' module-level DataSets on first use and reused by later lookups. A lookup that misses can add a
' row to the cached table and write it back through gblDBConnector. Names are upper-cased and
' trimmed, and single quotes are doubled, before they go into filter or SQL text. All database
' access here goes through gblDBConnector, so it must be assigned before any of these helpers is
' called.
Imports System.Windows.Forms
Imports System.Data.Common

Public Module Vars
    'Holds information about the database and connections to it
    Public gblDBConnector As MySqlDB

    ''' <summary>
    ''' Starts with an instance, and the setter below refuses Nothing, so the property never returns
    ''' Nothing.
    ''' </summary>
    Private _gblXMLDB As New XMLDBNEW

    Public Property gblXMLDB As XMLDBNEW
        Get
            Return _gblXMLDB
        End Get
        Set(ByVal value As XMLDBNEW)
            ' Assigning Nothing is silently ignored and keeps the current instance.
            If value IsNot Nothing Then
                _gblXMLDB = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lazy caches: Nothing means not loaded yet, and once filled they are kept for the life of the
    ''' module. Whichever loader runs first decides which suburb rows are held: GetSuburbList skips
    ''' rows with null Name or Text1, while GetSuburbByID and GetSuburbByGuid load every suburb row.
    ''' </summary>
    Private dsSuburb As DataSet
    Private dsReligion As DataSet
    Private dsChildGroups As DataSet

    ''' <summary>
    ''' DBNull gives False; any other value goes through CBool, so a value that cannot convert
    ''' throws.
    ''' </summary>
    Public Function DBToBool(ByVal obj) As Boolean
        If IsDBNull(obj) Then
            Return False
        Else
            Return CBool(obj)
        End If
    End Function

    Public MdiExtraHeight As Integer = 200 'used to be 220, changed to 200 for menu/toolbar removal

    ''' <summary>
    ''' Nothing is returned unchanged; for example ("Hello", 3) gives "Hel". A negative maxLength
    ''' reaches Substring and throws.
    ''' </summary>
    Public Function SubStringToMaximumLength(ByVal str As String, ByVal maxLength As Integer) As String
        If str Is Nothing Then
            Return str
        ElseIf str.Length <= maxLength Then
            Return str
        Else
            Return str.Substring(0, maxLength)
        End If
    End Function

    ''' <summary>
    ''' Returns a boxed Date on today's date; an out-of-range hour, minute or second throws.
    ''' </summary>
    Public Function GetTodayTime(ByVal hour As Integer, ByVal minute As Integer, ByVal sec As Integer)
        Return New Date(Today.Year, Today.Month, Today.Day, hour, minute, sec)
    End Function

    ''' <summary>
    ''' Keeps only the time of day of the value and moves it to today's date, so 14:30:15 on any day
    ''' becomes today at 14:30:15. An omitted default is Date's zero value, 1 January year 1 at
    ''' midnight, and any conversion failure also returns the default.
    ''' </summary>
    Public Function DBToTimeDTP(ByVal obj As Object, Optional ByVal defaultDate As Date = Nothing) As Date
        If IsDBNull(obj) Then
            Return defaultDate
        Else
            Try
                Return New Date(Today.Year, Today.Month, Today.Day, CDate(obj).Hour, CDate(obj).Minute, CDate(obj).Second)
            Catch ex As Exception
                Return defaultDate
            End Try
        End If
    End Function

    ''' <summary>
    ''' Same as DBToTimeDTP but on 1 January year 1, so two results compare by time of day alone.
    ''' </summary>
    Public Function DBToTime(ByVal obj As Object, Optional ByVal defaultDate As Date = Nothing) As Date
        If IsDBNull(obj) Then
            Return defaultDate
        Else
            Try
                Return New Date(1, 1, 1, CDate(obj).Hour, CDate(obj).Minute, CDate(obj).Second)
            Catch ex As Exception
                Return defaultDate
            End Try
        End If
    End Function

    ''' <summary>
    ''' The C format uses the current culture's currency symbol and decimals; DBNull gives an empty
    ''' string.
    ''' </summary>
    Public Function DBDecToCurrStr(ByVal obj) As String
        If IsDBNull(obj) Then
            Return ""
        Else
            Return String.Format("{0:C}", CDec(obj))
        End If
    End Function

    Public Function DBToDec(ByVal obj) As Decimal
        If IsDBNull(obj) Then
            Return 0
        Else
            Return CDec(obj)
        End If
    End Function

    ''' <summary>
    ''' DBNull gives 0; CInt rounds fractions to even, so 2.5 gives 2 and 3.5 gives 4.
    ''' </summary>
    Public Function DBToInt(ByVal obj) As Integer
        If IsDBNull(obj) Then
            Return 0
        Else
            Return CInt(obj)
        End If
    End Function

    ''' <summary>
    ''' The escaped slashes stay literal whatever the culture's date separator, giving two-digit day
    ''' and month and a four-digit year.
    ''' </summary>
    Public Function DBDateToString(ByVal obj) As String
        If IsDBNull(obj) Then
            Return ""
        Else
            Return CDate(obj).ToString("dd\/MM\/yyyy")
        End If
    End Function

    ''' <summary>
    ''' Returns Object: a Date when the text parses in the current culture, otherwise DBNull, so the
    ''' result can go straight into a database field.
    ''' </summary>
    Public Function StringToDBDate(ByVal str As String)
        Try
            Return DateTime.Parse(str)
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    ''' <summary>
    ''' NumberStyles.Any accepts currency symbols, thousands separators and signs; Decimal rounding
    ''' goes to even, so "1,234.565" gives 1234.56. Unparseable text gives 0.
    ''' </summary>
    Public Function StringToDec(ByVal str As String) As Decimal
        Try

            Return Math.Round(Decimal.Parse(str, Globalization.NumberStyles.Any), 2)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Blank, whitespace or Nothing text gives DBNull (VB Trim turns Nothing into ""). Unlike
    ''' StringToDec, the value is not rounded.
    ''' </summary>
    Public Function StringDecToDB(ByVal str As String)
        Try
            If Trim(str) = "" Then
                Return DBNull.Value
            End If
            Return Decimal.Parse(str, Globalization.NumberStyles.Any)
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Public Function GetSuburbRowByName(ByVal suburb As String) As DataRow
        ' GetSuburbList is called only for its side effect of filling the cache; its return value
        ' is discarded.
        If dsSuburb Is Nothing Then GetSuburbList()
        Return GetSuburbRowByName(suburb, dsSuburb.Tables("Suburbs"))
    End Function

    ''' <summary>
    ''' A row counts only if Text1 and Text2 both compare above a space, which rules out empty and
    ''' null values. Only the first match is checked: if it has a null ClassificationsGuid, Nothing
    ''' is returned even when later matches exist.
    ''' </summary>
    Public Function GetSuburbRowByName(ByVal suburb As String, ByVal dt As DataTable) As DataRow
        Dim dr As DataRow = Nothing
        suburb = UCase(Trim(suburb))
        Dim drs() As DataRow = dt.Select("Name = '" & Replace(suburb, "'", "''") & "' and Text1 > ' ' and Text2 > ' ' ")
        If Not drs Is Nothing AndAlso drs.Length > 0 Then
            If Not IsDBNull(drs(0).Item("ClassificationsGuid")) Then
                dr = drs(0)
            End If
        End If

        Return dr
    End Function

    Public Function GetSuburbID(ByVal suburb As String, ByVal [state] As String, ByVal postcode As String) As Integer
        If dsSuburb Is Nothing Then GetSuburbList()
        Return GetSuburbID(suburb, [state], postcode, dsSuburb, "Suburbs")
    End Function

    ''' <summary>
    ''' Looks up by name only, so state and postcode are ignored when the name already exists. If no
    ''' row matches and the name is not blank, it adds a row with the upper-cased state and the
    ''' postcode as given, saves it, and reads the ID back from the new row. A blank name that
    ''' matches nothing gives -1.
    ''' </summary>
    Public Function GetSuburbID(ByVal suburb As String, ByVal [state] As String, ByVal postcode As String, ByVal ds As DataSet, ByVal tableName As String) As Integer
        Dim suburbID As Integer = -1
        suburbID = GetSuburbID(suburb, ds, tableName)
        suburb = UCase(Trim(suburb))
        If suburb <> "" AndAlso suburbID < 0 Then
            Dim newRow As DataRow = ds.Tables(tableName).NewRow
            newRow("Name") = suburb
            newRow("Text1") = UCase(Trim([state]))
            newRow("Text2") = postcode
            newRow("TypeID") = TypeOfClassification.SuburbNamesType
            ds.Tables(tableName).Rows.Add(newRow)
            SaveSuburb(ds, tableName)
            suburbID = newRow("ID")
        End If
        Return suburbID
    End Function

    ''' <summary>
    ''' Returns -1 when no row matches or the first match has a null ID.
    ''' </summary>
    Private Function GetSuburbID(ByVal suburb As String, ByVal ds As DataSet, ByVal tableName As String) As Integer
        Dim suburbID As Integer = -1
        suburb = UCase(Trim(suburb))
        Dim drs() As DataRow = ds.Tables(tableName).Select("Name = '" & Replace(suburb, "'", "''") & "'")
        If Not drs Is Nothing AndAlso drs.Length > 0 Then
            If Not IsDBNull(drs(0).Item("ID")) Then
                suburbID = drs(0).Item("ID")
            End If
        End If

        Return suburbID
    End Function

    ''' <summary>
    ''' The adapter maps the Classifications query onto tableName, and Update writes every added,
    ''' changed or deleted row of ds. SaveReligion and SaveChildGroup below do the same.
    ''' </summary>
    Public Sub SaveSuburb(ByVal ds As DataSet, ByVal tableName As String)
        Dim da As DataAdapter = gblDBConnector.BuildDataAdapter(gblDBConnector.GetDBConnection, "Select * from Classifications", tableName)
        gblDBConnector.GetDataAdapter()
        da.Update(ds)
    End Sub


    ''' <summary>
    ''' Loads or reuses the cached religion list, then matches by name or adds a new row.
    ''' </summary>
    Public Function GetReligionID(ByVal religion As String) As String
        Return GetReligionID(religion, GetReligionList(), "Religions")
    End Function

    ''' <summary>
    ''' Returns the ClassificationsGuid as text. A new row gets its Guid before it is saved, so the
    ''' ID is known without reading anything back; a blank name that matches nothing gives "".
    ''' </summary>
    Public Function GetReligionID(ByVal religion As String, ByVal ds As DataSet, ByVal tableName As String) As String
        Dim religionID As String = ""
        religionID = GetReligonIDFromDataSet(religion, ds, tableName)
        religion = UCase(Trim(religion))
        If religion <> "" AndAlso religionID = "" Then
            Dim newRow As DataRow = ds.Tables(tableName).NewRow
            newRow("ClassificationsGuid") = Guid.NewGuid()
            newRow("Name") = religion
            newRow("TypeID") = TypeOfClassification.ReligionType
            ds.Tables(tableName).Rows.Add(newRow)
            SaveReligion(ds, tableName)
            religionID = newRow("ClassificationsGuid")
        End If
        Return religionID
    End Function

    ''' <summary>
    ''' Returns "" when there is no match or the first match's ClassificationsGuid is null.
    ''' </summary>
    Private Function GetReligonIDFromDataSet(ByVal religion As String, ByVal ds As DataSet, ByVal tableName As String) As String
        Dim religionID As String = ""
        religion = UCase(Trim(religion))
        Dim drs() As DataRow = ds.Tables(tableName).Select("Name = '" & Replace(religion, "'", "''") & "'")
        If Not drs Is Nothing AndAlso drs.Length > 0 Then
            If Not IsDBNull(drs(0).Item("ClassificationsGuid")) Then
                religionID = drs(0).Item("ClassificationsGuid")
            End If
        End If

        Return religionID
    End Function


    Public Sub SaveReligion(ByVal ds As DataSet, ByVal tableName As String)
        Dim da As DataAdapter = gblDBConnector.BuildDataAdapter(gblDBConnector.GetDBConnection, "select * from Classifications", tableName)
        gblDBConnector.GetDataAdapter()
        da.Update(ds)
    End Sub

    Public Sub SaveChildGroup(ByVal ds As DataSet, ByVal tableName As String)
        Dim da As DataAdapter = gblDBConnector.BuildDataAdapter(gblDBConnector.GetDBConnection, "select * from Classifications", tableName)
        gblDBConnector.GetDataAdapter()
        da.Update(ds)
    End Sub


    ''' <summary>
    ''' Backslashes and quotes are escaped in the value only; the table and field names go into the
    ''' SQL verbatim, so they must be valid identifiers. A Nothing table from GetDataTable also
    ''' counts as unique.
    ''' </summary>
    Public Function IsUnique(ByVal tableName As String, ByVal fldName As String, ByVal value As String) As Boolean
        Dim dt As New DataTable()
        dt = gblDBConnector.GetDataTable(String.Format("select {0} from {1} where {0} = '{2}'", fldName, tableName, Replace(Replace(value, "\", "\\"), "'", "''")))
        Return dt Is Nothing OrElse dt.Rows.Count = 0
    End Function

    Public Function GetSuburbByID(ByVal id As Integer) As DataRow
        ' Loads every suburb row, not only those with a name and state, when the cache is still
        ' empty.
        If dsSuburb Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.SuburbNamesType)
            dt.TableName = "Suburbs"
            ds.Tables.Add(dt)
            dsSuburb = ds
        End If

        ' Tables(0) is the Suburbs table, the only one in the set. Zero matches or more than one
        ' give Nothing.
        Dim rows() As DataRow = dsSuburb.Tables(0).Select("ID = " & id)
        If rows.Length = 1 Then
            Return rows(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GetSuburbByGuid(ByVal guid As String) As DataRow
        If dsSuburb Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.SuburbNamesType)
            dt.TableName = "Suburbs"
            ds.Tables.Add(dt)
            dsSuburb = ds
        End If

        ' Exactly one match is required, as in GetSuburbByID.
        Dim rows() As DataRow = dsSuburb.Tables(0).Select(String.Format("ClassificationsGuid = '{0}'", guid))
        If rows.Length = 1 Then
            Return rows(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GetSuburbDetails(ByVal SuburbGuid As String) As DataRow
        Dim suburbDT As DataTable
        Dim suburbDetailRow As DataRow = Nothing

        ' Skips the cache and queries the database on every call; Nothing when no row exists.
        suburbDT = gblDBConnector.GetDataTable("Select * from Classifications where ClassificationsGuid = '" & Replace(Trim(SuburbGuid), "'", "''") & "'")

        If suburbDT.Rows.Count > 0 Then
            suburbDetailRow = suburbDT.Rows(0)
        End If

        Return suburbDetailRow
    End Function

    Public Function GetSuburbGuid(ByVal SuburbName As String, ByVal SuburbState As String, ByVal SuburbPostCode As String) As String
        Dim SuburbID As String = ""
        ' Upper-cases both sides so the match ignores case, and only counts rows with a non-blank
        ' Text1 and Text2.
        Dim suburbID_ As String = gblDBConnector.GetSQLValue("Select Classifications.ClassificationsGuid From Classifications Where TypeID = " & TypeOfClassification.SuburbNamesType & " and UCase(Name) = '" & Replace(UCase(SuburbName), "'", "''") & "' and Text1 > ' ' and Text2 > ' ' ")

        If Not String.IsNullOrEmpty(suburbID_) Then
            SuburbID = suburbID_
        Else
            ' The new row is inserted directly in the database with the name, state and postcode
            ' as given, not trimmed or upper-cased. It is not added to dsSuburb, so cached lookups
            ' do not see it while the cache stays loaded.
            Dim Suburb_GUID As String = Guid.NewGuid().ToString()
            gblDBConnector.ExecuteNonQuery("Insert Into Classifications (ClassificationsGuid, Name, Text1, Text2, TypeID) Values ('" & Suburb_GUID & "', '" & Replace(SuburbName, "'", "''") & "',  '" & Replace(SuburbState, "'", "''") & "', '" & Replace(SuburbPostCode, "'", "''") & "', " & TypeOfClassification.SuburbNamesType & ")")
            SuburbID = Suburb_GUID
        End If
        Return SuburbID
    End Function
    Public Function GetSuburbList() As AutoCompleteStringCollection
        If dsSuburb Is Nothing Then
            Dim ds As New DataSet
            ' This first load drops rows with a null Name or Text1; later calls reuse whatever
            ' rows the cache already holds.
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.SuburbNamesType & " and Name Is Not Null and Text1 Is Not Null")
            dt.TableName = "Suburbs"
            ds.Tables.Add(dt)
            dsSuburb = ds
        End If

        Dim v As New AutoCompleteStringCollection()

        ' The list is rebuilt from the cache on every call. Formatting with {0} turns DBNull into
        ' "", so rows without a Text1 or Text2 are left out, and duplicate names are kept.
        For Each r As DataRow In dsSuburb.Tables("Suburbs").Rows
            If Not String.IsNullOrEmpty(String.Format("{0}", r("Text1"))) AndAlso Not String.IsNullOrEmpty(String.Format("{0}", r("Text2"))) Then
                v.Add(r("Name").ToString)
            End If
        Next

        Return v
    End Function

    Public Function GetReligionByGuid(ByVal Guid As String) As DataRow
        If dsReligion Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ReligionType)
            dt.TableName = "Religions"
            ds.Tables.Add(dt)
            dsReligion = ds
        End If

        ' Exactly one match is required; no match or duplicate Guids give Nothing.
        Dim rows() As DataRow = dsReligion.Tables(0).Select("ClassificationsGuid = '" & Guid & "'")
        If rows.Length = 1 Then
            Return rows(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Works the same as GetReligionByGuid; the parameter is matched against ClassificationsGuid.
    ''' </summary>
    Public Function GetReligionByID(ByVal GuidID As String) As DataRow
        If dsReligion Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ReligionType)
            dt.TableName = "Religions"
            ds.Tables.Add(dt)
            dsReligion = ds
        End If

        Dim rows() As DataRow = dsReligion.Tables(0).Select("ClassificationsGuid = '" & GuidID & "'")
        If rows.Length = 1 Then
            Return rows(0)
        Else
            Return Nothing
        End If
    End Function

    Public Function GetReligion(ByVal religion As String) As DataRow
        If dsReligion Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ReligionType)
            dt.TableName = "Religions"
            ds.Tables.Add(dt)
            dsReligion = ds
        End If
        religion = UCase(Trim(religion))
        ' Unlike the by-Guid lookups, duplicates are allowed here and the first match is returned.
        Dim drs() As DataRow = dsReligion.Tables(0).Select("Name = '" & Replace(religion, "'", "''") & "'")
        If Not drs Is Nothing AndAlso drs.Length > 0 Then
            Return drs(0)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Returns the shared cached DataSet itself, so changes a caller makes to it show up in every
    ''' later lookup.
    ''' </summary>
    Public Function GetReligionList() As DataSet
        If dsReligion Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ReligionType)
            dt.TableName = "Religions"
            ds.Tables.Add(dt)
            dsReligion = ds
        End If

        Return dsReligion
    End Function

    ''' <summary>
    ''' Caches child-group rows under the table name "ChildGroups"; SaveChildGroup can write them
    ''' back.
    ''' </summary>
    Public Function GetChildGroupsList() As DataSet
        If dsChildGroups Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ChildGroups)
            dt.TableName = "ChildGroups"
            ds.Tables.Add(dt)
            dsChildGroups = ds
        End If

        Return dsChildGroups
    End Function

    Public Sub AddReligion(ByVal name As String)

        If dsReligion Is Nothing Then
            Dim ds As New DataSet
            Dim dt As DataTable = gblDBConnector.GetDataTable("Select * from Classifications where TypeID=" & TypeOfClassification.ReligionType)
            dt.TableName = "Religions"
            ds.Tables.Add(dt)
            dsReligion = ds
        End If

        ' GetReligion upper-cases the search name, but the new row stores the name as passed.
        Dim religionDataRow As DataRow = GetReligion(name)
        If religionDataRow Is Nothing Then
            ' Unlike GetReligionID, the new row gets no ClassificationsGuid.
            religionDataRow = dsReligion.Tables(0).NewRow()
            religionDataRow.Item("Name") = name
            religionDataRow.Item("TypeID") = TypeOfClassification.ReligionType
            dsReligion.Tables(0).Rows.Add(religionDataRow)
            SaveReligion(dsReligion, "Religions")
        End If
    End Sub

    Public Function ChildVisible(ByVal childId As Integer)
        ' GetBool supplies the connector's literal for true. Each call queries the database and
        ' returns a boxed Boolean.
        Return gblDBConnector.GetDataTable("Select * from Children where ID = " & childId & " and Visible=" & gblDBConnector.GetBool(True)).Rows.Count > 0
    End Function

    Public Function ChildActive(ByVal childId As Integer)
        Return gblDBConnector.GetDataTable("Select * from Children where ID = " & childId & " and Active=" & gblDBConnector.GetBool(True)).Rows.Count > 0
    End Function

    Public Function ChildActiveAndVisible(ByVal childId As Integer)
        ' Runs up to two queries; AndAlso skips the Active check when the child is not visible.
        Return ChildVisible(childId) AndAlso ChildActive(childId)
    End Function

    Public Function GetDayOfWeek(ByVal dt As DateTime) As String
        ' Fixed English abbreviations, whatever the current culture; Case Else only applies to
        ' values outside the DayOfWeek range.
        Select Case dt.DayOfWeek
            Case DayOfWeek.Friday
                Return "Fri"
            Case DayOfWeek.Monday
                Return "Mon"
            Case DayOfWeek.Saturday
                Return "Sat"
            Case DayOfWeek.Sunday
                Return "Sun"
            Case DayOfWeek.Thursday
                Return "Thu"
            Case DayOfWeek.Tuesday
                Return "Tue"
            Case DayOfWeek.Wednesday
                Return "Wed"
            Case Else
                Return ""
        End Select
    End Function

    Public Function GetDayNumber(ByVal dt As DateTime) As Integer
        ' Sunday is 1 through Saturday 7, which is DayOfWeek plus one; for example Wednesday (3)
        ' gives 4.
        Select Case dt.DayOfWeek
            Case DayOfWeek.Sunday
                Return 1
            Case DayOfWeek.Monday
                Return 2
            Case DayOfWeek.Tuesday
                Return 3
            Case DayOfWeek.Wednesday
                Return 4
            Case DayOfWeek.Thursday
                Return 5
            Case DayOfWeek.Friday
                Return 6
            Case DayOfWeek.Saturday
                Return 7
            Case Else
                Return 0
        End Select
    End Function

End Module
