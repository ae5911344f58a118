''' <summary>
''' Finds Transactions rows whose GUID columns are empty or whose entry GUID differs from the joined
''' session's, then repairs or deletes each one. UpdateTransactionsGuids runs the query and calls
''' FixTransaction once per row. It reports progress through the caller's callback, using one
''' ProgressStatus object that it updates after each row. FixTransaction fills blank GUIDs from
''' their parent tables and uses FetchTableGuid to look up the entry GUID by entry type. All work
''' runs on the calling thread, and the returned task is already complete.
''' </summary>
Public Class ProgressStatus
    Public Property Maximum As Integer
    Public Property Current As Integer
    Public Sub New()

    End Sub
    Public Sub New(ByVal maximum As Integer, ByVal current As Integer)
        Me.Maximum = maximum
        Me.Current = current
    End Sub
    Public Overrides Function ToString() As String
        Return $"{Current} / {Maximum}"
    End Function
End Class

Module modFileCleanupRoutines

    Public Function UpdateTransactionsGuids(ByVal CalledFrom As String, ByVal YearWeek As String, ByVal triggerProgressChanged As Action(Of ProgressStatus)) As Task

        Dim strSQL As String

        ' select all the transactions and correct any missing GUIDs

        If CalledFrom = "Closing Down" Then

            strSQL = "Select  t.ID, t.FamilyID, t.ChildID, t.EntryType, t.entryId, t.FamilyGUID, t.ChildGUID, t.TransactionsGUID, t.entryGuid, t.TransDate, t.CentreGuid From Transactions as t inner join Sessions as s On t.EntryId = s.Id "

        Else

            strSQL = "Select t.ID, t.FamilyID, t.ChildID, t.EntryType, t.entryId, t.FamilyGUID, t.ChildGUID, t.TransactionsGUID, t.entryGuid, t.TransDate, t.CentreGuid From Transactions  as t inner join Sessions as s On t.EntryId = s.Id "

        End If

        ' YearWeek is compared as text with >=, so it only bounds the rows correctly when its
        ' format sorts lexically. A null or empty value leaves the query unbounded by week.
        If Not String.IsNullOrEmpty(YearWeek) Then

            strSQL += $" WHERE t.YearWeek >= '{MySql.Data.MySqlClient.MySqlHelper.EscapeString(YearWeek)}' and (IF(t.ChildGuid is null, 0, length(t.ChildGuid)) = 0 or
                                             IF(t.FamilyGuid is null, 0, length(t.FamilyGuid)) = 0 or
                                             IF(t.CentreGuid is null, 0, length(t.CentreGuid)) = 0 or
                                             IF(t.EntryGuid is null, 0, length(t.EntryGuid)) = 0 or
                                             (t.EntryGuid  = '-1')  or
                                             IF(t.TransactionsGuid is null, 0, length(t.TransactionsGuid)) = 0) or
                                             t.EntryGuid <> s.SessionsGuid "

        Else

            strSQL += " WHERE (IF(t.ChildGuid is null, 0, length(t.ChildGuid)) = 0 or
                                         IF(t.FamilyGuid is null, 0, length(t.FamilyGuid)) = 0 or
                                         IF(t.CentreGuid is null, 0, length(t.CentreGuid)) = 0 or
                                         IF(t.EntryGuid is null, 0, length(t.EntryGuid)) = 0 or
                                         (t.EntryGuid  = '-1')  or
                                         IF(t.TransactionsGuid is null, 0, length(t.TransactionsGuid)) = 0) or
                                        t.EntryGuid <> s.SessionsGuid "

        End If

        ' When closing down, only the 100 oldest rows by TransDate are handled per call.
        strSQL += " Order by t.TransDate " & If(CalledFrom = "Closing Down", " LIMIT 100", "")

        Dim dtAllTransactions = gblDBConnector.GetDataTable(strSQL)

        ' Child IDs are loaded once, so each row's ChildID is checked in memory rather than by a
        ' query per row.
        Dim dtChildren As DataTable = gblDBConnector.GetDataTable("Select ID From Children")

        Dim totalRowsToProcess As Integer = dtAllTransactions.Rows.Count()

        Dim pgrStatus As New ProgressStatus(totalRowsToProcess, 0)

        ' The first call reports Current 0, so the caller can size its display before any row is
        ' processed. With no matching rows, this is the only call, reporting 0 / 0.
        triggerProgressChanged(pgrStatus)

        Dim watch2 As New System.Diagnostics.Stopwatch()
        watch2.Start()

        ' now that we have the dataTable with the query, update all the entries
        For Each r As DataRow In dtAllTransactions.Rows

            FixTransaction(r, dtChildren)

            pgrStatus.Current += 1

            ' The loop runs on the calling thread, so pumping messages here keeps the UI
            ' repainting between rows.
            Application.DoEvents()

            triggerProgressChanged(pgrStatus)

        Next
        watch2.Stop()

        ' All the work has finished by this point, so the caller awaits an already completed task.
        Return Task.FromResult(0)

    End Function

    Public Sub FixTransaction(ByVal row As DataRow, ByVal dtChildren As DataTable)

        ' Under late binding, a DBNull FamilyID or ChildID fails this conversion to Long with an
        ' InvalidCastException.
        Dim lngFamilyID As Long = row!FamilyID
        Dim lngChildID As Long = row!ChildID

        Dim TransGuid As String
        Dim FamGuid As String
        Dim ChildGuid As String
        Dim CentreGuid As String
        Dim EntryID As Long
        Dim EntryGUID As String

        If dtChildren.Select("ID = " & lngChildID).Length > 0 Then
            ' check if Transaction Date is a null date and then delete the record
            If DateCheck(row!TransDate) = CDate(Nothing) Then

                gblDBConnector.ExecuteNonQuery("Delete From Transactions Where ID = " & row!ID)

            Else

                ' try fix the guids
                TransGuid = $"{row!TransactionsGuid}"
                ' Interpolating DBNull gives an empty string, so the IsNullOrEmpty tests below
                ' catch both null and blank columns.
                FamGuid = $"{row!FamilyGuid}"
                ChildGuid = $"{row!ChildGuid}"
                ' The centre GUID always comes from clsCentreDetails, and the row's stored value
                ' is ignored.
                CentreGuid = clsCentreDetails.CentreGUID

                ' if any are empty then set the guids to the fields from the tables
                If String.IsNullOrEmpty(TransGuid) Then TransGuid = Guid.NewGuid.ToString

                If String.IsNullOrEmpty(FamGuid) Then FamGuid = gblDBConnector.GetSQLValue("Select FamilyGUID From Families Where ID = " & lngFamilyID)

                If String.IsNullOrEmpty(ChildGuid) Then ChildGuid = gblDBConnector.GetSQLValue("Select ChildrenGUID From Children Where ID = " & lngChildID)

                If String.IsNullOrEmpty(CentreGuid) Then CentreGuid = clsCentreDetails.CentreGUID

                EntryID = NumCheck(row!EntryType)
                EntryGUID = $"{row!EntryGuid}"
                Dim strEntryID As String = row!EntryId

                ' Only types 1, 2, 3 and 7 are looked up, and other types keep the row's stored
                ' EntryGuid. For example, EntryType 2 with EntryId 15 runs SELECT SessionsGuid
                ' FROM Sessions WHERE ID = 15.
                Select Case EntryID

                    Case 1 ' receipt

                        EntryGUID = FetchTableGuid("Receipt", "ReceiptGuid", "ID = " & strEntryID)

                    Case 2 ' Booking

                        EntryGUID = FetchTableGuid("Sessions", "SessionsGuid", "ID = " & strEntryID)

                    Case 3 ' Refund

                        EntryGUID = FetchTableGuid("Refunds", "RefundsGuid", "ID = " & strEntryID)

                    Case 7 ' Classifications

                        EntryGUID = FetchTableGuid("Classifications", "ClassificationsGuid", "ID = " & strEntryID)

                End Select

                ' If the lookup finds no row, EntryGUID is empty and the row is left unchanged,
                ' even if its other GUIDs were filled above.
                If Not String.IsNullOrEmpty(EntryGUID) Then

                    ' EntryGUID found so update Transaction
                    gblDBConnector.ExecuteNonQuery($"Update Transactions Set EntryGuid = '{EntryGUID}', CentreGuid = '{CentreGuid}', ChildGUID = '{ChildGuid}', FamilyGUID = '{FamGuid}', TransactionsGUID = '{TransGuid}' Where ID = {row!ID}")

                End If

            End If

        Else

            ' child not in children table therefore delete the transaction
            gblDBConnector.ExecuteNonQuery("Delete From Transactions Where ChildID = " & lngChildID)

        End If

    End Sub

    ''' <summary>
    ''' Opens a separate connection from gblConnectionString for each call. The where clause is
    ''' inserted verbatim. A missing row or a null value interpolates to an empty string, which
    ''' callers treat as not found.
    ''' </summary>
    Private Function FetchTableGuid(tableName As String, guidColumn As String, whereClause As String) As String

        Dim selectSql As String = $"SELECT {guidColumn} FROM {tableName} WHERE {whereClause}"

        Using connection As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

            connection.Open()

            Using command = connection.CreateCommand
                command.CommandText = selectSql

                ' Get EntryGuid value from the database
                Return $"{command.ExecuteScalar}"

            End Using
        End Using

    End Function

End Module
