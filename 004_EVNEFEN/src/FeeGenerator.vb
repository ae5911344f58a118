' Generates weekly session fees for children: booked fee-type transaction rows are priced from
' session or classification cost data and written back to the Transactions table. GenerateFeesFor
' handles one child and week. It keeps only rows whose date falls on a weekday flagged True, saves
' them, then fills the matching CCBSummary row through SummariseTransactions, CalculatePaymentDue
' and CreateFeeReliefTransactions before saving that row too. GenerateFee2 walks the Children
' table of the shared _Data DataSet, makes sure a summary row exists, and calls UpdateTransaction
' for each type of care; UpdateTransaction reloads that child's week into _Data and prices it in
' CopyCostToTransactions. The caller sets the weekday flags and Weekno before a run, LoadSessions
' must fill _SessionsTable before GenerateFeesFor prices anything, and progress and error text
' leave through the two events.
#Region "Imports"

Imports EVNEFEN.modPublicVars
Imports EVNEFEN.modSingleGetRoutines
Imports EVNEFEN.modLibrary

#End Region

Public Class FeeGenerator
    ''' <summary>
    ''' The seven weekday flags choose which transaction dates get priced or cleared; a row dated on
    ''' a day whose flag is False is left untouched by both generation paths.
    ''' </summary>
    Private _Monday As Boolean
    Private _Tuesday As Boolean
    Private _Wednesday As Boolean
    Private _Thursday As Boolean
    Private _Friday As Boolean
    Private _Saturday As Boolean
    Private _Sunday As Boolean
    ''' <summary>
    ''' Year-week key that UpdateTransaction uses to query transactions and that GenerateFee2 stamps
    ''' on new summary rows; GenerateFeesFor takes its week as a parameter instead.
    ''' </summary>
    Private _Weekno As String
    ''' <summary>
    ''' Set by GenerateFee2 to the number of rows in _Data's Children table, so listeners can
    ''' compare it with the running count in GenerateProgress.
    ''' </summary>
    Private _TotalCount As Integer
    ''' <summary>
    ''' Filled by LoadSessions and searched by SessionID in GenerateFeesFor; it is Nothing until
    ''' LoadSessions has run.
    ''' </summary>
    Private _SessionsTable As DataTable

    Property Monday() As Boolean
        Get
            Monday = _Monday
        End Get
        Set(ByVal value As Boolean)
            _Monday = value
        End Set
    End Property

    Property Tuesday() As Boolean
        Get
            Tuesday = _Tuesday
        End Get
        Set(ByVal value As Boolean)
            _Tuesday = value
        End Set
    End Property

    Property Wednesday() As Boolean
        Get
            Wednesday = _Wednesday
        End Get
        Set(ByVal value As Boolean)
            _Wednesday = value
        End Set
    End Property

    Property Thursday() As Boolean
        Get
            Thursday = _Thursday
        End Get
        Set(ByVal value As Boolean)
            _Thursday = value
        End Set
    End Property

    Property Friday() As Boolean
        Get
            Friday = _Friday
        End Get
        Set(ByVal value As Boolean)
            _Friday = value
        End Set
    End Property

    Property Saturday() As Boolean
        Get
            Saturday = _Saturday
        End Get
        Set(ByVal value As Boolean)
            _Saturday = value
        End Set
    End Property

    Property Sunday() As Boolean
        Get
            Sunday = _Sunday
        End Get
        Set(ByVal value As Boolean)
            _Sunday = value
        End Set
    End Property

    Property Weekno() As String
        Get
            Weekno = _Weekno
        End Get
        Set(ByVal value As String)
            _Weekno = value
        End Set
    End Property

    Property TotalCount() As Integer
        Get
            TotalCount = _TotalCount
        End Get
        Set(ByVal value As Integer)
            _TotalCount = value
        End Set
    End Property

    ''' <summary>
    ''' Raised once per child in GenerateFee2, carrying the running count of children processed so
    ''' far.
    ''' </summary>
    Public Event GenerateProgress(ByVal sender As Object, ByVal e As GenerateProgressEventArgs)
    ''' <summary>
    ''' Raised only through ErrorMsg, which the CopyCostToTransactions path uses to report missing
    ''' session types, case IDs or enrolments.
    ''' </summary>
    Public Event GenerateMessage(ByVal sender As Object, ByVal e As GenerateMessageEventArgs)
    ''' <summary>
    ''' strProgressComment returns a status line, and FeesGenerated is ByRef and only added to or
    ''' subtracted from, so a caller can keep a running total across several children. The value
    ''' "Single Generate" in strComment acts like ProcessEvent "Generate" and is also written into
    ''' each priced row's Comments. ProcessEvent "RemoveFees" clears the flag instead.
    ''' </summary>
    Sub GenerateFeesFor(ByVal ChildID As Long, ByVal FamilyID As Long, ByVal strYearWeek As String, Optional ByRef strComment As String = "", Optional ByRef strProgressComment As String = "", Optional ByVal ProcessEvent As String = "", Optional ByRef FeesGenerated As Decimal = 0)

        Dim FatalFlag As Boolean = True
        ' GetScalar returns the first column of the first transaction for the week that has a
        ' non-empty AttendanceID, or DBNull when none exists. A positive value under NumCheck
        ' means attendance was already uploaded, so the child is skipped with only a progress
        ' message.
        If NumCheck(GetScalar("Select * From Transactions Where YearWeek = @YearWeek and ChildID =" & ChildID & " and AttendanceID > '' ", New MySql.Data.MySqlClient.MySqlParameter("@YearWeek", strYearWeek))) > 0 Then
            strProgressComment = "Attendance Uploaded - " & gblDBConnector.GetSQLValue("Select Firstname & '  ' & Surname as ChildFullName From Children Where ID = " & ChildID)
            Exit Sub
        End If

        ' This first read of the week's fee rows serves only to check them before any edit;
        ' pricing later uses a second load that has an adapter able to write back.
        Dim tblTransactions As DataTable = GetTable("Select * From Transactions Where YearWeek = @YearWeek and ChildID =" & ChildID & " and EntryType = " & EntryTypes.Fees, New MySql.Data.MySqlClient.MySqlParameter("@YearWeek", strYearWeek)) ' All Session based transactions only

        For Each tranRow As DataRow In tblTransactions.Rows
            ' One row with no TOC stops the whole child with a message box, before anything has
            ' been read for update or saved.
            If IsDBNull(tranRow.Item("TOC")) Then
                MsgBox(CStr(gblDBConnector.GetSQLValue("Select Surname, ' ', Firstname as ChildsName From Children Where ID = " & ChildID)), MsgBoxStyle.OkOnly, "Check Booking ")
                Exit Sub
            End If
            Select Case CInt(tranRow.Item("TOC"))
                Case 0
                    If clsCentreDetails.ServiceCCBApprovalIDLDC = "" Then
                        'enrolment not filled in then  - no fees to be generated
                    End If
                Case 1
                    If clsCentreDetails.ServiceCCBApprovalIDBSC = "" Then
                        'enrolment not filled in then  - no fees to be generated
                    End If
                Case 2
                    If clsCentreDetails.ServiceCCBApprovalIDASC = "" Then
                        'enrolment not filled in then  - no fees to be generated
                    End If
                Case 3
            End Select
        Next
        If Not FatalFlag Then
            strProgressComment = "No Enrolment ID for  " & gblDBConnector.GetSQLValue("Select Firstname & '  ' & Surname as ChildFullName From Children Where ID = " & ChildID)
            If strComment = "Single Generate" Then
                MsgBox("To Create an Enrolment ID - go to  " & vbCrLf &
                " Enrolments " & vbCrLf &
                "   Create Enrolments " & vbCrLf &
                "      Start Date is the Monday of the week they started. ", MsgBoxStyle.OkOnly, "No Enrolment ID")

            End If
        Else
            ' The MySqlCommandBuilder attached to Tempda derives insert and update commands from
            ' this select, which is what lets Tempda.Update at the end save the summary row.
            Dim CCBSummaryfields As String = GetSummaryFields()
            Dim Tempda = New MySql.Data.MySqlClient.MySqlDataAdapter("Select " & CCBSummaryfields & " From CCBSummary where ChildID = " & ChildID & " and YearWeek = @YearWeek", gblDBConnector.GetConnectionString)
            Tempda.SelectCommand.Parameters.AddWithValue("@YearWeek", strYearWeek)
            Dim Tempds As New DataSet
            Dim Temptable As New DataTable
            Dim mcb As New MySql.Data.MySqlClient.MySqlCommandBuilder(Tempda)
            Temptable.TableName = "CCBSummary_Table"
            Tempda.Fill(Temptable)
            Tempds.Tables.Add(Temptable)

            Dim Temprow As DataRow
            ' An existing summary row for the child and week is reused. Otherwise a new row keyed
            ' by ChildID, FamilyID and YearWeek is added as a pending insert, so the final
            ' Tempda.Update creates it.
            If Temptable.Rows.Count > 0 Then
                Temprow = Temptable.Rows(0)
            Else        'No record for that yearweekno 
                Temprow = Temptable.NewRow
                Temprow.Item("ChildID") = ChildID
                Temprow.Item("FamilyID") = FamilyID
                Temprow.Item("YearWeek") = strYearWeek
                Dim WeeklyHoursQuota As Decimal = DecCheck(Temprow.Item("WeeklyHours"))
                Tempds.Tables("CCBSummary_Table").Rows.Add(Temprow)
            End If

            ' The same fee rows are loaded again, this time through an adapter with a command
            ' builder, so edits made in the loop below can be written back in one Update call.
            Dim TransDa = New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Transactions Where YearWeek = @YearWeek and ChildID =" & ChildID & " and EntryType = " & EntryTypes.Fees, gblConnectionString)
            TransDa.SelectCommand.Parameters.AddWithValue("@YearWeek", strYearWeek)

            Dim TransCB As New MySql.Data.MySqlClient.MySqlCommandBuilder(TransDa)
            Dim Tempdt As New DataTable
            Tempdt.TableName = "Transaction_Table"
            TransDa.Fill(Tempdt)
            ' OverwriteChanges makes the generated update commands match rows on the key only, so
            ' a row changed elsewhere since the Fill is overwritten rather than raising a
            ' concurrency error.
            TransCB.ConflictOption = ConflictOption.OverwriteChanges

            ' ID is set as the key so rows in Transaction_Table can be found and updated by that
            ' column.
            Tempdt.PrimaryKey = New DataColumn() {Tempdt.Columns("ID")}
            If Tempds.Tables.Contains("Transaction_Table") Then
                Tempds.Tables.Remove("Transaction_Table")
            End If
            Tempds.Tables.Add(Tempdt)

            ' DayOfWeek runs 0 for Sunday through 6 for Saturday. For example, a TransDate on a
            ' Wednesday gives 3, so the row counts only when the Wednesday property is True. A
            ' null TransDate leaves FeeValid False, and the row is skipped.
            For Each dtrow As DataRow In Tempds.Tables("Transaction_Table").Rows
                Dim FeeValid As Boolean = False
                If Not IsDBNull(dtrow.Item("TransDate")) Then
                    Dim mydate As Date = CType(dtrow.Item("TransDate"), Date)
                    Select Case mydate.DayOfWeek
                        Case 1
                            If Monday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 2
                            If Tuesday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 3
                            If Wednesday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 4
                            If Thursday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 5
                            If Friday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 6
                            If Saturday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                        Case 0
                            If Sunday Then
                                FeeValid = True
                            Else
                                FeeValid = False
                            End If
                    End Select
                End If
                If FeeValid Then
                    Dim ApprovalIDsPresent As Boolean = True
                    ' A missing TOC writes a message naming the child into strProgressComment and
                    ' blocks pricing of this row. The RemoveFees branch below does not test
                    ' ApprovalIDsPresent. If the name lookup throws, the Sub exits before any
                    ' Update, so nothing for this child is saved.
                    If IsDBNull(dtrow.Item("TOC")) Then
                        Try
                            Dim ChildName As String = ""

                            ChildName = gblDBConnector.GetSQLValue("Select Surname & ' '  & Firstname as Fullname From Children Where ID = " & ChildID)
                            strProgressComment = ChildName & " - Type Of Care Not Entered for one of the days booked."
                            ApprovalIDsPresent = False
                        Catch ex As Exception
                            Exit Sub
                        End Try
                    End If
                    ' Pricing needs a row not yet generated, a generate mode and a TOC. Any other
                    ' valid-day row falls to the ElseIf. RemoveFees does not look at the current
                    ' FeeGenerated value, so it subtracts for every row on a selected day.
                    If dtrow.Item("FeeGenerated") = False And (ProcessEvent = "Generate" Or strComment = "Single Generate") And ApprovalIDsPresent Then
                        ' The transaction's EntryID is matched against SessionID. With no match
                        ' the row keeps its values and stays unflagged, so a later run can still
                        ' price it.
                        Dim result() As DataRow = _SessionsTable.Select("SessionID = " & dtrow.Item("EntryID"))
                        If result.Length > 0 Then
                            dtrow.Item("ChgDate") = Today()
                            dtrow.Item("ChgUser") = clsCentreDetails.KMLoginUserID

                            'If Booking for Make up, the amount payable will be set to zero.
                            If dtrow.Item("SessionType").ToString = "Make Up Day" Or dtrow.Item("SessionType").ToString = "Zero Fee Session" Then
                                dtrow.Item("Amount") = 0
                            Else
                                dtrow.Item("Amount") = result(0).Item("Cost")
                            End If

                            ' A positive ExcursionID pulls that classification's SubsidyValue into
                            ' ExcursionCost; otherwise the row keeps whatever ExcursionCost it
                            ' already had.
                            If NumCheck(dtrow.Item("ExcursionID")) > 0 Then
                                dtrow.Item("ExcursionCost") = DecCheck(gblDBConnector.GetSQLValue("Select SubsidyValue From Classifications Where ID = " & NumCheck(dtrow.Item("ExcursionID"))))
                            End If

                            ' Example: Amount 95.00 and ExcursionCost 12.50 add 107.50 to the
                            ' caller's running total; RemoveFees below subtracts the same sum.
                            FeesGenerated += DecCheck(dtrow.Item("Amount")) + DecCheck(dtrow.Item("ExcursionCost"))
                            dtrow.Item("Arrival") = result(0).Item("Start")
                            dtrow.Item("Departure") = result(0).Item("Finish")
                            dtrow.Item("Hours") = result(0).Item("Hours")
                            dtrow.Item("SessionName") = result(0).Item("SessionName")
                            dtrow.Item("FeeGenerated") = True
                            dtrow.Item("Comments") = strComment
                            ' Mid takes at most the first 70 characters of the session
                            ' description.
                            dtrow.Item("Description") = Mid(CStr(result(0).Item("SessionDescription")), 1, 70)
                        End If
                    ElseIf ProcessEvent = "RemoveFees" Then
                        dtrow.Item("FeeGenerated") = False
                        FeesGenerated -= DecCheck(dtrow.Item("Amount")) + DecCheck(dtrow.Item("ExcursionCost"))
                    End If
                End If

            Next
            ' All edited transaction rows are saved in one batch. Temprow is then filled in memory
            ' by the summary, payment and relief steps, and only after that is it saved by
            ' Tempda.Update.
            TransDa.Update(Tempds.Tables("Transaction_Table"))
            TransDa.Dispose()
            SummariseTransactions(strYearWeek, ChildID, FamilyID, Temprow)
            CalculatePaymentDue(Temprow)
            ' OSHC centres get relief entries for the BSC, ASC and VAC kinds of care; every other
            ' centre type gets LDC only.
            If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
                CreateFeeReliefTransactions(Temprow, "BSC")
                CreateFeeReliefTransactions(Temprow, "ASC")
                CreateFeeReliefTransactions(Temprow, "VAC")
            Else
                CreateFeeReliefTransactions(Temprow, "LDC")
            End If
            Tempda.Update(Tempds.Tables("CCBSummary_Table"))
            ' AcceptChanges marks the saved rows unchanged, so the DataSet no longer reports them
            ' as pending edits.
            Tempds.AcceptChanges()
            CheckforEmptyCCBSummaryRecord(FamilyID, strYearWeek)
        End If
    End Sub

    ''' <summary>
    ''' For each child, the Sub loads the fee rows of the given TOC and week and flags each one
    ''' generated. It copies Cost, Start, Finish and Hours from the Classifications row whose ID
    ''' equals the transaction's EntryID. TOC must be numeric text, because CInt throws otherwise.
    ''' </summary>
    Public Sub GenerateFeesFor2(ByVal TableOfChildren As DataTable, ByVal TOC As String, ByVal YearWeekNo As String)
        For Each MrowChildren As DataRow In TableOfChildren.Rows
            Dim SelectedRows As DataTable, ClassificationID As Long
            SelectedRows = GetTable("select * From Transactions where ChildID = " & MrowChildren("ID") & " and TOC = " & CInt(TOC) & " and YearWeek = @YearWeek and EntryType = " & EntryTypes.Fees, New MySql.Data.MySqlClient.MySqlParameter("@YearWeek", YearWeekNo))
            For Each Mrow As DataRow In SelectedRows.Rows

                Mrow.BeginEdit()
                ' GetBool turns True into whatever representation the connector writes for
                ' booleans.
                Mrow.Item("FeeGenerated") = gblDBConnector.GetBool(True)
                ClassificationID = NumCheck(Mrow.Item("EntryID"))


                ' Each transaction opens its own connection and reader, and closes the connection
                ' once that row has been read.
                Dim idr As IDataReader, dbCon As IDbConnection

                dbCon = gblDBConnector.GetDBConnection
                idr = gblDBConnector.GetDataReader("Select * From Classifications Where ID = " & ClassificationID, dbCon)

                ' With no matching classification, the row keeps its old price and times but is
                ' still flagged generated.
                If idr.Read Then
                    Mrow.Item("Amount") = idr.Item("Cost")
                    Mrow.Item("Arrival") = idr.Item("Start")
                    Mrow.Item("Departure") = idr.Item("Finish")
                    Mrow.Item("Hours") = idr.Item("Hours")
                End If
                Mrow.EndEdit()
                dbCon.Close()
                ' UpdateTableData gets the whole SelectedRows table and is called once for every
                ' row edited.
                DatabaseUtils.UpdateTableData(SelectedRows, "Transactions")
            Next
        Next
    End Sub


    ''' <summary>
    ''' Copies a child's default summary settings, such as school age, sibling count, estimate
    ''' flags, percentage and nominated hours, onto a CCBSummary row.
    ''' </summary>
    Public Sub InitDefaultSummaryData(ByVal summRow As DataRow, ByVal mchildRow As DataRow)

        summRow.Item("SchoolAge") = DBToBool(mchildRow.Item("SchoolAge"))
        summRow.Item("SiblingsInOtherCare") = DBToInt(mchildRow.Item("SiblingsInOtherCare"))
        summRow.Item("EstimateCCR") = DBToBool(mchildRow.Item("EstimateCCR"))
        summRow.Item("EstimateCCR50") = DBToBool(mchildRow.Item("EstimateCCR50"))
        summRow.Item("CCBPercentage") = DBToDec(mchildRow.Item("EstimatedCCBPercentage"))
        ' A negative reason code is stored as DBNull rather than as a number. For example, -1
        ' becomes DBNull, while 0 and above are stored as they are.
        If DBToInt(mchildRow.Item("ExtendedHoursReason")) >= 0 Then
            summRow.Item("ExtendedHoursReason") = DBToInt(mchildRow.Item("ExtendedHoursReason"))
        Else
            summRow.Item("ExtendedHoursReason") = System.DBNull.Value
        End If
        If DBToInt(mchildRow.Item("CCBSpecialReason")) >= 0 Then
            summRow.Item("CCBSpecialReason") = DBToInt(mchildRow.Item("CCBSpecialReason"))
        Else
            summRow.Item("CCBSpecialReason") = System.DBNull.Value
        End If
        summRow.Item("NominatedCCBHours") = DBToDec(mchildRow.Item("NominatedCCBHours"))
        summRow.Item("CCBPercentage") = DBToDec(mchildRow.Item("EstimatedCCBPercentage"))
        If DBToInt(mchildRow.Item("ExtendedHoursReason")) >= 0 Then
            summRow.Item("ExtendedHoursReason") = DBToInt(mchildRow.Item("ExtendedHoursReason"))
        Else
            summRow.Item("ExtendedHoursReason") = System.DBNull.Value
        End If
        If DBToInt(mchildRow.Item("CCBSpecialReason")) >= 0 Then
            summRow.Item("CCBSpecialReason") = DBToInt(mchildRow.Item("CCBSpecialReason"))
        Else
            summRow.Item("CCBSpecialReason") = System.DBNull.Value
        End If
        summRow.Item("NominatedCCBHours") = DBToDec(mchildRow.Item("NominatedCCBHours"))
        summRow.Item("CCBPercentage") = DBToDec(mchildRow.Item("EstimatedCCBPercentage"))
        If DBToInt(mchildRow.Item("ExtendedHoursReason")) >= 0 Then
            summRow.Item("ExtendedHoursReason") = DBToInt(mchildRow.Item("ExtendedHoursReason"))
        Else
            summRow.Item("ExtendedHoursReason") = System.DBNull.Value
        End If
        If DBToInt(mchildRow.Item("CCBSpecialReason")) >= 0 Then
            summRow.Item("CCBSpecialReason") = DBToInt(mchildRow.Item("CCBSpecialReason"))
        Else
            summRow.Item("CCBSpecialReason") = System.DBNull.Value
        End If
        summRow.Item("NominatedCCBHours") = DBToDec(mchildRow.Item("NominatedCCBHours"))
        summRow.Item("CCBPercentage") = DBToDec(mchildRow.Item("EstimatedCCBPercentage"))
        If DBToInt(mchildRow.Item("ExtendedHoursReason")) >= 0 Then
            summRow.Item("ExtendedHoursReason") = DBToInt(mchildRow.Item("ExtendedHoursReason"))
        Else
            summRow.Item("ExtendedHoursReason") = System.DBNull.Value
        End If
        If DBToInt(mchildRow.Item("CCBSpecialReason")) >= 0 Then
            summRow.Item("CCBSpecialReason") = DBToInt(mchildRow.Item("CCBSpecialReason"))
        Else
            summRow.Item("CCBSpecialReason") = System.DBNull.Value
        End If
        summRow.Item("NominatedCCBHours") = DBToDec(mchildRow.Item("NominatedCCBHours"))
    End Sub

    ''' <summary>
    ''' Wraps the text in GenerateMessageEventArgs and raises it; with no handler attached,
    ''' RaiseEvent does nothing and the message is lost.
    ''' </summary>
    Private Sub ErrorMsg(msg As String)
        Dim evt As New GenerateMessageEventArgs
        evt.Message = msg
        ' raise Error event
        RaiseEvent GenerateMessage(Me, evt)
    End Sub
    ''' <summary>
    ''' Runs one parameterised query on its own connection and returns the first column of the first
    ''' row. ExecuteScalar gives Nothing when no row matches, and that is turned into DBNull so
    ''' callers test one kind of empty value. Using closes the connection even when the query
    ''' throws.
    ''' </summary>
    Private Function GetScalar(ByVal sql As String, ByVal ParamArray args() As MySql.Data.MySqlClient.MySqlParameter) As Object
        Using con As New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
                cmd.Parameters.AddRange(args)
                con.Open()
                Dim value As Object = cmd.ExecuteScalar()
                If value Is Nothing Then
                    Return System.DBNull.Value
                End If
                Return value
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Fill opens and closes the adapter's connection itself. A query with no matching rows returns
    ''' an empty table with its columns, never Nothing.
    ''' </summary>
    Private Function GetTable(ByVal sql As String, ByVal ParamArray args() As MySql.Data.MySqlClient.MySqlParameter) As DataTable
        Dim dt As New DataTable
        Using adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, gblConnectionString)
            adapter.SelectCommand.Parameters.AddRange(args)
            adapter.Fill(dt)
        End Using
        Return dt
    End Function
    ''' <summary>
    ''' Sorting the view by EntryID makes rows that share a session consecutive, so the Sessions
    ''' table is searched once per distinct EntryID rather than once per row.
    ''' </summary>
    Private Sub CopyCostToTransactions(childRow As DataRow, toc As modPublicVars.TypeOfCare, approvalID As String)
        '
        '   Set the Hours, Arrival, Departure, & Amount from the content of the
        '   Sessions table. Marks the fee as having been generated.
        '
        _Data.Tables("Transactions").DefaultView.Sort = "EntryID"

        Dim prevEntryID As Integer
        Dim EntryID As Integer
        ' A value of -1 means no session has been looked up yet, and the price fields are copied
        ' only when dblCost is 0 or more. prevEntryID starts at 0, so rows with EntryID 0 at the
        ' front never trigger a lookup and are not priced.
        Dim dblCost As Decimal = -1
        Dim Arrival As DateTime = DateTime.MinValue
        Dim Departure As DateTime = DateTime.MinValue
        Dim dblHrs As Decimal = 0
        Dim rowTransactions As DataRowView
        Dim transDate As DateTime
        Dim transDay As DayOfWeek
        Dim Enrolment As String

        For Each rowTransactions In _Data.Tables("Transactions").DefaultView
            '
            '   First test if it is a change of EntryID.
            '
            EntryID = rowTransactions("EntryID")
            ' A new EntryID resets the cost to 0 before the lookup, so a session that is not found
            ' still gives a cost of 0 rather than -1.
            If EntryID <> prevEntryID Then
                '
                '   EntryID has changed: Get the info from the Sessions table.
                '
                dblCost = 0

                Dim result() As DataRow = _Data.Tables("Sessions").Select("SessionID  =" & EntryID)
                If result.Length > 0 Then
                    Dim DRow As DataRow
                    DRow = result(0)

                    dblCost = DRow.Item("Cost")
                    Arrival = DRow.Item("Start")
                    Departure = DRow.Item("Finish")
                    dblHrs = DRow.Item("Hours")
                End If

                prevEntryID = EntryID
            End If

            '
            '   Now work out if we want the fee for that week day.
            '   as selected in the date range parameters.
            '
            If Not IsDBNull(rowTransactions.Item("TransDate")) Then
                transDate = rowTransactions("TransDate")
                transDay = transDate.DayOfWeek
                ' Same weekday filter as GenerateFeesFor, written with the DayOfWeek enum; a null
                ' TransDate skips the row.
                If (transDay = DayOfWeek.Monday AndAlso Monday) OrElse (transDay = DayOfWeek.Tuesday AndAlso Tuesday) _
                OrElse (transDay = DayOfWeek.Wednesday AndAlso Wednesday) OrElse (transDay = DayOfWeek.Thursday AndAlso Thursday) OrElse (transDay = DayOfWeek.Friday AndAlso Friday) _
                OrElse (transDay = DayOfWeek.Saturday AndAlso Saturday) OrElse (transDay = DayOfWeek.Sunday AndAlso Sunday) Then
                    '
                    '   That's so, if the entry has not already been generated...
                    '
                    If IsDBNull(rowTransactions("FeeGenerated")) OrElse Not CBool(rowTransactions("FeeGenerated")) Then


                        If dblCost >= 0 Then
                            rowTransactions.Row("Amount") = dblCost
                            rowTransactions.Row("Arrival") = Arrival
                            rowTransactions.Row("Departure") = Departure
                            rowTransactions.Row("Hours") = dblHrs
                        End If
                        If Enrolment <> "" Then
                            rowTransactions("EnrolmentID") = Enrolment
                            rowTransactions("CCBApprovalID") = approvalID

                            ' A row with no session type gets its price and times, but it is not
                            ' flagged, and a message is raised instead.
                            If IsDBNull(rowTransactions("SessionType")) Then
                                ErrorMsg(childRow.Item("Surname") & " " & childRow.Item("Firstname") & " Session Type Missing ")
                            Else

                                Select Case CStr(rowTransactions("SessionType"))

                                    ' These session types need an ISCaseID for the enrolment. When
                                    ' it is found, the amount becomes 0 and the row is flagged.
                                    ' When it is not found, ISCaseID is set to "Missing" and the
                                    ' row stays unflagged, so a later run tries again.
                                    Case "ISS T1 Hrs", "ISS T2 Hrs", "ISS Regular Hrs", "ISS Pupil Free Day Hrs", "FSF Hrs", "ISS Absence"
                                        rowTransactions("ISCaseID") = GetScalar("Select ISCaseID from ISCase where EnrolmentID = @EnrolmentID", New MySql.Data.MySqlClient.MySqlParameter("@EnrolmentID", Enrolment))
                                        If IsDBNull(rowTransactions("ISCaseID")) Then
                                            ErrorMsg(childRow.Item("Surname") & " " & childRow.Item("Firstname") & " ISS Hours but no CASE ID - Sync Enrolments ")
                                            rowTransactions("ISCaseID") = "Missing"
                                        Else
                                            rowTransactions.Row("Amount") = 0
                                            rowTransactions("FeeGenerated") = True
                                        End If
                                    Case Else
                                        rowTransactions("FeeGenerated") = True
                                End Select

                            End If
                        Else
                            ErrorMsg(childRow.Item("Surname") & " " & childRow.Item("Firstname") & "  Not Enrolled ")

                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads one child's fee rows for the given type of care and Weekno, and lets
    ''' CopyCostToTransactions price them. It then saves the DataSet through TransDa, building that
    ''' adapter only when it is Nothing.
    ''' </summary>
    Private Sub UpdateTransaction(childRow As DataRow, toc As modPublicVars.TypeOfCare, approvalID As String)
        Dim transDt As DataTable
        Dim dbCon As IDbConnection

        If TransDa Is Nothing Then
            dbCon = gblDBConnector.GetDBConnection
            TransDa = gblDBConnector.BuildDataAdapter(dbCon, "select * from Transactions", "Transactions")
        End If
        transDt = GetTable("select * from Transactions where ChildID = " & childRow.Item("ID") & " and TOC = " & CInt(toc) & " and YearWeek = @YearWeek and EntryType = " & EntryTypes.Fees, New MySql.Data.MySqlClient.MySqlParameter("@YearWeek", Weekno))


        transDt.TableName = "Transactions"

        ' The previous child's Transactions table is removed first, because adding a second table
        ' with the same name to a DataSet throws.
        If _Data.Tables.Contains("Transactions") Then
            _Data.Tables.Remove("Transactions")
        End If
        _Data.Tables.Add(transDt)
        CopyCostToTransactions(childRow, toc, approvalID)
        TransDa.Update(_Data)

    End Sub
    ''' <summary>
    ''' Joins Sessions to their Classifications, limited to classifications of the ClassType kind.
    ''' Each row has its session ID, name, "code - name" description, hours, start, finish and cost.
    ''' Every call replaces _SessionsTable.
    ''' </summary>
    Sub LoadSessions()

        _SessionsTable = gblDBConnector.GetDataTable("Select Sessions.ID as SessionID, Sessions.Name as SessionName," &
                                               "Classifications.Name as ClassName,Classifications.Code & ' - ' & Sessions.Name as SessionDescription, " &
                                               " Hours, Start,Finish,Cost from Sessions,Classifications " &
                                               " where Classifications.ID = Sessions.ClassID and Classifications.TypeID = " & TypeOfClassification.ClassType)


    End Sub



    ''' <summary>
    ''' Shared by GenerateFee2, UpdateTransaction and CopyCostToTransactions, which find their
    ''' Children, CCBSummary, Transactions and Sessions tables in it by name.
    ''' </summary>
    Dim _Data As DataSet                            ' Storage for all tables 
    ''' <summary>
    ''' Created with the object and reused across children, so UpdateTransaction only builds its own
    ''' adapter when this is Nothing.
    ''' </summary>
    Dim TransDa As Object = gblDBConnector.GetDataAdapter               ' Keep this data adapter open while we loop through the data
    ''' <summary>
    ''' Each run starts from a fresh DataSet, so no table from an earlier run is carried over.
    ''' </summary>
    Sub GenerateFee2()
        _Data = New DataSet
        LoadSessions()
        TotalCount = _Data.Tables("Children").Rows.Count

        Dim da As MySql.Data.MySqlClient.MySqlDataAdapter = gblDBConnector.GetDataAdapter
        Dim dbCon As IDbConnection
        dbCon = gblDBConnector.GetDBConnection
        da = gblDBConnector.BuildDataAdapter(dbCon, "Select * from CCBSummary", "CCBSummary")
        Dim ctr As Integer = 0


        ' Loop through the Children
        For Each Mrow As DataRow In _Data.Tables("Children").Rows

            ctr += 1
            Dim evtProgress As New GenerateProgressEventArgs()

            evtProgress.TotalProcessed = ctr

            RaiseEvent GenerateProgress(Me, evtProgress)

            'CCBSUmmary
            Dim summRow As DataRow

            ' When the CCBSummary table already holds rows, its first row is reused and defaults
            ' are copied only if BookedHours is 0 or less. Otherwise a new row keyed by the child,
            ' family and Weekno gets the defaults and is added.
            If _Data.Tables("CCBSummary").Rows.Count > 0 Then
                summRow = _Data.Tables("CCBSummary").Rows(0)
                If DecCheck(summRow.Item("BookedHours")) <= 0 Then
                    InitDefaultSummaryData(summRow, Mrow)
                End If
            Else        'No record for that yearweekno 
                summRow = _Data.Tables("CCBSummary").NewRow
                summRow.Item("ChildID") = Mrow.Item("ID")
                summRow.Item("FamilyID") = Mrow.Item("FamilyID")
                summRow.Item("YearWeek") = Weekno

                InitDefaultSummaryData(summRow, Mrow)
                _Data.Tables("CCBSummary").Rows.Add(summRow)
            End If
            ' The centre type selects the type of care and approval ID. OSHC makes three passes
            ' for before-school, after-school and vacation care, and centre types not listed get
            ' no transaction update.
            Select Case clsCentreDetails.CentreType
                Case TypeOfCentre.LongDayCare
                    UpdateTransaction(Mrow, TypeOfCare.LongDayCare, clsCentreDetails.ServiceCCBApprovalIDLDC)
                Case TypeOfCentre.Occasional
                    UpdateTransaction(Mrow, TypeOfCare.OccasionalCare, clsCentreDetails.ServiceCCBApprovalIDLDC)
                Case TypeOfCentre.FamilyDayCare
                    UpdateTransaction(Mrow, TypeOfCare.FamilyDayCare, clsCentreDetails.ServiceCCBApprovalIDLDC)
                Case TypeOfCentre.OSHC     'Combined BSC & ASC & VAC
                    UpdateTransaction(Mrow, TypeOfCare.BeforeSchoolCare, clsCentreDetails.ServiceCCBApprovalIDBSC)
                    UpdateTransaction(Mrow, TypeOfCare.AfterSchoolCare, clsCentreDetails.ServiceCCBApprovalIDASC)
                    UpdateTransaction(Mrow, TypeOfCare.VacationalCare, clsCentreDetails.ServiceCCBApprovalIDVAC)
            End Select
            ' The summary changes are saved after every child, so a failure part way through keeps
            ' the children already processed.
            da.Update(_Data)      ' Record apporval information and Hours
        Next

    End Sub
End Class
