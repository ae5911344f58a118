' Prices a child's weekly attendance transactions into fees and keeps each week's account summary
' row in step with them. ProcessFeesForYearWeek selects visible children that have transactions in
' a year-week and calls GenerateFeesFor for each one, reporting progress through the two events.
' GenerateFeesFor loads the child's fee transactions and summary row, then prices or unprices the
' rows that fall on flagged weekdays and writes them back. After that it runs fee relief, state
' funding and summarisation, in that order. The weekday flags are instance state shared by every
' child in a run, so they must be set before either batch method is called. SummariseAccount and
' DeleteDublicatedAccountSummary rebuild one summary row without repricing anything.
Imports MySql.Data.MySqlClient

Public Class AccountFeeGenerator
    ''' <summary>
    ''' The seven day flags decide which transaction dates GenerateFeesFor prices or unprices. A
    ''' transaction on a day whose flag is False is left untouched, including its audit stamp. With
    ''' every flag False no row changes, but fee relief, state funding and the summary still run.
    ''' </summary>
    Private _Monday As Boolean
    Private _Tuesday As Boolean
    Private _Wednesday As Boolean
    Private _Thursday As Boolean
    Private _Friday As Boolean
    Private _Saturday As Boolean
    Private _Sunday As Boolean
    Private _Weekno As String
    Private _TotalCount As Integer   

    Property Monday As Boolean
        Get
            Return _Monday
        End Get
        Set(ByVal value As Boolean)
            _Monday = value
        End Set
    End Property

    Property Tuesday As Boolean
        Get
            Return _Tuesday
        End Get
        Set(ByVal value As Boolean)
            _Tuesday = value
        End Set
    End Property

    Property Wednesday As Boolean
        Get
            Return _Wednesday
        End Get
        Set(ByVal value As Boolean)
            _Wednesday = value
        End Set
    End Property
    Property Thursday As Boolean
        Get
            Return _Thursday
        End Get
        Set(ByVal value As Boolean)
            _Thursday = value
        End Set
    End Property
    Property Friday As Boolean
        Get
            Return _Friday
        End Get
        Set(ByVal value As Boolean)
            _Friday = value
        End Set
    End Property
    Property Saturday As Boolean
        Get
            Return _Saturday
        End Get
        Set(ByVal value As Boolean)
            _Saturday = value
        End Set
    End Property
    Property Sunday As Boolean
        Get
            Return _Sunday
        End Get
        Set(ByVal value As Boolean)
            _Sunday = value
        End Set
    End Property
    Property Weekno As String
        Get
            Return _Weekno
        End Get
        Set(ByVal value As String)
            _Weekno = value
        End Set
    End Property

    Property TotalCount As Integer
        Get
            Return _TotalCount
        End Get
        Set(ByVal value As Integer)
            _TotalCount = value
        End Set
    End Property

    ''' <summary>
    ''' GenerateProgress carries the processed count, the total rows and the running fee total, and
    ''' GenerateMessage carries one line of text. Both are raised only through the private Raise
    ''' helpers.
    ''' </summary>
    Public Event GenerateProgress(sender As Object, e As GenerateProgressEventArgs)
    Public Event GenerateMessage(sender As Object, e As GenerateMessageEventArgs)

    ''' <summary>
    ''' Generate mode prices every unflagged fee transaction on the selected days, for each child
    ''' with transactions in yearWeek.
    ''' </summary>
    Sub GenerateFeesForYearWeek(ByVal yearWeek As String)
        ProcessFeesForYearWeek(yearWeek, "Generate")
    End Sub

    ''' <summary>
    ''' Remove mode unflags the priced rows on the selected days, except rows that carry an
    ''' attendance upload date.
    ''' </summary>
    Sub RemoveFeesForYearWeek(ByVal yearWeek As String)
        ProcessFeesForYearWeek(yearWeek, "RemoveFees")
    End Sub

    Private Sub ProcessFeesForYearWeek(yearWeek As String, processEvent As String)
        ' Children are chosen by having any AccountTransactions row in the week, not by enrolment,
        ' and only visible ones are included. Sorting by surname and then first name makes the
        ' progress messages run alphabetically. yearWeek is bound as a parameter and must match
        ' the stored YearWeek format.
        Dim dtchildren As DataTable = GetParameterizedTable($"Select ChildrenGuid, FamilyGuid, concat(Surname, ', ', Firstname) as ChildName from Children where Children.Visible = {gblDBConnector.GetBool(True)} and ChildrenGuid In (select ChildGuid from AccountTransactions Where AccountTransactions.YearWeek = @YearWeek)  Order by Surname,Firstname",
                                                            New MySqlParameter("@YearWeek", yearWeek))
        Dim totalFeeGenerated As Decimal = 0
        Dim dbRow As DataRow

        ' The first event reports 0 of N, so a listener can size its progress display before any
        ' child is processed.
        RaiseProgressEvent(0, dtchildren.Rows.Count, totalFeeGenerated)
        For iCount As Integer = 0 To dtchildren.Rows.Count - 1

            dbRow = dtchildren.Rows(iCount)
            Dim childGuid As Guid = Guid.Parse(dbRow("ChildrenGuid"))
            ' A child without a family shows a modal message box and is skipped with no progress
            ' event, so the next child's count jumps. For example, if row 2 of five has no family,
            ' the events report 1, 2, 4, 5.
            If IsDBNull(dbRow("FamilyGuid")) Then
                MsgBox("No Family for " & dbRow("ChildName"))
            Else
                Dim familyGuid As Guid = Guid.Parse(dbRow("FamilyGuid"))
                Dim feeGenerated As Decimal = 0
                RaiseProgressMessage($" ## {processEvent} for {dbRow("ChildName")}")
                ' The comment passed is "Auto Generate", so the "Single Generate" path is not
                ' taken here. feeGenerated comes back ByRef and is negative in remove mode.
                GenerateFeesFor(childGuid, familyGuid, yearWeek, "Auto Generate", , processEvent, feeGenerated)
                RaiseProgressMessage($" - Amount: {feeGenerated:c2}")
                ' In remove mode the per-child amounts are negative, so the total falls. For
                ' example, two children each unpricing 135 give -270.
                totalFeeGenerated = totalFeeGenerated + feeGenerated
                RaiseProgressEvent(iCount + 1, dtchildren.Rows.Count, totalFeeGenerated)
            End If

        Next

        'Update the TotalCount value for information only
        gblDBConnector.ExecuteNonQuery($"Update CentreDetails Set MaxNumberOfChildren = {NumCheck(dtchildren.Rows.Count)}")

        'Change MaxNumberOfChildren to the number of records returned

    End Sub

    ''' <summary>
    ''' Generate fees for the Child passed in
    ''' </summary>
    ''' <param name="ChildGUID"></param>
    ''' <param name="FamilyGUID"></param>
    ''' <param name="strYearWeek"></param>
    ''' <param name="strComment"></param>
    Sub GenerateFeesFor(ChildGUID As Guid, FamilyGUID As Guid, strYearWeek As String,
                        Optional ByRef strComment As String = "", Optional ByRef strProgressComment As String = "", Optional ByVal ProcessEvent As String = "", Optional ByRef FeesGenerated As Decimal = 0)

        ' The weekday list is built once per child from the flags, and each transaction date is
        ' matched against it by DayOfWeek.
        Dim daysOfWeek = New List(Of DayOfWeek)
        If Monday Then daysOfWeek.Add(DayOfWeek.Monday)
        If Tuesday Then daysOfWeek.Add(DayOfWeek.Tuesday)
        If Wednesday Then daysOfWeek.Add(DayOfWeek.Wednesday)
        If Thursday Then daysOfWeek.Add(DayOfWeek.Thursday)
        If Friday Then daysOfWeek.Add(DayOfWeek.Friday)
        If Saturday Then daysOfWeek.Add(DayOfWeek.Saturday)
        If Sunday Then daysOfWeek.Add(DayOfWeek.Sunday)

        ' This stays True at pre-school centres even when no enrolment is valid. Elsewhere it
        ' turns False only when no enrolment passes IsValidEnrolmentToAssign. It later decides
        ' whether QLD state funding is calculated.
        Dim hasValidEnrolment As Boolean = True

        ' Any exception in this block is shown in a message box and swallowed. The caller still
        ' counts the child, and the NSW step after the block still runs.
        Try
            'Get the records alldy created
            Dim dbCommand As String = GetAccountSummaryFields()

            Dim adAccountSummary As MySqlDataAdapter
            ' Loads this child's summary row for the week. The command builder created below lets
            ' the adapter's later Update insert or update it. If several rows exist, only the
            ' first is touched.
            adAccountSummary = New MySqlDataAdapter("Select " & dbCommand & " From AccountSummary where ChildGUID = '" & ChildGUID.ToString & "' and YearWeek = @YearWeek", gblDBConnector.GetConnectionString)
            adAccountSummary.SelectCommand.Parameters.AddWithValue("@YearWeek", strYearWeek)
            Dim accountSummaryDataSet As New Data.DataSet
            Dim accountSummaryDataTable As New Data.DataTable
            Dim cbaccountSummary As New MySqlCommandBuilder(adAccountSummary)
            accountSummaryDataTable.TableName = "AccountSummary_Table"
            adAccountSummary.Fill(accountSummaryDataTable)
            accountSummaryDataSet.Tables.Add(accountSummaryDataTable)

            Dim accountSummaryRow As DataRow
            If accountSummaryDataTable.Rows.Count > 0 Then
                accountSummaryRow = accountSummaryDataTable.Rows(0)
                ' An existing row only gets an audit stamp here; its totals are filled in later by
                ' SummariseAccountTransactions.
                accountSummaryRow("ModifiedOn") = DateAndTime.Today.ToString("yyyy-MM-dd")
                accountSummaryRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
            Else
                ' The new row is added to the table so the adapter's later Update inserts it. The
                ' same row object is handed to the summariser, so the values written there reach
                ' that insert.
                accountSummaryRow = accountSummaryDataTable.NewRow
                accountSummaryRow("ModifiedOn") = DateAndTime.Today.ToString("yyyy-MM-dd")
                accountSummaryRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
                accountSummaryRow("CentreGUID") = clsCentreDetails.CentreGUID
                accountSummaryRow("AccountSummaryGUID") = Guid.NewGuid.ToString
                accountSummaryRow("ChildGUID") = ChildGUID
                accountSummaryRow("FamilyGUID") = FamilyGUID
                accountSummaryRow("YearWeek") = strYearWeek
                accountSummaryDataSet.Tables("AccountSummary_Table").Rows.Add(accountSummaryRow)
            End If
            ' End Rows.Count  

            'The variable sql is going to get the transactions (EntryType=2) from the database.
            'We will depends on entry type to identify the current row type (entry or charge)
            Dim sql As String = $"select AccountTransactions.*,
                                        (Select concat_ws(' ',Surname,Firstname) From Children Where Children.ChildrenGuid = AccountTransactions.ChildGuid) as xChildsName,
	                                  	(Select Start From Sessions Where Sessions.SessionsGuid = AccountTransactions.EntryGuid) as xSessionTimeIn,
	                                    (Select Finish From Sessions Where Sessions.SessionsGuid = AccountTransactions.EntryGuid) as xSessionTimeOut,
	                                    (Select Hours From Sessions Where Sessions.SessionsGuid = AccountTransactions.EntryGuid) as xSessionHours,
	                                    (Select Cost From Sessions Where Sessions.SessionsGuid = AccountTransactions.EntryGuid) as xSessionCost,
                                        (Select Name From Sessions Where Sessions.SessionsGuid = AccountTransactions.EntryGuid) as xSessionName,
	                                    (Select SubsidyValue From Classifications Where ClassificationsGUID = AccountTransactions.ExcursionGuid) as xExcursionCost,
                                        (Select concat(cl.Code, ' - ', s.Name) From Classifications as cl Inner Join Sessions as s On cl.ClassificationsGuid = s.ClassGuid Where s.SessionsGuid = AccountTransactions.EntryGuid) as xSessionDescription,
                                        (Select cl.TypeOfCare From Classifications as cl Inner Join Sessions as s On cl.ClassificationsGuid = s.ClassGuid Where s.SessionsGuid = AccountTransactions.EntryGuid) as xTypeOfCare
                                    from AccountTransactions
                                    Where EntryType In ({CInt(EntryTypes.Fees)})
                                        And YearWeek = @YearWeek
                                        And ChildGUID = '{ChildGUID}'   
                                        Order By TransDate"

            ' Loads the child's fee transactions with session, excursion and classification values
            ' joined in as x-prefixed columns. Ordering by TransDate makes lastDay end on the
            ' latest priced date.
            Dim ad As New MySqlDataAdapter(sql, gblConnectionString)
            ad.SelectCommand.Parameters.AddWithValue("@YearWeek", strYearWeek)
            Dim cb As New MySqlCommandBuilder(ad)
            Dim ds As New DataSet
            ' With OverwriteChanges, the generated update commands match rows on the primary key
            ' only. Rows changed in the database since the fill are therefore overwritten instead
            ' of raising a concurrency error.
            cb.ConflictOption = ConflictOption.OverwriteChanges

            'Fill the dataset with the transactions that is already created to the selected child
            ad.Fill(ds, "AccountTransactions")
            Dim dt = ds.Tables("AccountTransactions")
            ' Setting AccountTransactionsGuid as the primary key gives the command builder a key
            ' to target each update.
            dt.PrimaryKey = {dt.Columns("AccountTransactionsGuid")}

            'Get all enrolments for this child.
            Dim enrolments = clsAccountGenerator.GetChildEnrolmentsByChildGuid(ChildGUID)
            ' Where is lazy, so each Count below enumerates the list again and calls
            ' IsValidEnrolmentToAssign again.
            Dim validEnrolments = enrolments.Where(Function(e) e.IsValidEnrolmentToAssign())

            ' Pre-school centres may run without enrolments. Either way the rows are still priced;
            ' only enrolment stamping and QLD funding are affected.
            If validEnrolments.Count = 0 And clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
                strProgressComment = "Child does not have any active enrolment."
                RaiseProgressMessage(strProgressComment)
                hasValidEnrolment = False
            End If

            Dim totalHours As Decimal = 0
            Dim totalAmount As Decimal = 0
            ' MinValue stands for "nothing priced" and is checked at the end before
            ' Children.LastDay is written.
            Dim lastDay As DateTime = DateTime.MinValue

            For Each dr As DataRow In dt.Rows
                Dim transDate As DateTime
                If Integer.Parse(dr("EntryType")) = 2 Then

                    ' A row with an unparseable date or no matching session (xSessionName null) is
                    ' reported and skipped unchanged. strProgressComment keeps only the last
                    ' message set.
                    If (Not DateTime.TryParse($"{dr("TransDate")}", transDate)) OrElse (dr("xSessionName") Is DBNull.Value) Then
                        strProgressComment = "Child has one invalid transactions."
                        RaiseProgressMessage(strProgressComment)
                        Continue For
                    End If

                    'IF an enrolment exists and has multiple enrolments then this may be an odd number of days
                    If daysOfWeek.Contains(transDate.DayOfWeek) Then
                        ' EnrolmentGuid is stamped only when exactly one valid enrolment covers
                        ' transDate. With zero or several matches the field is left as it was, but
                        ' pricing still goes ahead.
                        If validEnrolments.Count > 0 Then

                            Dim validEnrolment = validEnrolments.Where(Function(e) e.IsValidForThisDate(transDate))
                            If validEnrolment.Count = 0 Then
                                strProgressComment = $"Child does not have any enrolment valid for {transDate:dd/MM/yyyy}."
                                RaiseProgressMessage(strProgressComment)
                            ElseIf validEnrolment.Count > 1 Then
                                strProgressComment = "Multiple enrolments for this child."
                                RaiseProgressMessage(strProgressComment)
                            Else
                                dr("EnrolmentGuid") = $"{validEnrolment.FirstOrDefault?.EnrolmentGuid}"
                            End If
                        End If

                        Dim ExcursionAmount As Decimal = 0
                        Dim SessionsAmount As Decimal = 0
                        ' These are the amounts already stored on the row, zero if blank, and are
                        ' used for the remove subtraction. Pricing reads fresh costs from the
                        ' joined columns instead.
                        Decimal.TryParse($"{dr("Amount")}", SessionsAmount)
                        Decimal.TryParse($"{dr("ExcursionCost")}", ExcursionAmount)

                        totalHours += DecCheck(dr("xSessionHours"))
                        totalAmount += (SessionsAmount + ExcursionAmount)

                        ' Replacing a null with False changes the value, so the row becomes
                        ' Modified and gets the audit stamp below even if nothing else changes.
                        If dbNullCheck(dr("FeeGenerated")) = "" Then
                            'Set value to False, because the DB has Default NULL value.
                            'Calculations will fail with values like '' or NULL.
                            dr("FeeGenerated") = False
                        End If

                        ' In remove mode, rows already uploaded to CCS are skipped entirely,
                        ' including the audit stamp below. Other rows are unflagged, and for rows
                        ' that were flagged the stored Amount plus ExcursionCost is subtracted. For
                        ' example, 120 + 15
                        ' lowers FeesGenerated by 135. The amounts themselves stay in the row.
                        If ProcessEvent = "RemoveFees" Then
                            If Not String.IsNullOrEmpty($"{dr("LatestAttendanceUploadToGovDate")}") Then
                                strProgressComment = $"Attendance for {transDate:dd/MM/yyyy} can not be removed, it was uploaded to CCS."
                                RaiseProgressMessage(strProgressComment)
                                Continue For
                            Else
                                ' FeesGenerated is the ByRef argument, so the subtraction is
                                ' returned to ProcessFeesForYearWeek. Assigning False on the next
                                ' line marks the row Modified even when it was already unflagged.
                                If dr("FeeGenerated") = True Then FeesGenerated = FeesGenerated - (SessionsAmount + ExcursionAmount)
                                dr("FeeGenerated") = False
                            End If

                        ElseIf dr("FeeGenerated") = False And (ProcessEvent = "Generate" Or strComment = "Single Generate") Then
                            ' Pricing applies only to unflagged rows, and only in Generate mode or
                            ' when the caller passes the comment "Single Generate". With any other
                            ' combination, the rows only get enrolment stamping.
                            Dim sessionsCost As Decimal = 0
                            Dim excursionCost As Decimal = 0
                            Decimal.TryParse($"{dr("xSessionCost")}", sessionsCost)
                            ' The excursion cost prefers the linked classification's SubsidyValue
                            ' and falls back to the row's own ExcursionCost. For example, a
                            ' session cost of 120 with no linked classification and a stored 15
                            ' prices at 135; with a classification value of 20 it prices at 140.
                            Decimal.TryParse(If(String.IsNullOrEmpty($"{dr("xExcursionCost")}"), $"{dr("ExcursionCost")}", $"{dr("xExcursionCost")}"), excursionCost)

                            FeesGenerated = FeesGenerated + (sessionsCost + excursionCost)

                            ' The session values are copied onto the row, so the row keeps the
                            ' cost, times and name as they were when it was priced, even if the
                            ' Sessions record changes later.
                            dr("Amount") = sessionsCost
                            dr("ExcursionCost") = excursionCost
                            dr("SessionTimeIN") = dr("xSessionTimeIn")
                            dr("SessionTimeOut") = dr("xSessionTimeOut")
                            dr("SessionHours") = dr("xSessionHours")
                            dr("SessionName") = dr("xSessionName")

                            dr("FeeGenerated") = True
                            ' Only non-excursion rows take the session description, and Mid cuts
                            ' it to its first 70 characters.
                            If String.IsNullOrEmpty($"{dr("ExcursionGuid")}") Then dr("Description") = Mid(dr("xSessionDescription"), 1, 70)

                            ' The care type follows the centre type. Codes 0, 2 and 3 map to fixed
                            ' care types. Code 1 takes each row's classification TypeOfCare, or
                            ' NoTypeSelected when that is blank. Any other code leaves TypeOfCare
                            ' unchanged.
                            Dim childTypeOfCare As Integer = TypeOfCare.NoTypeSelected
                            Select Case clsCentreDetails.CentreType
                                Case Is = 0 ' Long Day Care
                                    dr("TypeOfCare") = TypeOfCare.LongDayCare
                                Case Is = 1 ' Family Day Care

                                    Integer.TryParse($"{dr("xTypeOfCare")}", childTypeOfCare)
                                    dr("TypeOfCare") = childTypeOfCare

                                Case Is = 3 ' Preschool
                                    dr("TypeOfCare") = TypeOfCare.PreSchoolCare
                                Case Is = 2
                                    dr("TypeOfCare") = TypeOfCare.OccasionalCare
                            End Select

                            ' Rows arrive in TransDate order, so the last priced row sets lastDay.
                            lastDay = transDate
                        End If

                        ' Stamping depends on RowState, so any assignment above marks the row and
                        ' overwrites Comments with strComment. That includes normalising
                        ' FeeGenerated and stamping EnrolmentGuid.
                        If dr.RowState = DataRowState.Modified Then
                            dr("Comments") = strComment
                            dr("ModifiedOn") = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
                            dr("ModifiedBy") = clsCentreDetails.KMLoginFullName
                        End If
                    End If
                End If

            Next

            ' All changed rows are written in one adapter call before the calculations below run.
            ' Those calculations are passed only the child and week, not this DataSet.
            ad.Update(ds, "AccountTransactions")
            ds.AcceptChanges()

            Try
                ' Fee-relief failures are shown and swallowed, so state funding and the summary
                ' still run.
                clsCCSCalculator.CalculateFeeRelief(ChildGUID.ToString, strYearWeek)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' For QLD, the week's state funding rows are deleted first so the recalculation starts
            ' clean. Without a valid enrolment they stay deleted and only a message is reported.
            If UCase(clsCentreDetails.State) = "QLD" Then
                'Delete state funding can not be calculated
                ExecuteParameterized($"Delete From AccountTransactions Where ChildGuid = '{ChildGUID}' and YearWeek = @YearWeek and EntryType = {CInt(EntryTypes.StateFunding)} ",
                                     New MySqlParameter("@YearWeek", strYearWeek))
                If Not hasValidEnrolment Then
                    RaiseProgressMessage("State Funding Not Included")
                Else
                    'Calculate State Funding
                    If clsCCSCalculator.CalcQKFS(ChildGUID.ToString, strYearWeek, FamilyGUID.ToString) Then
                        RaiseProgressMessage("State Funding Calculated")
                    End If
                End If
            End If

            Try
                ' The summary row loaded above is filled in place. If this fails, the row is still
                ' saved below with whatever had been set.
                SummariseAccountTransactions(strYearWeek, ChildGUID, FamilyGUID, accountSummaryRow)
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            Try
                ' Inserts the new row or updates the existing one, using the commands supplied by
                ' the command builder created when the row was loaded.
                adAccountSummary.Update(accountSummaryDataSet.Tables("AccountSummary_Table"))
                accountSummaryDataSet.AcceptChanges()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' LastDay is written only when a row was priced in this call.
            If lastDay <> DateTime.MinValue Then gblDBConnector.ExecuteNonQuery($"Update Children Set LastDay = {SqlDate(lastDay)} Where ChildrenGuid = '{ChildGUID}'")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' The NSW step sits outside the Try, so it runs even after an earlier failure, and an
        ' exception here reaches the caller. It deletes and recalculates state funding, then
        ' refreshes the summary after the save above.
        If UCase(clsCentreDetails.State) = "NSW" Then
            'Delete NSW StartStrong can not be calculated
            ExecuteParameterized($"Delete From AccountTransactions Where ChildGuid = '{ChildGUID}' and YearWeek = @YearWeek and EntryType = {CInt(EntryTypes.StateFunding)} ",
                                 New MySqlParameter("@YearWeek", strYearWeek))
            clsCCSCalculator.CalcNSWStartStrong(ChildGUID.ToString, strYearWeek, FamilyGUID.ToString)
            RefreshAccountSummaryTable(strYearWeek, Guid.Parse(FamilyGUID.ToString), Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Parameters are bound by name, and Fill opens and closes the connection itself. Each call
    ''' uses its own adapter.
    ''' </summary>
    Private Function GetParameterizedTable(sql As String, ParamArray parameters() As MySqlParameter) As DataTable
        Dim table As New DataTable
        Using adapter As New MySqlDataAdapter(sql, gblDBConnector.GetConnectionString)
            adapter.SelectCommand.Parameters.AddRange(parameters)
            adapter.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Returns the number of affected rows. The Using blocks close the connection even when the
    ''' command throws.
    ''' </summary>
    Private Function ExecuteParameterized(sql As String, ParamArray parameters() As MySqlParameter) As Integer
        Using connection As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using command As New MySqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                connection.Open()
                Return command.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' DBNull is mapped to Nothing, so callers such as BoolCheck and DecCheck receive Nothing both
    ''' for a null column and for no row at all.
    ''' </summary>
    Private Function GetParameterizedValue(sql As String, ParamArray parameters() As MySqlParameter) As Object
        Using connection As New MySqlConnection(gblDBConnector.GetConnectionString)
            Using command As New MySqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                connection.Open()
                Dim result As Object = command.ExecuteScalar()
                Return If(IsDBNull(result), Nothing, result)
            End Using
        End Using
    End Function

    Private Sub RaiseProgressMessage(message As String)
        ' GenerateMessageEvent is the backing delegate that VB creates for the event. Checking it
        ' skips building the event arguments when nothing is attached.
        If GenerateMessageEvent IsNot Nothing Then
            RaiseEvent GenerateMessage(Me, New GenerateMessageEventArgs With {.Message = message})
        End If
    End Sub

    Private Sub RaiseProgressEvent(totalProcessed As Integer, totalRecords As Integer, totalFeeGenerated As Decimal)
        ' As in RaiseProgressMessage, the argument object is built only when a handler is
        ' attached.
        If GenerateProgressEvent IsNot Nothing Then
            RaiseEvent GenerateProgress(Me, New GenerateProgressEventArgs With {
                                        .TotalFeeGenerated = totalFeeGenerated,
                                        .TotalProcessed = totalProcessed,
                                        .TotalRecords = totalRecords
                                        })
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds one child-week summary without touching transactions. It loads or creates the row,
    ''' summarises it, may copy estimated relief figures from Children, computes the payment due and
    ''' saves.
    ''' </summary>
    Public Sub SummariseAccount(childGuid As String, familyGuid As String, yearWeek As String)

        Dim dbCommand As String = GetAccountSummaryFields()
        Dim adAccountSummary = New MySqlDataAdapter($"Select {dbCommand} From AccountSummary where ChildGUID = @ChildGuid and YearWeek = @YearWeek", gblDBConnector.GetConnectionString)
        adAccountSummary.SelectCommand.Parameters.AddWithValue("@ChildGuid", childGuid)
        adAccountSummary.SelectCommand.Parameters.AddWithValue("@YearWeek", yearWeek)
        Dim accountSummaryDataSet As New Data.DataSet
        Dim accountSummaryDataTable As New Data.DataTable
        Dim cbaccountSummary As New MySqlCommandBuilder(adAccountSummary)
        cbaccountSummary.ConflictOption = ConflictOption.OverwriteChanges
        accountSummaryDataTable.TableName = "AccountSummary_Table"
        adAccountSummary.Fill(accountSummaryDataTable)
        accountSummaryDataSet.Tables.Add(accountSummaryDataTable)
        'set the primary key for the table.
        accountSummaryDataTable.PrimaryKey = {accountSummaryDataTable.Columns("ChildGUID"), accountSummaryDataTable.Columns("YearWeek")}

        Dim accountSummaryRow As DataRow
        If accountSummaryDataTable.Rows.Count > 0 Then
            accountSummaryRow = accountSummaryDataTable.Rows(0)
            ' Today has no time part, so the stamp always ends in 00:00:00.
            accountSummaryRow("ModifiedOn") = DateAndTime.Today.ToString("yyyy-MM-dd HH:mm:ss")
            accountSummaryRow("ModifiedBy") = clsCentreDetails.KMLoginFullName

        Else
            accountSummaryRow = accountSummaryDataTable.NewRow
            accountSummaryRow("AccountSummaryGuid") = Guid.NewGuid.ToString
            accountSummaryRow("ModifiedOn") = DateAndTime.Today.ToString("yyyy-MM-dd HH:mm:ss")
            accountSummaryRow("ModifiedBy") = clsCentreDetails.KMLoginFullName

            accountSummaryRow("ChildGUID") = childGuid
            accountSummaryRow("FamilyGUID") = familyGuid
            accountSummaryRow("YearWeek") = yearWeek
            accountSummaryDataSet.Tables("AccountSummary_Table").Rows.Add(accountSummaryRow)
        End If
        ' End Rows.Count  

        SummariseAccountTransactions(yearWeek, Guid.Parse(childGuid), Guid.Parse(familyGuid), accountSummaryRow)

        'Check if we have family maximum hours set for FeeRelief calculation
        If BoolCheck(GetParameterizedValue($"Select IsEstimatedFeeRelief From AccountTransactions Where EntryType = {CInt(EntryTypes.CCB)} And YearWeek = @YearWeek And ChildGuid = @ChildGuid  LIMIT 1",
                                           New MySqlParameter("@YearWeek", yearWeek), New MySqlParameter("@ChildGuid", childGuid))) Then
            ' When the week's first CCB transaction is flagged as estimated, the family
            ' percentage, maximum hours and withholding percentage are replaced with the child's
            ' estimated values. Otherwise the values set by the summariser remain.
            accountSummaryRow("FamilyPercentage") = (DecCheck(GetParameterizedValue("Select ChildEstimatedPercentage From Children Where Visible = True And ChildrenGuid = @ChildGuid  LIMIT 1",
                                                                                      New MySqlParameter("@ChildGuid", childGuid))))
            accountSummaryRow("FamilyMaximumHours") = (DecCheck(GetParameterizedValue("Select ChildEstimatedHours From Children Where Visible = True And ChildrenGuid = @ChildGuid LIMIT 1",
                                                                                        New MySqlParameter("@ChildGuid", childGuid))))
            accountSummaryRow("FamilyWithholdingPercentage") = (DecCheck(GetParameterizedValue("Select ChildEntitlementWithholdingPercentage From Children Where Visible = true And ChildrenGuid = @ChildGuid LIMIT 1",
                                                                                                 New MySqlParameter("@ChildGuid", childGuid))))
        End If

        ' The payment due is computed after the estimated overrides, so it uses them.
        CalculateAccountPaymentDue(accountSummaryRow)

        adAccountSummary.Update(accountSummaryDataSet.Tables("AccountSummary_Table"))
        accountSummaryDataSet.AcceptChanges()


    End Sub

    ''' <summary>
    ''' Search for binded account Summaries and delete one of the duplicated values.
    ''' </summary>
    ''' <param name="childGuid"></param>
    ''' <param name="FamilyGuid"></param>
    Public Sub DeleteDublicatedAccountSummary(childGuid As String, familyGuid As String)

        ' Finds the weeks where this child has more than one summary row.
        Dim summariesToRemove = GetParameterizedTable("Select YearWeek, Count(*) as RecordCount 
                                                        From AccountSummary
                                                        Where ChildGuid = @ChildGuid
                                                        group by YearWeek
                                                        having count(*) > 1",
                                                      New MySqlParameter("@ChildGuid", childGuid))
        Dim yearWeek As Object
        For Each dr As DataRow In summariesToRemove.Rows
            yearWeek = dr("YearWeek")
            If dr("Recordcount") > 1 Then
                ' Deletes every row for the week, not just the extras, and SummariseAccount then
                ' inserts one fresh row. yearWeek is an Object here and is converted to String for
                ' that call.
                ExecuteParameterized("Delete From AccountSummary Where ChildGuid = @ChildGuid And YearWeek = @YearWeek ",
                                     New MySqlParameter("@ChildGuid", childGuid), New MySqlParameter("@YearWeek", $"{yearWeek}"))
                SummariseAccount(childGuid, familyGuid, yearWeek)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Runs the steps that follow fee generation, which here are only the BCP support fee.
    ''' </summary>
    Private Sub ExecutePosAllFeesGeneratedEvents(yearWeek As String, childGuid As String, familyGuid As String)

        ApplyBCPSupportFeeIfEnabled(yearWeek, childGuid, familyGuid)
    End Sub


    Private Sub ApplyBCPSupportFeeIfEnabled(yearWeek As String, childGuid As String, familyGuid As String)
        ' Nothing is changed unless the centre setting is on.
        If Not CentreSettingsHelper.IsBCPSupportEnabled() Then
            Exit Sub
        End If
        'Add new Account Summary Transaction
        clsCCSCalculator.AddRecordToNotEstimateFeeRelief(childGuid, familyGuid, yearWeek, "BCP Support COVID-19", False)


        Dim bcpSupportId = ClassificationsManager.GetBcpPaymentSupportTypeId()

        ' Sets each fee transaction's additional fee to the BCP classification with the negated
        ' Amount. For example, an Amount of 120 gives AdditionalFeeAmount -120, so the two sum to
        ' zero.
        Dim sqlCommand = $"Update AccountTransactions Set 
	             AdditionalFeeGuid = '{bcpSupportId}'
	            ,AdditionalFeeAmount = Amount * -1
            Where EntryType = {CInt(EntryTypes.Fees)} 
                 And YearWeek = @YearWeek 
                 And ChildGuid = @ChildGuid"

        ExecuteParameterized(sqlCommand, New MySqlParameter("@YearWeek", yearWeek), New MySqlParameter("@ChildGuid", childGuid))
    End Sub
End Class
