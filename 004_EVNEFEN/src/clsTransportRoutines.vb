' Reads a child's transaction rows from the Transactions table and reshapes them for transport and
' attendance screens. GetTransportDetails and GetAttendanceAndOrBookings return raw rows for one
' week, filtered by entry type. GetTransportSummary fetches a range of weeks once, then builds one
' row per week holding weekday counts. GetTransportPageStart_Finish works out the week range for a
' page, which a caller can then pass to the summary. Each week string is placed in the SQL with
' its single quotes doubled.
Imports MySql.Data.MySqlClient

Public Class clsTransportRoutines


    ''' <summary>
    ''' Returns one child's transport entries for a single YearWeek in date order. Rows of other
    ''' entry types are left out.
    ''' </summary>
    Public Function GetTransportDetails(ByVal strYearWeek As String, ByVal childId As Integer) As DataTable

        Dim selectedTrans = gblDBConnector.GetDataTable("Select * From Transactions Where YearWeek = '" & Replace(strYearWeek, "'", "''") & "'  and ChildID = " & childId & " and EntryType = " & EntryTypes.Transport & "  Order by TransDate")
        Return selectedTrans

    End Function

    ''' <summary>
    ''' Returns one row per week from StartYearWeek up to, but not including, EndYearWeek. Each
    ''' Monday to Friday column holds the number of transport entries on that day. A day with none
    ''' stays DBNull rather than 0.
    ''' </summary>
    Public Function GetTransportSummary(ByVal StartYearWeek As String, ByVal EndYearWeek As String, ByVal ChildID As Long) As DataTable

        Dim dbTransTable As DataTable

        ' The whole range is fetched in one query; per-day counts below come from this in-memory
        ' table, not further queries.
        dbTransTable = gblDBConnector.GetDataTable("Select * From Transactions Where YearWeek >= '" & Replace(StartYearWeek, "'", "''") & "' and YearWeek <='" & Replace(EndYearWeek, "'", "''") & "' and ChildID = " & ChildID & " and EntryType = " & EntryTypes.Transport & "  Order by YearWeek")
        Dim transpTable As New DataTable
        transpTable.Columns.Add("ChildID", GetType(Integer))
        transpTable.Columns.Add("TransportID", GetType(Long))
        transpTable.Columns.Add("YearWeek", GetType(String))
        transpTable.Columns.Add("WeekEnding", GetType(String))

        transpTable.Columns.Add("colMonday", GetType(String))
        transpTable.Columns.Add("colTuesday", GetType(String))
        transpTable.Columns.Add("colWednesday", GetType(String))
        transpTable.Columns.Add("colThursday", GetType(String))
        transpTable.Columns.Add("colFriday", GetType(String))

        Dim newRow As DataRow = Nothing
        Dim ydate As Date
        Dim itemCount As Integer = 0

        Dim YW As String = StartYearWeek


        ' The week strings are compared as text. EndYearWeek itself gets no row, and a start not
        ' below the end gives an empty table.
        While YW < EndYearWeek
            ydate = modDateRoutines.GetMondayDateFromYW(YW)
            newRow = transpTable.NewRow
            newRow.Item("YearWeek") = YW
            newRow.Item("ChildID") = ChildID

            If IsNothing(dbTransTable) = False Then
                ' DataTable expressions need #MM/dd/yyyy# dates. The escaped slashes stop the
                ' current culture's date separator from replacing them.
                itemCount = dbTransTable.Compute("Count(ID)", " YearWeek = '" & YW & "' and  Transdate = #" & ydate.ToString("MM\/dd\/yyyy") & "#")
                If itemCount > 0 Then newRow.Item("colMonday") = itemCount

                ydate = ydate.AddDays(1)
                itemCount = dbTransTable.Compute("Count(ID)", " YearWeek = '" & YW & "' and  Transdate = #" & ydate.ToString("MM\/dd\/yyyy") & "#")
                If itemCount > 0 Then newRow.Item("colTuesday") = itemCount

                ydate = ydate.AddDays(1)
                itemCount = dbTransTable.Compute("Count(ID)", " YearWeek = '" & YW & "' and  Transdate = #" & ydate.ToString("MM\/dd\/yyyy") & "#")
                If itemCount > 0 Then newRow.Item("colWednesday") = itemCount

                ydate = ydate.AddDays(1)
                itemCount = dbTransTable.Compute("Count(ID)", " YearWeek = '" & YW & "' and  Transdate = #" & ydate.ToString("MM\/dd\/yyyy") & "#")
                If itemCount > 0 Then newRow.Item("colThursday") = itemCount

                ydate = ydate.AddDays(1)
                itemCount = dbTransTable.Compute("Count(ID)", " YearWeek = '" & YW & "' and  Transdate = #" & ydate.ToString("MM\/dd\/yyyy") & "#")
                If itemCount > 0 Then newRow.Item("colFriday") = itemCount


                ydate = ydate.AddDays(1)
            End If

            transpTable.Rows.Add(newRow)
            ' The loop ends only when this step produces a string that compares as not less than
            ' EndYearWeek.
            YW = clsYearWeekDates.AddToYearWeek(YW, 1)
        End While

        Return transpTable
    End Function

    ''' <summary>
    ''' The page starts two weeks before currYW and moves pageSize weeks per page. For example,
    ''' pageNo 1 and pageSize 6 gives a start of currYW+4 and an end of currYW+10. With pageNo 0 the
    ''' range is currYW-2 to currYW+4.
    ''' </summary>
    Public Function GetTransportPageStart_Finish(ByVal currYW As String, ByVal pageNo As Integer, ByVal pageSize As Integer) As TransportPage
        Dim transPage As TransportPage
        Dim startWeek As String
        Dim endWeek As String

        startWeek = clsYearWeekDates.AddToYW(currYW, -2)
        If pageNo <> 0 Then
            startWeek = clsYearWeekDates.AddToYW(startWeek, pageSize * pageNo)
        End If
        endWeek = clsYearWeekDates.AddToYW(startWeek, pageSize)

        transPage.StartWeek = startWeek
        transPage.EndWeek = endWeek

        Return transPage

    End Function

    ''' <summary>
    ''' Returns fee entries, not transport entries, for the week. It adds an empty Session column
    ''' for callers to fill in.
    ''' </summary>
    Public Function GetAttendanceAndOrBookings(ByVal strYearWeek As String, ByVal lngChildID As Long) As DataTable

        Dim transactTable = gblDBConnector.GetDataTable("select * from Transactions where YearWeek = '" & Replace(strYearWeek, "'", "''") & "' and ChildID =" & lngChildID & " and EntryType = " & EntryTypes.Fees & " order by TransDate")
        transactTable.Columns.Add("Session", GetType(String))
        Return transactTable
    End Function

End Class
