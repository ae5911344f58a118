' Collects shared helpers for the rest of the program. Conversion functions turn raw database
' values (DBNull, Nothing or malformed text) into defaults for strings, numbers, GUIDs, decimals,
' dates and booleans. Other helpers build SQL date literals, convert between decimal hours and
' "HHH:MM" text, and compute balances: each balance function opens its own MySQL connection on
' gblConnectionString, runs several SUM queries or reads summary rows, and combines the results
' through DecCheck-style conversions. AllocateAllReceipts walks a child's receipts in date order
' against weekly summary rows and writes allocations and carried balances back. The remaining
' helpers cover weekday numbering, input filtering, unique IDs and check-digit numbers, reading
' shared state from modPublicVars, Vars, clsCentreDetails and CentreSettingsManager.
Imports System.Globalization
Imports DordaNia.Services
Imports MySql.Data.MySqlClient
Imports EVNEFEN.modPublicVars
Imports System.Data.OleDb
Imports Ascii85
Module modLibrary
    Public Const KM4VERSION_MSG As String = "New version of DordaNia is available on the net. Please click on ""Download"" button to download it now"

    ''' <summary>
    ''' Prepends "0" until the text reaches the requested length. For example, "7" with length 3
    ''' becomes "007". Text already at or beyond the length comes back unchanged, and a Nothing
    ''' argument raises an exception because its Length is read.
    ''' </summary>
    Public Function ZeroFill(inValue As String, length As Integer) As String
        While (inValue.Length < length)
            inValue = "0" & inValue
        End While
        Return inValue
    End Function

    ''' <summary>
    ''' Returns the value as a String, or "" when it is Nothing or cannot be converted. DBNull fails
    ''' the CType conversion and lands in the Catch, so it also yields "". DebuggerStepThrough stops
    ''' the debugger from stepping into this frequently called helper.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Function dbNullCheck(ByVal inValue As Object) As String

        Try
            dbNullCheck = CType(inValue, String)
            ' CType of Nothing to String succeeds and gives Nothing, so this check is what turns
            ' Nothing into "".
            If IsNothing(inValue) Then dbNullCheck = ""

        Catch ex As Exception
            dbNullCheck = ""
        End Try

    End Function
    ''' <summary>
    ''' Returns a Long, with 0 for DBNull, blank or whitespace text, Nothing (Trim of Nothing has
    ''' length 0) and anything CLng rejects. CLng rounds fractional input half-to-even, so "3.7"
    ''' gives 4 and "2.5" gives 2.
    ''' </summary>
    Function NumCheck(ByVal inValue As Object) As Long
        Try
            If IsDBNull(inValue) OrElse Len(Trim(inValue)) = 0 Then
                NumCheck = 0
                Exit Function
            End If

            ' By this point blank and Nothing values have already returned 0 through the length
            ' test above.
            If Not IsNothing(inValue) Then
                NumCheck = CLng(inValue)
            End If
        Catch ex As Exception
            NumCheck = 0
        End Try

    End Function
    ''' <summary>
    ''' Returns Guid.Empty for DBNull, blank text, Nothing or text that is not a GUID. For example,
    ''' "abc" fails TryParse, which leaves outValue at Guid.Empty, and that value is returned after
    ''' the Try block.
    ''' </summary>
    Function GuidCheck(ByVal inValue As Object) As Guid
        Dim outValue As Guid = Guid.Empty
        Try
            If IsDBNull(inValue) OrElse Len(Trim(inValue)) = 0 Then
                GuidCheck = Guid.Empty
                Exit Function
            End If
            If Not IsNothing(inValue) Then
                ' The Boolean result of TryParse is ignored; outValue alone carries the outcome.
                Guid.TryParse(inValue.ToString, outValue)
            End If
        Catch ex As Exception

        End Try

        GuidCheck = outValue

    End Function
    ''' <summary>
    ''' Converts to Decimal, with 0 for DBNull and for any value CType cannot convert. The balance
    ''' and allocation code below relies on this, so a null column adds nothing to a running total
    ''' instead of raising an error.
    ''' </summary>
    Function DecCheck(ByVal inValue As Object) As Decimal

        Try
            If IsDBNull(inValue) Then
                DecCheck = 0
                Exit Function
            End If

            DecCheck = CType(inValue, Decimal)
            If IsNothing(inValue) Then DecCheck = 0
        Catch ex As Exception
            DecCheck = 0
        End Try

    End Function
    ''' <summary>
    ''' DBNull is replaced by Date.MinValue, so the literal becomes '0001-01-01'. Format applies the
    ''' "yyyy-MM-dd" pattern to the date, and the surrounding quotes let the result be dropped
    ''' straight into a SQL comparison.
    ''' </summary>
    Function SqlDate(ByVal InValue As Object) As String
        'Returns a date in 'yyyy-mm-dd' format with single quotes to allows the date to be used directly
        'in an SQL Statment
        If IsDBNull(InValue) Then
            InValue = Date.MinValue
        End If
        SqlDate = "'" & Format(InValue, "yyyy-MM-dd") & "'"

    End Function
    ''' <summary>
    ''' Same as SqlDate but adds the 24-hour time to the minute, with no seconds. DBNull becomes
    ''' '0001-01-01 00:00'.
    ''' </summary>
    Function SqlDateTime(ByVal InValue As Object) As String

        If IsDBNull(InValue) Then
            InValue = Date.MinValue
        End If
        SqlDateTime = "'" & Format(InValue, "yyyy-MM-dd HH:mm") & "'"

    End Function
    ''' <summary>
    ''' Parses text with the en-AU culture, so a numeric date is read day first: "05/03/..." is the
    ''' fifth day of the third month. DBNull and any unparseable text give Date.MinValue.
    ''' </summary>
    Function DateFromStr(ByVal inValue As Object) As Date
        Try
            If IsDBNull(inValue) Then
                DateFromStr = Date.MinValue
                Exit Function
            End If

            DateFromStr = Date.Parse(CStr(inValue), New CultureInfo("en-AU"))
        Catch ex As Exception
            DateFromStr = Date.MinValue
        End Try

    End Function
    ''' <summary>
    ''' The English short day name of a date ("Mon" to "Sun") whatever the current culture is.
    ''' </summary>
    Function WeekdayAbbreviation(value As Object) As String
        ' Only a boxed Date takes the invariant-culture path. Any other value goes to Format with
        ' "ddd" as it is.
        If TypeOf value Is Date Then
            Return CDate(value).ToString("ddd", CultureInfo.InvariantCulture)
        End If
        Return Format(value, "ddd")
    End Function
    ''' <summary>
    ''' Any value CDate can read is accepted. Failures, including DBNull and Nothing, become
    ''' Date.MinValue, which DateCheckToStr and other callers treat as "no date".
    ''' </summary>
    Function DateCheck(ByVal inValue As Object) As Date
        Try
            ' The value is rendered as en-AU text and converted back with CDate, which parses
            ' using the current culture.
            DateCheck = CDate(CDate(inValue).ToString(New CultureInfo("en-AU")))
            ' #12/30/1899# is the zero date of the OLE Automation date scheme. It is treated as
            ' empty in the same way as a missing value.
            If DateCheck = #12/30/1899# Then DateCheck = Date.MinValue
        Catch ex As Exception
            DateCheck = Date.MinValue
        End Try

    End Function
    ''' <summary>
    ''' Builds a SQL date literal or the word null. DBNull and Date.MinValue give "null", or the
    ''' time-only literal '12:00:00 AM' when minDate is set. Other dates give 'yyyy/MM/dd', or
    ''' 'yyyy/MM/dd HH:mm:00' when Time is set.
    ''' </summary>
    Function DateCheckDB(ByVal inValue As Object, Optional minDate As Boolean = False, Optional Time As Boolean = False) As String
        Try
            ' The comparison with Date.MinValue is late-bound. A value that cannot be compared
            ' throws and ends at the final "null".
            If IsDBNull(inValue) OrElse inValue = Date.MinValue Then
                If minDate Then
                    DateCheckDB = "'12:00:00 AM'"
                    Exit Function
                End If
                DateCheckDB = "null"
                Exit Function
            End If

            ' Time is either False or True, so one of these two branches always exits. The
            ' trailing "null" is reached only when a conversion throws.
            If Not Time Then
                ' The backslash escapes each slash, so a literal "/" is written whatever date
                ' separator the current culture uses.
                DateCheckDB = "'" & CDate(inValue).ToString("yyyy\/MM\/dd") & "'"
                Exit Function
            End If
            If Time Then
                DateCheckDB = "'" & CDate(inValue).ToString("yyyy\/MM\/dd HH:mm") & ":00'"
                Exit Function
            End If
        Catch ex As Exception

        End Try

        DateCheckDB = "null"

    End Function
    ''' <summary>
    ''' Text form of DateCheck: an unreadable value or the 1899 zero date gives "", and anything
    ''' else gives day/month/year with literal slashes.
    ''' </summary>
    Function DateCheckToStr(ByVal inValue As Object) As String
        Dim dt As Date = DateCheck(inValue)
        If dt = Date.MinValue Then
            DateCheckToStr = ""
        Else
            DateCheckToStr = dt.ToString("dd\/MM\/yyyy")
        End If

    End Function
    ''' <summary>
    ''' Mirror of DateCheck for upper bounds. Unreadable input and the 1899 zero date become
    ''' Date.MaxValue, so a missing end date compares later than any real date.
    ''' </summary>
    Function DateCheckMax(ByVal inValue As Object) As Date
        Try
            DateCheckMax = CDate(CDate(inValue).ToString(New CultureInfo("en-AU")))
            If DateCheckMax = #12/30/1899# Then DateCheckMax = Date.MaxValue
        Catch ex As Exception
            DateCheckMax = Date.MaxValue
        End Try

    End Function
    ''' <summary>
    ''' Adds the text as a new ListView item. No return value is assigned, so the function yields
    ''' the Boolean default.
    ''' </summary>
    Function lvProgressText(ByVal lv As ListView, ByVal lvText As String) As Boolean
        lv.Items.Add(lvText)
    End Function
    ''' <summary>
    ''' Uses CBool, so any non-zero number, the text "True" or numeric text other than zero gives
    ''' True. For example, -1 gives True and "0" gives False. DBNull and text such as "yes" throw
    ''' and become False.
    ''' </summary>
    Function BoolCheck(ByVal inValue As Object) As Boolean
        Try
            BoolCheck = CBool(inValue)
            If BoolCheck Then
                BoolCheck = True
                Exit Function
            End If
            If CLng(inValue) > 0 Then BoolCheck = False
        Catch ex As Exception
            BoolCheck = False
        End Try

    End Function
    ''' <summary>
    ''' Same as BoolCheck but only CBool is tried; any conversion failure gives False.
    ''' </summary>
    Function BoolCheckStr(ByVal inValue As Object) As Boolean
        Try
            BoolCheckStr = CBool(inValue)
        Catch ex As Exception
            BoolCheckStr = False
        End Try

    End Function
    ''' <summary>
    ''' Wraps the current culture's long time string in # characters, the delimiter that Access/Jet
    ''' SQL uses for date and time literals.
    ''' </summary>
    Function SqlTime(ByVal inValue As Date) As String
        SqlTime = "#" & inValue.ToLongTimeString & "#"
    End Function

    ''' <summary>
    ''' Builds the UPDATE by plain interpolation. Value must therefore already be a SQL literal (for
    ''' example from SqlDate or DateCheckDB), and WhereClause must be a non-empty SQL condition,
    ''' otherwise the statement ends in a bare "where". Each call opens and disposes its own
    ''' connection.
    ''' </summary>
    Public Sub SetData(FieldName As String, TableName As String, WhereClause As String, Value As String)

        Dim sql As String = $"update {TableName} set {FieldName} = {Value} where {WhereClause}"

        Dim oCMD As New MySqlCommand
        oCMD.Connection = New MySqlConnection(modPublicVars.gblConnectionString)
        oCMD.Connection.Open()
        oCMD.CommandType = CommandType.Text
        oCMD.CommandText = sql
        oCMD.ExecuteNonQuery()
        oCMD.Connection.Dispose()
        oCMD.Dispose()

    End Sub

    ''' <summary>
    ''' Reads the first row of the query, or returns "" when there are no rows. The field is aliased
    ''' as Field1 so that an expression such as "max(X)" can be read back by one fixed name. A
    ''' DBNull field also becomes "" through ToString.
    ''' </summary>
    Public Function GetData(FieldName As String, TableName As String, Optional WhereClause As String = "") As String

        Dim returnValue As String = ""
        ' The Where keyword is added only when WhereClause has non-blank text; otherwise every row
        ' of the table qualifies and only the first row read is used.
        Dim sql As String = $"Select {FieldName} as Field1 from {TableName}{If(Trim(WhereClause) <> "", " Where " & WhereClause, "")}"
        Dim dr As MySqlDataReader
        Dim oCon = Vars.gblDBConnector.GetDBConnection
        oCon.Open()
        dr = Vars.gblDBConnector.GetDataReader(sql, oCon)

        If dr.Read = True Then
            returnValue = dr("Field1").ToString
        End If

        dr.Close()
        oCon.Close()
        oCon.Dispose()

        Return returnValue

    End Function

    ''' <summary>
    ''' Returns an open reader whose connection closes when the reader is closed
    ''' (CommandBehavior.CloseConnection), so the caller owns it and must close it. Disposing the
    ''' command here does not close the reader.
    ''' </summary>
    Public Function Create_Reader_RecordSet(FieldNames As String, TableName As String, Optional WhereClause As String = "") As MySqlDataReader


        ' With a comma-separated FieldNames list, the Field1 alias attaches only to the last
        ' field.
        Dim sql As String = $"Select {FieldNames} as Field1 from {TableName}{If(Trim(WhereClause) <> "", " Where " & WhereClause, "")}"

        Dim cmdH As New MySqlCommand
        cmdH.Connection = New MySqlConnection(gblConnectionString)
        cmdH.Connection.Open()
        cmdH.CommandType = CommandType.Text
        cmdH.CommandText = sql
        Create_Reader_RecordSet = cmdH.ExecuteReader(CommandBehavior.CloseConnection)
        cmdH.Dispose()

    End Function
    ''' <summary>
    ''' Total hours are days*24 plus hours, so a span of 1 day, 2 hours and 5 minutes gives
    ''' "026:05". Seconds are dropped, and totals above 999 hours simply print more digits.
    ''' </summary>
    Function ReturnHourAsString(inHours As TimeSpan) As String

        ' This function takes the hour and returns it as HHH:MM for database storgage
        ' **** TimeSpan is used as to allow easier calculations of hours ****

        ' Return Hours monute as 000:00 format
        ReturnHourAsString = String.Format("{0:000}", inHours.Days * 24 + inHours.Hours) & ":" & String.Format("{0:00}", inHours.Minutes)


    End Function


    ''' <summary>
    ''' Converts decimal hours to "HHH:MM". Zero returns "000:00" at once.
    ''' </summary>
    Function ReturnHourAsString(inHours As Decimal) As String
        Dim intHour As Integer
        Dim sHour As String
        Dim sMin As String

        If inHours = 0 Then
            ReturnHourAsString = "000:00"
            Exit Function
        End If
        ' Assigning a Decimal to an Integer rounds half-to-even. For 7.75 the result is 8, which
        ' is above the input, so the next line steps it back to 7. This yields the whole hours
        ' rounded down for positive input.
        intHour = inHours
        If intHour > inHours Then intHour = intHour - 1

        sHour = CStr(intHour)
        ' Mid takes as many zeros from "000" as are needed to reach three characters, so 7 becomes
        ' "007".
        sHour = Mid("000", 1, 3 - Len(sHour)) & intHour

        ' The fraction becomes whole minutes. For 7.75 this gives (7.75 - 7) * 60 = 45, so the
        ' result is "007:45".
        sMin = CStr(CInt((inHours - intHour) * 60))
        sMin = Mid("00", 1, 2 - Len(sMin)) & sMin
        ReturnHourAsString = sHour & ":" & sMin
    End Function
    ''' <summary>
    ''' Removes leading zeros from an hour string and keeps a sign. "007:45" becomes "7:45",
    ''' "000:30" becomes "0:30" and "-002:15" becomes "-2:15".
    ''' </summary>
    Public Function TrimHourString(inString As String) As String
        Dim bNegative As Boolean = False

        If Trim(inString).StartsWith("-") Then
            bNegative = True
            ' Replace removes every "-" in the text, not only the leading one.
            inString = Trim(inString).Replace("-", "")
        End If
        TrimHourString = Trim(inString).TrimStart("0"c)

        ' When all hour digits were zeros, stripping leaves ":MM", so a single 0 is put back in
        ' front.
        If TrimHourString.StartsWith(":") Then
            TrimHourString = "0" & TrimHourString
        End If

        If bNegative Then
            TrimHourString = "-" & TrimHourString
        End If

    End Function

    ''' <summary>
    ''' Expects the fixed "HHH:MM" layout: hours are characters 1 to 3 and minutes are characters 5
    ''' and 6. "007:45" gives 7 + 45/60 = 7.75.
    ''' </summary>
    Function ReturnStringAsHours(inString As String) As Decimal
        Dim sMin As Decimal
        Dim dHour As Decimal

        ' Input shorter than five characters returns 0. A trimmed string such as "7:45" from
        ' TrimHourString therefore has to be re-padded before being passed here.
        If Len(inString) < 5 Then
            ReturnStringAsHours = 0
            Exit Function
        End If

        ' CDec throws on non-numeric characters in either slice; nothing here catches that.
        sMin = CDec(Mid(inString, 5, 2))
        dHour = (CDec(Mid(inString, 1, 3))) + (sMin / 60)
        ReturnStringAsHours = dHour
    End Function

    ''' <summary>
    ''' Keyboard filter that allows the digit codes 48 to 57, backspace (8) and the decimal point
    ''' (46). Any other key beeps, returns False and has its code zeroed through ByRef, so a
    ''' KeyPress handler that passes the value back drops the key.
    ''' </summary>
    Public Function IntKeyPress(ByRef KeyAscii As Integer) As Boolean

        Dim blnReturn = True
        Select Case KeyAscii
            Case 48 To 57 ' Is it in the range 0-9 ?

            Case 8, 46 ' Allow backSpace and the decimal point

            Case Else  ' Reject all other keys
                KeyAscii = 0
                Beep()
                blnReturn = False
        End Select
        Return blnReturn

    End Function


    ''' <summary>
    ''' Sums Payments of the child's Bonds rows with Visible = True. SUM over no rows returns
    ''' DBNull, which leaves bond at 0.
    ''' </summary>
    Function CalcBond(childGuid As Guid) As Decimal
        Dim ob As Object = Vars.gblDBConnector.GetSQLValue($"select sum(Payments) from Bonds where childGuid = '{childGuid.ToString}'  and Visible = True ")
        Dim bond As Decimal
        If Not IsDBNull(ob) Then bond = ob
        Return bond
    End Function
    ''' <summary>
    ''' Balance for one child between two dates, both inclusive. The result is the EntryType 2
    ''' fee-generated sum, plus the sum for EntryTypes 6, 3 and 11, minus the sum for EntryTypes 1,
    ''' 4, 5, 7, 8, 9, 10 and 12, plus children.CCMSOB, plus the fee-generated ExcursionCost sum.
    ''' For example, 300 + 50 - 20 + 10 + 5 = 345.
    ''' </summary>
    Public Function Calc_OB_UsingGuid(ByVal ChildGuid As String, ByVal Startdate As Date, ByVal EndDate As Date) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim stSql As String
        Dim stSqlAdditionalCharge As String
        Dim stSqlPayment As String
        Dim stSqlAdjustment As String
        Dim stSqlExcursions As String
        Dim result As Object
        Dim OB As Decimal
        Dim adjustmentCriteria As String
        Dim paymentCriteria As String

        Dim DS_Date As Date = Nothing
        ' A default Startdate leaves DS_Date at Date.MinValue, so the lower bound becomes
        ' '0001-01-01' and no rows are excluded by it.
        If Startdate <> Nothing Then
            DS_Date = Startdate
            adjustmentCriteria = String.Format(" and TransDate < #{0}#", DS_Date.ToString("yyyy/MM/dd"))
        End If

        Dim DE_Date As Date = Nothing
        ' A default EndDate leaves DE_Date at Date.MinValue, which makes the upper bound
        ' '0001-01-01', so callers need to pass a real end date.
        If EndDate <> Nothing Then
            DE_Date = EndDate
            paymentCriteria = String.Format(" and TransDate < #{0}#", DE_Date.ToString("yyyy/MM/dd"))
        End If

        stSql = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " Transactions.EntryType = 2" & " and Transactions.FeeGenerated = " & -1 & " and ChildGuid = @ChildGuid and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        stSqlPayment = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " (  Transactions.EntryType = 6" & " Or Transactions.EntryType = 3" & " Or Transactions.EntryType = 11" & ") and ChildGuid = @ChildGuid and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        stSqlAdjustment = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " ( " &
            " Transactions.EntryType = 1" &
            " Or Transactions.EntryType = 7" &
            " Or Transactions.EntryType = 4" &
            " Or Transactions.EntryType = 9" &
            " Or Transactions.EntryType = 8" &
            " Or Transactions.EntryType = 5" &
            " Or Transactions.EntryType = 10" &
            " or Transactions.EntryType = 12" &
            ") and ChildGuid = @ChildGuid and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        'Excursions paid on the day of the excursion. It is added unless the feegenerated flag is set
        ' we need to adjust the ob for that day
        stSqlExcursions = " SELECT Sum(Transactions.ExcursionCost) AS SumOfExcursions " & " FROM Transactions " & " Where  " &
            " Transactions.EntryType = 2" & " and ChildGuid = @ChildGuid and Transactions.FeeGenerated = " & -1 & " and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)

        ' CCMSOB is read without any date filter, so it is added in full whatever window is
        ' requested.
        stSqlAdditionalCharge = " select CCMSOB from children where ChildGuid = @ChildGuid"

        Try
            cmd.Connection = cn
            ' The @ChildGuid parameter is added once and stays on the command, so each of the five
            ' queries below reuses it just by swapping CommandText. A Nothing argument is sent as
            ' "".
            cmd.Parameters.AddWithValue("@ChildGuid", If(ChildGuid, ""))
            cmd.CommandText = stSql
            cn.Open()
            result = cmd.ExecuteScalar()
            ' SUM over no matching rows returns DBNull, so each missing part leaves OB unchanged.
            If Not IsDBNull(result) Then OB = result
            cmd.CommandText = stSqlPayment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB + result
            cmd.CommandText = stSqlAdjustment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB - result

            ' Failure of this one query is swallowed and OB keeps the total built so far; the
            ' outer Catch is not reached.
            Try
                cmd.CommandText = stSqlAdditionalCharge
                result = cmd.ExecuteScalar()
                If Not IsDBNull(result) Then OB = OB + result
            Catch ex As Exception
                'the field ChildGuid may not have been created yet
            End Try


            cmd.CommandText = stSqlExcursions
            result = cmd.ExecuteScalar()
            ' DecCheck turns a non-numeric result into 0 instead of raising an error.
            If Not IsDBNull(result) Then OB += DecCheck(result)

        Catch ex As Exception
            ' After the message, the exception is rethrown, so callers never receive a partial
            ' total. The Finally block still closes the connection.
            MsgBox("You Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

        Return OB

    End Function
    ''' <summary>
    ''' Same calculation as Calc_OB_UsingGuid, keyed by the numeric ChildID written into the SQL
    ''' text. Here the outer Catch does not rethrow, so after a failed query the caller receives
    ''' whatever OB held at that point, for example only the fee sum if the payment query fails.
    ''' </summary>
    Public Function Calc_OB(ByVal ChildID As Long, ByVal Startdate As Date, ByVal EndDate As Date) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim stSql As String
        Dim stSqlAdditionalCharge As String
        Dim stSqlPayment As String
        Dim stSqlAdjustment As String
        Dim stSqlExcursions As String
        Dim result As Object
        Dim OB As Decimal
        Dim adjustmentCriteria As String
        Dim paymentCriteria As String

        Dim DS_Date As Date = Nothing
        If Startdate <> Nothing Then
            DS_Date = Startdate
            adjustmentCriteria = String.Format(" and TransDate < #{0}#", DS_Date.ToString("yyyy/MM/dd"))
        End If

        Dim DE_Date As Date = Nothing
        If EndDate <> Nothing Then
            DE_Date = EndDate
            paymentCriteria = String.Format(" and TransDate < #{0}#", DE_Date.ToString("yyyy/MM/dd"))
        End If

        stSql = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " Transactions.EntryType = 2" & " and Transactions.FeeGenerated = " & -1 & " and ChildID = " & CStr(ChildID) & " and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        stSqlPayment = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " (  Transactions.EntryType = 6" & " Or Transactions.EntryType = 3" & " Or Transactions.EntryType = 11" & ") and ChildID = " & CStr(ChildID) & " and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        stSqlAdjustment = " SELECT Sum(Transactions.Amount) AS SumOfAmount " & " FROM Transactions " & " Where " & " ( " &
            " Transactions.EntryType = 1" &
            " Or Transactions.EntryType = 7" &
            " Or Transactions.EntryType = 4" &
            " Or Transactions.EntryType = 9" &
            " Or Transactions.EntryType = 8" &
            " Or Transactions.EntryType = 5" &
            " Or Transactions.EntryType = 10" &
            " or Transactions.EntryType = 12" &
            ") and ChildID = " & CStr(ChildID) & " and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)
        'Excursions paid on the day of the excursion. It is added unless the feegenerated flag is set
        ' we need to adjust the ob for that day
        stSqlExcursions = " SELECT Sum(Transactions.ExcursionCost) AS SumOfExcursions " & " FROM Transactions " & " Where  " &
            " Transactions.EntryType = 2" & " and ChildID = " & CStr(ChildID) & " and Transactions.FeeGenerated = " & -1 & " and Transactions.TransDate <= " & SqlDate(DE_Date) & " and Transactions.TransDate >= " & SqlDate(DS_Date)

        ' The CCMSOB lookup matches children.id rather than a GUID column.
        stSqlAdditionalCharge = String.Format(" select CCMSOB from children where id = {0}", ChildID)

        Try
            cmd.Connection = cn
            cmd.CommandText = stSql
            cn.Open()
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = result
            cmd.CommandText = stSqlPayment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB + result
            cmd.CommandText = stSqlAdjustment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB - result

            Try
                cmd.CommandText = stSqlAdditionalCharge
                result = cmd.ExecuteScalar()
                If Not IsDBNull(result) Then OB = OB + result
            Catch ex As Exception
                'the field CCMSOB may not have been created yet
            End Try


            cmd.CommandText = stSqlExcursions
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB += DecCheck(result)

        Catch ex As Exception
            MsgBox("You Failed - Calculating the OB")
        Finally
            cn.Close()
            cn.Dispose()

        End Try


        Return OB

    End Function
    ''' <summary>
    ''' Balance from AccountTransactions up to and including EndDate, with no lower bound. The
    ''' result is the fee-generated charge sum plus the EntryTypes 6, 3 and 11 sum, minus the
    ''' adjustment sum. The adjustment list includes EntryType 17 in addition to the ones used by
    ''' Calc_OB. Failures are shown and rethrown.
    ''' </summary>
    Public Function Calc_OB_CCS(ByVal ChildGuid As Guid, ByVal EndDate As Date) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim stSql As String
        Dim stSqlPayment As String
        Dim stSqlAdjustment As String
        Dim result As Object
        Dim OB As Decimal
        Dim paymentCriteria As String

        Dim DE_Date As Date = Nothing
        If EndDate <> Nothing Then
            ' One day is added and the queries use "<", so every row dated EndDate is included,
            ' even if it carries a time of day.
            DE_Date = DateAdd(DateInterval.Day, 1, EndDate)
            paymentCriteria = String.Format(" and TransDate < '{0}'", DE_Date.ToString("yyyy-MM-dd"))
        End If

        ' Each charge row counts Amount plus AdditionalFeeAmount plus ExcursionCost minus
        ' ThirdPartyAmount. The IF(... is null, 0, ...) wrappers stop a single null column from
        ' nulling the whole row. For example, 100 + 10 + 5 - 30 = 85.
        stSql = " SELECT Sum(AccountTransactions.Amount + IF(AccountTransactions.AdditionalFeeAmount is null, 0, AccountTransactions.AdditionalFeeAmount) + IF(AccountTransactions.ExcursionCost is null, 0, AccountTransactions.ExcursionCost) - IF(AccountTransactions.ThirdPartyAmount is null, 0, AccountTransactions.ThirdPartyAmount)) AS SumOfAmount " & " FROM AccountTransactions " & " Where " & " AccountTransactions.EntryType = 2" & " and AccountTransactions.FeeGenerated = True " & " and ChildGuid = '" & ChildGuid.ToString & "' and AccountTransactions.TransDate < '" & DE_Date.ToString("yyyy-MM-dd") & "'"
        stSqlPayment = " SELECT Sum(AccountTransactions.Amount) AS SumOfAmount " & " FROM AccountTransactions " & " Where " & " (  AccountTransactions.EntryType = 6" & " Or AccountTransactions.EntryType = 3" & " Or AccountTransactions.EntryType = 11" & ") and ChildGuid = '" & ChildGuid.ToString & "' and AccountTransactions.TransDate < '" & DE_Date.ToString("yyyy-MM-dd") & "'"

        stSqlAdjustment = " SELECT Sum(AccountTransactions.Amount) AS SumOfAmount " & " FROM AccountTransactions " & " Where " & " ( " &
            " AccountTransactions.EntryType = 1" &
            " Or AccountTransactions.EntryType = 7" &
            " Or AccountTransactions.EntryType = 4" &
            " Or AccountTransactions.EntryType = 9" &
            " Or AccountTransactions.EntryType = 8" &
            " Or AccountTransactions.EntryType = 5" &
            " Or AccountTransactions.EntryType = 10" &
            " Or AccountTransactions.EntryType = 17" &
            " or AccountTransactions.EntryType = 12" &
            ") and ChildGuid = '" & ChildGuid.ToString & "' and AccountTransactions.TransDate < '" & DE_Date.ToString("yyyy-MM-dd") & "'"

        Try
            cmd.Connection = cn
            cmd.CommandText = stSql
            cn.Open()
            result = cmd.ExecuteScalar()
            ' DBNull from an empty SUM leaves that part at 0; the sums are combined in the order
            ' charges, payments, adjustments.
            If Not IsDBNull(result) Then OB = result
            cmd.CommandText = stSqlPayment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB + result
            cmd.CommandText = stSqlAdjustment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB - result

        Catch ex As Exception
            MsgBox("You Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

        Return OB

    End Function
    ''' <summary>
    ''' Third-party balance up to and including EndDate. It is the ThirdPartyAmount sum on
    ''' fee-generated EntryType 2 rows minus the Amount sum on EntryType 16 rows. For example, 120 -
    ''' 80 = 40.
    ''' </summary>
    Public Function Calc_OB_ThirdParty(ByVal ChildGuid As Guid, ByVal EndDate As Date) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim stSql As String
        Dim stSqlPayment As String
        Dim result As Object
        Dim OB As Decimal
        Dim paymentCriteria As String

        Dim DE_Date As Date = Nothing
        If EndDate <> Nothing Then
            ' As in Calc_OB_CCS, EndDate + 1 with "<" makes the end date inclusive. A default
            ' EndDate leaves the bound at '0001-01-01'.
            DE_Date = DateAdd(DateInterval.Day, 1, EndDate)
            paymentCriteria = String.Format(" and TransDate < #{0}#", DE_Date.ToString("yyyy/MM/dd"))
        End If

        ' Concatenating the Boolean True writes the text True into the SQL, which MySQL reads as
        ' its TRUE literal.
        stSql = " SELECT Sum(AccountTransactions.ThirdPartyAmount)  AS SumOfAmount " & " FROM AccountTransactions " & " Where " & " AccountTransactions.EntryType = 2" & " and AccountTransactions.FeeGenerated = " & True & " and ChildGuid = '" & ChildGuid.ToString & "' and AccountTransactions.TransDate < " & SqlDate(DE_Date)
        stSqlPayment = " SELECT Sum(AccountTransactions.Amount) AS SumOfAmount " & " FROM AccountTransactions " & " Where " & " AccountTransactions.EntryType = 16" & " and ChildGuid = '" & ChildGuid.ToString & "' and AccountTransactions.TransDate < " & SqlDate(DE_Date)

        Try
            cmd.Connection = cn
            cmd.CommandText = stSql
            cn.Open()
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = result
            cmd.CommandText = stSqlPayment
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then OB = OB - result

        Catch ex As Exception
            ' This Catch does not rethrow, so a failed second query returns the third-party sum
            ' alone.
            MsgBox("You Failed - Calculating the OB for Third Party")
        Finally
            cn.Close()
            cn.Dispose()

        End Try

        Return OB

    End Function

    ''' <summary>
    ''' Total EziPaymentAmount of the child's EziPayment rows whose EziKMStatus is 'UPLOADED'. No
    ''' matching rows gives 0, and errors are shown and rethrown.
    ''' </summary>
    Public Function CalcEziUploaded(ByVal ChildID As Long) As Decimal
        Dim result As Object
        Dim uploaded As Decimal
        uploaded = 0
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand

        Dim sql As String = $"select sum(EziPaymentAmount) from EziPayment where ChildID = {ChildID} and (EziKMStatus = 'UPLOADED' )  "
        Try
            cmd.Connection = cn
            cmd.CommandText = sql
            cn.Open()
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then uploaded = result

        Catch ex As Exception
            MsgBox("Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

        Return uploaded

    End Function

    Public Function CalcEziDebitUploaded(ByVal ChildGuid As String) As Decimal
        Dim result As Object
        Dim uploaded As Decimal
        uploaded = 0
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand

        Dim sql As String = "select sum(EziPaymentAmount) from EziDebitPayments where ChildGuid = @ChildGuid and (EziKMStatus = 'UPLOADED' )  "
        Try
            cmd.Connection = cn
            cmd.CommandText = sql
            cmd.Parameters.AddWithValue("@ChildGuid", If(ChildGuid, ""))
            cn.Open()
            result = cmd.ExecuteScalar()
            If Not IsDBNull(result) Then uploaded = result

        Catch ex As Exception
            MsgBox("Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

        Return uploaded

    End Function
    ''' <summary>
    ''' Balance from weekly CCBSummary rows, starting at clsCentreDetails.CCMSStartWeek and
    ''' optionally ending at uptoWeekNo. Each row adds its due columns, minus AmountPaid, plus
    ''' RefundGiven. For example, 200 + 50 + 0 + 0 - 180 + 10 = 80.
    ''' </summary>
    Public Function Calc_OB_FromSummary(ByVal ChildID As Long, ByVal uptoWeekNo As String) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim rs As IDataReader
        Dim sql As String
        Dim stSqlAdditionalCharge As String
        Dim result As Object
        Dim OB As Decimal
        ' A non-blank ProgramConverted selects the BSC/ASC due columns; a blank one selects the
        ' Before/After columns. The same test is repeated inside the read loop and again before
        ' the CCMSOB lookup.
        Calc_OB_FromSummary = 0
        'we include additional charge and bond in opening balance 
        If dbNullCheck(clsCentreDetails.ProgramConverted) > "" Then
            sql = String.Format("select AmountDue, AmountDueBSC, AmountDueASC, AmountDueVAC, AmountPaid, RefundGiven from CCBSummary where ChildID = {0} and YearWeek >= '{1}'", ChildID, clsCentreDetails.CCMSStartWeek)
        Else
            sql = String.Format("select AmountDue, AmountDueBefore, AmountDueAfter, AmountDueVAC, AmountPaid, RefundGiven from CCBSummary where ChildID = {0} and YearWeek >= '{1}'", ChildID, clsCentreDetails.CCMSStartWeek)
        End If

        ' YearWeek is compared as text, so the bounds and the stored values must share a fixed,
        ' zero-padded width for the range to hold.
        If Trim(uptoWeekNo) <> "" Then
            sql += " and YearWeek <= @UptoWeekNo"
            cmd.Parameters.AddWithValue("@UptoWeekNo", Trim(uptoWeekNo))
        End If

        stSqlAdditionalCharge = String.Format(" select CCMSOB from children where id = {0}", ChildID)


        Try
            cmd.Connection = cn
            cmd.CommandText = sql
            cn.Open()
            rs = cmd.ExecuteReader
            While rs.Read
                If dbNullCheck(clsCentreDetails.ProgramConverted) > "" Then
                    OB += DecCheck(rs("AmountDue")) + DecCheck(rs("AmountDueBSC")) + DecCheck(rs("AmountDueASC")) + DecCheck(rs("AmountDueVac")) - DecCheck(rs("AmountPaid")) + DecCheck(rs("RefundGiven"))
                Else
                    OB += DecCheck(rs("AmountDue")) + DecCheck(rs("AmountDueBefore")) + DecCheck(rs("AmountDueAfter")) + DecCheck(rs("AmountDueVac")) - DecCheck(rs("AmountPaid")) + DecCheck(rs("RefundGiven"))
                End If
            End While
            rs.Close()
            ' CCMSOB is added only for the blank-ProgramConverted layout; converted programs take
            ' their balance from summary rows alone.
            If dbNullCheck(clsCentreDetails.ProgramConverted) <= "" Then
                cmd.CommandText = stSqlAdditionalCharge
                result = cmd.ExecuteScalar()
                If Not IsDBNull(result) Then OB = OB + result
            End If
            Calc_OB_FromSummary = OB

        Catch ex As Exception
            MsgBox("Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Sums AmountDue - AmountPaid + RefundGiven over every AccountSummary row of the child,
    ''' optionally up to uptoWeekNo. Errors are shown and rethrown.
    ''' </summary>
    Public Function Calc_OB_FromAccountSummary(ByVal ChildGuid As String, ByVal uptoWeekNo As String) As Decimal
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim rs As IDataReader
        Dim sql As String
        Dim OB As Decimal
        Calc_OB_FromAccountSummary = 0

        sql = "select AmountDue, AmountPaid, RefundGiven from AccountSummary where ChildGuid = @ChildGuid"
        cmd.Parameters.AddWithValue("@ChildGuid", If(ChildGuid, ""))


        ' A blank uptoWeekNo adds no upper bound, so every week of the child is included.
        If Trim(uptoWeekNo) <> "" Then
            sql += " and YearWeek <= @UptoWeekNo"
            cmd.Parameters.AddWithValue("@UptoWeekNo", Trim(uptoWeekNo))
        End If

        Try
            cmd.Connection = cn
            cmd.CommandText = sql
            cn.Open()
            rs = cmd.ExecuteReader
            While rs.Read
                OB += DecCheck(rs("AmountDue")) - DecCheck(rs("AmountPaid")) + DecCheck(rs("RefundGiven"))
            End While
            rs.Close()

            Calc_OB_FromAccountSummary = OB

        Catch ex As Exception
            MsgBox("Failed - Calculating the OB")
            Throw
        Finally
            cn.Close()
            cn.Dispose()

        End Try

    End Function
    ''' <summary>
    ''' Finishes a template built by MakeSql by replacing the remaining {0} and {1} placeholders
    ''' with nothing.
    ''' </summary>
    Public Sub CleanSql(ByRef sql As String)
        sql = String.Format(sql, "", "")
    End Sub
    ''' <summary>
    ''' Grows a SQL template in place. In insert mode currSql must hold {0} inside the field list
    ''' and {1} inside the values list. In update mode only {0} is needed. Each call inserts its
    ''' field and value and puts the placeholders back, and first omits the leading comma.
    ''' </summary>
    Public Sub MakeSql(ByRef currSql As String, fieldName As String, value As String, Optional update As Boolean = False, Optional first As Boolean = False)
        If update Then
            ' Update example: "update T set {0}" followed by a first call with A and 1 gives
            ' "update T set A = 1{0}". A later call with B and 2 appends ", B = 2{0}". Any other
            ' brace in the template would make String.Format throw.
            currSql = String.Format(currSql, (If(first, "", ", ")) & fieldName & " = " & value & "{0}")
        Else
            ' Insert example: "insert into T ({0}) values ({1})" followed by a first call with A
            ' and 1 gives "(A{0}) values (1{1})". A call with B and 'x' then gives "(A, B{0})
            ' values (1, 'x'{1})", and CleanSql removes the placeholders.
            currSql = String.Format(currSql, (If(first, "", ", ")) & fieldName & "{0}", (If(first, "", ", ")) & value & "{1}")

        End If
    End Sub


    ''' <summary>
    ''' Rebuilds a child's receipt allocations. Receipts (EntryType 1 transactions) are taken in
    ''' date order and paid into weekly CCBSummary rows in YearWeek order. Each receipt plus the
    ''' balance carried from the previous one covers whole weeks while it can. The leftover is
    ''' stored as cf and carried on, and bf records the balance the receipt started with.
    ''' </summary>
    Public Sub AllocateAllReceipts(ByVal inChildID As Long)

        Dim cn As New MySqlConnection(gblConnectionString)

        ' The join with Receipt brings in ReceiptNo, and the YearWeek text range limits which
        ' receipts take part.
        Dim dataCommand As New MySqlDataAdapter("SELECT Transactions.*, Receipt.ReceiptNo " &
            "  From Transactions INNER JOIN Receipt ON Transactions.EntryID = Receipt.ID " &
            " Where Transactions.EntryType = 1" & " and ChildID = " & inChildID & " and Transactions.YearWeek Between '0027' and '5000' ORDER BY Transactions.TransDate  ", gblConnectionString)

        Dim dt As New DataTable
        dataCommand.Fill(dt)

        Dim dtReceipts As New DataTable

        Dim dataCommandTdocs As New MySqlDataAdapter("Select * from ReceiptAllocations", gblConnectionString)
        ' FillSchema gives an empty table with the ReceiptAllocations columns, so new rows can be
        ' created with NewRow and inserted later.
        dataCommandTdocs.FillSchema(dtReceipts, SchemaType.Source)

        ' Existing allocations are deleted and committed on this connection before any new
        ' allocation is computed or written.
        Dim cmd As New MySqlCommand("Delete from ReceiptAllocations Where ChildID = " & inChildID, cn)
        cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
        cn.Dispose()

        ' The summary week range starts just after '0026', matching the lower bound used for the
        ' receipts.
        Dim dataCommandSummary As New MySqlDataAdapter("Select * From CCBSummary " &
                                                       " Where ChildId = " & inChildID & " and YearWeek > '0026' Order by YearWeek ", gblConnectionString)
        Dim dtSummary As New DataTable
        dataCommandSummary.Fill(dtSummary)

        ' cfBalance carries the unallocated remainder from one receipt to the next.
        Dim cfBalance As Decimal = 0
        Dim dueAmount As Decimal
        ' With no receipts, nothing further is written, so the child is left without allocations.
        If dt.Rows.Count <> 0 Then


            ' summaryRowNo lives outside the receipt loop, so each week is allocated at most once
            ' and later receipts resume at the first week still unpaid.
            Dim summaryRowNo As Integer = 0
            For Each dr As DataRow In dt.Rows
                Dim summaryBalance As Decimal

                dr("bf") = cfBalance

                ' The money available is this receipt's amount plus the carried remainder.
                ' Example: receipts of 100 and 150 against weekly dues of 80, 80 and 80. The first
                ' receipt covers week one and carries 20. The second has 170, covers weeks two and
                ' three, and carries 10.
                dueAmount = DecCheck(dr("Amount")) + cfBalance

                Dim CCBID = CLng(dr("ID"))
                Dim chTransDate = DateCheck(dr("TransDate"))
                Dim chAmount = DecCheck(dr("Amount"))
                Dim chReceiptNo = NumCheck(dr("ReceiptNo"))


                With dtSummary
                    If dtSummary.Rows.Count > 0 Then
                        If summaryRowNo < dtSummary.Rows.Count Then
                            ' OSHC centres owe the sum of the BSC, ASC and Vac due columns; other
                            ' centre types use AmountDue alone.
                            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                                summaryBalance = DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueVac"))
                            Else
                                summaryBalance = DecCheck(dtSummary.Rows(summaryRowNo)("AmountDue"))

                            End If
                        End If
                        ' A week is taken only when the whole of its due fits in the money left. A
                        ' week whose due is 0 is taken whenever any positive amount remains.
                        While (summaryRowNo < dtSummary.Rows.Count) AndAlso dueAmount > 0 AndAlso dueAmount >= summaryBalance


                            ' Hours is set from WeeklyHours, as the Hours value is not populated in CCBSummary
                            ' Create the record
                            Dim drNew As DataRow = dtReceipts.NewRow

                            With drNew

                                ' -- Standard values
                                .Item("TransID") = CCBID
                                ' Each allocation row copies the week, hours, rounded CCB amount
                                ' and rounded due from the summary row, together with the receipt
                                ' details and the summary ID.
                                .Item("YearWeek") = dbNullCheck(dtSummary.Rows(summaryRowNo)("YearWeek"))
                                If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                                    .Item("Hours") = DecCheck(dtSummary.Rows(summaryRowNo)("WeeklyHoursBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("WeeklyHoursASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("WeeklyHoursVac"))
                                    .Item("CCBAmount") = System.Math.Round(DecCheck(dtSummary.Rows(summaryRowNo)("CCBAmountBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("CCBAmountASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("CCBAmountVac")), 2)
                                    .Item("AllocatedAmount") = System.Math.Round(DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueVac")), 2)
                                Else
                                    .Item("Hours") = DecCheck(dtSummary.Rows(summaryRowNo)("WeeklyHours"))
                                    .Item("CCBAmount") = System.Math.Round(DecCheck(dtSummary.Rows(summaryRowNo)("CCBAmount")), 2)
                                    .Item("AllocatedAmount") = System.Math.Round(DecCheck(dtSummary.Rows(summaryRowNo)("AmountDue")), 2)
                                End If
                                .Item("ReceiptNo") = chReceiptNo
                                .Item("ReceiptDate") = chTransDate
                                .Item("ReceiptAmount") = chAmount
                                .Item("ChildID") = inChildID
                                ' FamilyID is looked up in Children through GetData for each
                                ' allocation row created.
                                .Item("FamilyID") = NumCheck(GetData("FamilyID", "Children", "ID = " & inChildID))
                                .Item("SummaryID") = dtSummary.Rows(summaryRowNo)("ID")
                            End With

                            ' -- Assign the record to the table
                            ' Error if assigning before adding values
                            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                                ' The week's due is subtracted before moving on, and the remainder
                                ' is checked against the next week in the loop condition.
                                dueAmount = dueAmount - (DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueVac")))
                            Else

                                dueAmount = dueAmount - DecCheck(dtSummary.Rows(summaryRowNo)("AmountDue"))

                            End If


                            dtReceipts.Rows.Add(drNew)


                            ' After advancing, the next week's due is loaded only if such a row
                            ' exists; the loop condition stops the loop at the end of the summary
                            ' table.
                            summaryRowNo += 1
                            If summaryRowNo < dtSummary.Rows.Count Then
                                If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                                    summaryBalance = DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueBSC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueASC")) + DecCheck(dtSummary.Rows(summaryRowNo)("AmountDueVac"))
                                Else
                                    summaryBalance = DecCheck(dtSummary.Rows(summaryRowNo)("AmountDue"))
                                End If
                            End If

                        End While
                    End If
                End With
                ' cf is stored on the transaction row and read back as the carried balance for the
                ' next receipt.
                dr("cf") = dueAmount
                cfBalance = dr("cf")

            Next
            ' The command builder derives the INSERT from "select * from ReceiptAllocations", so
            ' every row added to dtReceipts is inserted.
            Dim dataCommandAllocations As New MySqlDataAdapter("select * from ReceiptAllocations", gblConnectionString)
            Dim oCBAlloc As New MySqlCommandBuilder(dataCommandAllocations)
            dataCommandAllocations.InsertCommand = oCBAlloc.GetInsertCommand
            dataCommandAllocations.UpdateCommand = oCBAlloc.GetUpdateCommand
            dataCommandAllocations.DeleteCommand = oCBAlloc.GetDeleteCommand
            dataCommandAllocations.Update(dtReceipts)

            ' Rows of dt were modified through their bf and cf values, so Update sends UPDATE
            ' statements for them to Transactions.
            Dim dataCommand4 As New MySqlDataAdapter("select * from Transactions", gblConnectionString)
            Dim oCB As New MySqlCommandBuilder(dataCommand4)
            dataCommand4.InsertCommand = oCB.GetInsertCommand
            dataCommand4.UpdateCommand = oCB.GetUpdateCommand
            dataCommand4.DeleteCommand = oCB.GetDeleteCommand

            dataCommand4.Update(dt)


        End If
    End Sub

    ''' <summary>
    ''' Returns False once dt is seven or more days past the expiry that matches CCBApprovalID, and
    ''' True otherwise. Within 14 days of expiry, or later, msg receives a reminder. Example: ten
    ''' days before expiry gives a reminder and True; seven days after gives False.
    ''' </summary>
    Public Function CheckRegoDate(ByVal dt As Date, ByVal CCBApprovalID As String, ByRef msg As String) As Boolean
        ' When UseSWTSystem is set, the check is skipped and msg is left untouched.
        If UseSWTSystem = True Then Return True
        Dim expiryDate As Date = Nothing
        Select Case CCBApprovalID
            Case clsCentreDetails.ServiceCCBApprovalIDASC
                expiryDate = clsCentreDetails.ServiceExpiryDateASC
            Case clsCentreDetails.ServiceCCBApprovalIDBSC
                expiryDate = clsCentreDetails.ServiceExpiryDateBSC
            Case clsCentreDetails.ServiceCCBApprovalIDLDC
                expiryDate = clsCentreDetails.ServiceExpiryDateLDC
            Case clsCentreDetails.ServiceCCBApprovalIDOCC
                expiryDate = clsCentreDetails.ServiceExpiryDateOCC
            Case clsCentreDetails.ServiceCCBApprovalIDVAC
                expiryDate = clsCentreDetails.ServiceExpiryDateVAC
        End Select

        ' msg is only ever set here, never cleared, so the caller decides its starting value. An
        ' ID matching no case leaves expiryDate at Date.MinValue, so any ordinary date gets the
        ' reminder and a False result.
        If dt.AddDays(14) > expiryDate Then
            msg = "Reminder: Your registration expires on " & expiryDate.ToString("dd\/MM\/yyyy")
        End If

        If dt >= expiryDate.AddDays(7) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Reads CCMSPaymentsLastDownloaded from the first CentreDetails row. Blank text falls out of
    ''' the function and unreadable text returns Nothing, so both give Date.MinValue.
    ''' </summary>
    Function GetLastPaymentDownloadDate() As Date
        Dim sDate = GetData("CCMSPaymentsLastDownloaded", "CentreDetails")
        If Trim(sDate) <> "" Then
            Try
                Return CDate(sDate)
            Catch
                Return Nothing
            End Try
        End If
    End Function
    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every CentreDetails row receives the date. The escaped
    ''' slashes keep the yyyy/MM/dd text independent of culture.
    ''' </summary>
    Sub SetLastPaymentDownloadDate(dt As Date)
        Dim sql As String = "update CentreDetails Set CCMSPaymentsLastDownloaded = '" & dt.ToString("yyyy\/MM\/dd") & "'"

        Dim oCMD As New MySqlCommand
        oCMD.Connection = New MySqlConnection(gblConnectionString)
        oCMD.Connection.Open()
        oCMD.CommandType = CommandType.Text
        oCMD.CommandText = sql
        oCMD.ExecuteNonQuery()

        oCMD.Connection.Dispose()
        oCMD.Dispose()
    End Sub

    ''' <summary>
    ''' Formats 16 bytes as uppercase hex in the 8-4-4-4-12 layout, or as 32 characters without
    ''' dashes. Only the first four bytes are written in reverse order; the rest follow array order.
    ''' The array must hold at least 16 bytes.
    ''' </summary>
    Private Function ByteToGuid(byt As Byte(), Optional addDash As Boolean = True) As String
        Dim sGuid As String = ""
        Dim s As String
        s = byt(3).ToString("X2")
        sGuid = sGuid & s
        s = byt(2).ToString("X2")
        sGuid = sGuid & s
        s = byt(1).ToString("X2")
        sGuid = sGuid & s

        s = byt(0).ToString("X2")
        sGuid = sGuid & s

        If addDash Then sGuid = sGuid & "-"

        s = byt(4).ToString("X2")
        sGuid = sGuid & s
        s = byt(5).ToString("X2")
        sGuid = sGuid & s

        If addDash Then sGuid = sGuid & "-"

        s = byt(6).ToString("X2")
        sGuid = sGuid & s
        s = byt(7).ToString("X2")
        sGuid = sGuid & s

        If addDash Then sGuid = sGuid & "-"

        s = byt(8).ToString("X2")
        sGuid = sGuid & s
        s = byt(9).ToString("X2")
        sGuid = sGuid & s

        If addDash Then sGuid = sGuid & "-"

        s = byt(10).ToString("X2")
        sGuid = sGuid & s
        s = byt(11).ToString("X2")
        sGuid = sGuid & s
        s = byt(12).ToString("X2")
        sGuid = sGuid & s
        s = byt(13).ToString("X2")
        sGuid = sGuid & s
        s = byt(14).ToString("X2")
        sGuid = sGuid & s
        s = byt(15).ToString("X2")
        sGuid = sGuid & s
        Return sGuid
    End Function

    ''' <summary>
    ''' Maps .NET DayOfWeek, where Sunday is 0, to the VB numbering where Sunday is 1 and Saturday
    ''' is 7; this is DayOfWeek + 1.
    ''' </summary>
    Public Function GetVBDayNo(dt As Date) As Integer
        Select Case dt.DayOfWeek
            Case DayOfWeek.Friday
                Return 6
            Case DayOfWeek.Monday
                Return 2
            Case DayOfWeek.Saturday
                Return 7
            Case DayOfWeek.Sunday
                Return 1
            Case DayOfWeek.Thursday
                Return 5
            Case DayOfWeek.Tuesday
                Return 3
            Case DayOfWeek.Wednesday
                Return 4
        End Select

    End Function


    ''' <summary>
    ''' monDt must be a Monday for the result to fall in its week.
    ''' </summary>
    Public Function GetDateFromVBDayOfWeek(monDt As Date, dow As Integer) As Object
        'this function takes Monday date and a vb day of week no and returns a date corresponding
        'to this day. Vb standard dow +7 ensures that it does not go to previous week for Sunday
        If dow = 8 Then
            'change all billing cycles to sunday
            dow = 1
        End If

        ' Worked values for the offset: Monday (2) gives 0, Tuesday (3) gives 1, Saturday (7)
        ' gives 5, and Sunday (1) gives (1 - 2 + 7) Mod 7 = 6, the Sunday after monDt.
        Return monDt.AddDays((dow - 2 + 7) Mod 7)
    End Function

    ''' <summary>
    ''' Here dow 1 returns monDt itself, 2 returns the day after, 7 returns six days later, and 8 is
    ''' mapped to 1 and so also returns monDt.
    ''' </summary>
    Public Function GetDateFromDayOfWeek(monDt As Date, dow As Integer) As Object
        'this function takes Monday date and a vb day of week no and returns a date corresponding
        'to this day. Vb standard dow +7 ensures that it does not go to previous week for Sunday
        If dow = 8 Then
            'change all billing cycles to sunday
            dow = 1
        End If

        ' (dow - 1 + 7) Mod 7 keeps the offset between 0 and 6 for dow values 1 to 8.
        Return monDt.AddDays((dow - 1 + 7) Mod 7)

    End Function

    ''' <summary>
    ''' Returns True when the text contains none of the rejected characters; an empty string passes.
    ''' </summary>
    Public Function CheckForInvalidCharacters(ByVal PassedinStr As String, ByVal NameOfField As String) As Boolean
        CheckForInvalidCharacters = True

        For Each ch As Char In PassedinStr
            ' The first rejected character found shows a message titled with NameOfField and ends
            ' the scan.
            If InStr("'()*,[]^~<>=", ch) > 0 Then
                CheckForInvalidCharacters = False
                MsgBox(ch & "  is an invalid character. ", , NameOfField)
                Exit For
            End If
        Next

        ' The double quote is checked separately, so text containing both a listed character and a
        ' quote shows two messages.
        If InStr(PassedinStr, """") > 0 Then
            CheckForInvalidCharacters = False
            MsgBox("""" & "  is an invalid character. ", , NameOfField)
        End If

    End Function

    ''' <summary>
    ''' Encodes the 16 bytes of a new GUID as Ascii85 text without the enclosing marks, giving a
    ''' short ID.
    ''' </summary>
    Public Function GetUniqueID() As String
        Dim ascii As New Ascii85.Ascii85

        Dim myguid As Guid = Guid.NewGuid()

        ' EnforceMarks = False leaves out the <~ and ~> delimiters, so the result holds only
        ' encoded characters.
        ascii.EnforceMarks = False
        Dim myString As String = ascii.Encode(myguid.ToByteArray())
        ' Any encoding containing a character that CheckForInvalidCharacters rejects is replaced
        ' by a fresh recursive result, and the loop checks the replacement again, so the returned
        ' ID never contains those characters.
        While (myString.Contains("'") OrElse myString.Contains("""") OrElse myString.Contains("(") OrElse myString.Contains(")") OrElse myString.Contains("*") OrElse myString.Contains(",") OrElse myString.Contains("[") OrElse myString.Contains("]") OrElse myString.Contains("^") OrElse myString.Contains("~") OrElse myString.Contains("<") OrElse myString.Contains(">") OrElse myString.Contains("="))

            myString = GetUniqueID()
        End While

        Return myString


    End Function

    ''' <summary>
    ''' Takes the next value of the stored "BPay" counter (default 1000) and builds the prefix, a
    ''' "0", the last five digits of the counter and one check digit. The counter is incremented and
    ''' saved before the number is built, so each call consumes a value.
    ''' </summary>
    Public Function AssignBPayNumber() As String
        Dim BPayNumber As String
        Dim BPaySum As String = ""
        Dim CheckNumber As Integer
        Dim TotalCheckDigit As Integer
        Dim TotalMultipliedDigit As Integer
        Dim MultiplyFactor As Integer
        Dim i As Integer
        Dim NextBPayCustomer As Integer
        'Assign BPay Number

        NextBPayCustomer = CentreSettingsManager.GetValue(Of Integer)("BPay", 1000)
        ' With no stored setting, the first number uses 1001.
        NextBPayCustomer += 1
        CentreSettingsManager.SaveValue("BPay", NextBPayCustomer)
        ' Right keeps at most five digits, and a shorter counter stays short. With prefix "12" and
        ' counter 1001 the body is "1201001". Any non-digit in the prefix makes CInt throw in the
        ' loop below.
        BPaySum = Trim(clsCentreDetails.BPayCustomerPrefix) & "0" & Right(NextBPayCustomer, 5)
        TotalMultipliedDigit = 0
        MultiplyFactor = 2 'Start Mulitiplying by 1

        ' The toggle runs before each use, so the rightmost digit is weighted 1, the next 2, and
        ' so on. Products are summed as they are. For "1201001", reading from the right: 1 + 0 + 0
        ' + 2 + 0 + 4 + 1 = 8.
        For i = Len(BPaySum) To 1 Step -1
            MultiplyFactor = If(MultiplyFactor = 2, 1, 2)
            TotalCheckDigit = CInt(Mid(BPaySum, i, 1)) * MultiplyFactor 'Start lookLoop through each of the digits
            TotalMultipliedDigit += TotalCheckDigit
        Next

        ' The check digit is (10 - sum Mod 10), with 10 turned into 0. A sum of 8 gives 2, so the
        ' number is "12010012".
        CheckNumber = TotalMultipliedDigit Mod 10
        CheckNumber = 10 - CheckNumber
        CheckNumber = If(CheckNumber = 10, 0, CheckNumber)

        BPayNumber = BPaySum & Trim(Str(CheckNumber))
        Return BPayNumber
    End Function
    ''' <summary>
    ''' Same check-digit scheme, but the body is the last six decimal digits found in a new GUID's
    ''' text, after the prefix. The stored counter is neither read nor advanced.
    ''' </summary>
    Public Function AssignBPayNumberRandom() As String
        Dim BPayNumber As String
        Dim BPaySum As String = ""
        Dim CheckNumber As Integer
        Dim TotalCheckDigit As Integer
        Dim TotalMultipliedDigit As Integer
        Dim MultiplyFactor As Integer
        Dim i As Integer
        Dim newGuid = Guid.NewGuid()

        Dim x = newGuid.ToString
        ' Hex letters and dashes are skipped; only the characters IsNumeric accepts are kept.
        For Each ch As String In x
            If IsNumeric(ch) Then
                BPaySum += ch

            End If

        Next
        ' If the GUID text held fewer than six decimal digits, Right returns all of them and the
        ' number is shorter.
        BPaySum = Right(BPaySum, 6)
        BPaySum = Trim(clsCentreDetails.BPayCustomerPrefix) & BPaySum
        TotalMultipliedDigit = 0
        MultiplyFactor = 2 'Start Mulitiplying by 1

        For i = Len(BPaySum) To 1 Step -1
            MultiplyFactor = If(MultiplyFactor = 2, 1, 2)
            TotalCheckDigit = CInt(Mid(BPaySum, i, 1)) * MultiplyFactor 'Start lookLoop through each of the digits
            TotalMultipliedDigit += TotalCheckDigit
        Next

        CheckNumber = TotalMultipliedDigit Mod 10
        CheckNumber = 10 - CheckNumber
        CheckNumber = If(CheckNumber = 10, 0, CheckNumber)

        BPayNumber = BPaySum & Trim(Str(CheckNumber))
        Return BPayNumber
    End Function

End Module
