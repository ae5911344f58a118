' Recalculates one week's childcare subsidy figures. It rebuilds each child attendance's payment
' transactions from CCMSPayments and totals the payments listed in a payments ListView into that
' week's CCBSummary rows. UpdatePayments picks one of two near-identical passes according to the
' summary column layout. Each pass zeroes the summary totals and deletes the week's payment
' transactions once. It then calls UpdateTransactionsFeeRelief once per child and attendance pair,
' adds each row's amount to the matching child's service columns, and saves the rows through a
' data adapter. UpdateAllUnUpdatedPayments redoes payments changed since their last transfer
' stamp, which UpdateTransactionsFeeRelief writes, using direct SQL. CancelAttendanceUpdateSummary
' undoes the received flag and attendance link for one child, week and service.
Imports MySql.Data.MySqlClient
Module modAccounts
    'Get the CCB Summary table and sum up that rows for each enrolment
    Private RecordsProcessed As Integer

    ''' <summary>
    ''' Zero-based SubItem positions of the columns in the payments ListView passed to
    ''' UpdatePayments. The caller must fill the ListView in exactly this order, because every cell
    ''' is read by these indexes. A mismatch would read the wrong text, for example an amount read
    ''' as a week-ending date. Only the week ending, approval ID, payment type, amount, enrolment,
    ''' attendance, offset indicator, child and family positions are read in this module.
    ''' </summary>
    Private colWeekEnding As Integer = 0
    Private colChildFullName As Integer = 1
    Private colClearingNumber As Integer = 2
    Private colProcessingDate As Integer = 3
    Private colDatePaid As Integer = 4
    Private colCCBAmount As Integer = 5
    Private colCCBApprovalId As Integer = 6
    Private colPaymentType As Integer = 7
    Private colPaymentOrRefund As Integer = 8
    Private colRemittanceDescription As Integer = 9
    Private colEnrolmentId As Integer = 10
    Private colAttendanceId As Integer = 11
    Private colPayeeId As Integer = 12
    Private colFinancialYear As Integer = 13
    Private colInvoiceNumber As Integer = 14
    Private colOrganisationInvoiceNumber As Integer = 15
    Private colOffsetIndicator As Integer = 16

    ''' <summary>
    ''' ChildID and FamilyID sit after the payment fields at positions 17 and 18. Both go through
    ''' NumCheck before use. ChildID keys both the summary row cache and the per-attendance hash.
    ''' </summary>
    Private colChildID As Integer = 17
    Private colFamilyID As Integer = 18

    ''' <summary>
    ''' Entry point for a week's payment update. A non-empty ClsCentreDetails.ProgramConverted sends
    ''' the work to the pass that writes the BSC and ASC summary columns. An empty value uses the
    ''' pass that writes the Before and After columns. CancelAttendanceUpdateSummary makes the same
    ''' test when it picks column names. YearWeek must be in the same form that
    ''' clsYearWeekDates.GetYWFromDate returns, because ListView rows are matched by comparing the
    ''' two strings.
    ''' </summary>
    Public Sub UpdatePayments(YearWeek As String, lvPayments As ListView, lblRecordsProcessed As Label)
        If Not ClsCentreDetails.ProgramConverted = "" Then
            UpdatePaymentsFromCCMS(YearWeek, lvPayments, lblRecordsProcessed)
        Else
            UpdatePaymentsFromCCMS_Old(YearWeek, lvPayments, lblRecordsProcessed)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds one week's totals for the BSC/ASC column layout, in a fixed order. It loads and
    ''' zeroes that week's CCBSummary rows, then walks the ListView. Before the first matching row
    ''' it deletes the week's payment transactions. For each row it rebuilds transactions per
    ''' attendance and adds amounts to the in-memory rows. At the end it saves all rows in one
    ''' adapter update. Leaving early on an error means no summary row is saved.
    ''' </summary>
    Private Sub UpdatePaymentsFromCCMS(YearWeek As String, lvPayments As ListView, lblRecordsProcessed As Label)
        Dim version As Decimal = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & My.Application.Info.Version.Build & My.Application.Info.Version.MinorRevision
        Dim CCBSummary As New DataSet
        Dim CCBSummaryAdapter As MySqlDataAdapter
        Dim CCBSummaryCmdBldr As New MySqlCommandBuilder

        Dim RecordsUpdated As Integer = 0
        Try
            ' FillSchema runs before Fill so the DataTable carries the source column types and
            ' key. Fill then loads only the rows whose YearWeek equals the requested week.
            CCBSummaryAdapter = New MySqlDataAdapter("Select * from CCBSummary where YearWeek = @YearWeek", gblConnectionString)
            CCBSummaryAdapter.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
            CCBSummaryAdapter.FillSchema(CCBSummary, SchemaType.Source, "CCBSummary")
            CCBSummaryAdapter.Fill(CCBSummary, "CCBSummary")
            ' A second adapter over the whole table is used only to generate the insert, update
            ' and delete commands, and the rows already loaded for the week are later saved
            ' through it. OverwriteChanges makes the generated update match rows by primary key
            ' alone. Values changed elsewhere since the load are therefore overwritten instead of
            ' causing a concurrency error.
            CCBSummaryAdapter = New MySqlDataAdapter("Select * from CCBSummary", gblConnectionString)
            CCBSummaryCmdBldr = New MySqlCommandBuilder(CCBSummaryAdapter)
            CCBSummaryCmdBldr.ConflictOption = ConflictOption.OverwriteChanges
            CCBSummaryAdapter.InsertCommand = CCBSummaryCmdBldr.GetInsertCommand
            CCBSummaryAdapter.UpdateCommand = CCBSummaryCmdBldr.GetUpdateCommand
            CCBSummaryAdapter.DeleteCommand = CCBSummaryCmdBldr.GetDeleteCommand
        Catch ex As Exception
            ' If the table can't be read, the method returns before any transaction has been
            ' deleted.
            MsgBox(ex.Message, , "Unable to open CCBSummary table from the Database ")
            Exit Sub
        End Try

        'Initialize row totals
        For Each row As DataRow In CCBSummary.Tables("CCBSummary").Rows
            ' Every payment column is zeroed so the totals are rebuilt from the ListView on each
            ' run. The accumulation below adds with +=, so without this reset a second run for the
            ' same week would double the amounts already stored.
            row.Item("CCBAmount") = 0
            row.Item("CCBAmountBSC") = 0
            row.Item("CCBAmountASC") = 0
            row.Item("CCBAmountVac") = 0

            row.Item("CCRAmount") = 0
            row.Item("CCRAmountBSC") = 0
            row.Item("CCRAmountASC") = 0
            row.Item("CCRAmountVac") = 0

            row.Item("JetAmount") = 0
            row.Item("JetAmountBSC") = 0
            row.Item("JetAmountASC") = 0
            row.Item("JetAmountVac") = 0

            row.Item("CCBSpecial") = 0
            row.Item("CCBSpecialBSC") = 0
            row.Item("CCBSpecialASC") = 0
            row.Item("CCBSpecialVac") = 0

            ' Percentage and loading are reset to zero and are not recalculated anywhere in this
            ' method.
            row.Item("CCBPercentage") = 0
            row.Item("PartTimeLoading") = 0
            ' AmountDue starts as the gross charge before any payment: fee plus both surcharge
            ' kinds plus CCB-eligible excursions, minus both credit kinds. For example, WeeklyFee
            ' 300, SurchargesCCBYes 20, ExcursionsCCBYes 10 and CreditsCCBYes 5, with the other
            ' columns zero, give 325. A child with no matching payment line keeps this gross
            ' value.
            row.Item("AmountDue") = DecCheck(row.Item("WeeklyFee")) + DecCheck(row.Item("SurchargesCCBYes")) + DecCheck(row.Item("SurchargesCCBNo")) + DecCheck(row.Item("ExcursionsCCBYes")) - DecCheck(row.Item("CreditsCCBYes")) - DecCheck(row.Item("CreditsCCBNo"))
            row.Item("AmountDueBSC") = DecCheck(row.Item("WeeklyFeeBSC")) + DecCheck(row.Item("SurchargesCCBYesBSC")) + DecCheck(row.Item("SurchargesCCBNoBSC")) + DecCheck(row.Item("ExcursionsCCBYesBSC")) - DecCheck(row.Item("CreditsCCBYesBSC")) - DecCheck(row.Item("CreditsCCBNoBSC"))
            row.Item("AmountDueASC") = DecCheck(row.Item("WeeklyFeeASC")) + DecCheck(row.Item("SurchargesCCBYesASC")) + DecCheck(row.Item("SurchargesCCBNoASC")) + DecCheck(row.Item("ExcursionsCCBYesASC")) - DecCheck(row.Item("CreditsCCBYesASC")) - DecCheck(row.Item("CreditsCCBNoASC"))
            row.Item("AmountDueVac") = DecCheck(row.Item("WeeklyFeeVac")) + DecCheck(row.Item("SurchargesCCBYesVAC")) + DecCheck(row.Item("SurchargesCCBNoVAC")) + DecCheck(row.Item("ExcursionsCCBYesVac")) - DecCheck(row.Item("CreditsCCBYesVAC")) - DecCheck(row.Item("CreditsCCBNoVAC"))
        Next

        'Clear the Transactions with description begining 'Estimated CCB'
        Dim Children As Hashtable
        ' Children caches each child's summary DataRow by ChildID so the table is searched once
        ' per child. AttendanceIdHash records which child and attendance pairs already had their
        ' transactions rebuilt in this run. Its key is ChildID and AttendanceID joined as text.
        Children = New Hashtable
        Dim AttendanceIdHash As New Hashtable

        Dim j As Integer = 0
        Dim WeekEnding As Date

        Dim YW As String = ""
        Dim ChildID As Integer = 0
        Dim FamilyID As Integer = 0

        Dim EnrolmentId As String = ""
        Dim AttendanceID As String = ""
        Dim CCBApprovalId As String = ""

        Dim CCBAmount As Decimal = 0
        Dim JetAmount As Decimal = 0
        Dim CCRAmount As Decimal = 0
        Dim CCBSpecial As Decimal = 0
        Dim PaymentType As String

        ' TransactionsProcessed makes the week's transaction delete happen once, just before the
        ' first ListView row that falls in the requested week. If no row falls in that week,
        ' nothing is deleted, but the zeroed summary rows are still saved at the end.
        Dim TransactionsProcessed As Boolean = False
        Dim dg As ListView
        dg = lvPayments
        ' An empty ListView skips both the loop and the save, so the stored summary stays as it
        ' was even though the rows were zeroed in memory.
        If lvPayments.Items.Count > 0 Then
            For j = 0 To dg.Items.Count - 1
                'ListViews start from 0, not 1
                WeekEnding = dg.Items(j).SubItems(colWeekEnding).Text

                ' The week-ending cell text is turned into a Date by Visual Basic's implicit
                ' conversion and then into a year-week string. Rows from other weeks are passed
                ' over but still refresh the progress label below.
                YW = clsYearWeekDates.GetYWFromDate(WeekEnding)

                If YW = YearWeek Then
                    If Not TransactionsProcessed Then
                        ' DoEvents lets the label repaint before the delete begins.
                        lblRecordsProcessed.Text = "Clearing Estimates "
                        Application.DoEvents()
                        ' EntryType 4, 5, 8 and 9 are the values UpdateTransactionsFeeRelief
                        ' writes: 4 for CCB and GCCB, 5 for special CCB, 8 for JET and 9 for CCR.
                        ' The week's payment transactions are therefore all removed before they
                        ' are rebuilt from CCMSPayments. Transactions of other entry types for the
                        ' week are kept.
                        Dim SQL As String = "Delete From Transactions Where YearWeek = @YearWeek  and (EntryType = 4 or EntryType = 8 or EntryType = 5 or EntryType = 9)"
                        Dim cmd As New MySqlCommand
                        Try
                            cmd.Connection = New MySqlConnection(gblConnectionString)
                            With cmd
                                .Connection.Open()
                                .CommandType = CommandType.Text
                                .CommandText = SQL
                                .Parameters.AddWithValue("@YearWeek", YearWeek)
                                .ExecuteNonQuery()
                            End With

                        Catch ex As Exception
                            MsgBox(ex.Message, , "Error While Deleting transactions")
                            ' A failed delete ends the run before any summary row is saved.
                            Exit Sub
                        Finally
                            cmd.Connection.Close()
                        End Try
                        ' Set only after a successful delete, so later rows of the same week don't
                        ' repeat it.
                        TransactionsProcessed = True
                        Dim ErrorMsg As String = ""
                        Dim CheckCommand As New MySqlCommand
                        Try
                            CheckCommand.Connection = New MySqlConnection(gblConnectionString)
                            CheckCommand.Connection.Open()
                            ' A leftover row whose description starts with two spaces and
                            ' 'Estimated CCB' for this week stops the run with a request to try
                            ' again. An error during this check also stops the run, showing the
                            ' exception message instead.
                            CheckCommand.CommandText = "Select * from Transactions where Description Like '  Estimated CCB%' and YearWeek = @YearWeek"
                            CheckCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
                            Dim dReadercmd As MySqlDataReader
                            dReadercmd = CheckCommand.ExecuteReader
                            If dReadercmd.Read Then
                                ErrorMsg = "Please run update accounts again. Estimated records not deleted"
                            End If
                        Catch exc As Exception
                            ErrorMsg = exc.Message
                        Finally
                            CheckCommand.Connection.Close()
                        End Try
                        If Not Trim(ErrorMsg) = "" Then
                            MsgBox(ErrorMsg)
                            Exit Sub
                        End If
                    End If


                    Dim OffsetIndicator As String
                    ' Rows whose offset indicator is exactly "N" are skipped completely: they
                    ' neither rebuild transactions nor add to the summary. Any other value,
                    ' including an empty cell, is processed.
                    OffsetIndicator = dg.Items(j).SubItems(colOffsetIndicator).Text

                    ChildID = NumCheck(dg.Items(j).SubItems(colChildID).Text)
                    FamilyID = NumCheck(dg.Items(j).SubItems(colFamilyID).Text)
                    ' EnrolmentId, AttendanceID and CCBApprovalId are kept as text. The approval
                    ' ID is later compared with the centre's service approval IDs to pick the
                    ' summary columns.
                    EnrolmentId = dbNullCheck(dg.Items(j).SubItems(colEnrolmentId).Text)
                    AttendanceID = dbNullCheck(dg.Items(j).SubItems(colAttendanceId).Text)

                    CCBApprovalId = dbNullCheck(dg.Items(j).SubItems(colCCBApprovalId).Text)

                    Dim dtEndOfWeek As String
                    dtEndOfWeek = Format(WeekEnding, "MM\/dd\/yyyy")

                    If Not OffsetIndicator = "N" Then

                        ' UpdateTransactionsFeeRelief itself sums every CCMSPayments row for the
                        ' child and attendance, so it is called only for the first ListView row of
                        ' each pair. Later rows for the same pair only add to the summary.
                        ' Example: three payment lines for child 12 and attendance A1 give one
                        ' call and three additions.
                        If Not AttendanceIdHash.ContainsKey(ChildID & AttendanceID) Then
                            AttendanceIdHash.Add(ChildID & AttendanceID, AttendanceID)
                            UpdateTransactionsFeeRelief(ChildID, FamilyID, YW, CCBApprovalId, WeekEnding, AttendanceID, EnrolmentId)
                        End If
                        Dim Child As DataRow
                        Child = Nothing
                        ' The child's summary row is looked up once and then cached. A child with
                        ' no CCBSummary row for the week still gets its transactions rebuilt
                        ' above. Such a child adds nothing to the totals and is not counted in
                        ' RecordsUpdated.
                        If Children.ContainsKey(ChildID) Then
                            Child = Children(ChildID)
                        Else
                            Dim FoundRows() As DataRow
                            FoundRows = CCBSummary.Tables("CCBSummary").Select("ChildID = " & ChildID)
                            If FoundRows.Length > 0 Then
                                Child = FoundRows(0)
                                Children.Add(ChildID, Child)
                            End If
                        End If
                        If Not Child Is Nothing Then
                            ' Each ListView row carries one payment, so the four amounts are
                            ' cleared and only the one matching the payment type is filled.
                            CCBAmount = 0
                            CCBSpecial = 0
                            JetAmount = 0
                            PaymentType = ""
                            CCRAmount = 0

                            PaymentType = lvPayments.Items(j).SubItems(colPaymentType).Text
                            If lvPayments.Items(j).SubItems(colOffsetIndicator).Text = "N" Then
                                MsgBox("PaymentOffsetIndicator = N")
                            End If

                            ' Payment types map to columns as follows. CCB Fee Reduction goes to
                            ' CCBAmount; SCCB, SCCB Service Level and GCCB go to CCBSpecial;
                            ' JETCCFA goes to JetAmount; CCR Payment goes to CCRAmount. For
                            ' example, a GCCB row with amount 12.50 sets CCBSpecial to 12.50 and
                            ' leaves the rest at zero. An unknown type shows a message and adds
                            ' nothing, but the row is still counted.
                            Select Case PaymentType
                                Case "CCB Fee Reduction"
                                    CCBAmount = DecCheck(lvPayments.Items(j).SubItems(colCCBAmount).Text)
                                Case "SCCB", "SCCB Service Level"
                                    CCBSpecial = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case "JETCCFA"
                                    JetAmount = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case "GCCB"
                                    CCBSpecial = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)

                                Case "CCR Payment"
                                    CCRAmount = DecCheck(lvPayments.Items(j).SubItems(colCCBAmount).Text)
                                Case Else
                                    MsgBox("Different Payment Type")
                            End Select

                            ' The approval ID decides which set of columns receives the amounts.
                            ' LDC and OCC share the unsuffixed columns, while BSC, ASC and VAC
                            ' each have their own. The centre's IDs are trimmed before the
                            ' comparison. An ID matching none of them changes no column, though
                            ' RecordsUpdated still rises.
                            Select Case CCBApprovalId
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDLDC), Trim(ClsCentreDetails.ServiceCCBApprovalIDOCC)
                                    ' These += additions depend on the zeroing loop having put
                                    ' numbers in the columns. CCRAmount is read through DecCheck
                                    ' instead.
                                    Child.Item("CCBAmount") += CCBAmount
                                    Child.Item("CCRAmount") = DecCheck(Child.Item("CCRAmount")) + CCRAmount
                                    Child.Item("CCBSpecial") += CCBSpecial
                                    Child.Item("JetAmount") += JetAmount
                                    ' AmountDue is recalculated after every payment line, so it
                                    ' reflects the payments added so far: the gross charge minus
                                    ' the CCB, JET, special and CCR totals. For example, a gross
                                    ' of 325 with CCB 150 and CCR 25 received gives 150.
                                    Child.Item("AmountDue") = DecCheck(Child.Item("WeeklyFee")) + (DecCheck(Child.Item("SurchargesCCBYes")) + DecCheck(Child.Item("SurchargesCCBNo"))) + (DecCheck(Child.Item("ExcursionsCCBYes")) + DecCheck(Child.Item("ExcursionsCCBNo"))) - (DecCheck(Child.Item("CreditsCCBYes")) + DecCheck(Child.Item("CreditsCCBNo"))) - DecCheck(Child.Item("CCBAmount")) - DecCheck(Child.Item("JetAmount")) - DecCheck(Child.Item("CCBSpecial")) - DecCheck(Child.Item("CCRAmount"))
                                    ' In this layout the received column holds the sum of the four
                                    ' payment amounts for the service rather than a flag.
                                    Child.Item("CCMSPaymentReceived") = Child.Item("CCBAmount") + Child.Item("CCRAmount") + Child.Item("CCBSpecial") + Child.Item("JetAmount")
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDBSC)
                                    Child.Item("CCBAmountBSC") += CCBAmount
                                    Child.Item("CCRAmountBSC") = DecCheck(Child.Item("CCRAmountBSC")) + CCRAmount
                                    Child.Item("CCBSpecialBSC") += CCBSpecial
                                    Child.Item("JetAmountBSC") += JetAmount
                                    Child.Item("AmountDueBSC") = DecCheck(Child.Item("WeeklyFeeBSC")) + DecCheck(Child.Item("SurchargesCCBYesBSC")) + DecCheck(Child.Item("SurchargesCCBNoBSC")) + DecCheck(Child.Item("ExcursionsCCBYesBSC")) + DecCheck(Child.Item("ExcursionsCCBNoBSC")) - DecCheck(Child.Item("CreditsCCBYesBSC")) - DecCheck(Child.Item("CreditsCCBNoBSC")) - DecCheck(Child.Item("CCBAmountBSC")) - DecCheck(Child.Item("JetAmountBSC")) - DecCheck(Child.Item("CCBSpecialBSC")) - DecCheck(Child.Item("CCRAmountBSC"))
                                    ' BSC totals go into CCMSPaymentReceivedBefore and ASC totals
                                    ' into CCMSPaymentReceivedAfter. These column names are shared
                                    ' with the older layout.
                                    Child.Item("CCMSPaymentReceivedBefore") = Child.Item("CCBAmountBSC") + Child.Item("CCRAmountBSC") + Child.Item("CCBSpecialBSC") + Child.Item("JetAmountBSC")
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDASC)
                                    Child.Item("CCBAmountASC") += CCBAmount
                                    Child.Item("CCRAmountASC") = DecCheck(Child.Item("CCRAmountASC")) + CCRAmount
                                    Child.Item("CCBSpecialASC") += CCBSpecial
                                    Child.Item("JetAmountASC") += JetAmount
                                    Child.Item("AmountDueASC") = DecCheck(Child.Item("WeeklyFeeASC")) + DecCheck(Child.Item("SurchargesCCBYesASC")) + DecCheck(Child.Item("SurchargesCCBNoASC")) + DecCheck(Child.Item("ExcursionsCCBYesASC")) + DecCheck(Child.Item("ExcursionsCCBNoASC")) - DecCheck(Child.Item("CreditsCCBYesASC")) - DecCheck(Child.Item("CreditsCCBNoASC")) - DecCheck(Child.Item("CCBAmountASC")) - DecCheck(Child.Item("JetAmountASC")) - DecCheck(Child.Item("CCBSpecialASC")) - DecCheck(Child.Item("CCRAmountASC"))
                                    Child.Item("CCMSPaymentReceivedAfter") = Child.Item("CCBAmountASC") + Child.Item("CCRAmountASC") + Child.Item("CCBSpecialASC") + Child.Item("JetAmountASC")
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDVAC)
                                    Child.Item("CCBAmountVac") += CCBAmount
                                    Child.Item("CCRAmountVac") = DecCheck(Child.Item("CCRAmountVac")) + CCRAmount
                                    Child.Item("CCBSpecialVac") += CCBSpecial
                                    Child.Item("JetAmountVac") += JetAmount
                                    Child.Item("AmountDueVac") = DecCheck(Child.Item("WeeklyFeeVac")) + DecCheck(Child.Item("SurchargesCCBYesVAC")) + DecCheck(Child.Item("SurchargesCCBNoVAC")) + DecCheck(Child.Item("ExcursionsCCBYesVac")) + DecCheck(Child.Item("ExcursionsCCBNoVac")) - DecCheck(Child.Item("CreditsCCBYesVac")) - DecCheck(Child.Item("CreditsCCBNoVAC")) - DecCheck(Child.Item("CCBAmountVac")) - DecCheck(Child.Item("JetAmountVac")) - DecCheck(Child.Item("CCBSpecialVac")) - DecCheck(Child.Item("CCRAmountVac"))
                                    Child.Item("CCMSPaymentReceivedVac") = Child.Item("CCBAmountVac") + Child.Item("CCRAmountVac") + Child.Item("CCBSpecialVac") + Child.Item("JetAmountVac")
                            End Select
                            ' Counts payment lines applied to a summary row, not distinct
                            ' children.
                            RecordsUpdated += 1
                        End If
                    End If
                End If

                ' Refreshed for every ListView row, including rows from other weeks. DoEvents lets
                ' the label repaint during the loop.
                lblRecordsProcessed.Text = "Week No: " & YearWeek & " Records Updated " & RecordsUpdated
                Application.DoEvents()
            Next

            ' All changed summary rows for the week are written in a single Update through the
            ' generated commands. AcceptChanges then marks the in-memory rows as unchanged. An
            ' exception from Update is not caught in this method.
            CCBSummaryAdapter.Update(CCBSummary.Tables("CCBSummary"))
            CCBSummary.Tables("CCBSummary").AcceptChanges()

        End If
        dg = Nothing


    End Sub
    ''' <summary>
    ''' Same sequence as UpdatePaymentsFromCCMS, for the layout whose service columns end in Before,
    ''' After and Vac. AmountDue here uses single Surcharges, Excursions and Credits columns. The
    ''' received columns are set to True rather than to a sum. Changes to the shared flow, such as
    ''' the delete or the per-attendance rebuild, need to be made in both methods.
    ''' </summary>
    Private Sub UpdatePaymentsFromCCMS_Old(YearWeek As String, lvPayments As ListView, lblRecordsProcessed As Label)
        Dim CCBSummary As New DataSet
        Dim CCBSummaryAdapter As MySqlDataAdapter
        Dim CCBSummaryCmdBldr As New MySqlCommandBuilder

        Dim RecordsUpdated As Integer = 0
        Try
            CCBSummaryAdapter = New MySqlDataAdapter("Select * from CCBSummary where YearWeek = @YearWeek", gblConnectionString)
            CCBSummaryAdapter.SelectCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
            CCBSummaryAdapter.FillSchema(CCBSummary, SchemaType.Source, "CCBSummary")
            CCBSummaryAdapter.Fill(CCBSummary, "CCBSummary")
            CCBSummaryAdapter = New MySqlDataAdapter("Select * from CCBSummary", gblConnectionString)
            CCBSummaryCmdBldr = New MySqlCommandBuilder(CCBSummaryAdapter)
            CCBSummaryCmdBldr.ConflictOption = ConflictOption.OverwriteChanges
            CCBSummaryAdapter.InsertCommand = CCBSummaryCmdBldr.GetInsertCommand
            CCBSummaryAdapter.UpdateCommand = CCBSummaryCmdBldr.GetUpdateCommand
            CCBSummaryAdapter.DeleteCommand = CCBSummaryCmdBldr.GetDeleteCommand
        Catch ex As Exception
            MsgBox(ex.Message, , "Unable to open CCBSummary table from the Database ")
            Exit Sub
        End Try

        'Initialize row totals
        For Each row As DataRow In CCBSummary.Tables("CCBSummary").Rows
            ' Same reset as the other pass, but with Before and After column names.
            row.Item("CCBAmount") = 0
            row.Item("CCBAmountBefore") = 0
            row.Item("CCBAmountAfter") = 0
            row.Item("CCBAmountVac") = 0

            row.Item("CCRAmount") = 0
            row.Item("CCRAmountBefore") = 0
            row.Item("CCRAmountAfter") = 0
            row.Item("CCRAmountVac") = 0

            row.Item("JetAmount") = 0
            row.Item("JetAmountBefore") = 0
            row.Item("JetAmountAfter") = 0
            row.Item("JetAmountVac") = 0

            row.Item("CCBSpecial") = 0
            row.Item("CCBSpecialBefore") = 0
            row.Item("CCBSpecialAfter") = 0
            row.Item("CCBSpecialVac") = 0

            ' This layout also resets four CCBPercent columns along with PartTimeLoading, and none
            ' of them is recalculated here.
            row.Item("PartTimeLoading") = 0
            row.Item("CCBPercent") = 0
            row.Item("CCBPercentBefore") = 0
            row.Item("CCBPercentAfter") = 0
            row.Item("CCBPercentVac") = 0


            ' The payment columns subtracted here were zeroed just above, so AmountDue starts as
            ' fee plus surcharges plus excursions minus credits. For example, WeeklyFee 300,
            ' Surcharges 20, Excursions 10 and Credits 5 give 325.
            row.Item("AmountDue") = DecCheck(row.Item("WeeklyFee")) + DecCheck(row.Item("Surcharges")) + DecCheck(row.Item("Excursions")) - DecCheck(row.Item("Credits")) - DecCheck(row.Item("CCBAmount")) - DecCheck(row.Item("JetAmount")) - DecCheck(row.Item("CCBSpecial"))
            row.Item("AmountDueBefore") = DecCheck(row.Item("WeeklyFeeBefore")) + DecCheck(row.Item("SurchargesBefore")) + DecCheck(row.Item("ExcursionsBefore")) - DecCheck(row.Item("CreditsBefore")) - DecCheck(row.Item("CCBAmountBefore")) - DecCheck(row.Item("JetAmountBefore")) - DecCheck(row.Item("CCBSpecialBefore"))
            row.Item("AmountDueAfter") = DecCheck(row.Item("WeeklyFeeAfter")) + DecCheck(row.Item("SurchargesAfter")) + DecCheck(row.Item("ExcursionsAfter")) - DecCheck(row.Item("CreditsAfter")) - DecCheck(row.Item("CCBAmountAfter")) - DecCheck(row.Item("JetAmountAfter")) - DecCheck(row.Item("CCBSpecialAfter"))
            row.Item("AmountDueVac") = DecCheck(row.Item("WeeklyFeeVac")) + DecCheck(row.Item("SurchargesVac")) + DecCheck(row.Item("ExcursionsVac")) - DecCheck(row.Item("CreditsVac")) - DecCheck(row.Item("CCBAmountVac")) - DecCheck(row.Item("JetAmountVac")) - DecCheck(row.Item("CCBSpecialVac"))
        Next

        'Clear the Transactions with description begining 'Estimated CCB'
        Dim Children As Hashtable
        Children = New Hashtable
        Dim AttendanceIdHash As New Hashtable

        Dim j As Integer = 0
        Dim WeekEnding As Date

        Dim YW As String = ""
        Dim ChildID As Integer = 0
        Dim FamilyID As Integer = 0

        Dim EnrolmentId As String = ""
        Dim AttendanceID As String = ""
        Dim CCBApprovalId As String = ""

        Dim CCBAmount As Decimal = 0
        Dim JetAmount As Decimal = 0
        Dim CCRAmount As Decimal = 0
        Dim CCBSpecial As Decimal = 0
        Dim PaymentType As String

        Dim TransactionsProcessed As Boolean = False
        Dim dg As ListView
        dg = lvPayments
        ' As in the other pass, an empty ListView means no delete and no save.
        If dg.Items.Count > 0 Then
            For j = 0 To dg.Items.Count - 1
                'ListViews start from 0, not 1
                WeekEnding = dg.Items(j).SubItems(colWeekEnding).Text

                YW = clsYearWeekDates.GetYWFromDate(WeekEnding)

                If YW = YearWeek Then
                    If Not TransactionsProcessed Then
                        lblRecordsProcessed.Text = "Clearing Estimates "
                        Application.DoEvents()
                        ' Same EntryType set as the other pass, so both layouts clear the week's
                        ' payment transactions the same way before rebuilding them.
                        Dim SQL As String = "Delete From Transactions Where YearWeek = @YearWeek  and (EntryType = 4 or EntryType = 8 or EntryType = 5 or EntryType = 9)"
                        Dim cmd As New MySqlCommand
                        Try
                            cmd.Connection = New MySqlConnection(gblConnectionString)
                            With cmd
                                .Connection.Open()
                                .CommandType = CommandType.Text
                                .CommandText = SQL
                                .Parameters.AddWithValue("@YearWeek", YearWeek)
                                .ExecuteNonQuery()
                            End With

                        Catch ex As Exception
                            MsgBox(ex.Message, , "Error While Deleting transactions")
                            Exit Sub
                        Finally
                            cmd.Connection.Close()
                        End Try
                        TransactionsProcessed = True
                        Dim ErrorMsg As String = ""
                        Dim CheckCommand As New MySqlCommand
                        Try
                            CheckCommand.Connection = New MySqlConnection(gblConnectionString)
                            CheckCommand.Connection.Open()
                            CheckCommand.CommandText = "Select * from Transactions where Description Like '  Estimated CCB%' and YearWeek = @YearWeek"
                            CheckCommand.Parameters.AddWithValue("@YearWeek", YearWeek)
                            Dim dReadercmd As MySqlDataReader
                            dReadercmd = CheckCommand.ExecuteReader
                            If dReadercmd.Read Then
                                ErrorMsg = "Please run update accounts again. Estimated records not deleted"
                            End If
                        Catch exc As Exception
                            ErrorMsg = exc.Message
                        Finally
                            CheckCommand.Connection.Close()
                        End Try
                        If Not Trim(ErrorMsg) = "" Then
                            MsgBox(ErrorMsg)
                            Exit Sub
                        End If
                    End If


                    Dim OffsetIndicator As String
                    OffsetIndicator = dg.Items(j).SubItems(colOffsetIndicator).Text

                    ChildID = NumCheck(dg.Items(j).SubItems(colChildID).Text)
                    FamilyID = NumCheck(dg.Items(j).SubItems(colFamilyID).Text)
                    EnrolmentId = dbNullCheck(dg.Items(j).SubItems(colEnrolmentId).Text)
                    AttendanceID = dbNullCheck(dg.Items(j).SubItems(colAttendanceId).Text)

                    CCBApprovalId = dbNullCheck(dg.Items(j).SubItems(colCCBApprovalId).Text)

                    Dim dtEndOfWeek As String
                    dtEndOfWeek = Format(WeekEnding, "MM\/dd\/yyyy")

                    If Not OffsetIndicator = "N" Then

                        ' One transaction rebuild per child and attendance pair, as in the other
                        ' pass. The key is ChildID and AttendanceID joined as text.
                        If Not AttendanceIdHash.ContainsKey(ChildID & AttendanceID) Then
                            AttendanceIdHash.Add(ChildID & AttendanceID, AttendanceID)
                            UpdateTransactionsFeeRelief(ChildID, FamilyID, YW, CCBApprovalId, WeekEnding, AttendanceID, EnrolmentId)
                        End If
                        Dim Child As DataRow
                        Child = Nothing
                        If Children.ContainsKey(ChildID) Then
                            Child = Children(ChildID)
                        Else
                            Dim FoundRows() As DataRow
                            FoundRows = CCBSummary.Tables("CCBSummary").Select("ChildID = " & ChildID)
                            If FoundRows.Length > 0 Then
                                Child = FoundRows(0)
                                Children.Add(ChildID, Child)
                            End If
                        End If
                        If Not Child Is Nothing Then
                            CCBAmount = 0
                            CCBSpecial = 0
                            JetAmount = 0
                            PaymentType = ""
                            CCRAmount = 0

                            PaymentType = dg.Items(j).SubItems(colPaymentType).Text
                            If dg.Items(j).SubItems(colOffsetIndicator).Text = "N" Then
                                MsgBox("PaymentOffsetIndicator = N")
                            End If
                            ' Same payment-type mapping as the other pass. An unknown type adds
                            ' nothing but is still counted.
                            Select Case PaymentType
                                Case "CCB Fee Reduction"
                                    CCBAmount = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case "SCCB", "SCCB Service Level"
                                    CCBSpecial = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case "JETCCFA"
                                    JetAmount = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case "GCCB"
                                    CCBSpecial = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)

                                Case "CCR Payment"
                                    CCRAmount = DecCheck(dg.Items(j).SubItems(colCCBAmount).Text)
                                Case Else
                                    MsgBox("Different Payment Type")
                            End Select

                            ' Column choice by approval ID: LDC and OCC go to the unsuffixed
                            ' columns, BSC to Before, ASC to After and VAC to Vac.
                            Select Case CCBApprovalId
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDLDC), Trim(ClsCentreDetails.ServiceCCBApprovalIDOCC)
                                    Child.Item("CCBAmount") += CCBAmount
                                    Child.Item("CCRAmount") = DecCheck(Child.Item("CCRAmount")) + CCRAmount
                                    Child.Item("CCBSpecial") += CCBSpecial
                                    Child.Item("JetAmount") += JetAmount
                                    ' Example: fee 300, surcharges 20, excursions 10 and credits
                                    ' 5, then CCB 150 and JET 40 received, give an AmountDue of
                                    ' 135.
                                    Child.Item("AmountDue") = DecCheck(Child.Item("WeeklyFee")) + DecCheck(Child.Item("Surcharges")) + DecCheck(Child.Item("Excursions")) - DecCheck(Child.Item("Credits")) - DecCheck(Child.Item("CCBAmount")) - DecCheck(Child.Item("JetAmount")) - DecCheck(Child.Item("CCBSpecial")) - DecCheck(Child.Item("CCRAmount"))
                                    ' Here the received column is a flag set to True when any
                                    ' payment line for that service reaches the child's row,
                                    ' whatever the amount.
                                    Child.Item("CCMSPaymentReceived") = True
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDBSC)
                                    Child.Item("CCBAmountBefore") += CCBAmount
                                    Child.Item("CCRAmountBefore") = DecCheck(Child.Item("CCRAmountBefore")) + CCRAmount
                                    Child.Item("CCBSpecialBefore") += CCBSpecial
                                    Child.Item("JetAmountBefore") += JetAmount
                                    Child.Item("AmountDueBefore") = DecCheck(Child.Item("WeeklyFeeBefore")) + DecCheck(Child.Item("SurchargesBefore")) + DecCheck(Child.Item("ExcursionsBefore")) - DecCheck(Child.Item("CreditsBefore")) - DecCheck(Child.Item("CCBAmountBefore")) - DecCheck(Child.Item("JetAmountBefore")) - DecCheck(Child.Item("CCBSpecialBefore")) - DecCheck(Child.Item("CCRAmountBefore"))
                                    Child.Item("CCMSPaymentReceivedBefore") = True
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDASC)
                                    Child.Item("CCBAmountAfter") += CCBAmount
                                    Child.Item("CCRAmountAfter") = DecCheck(Child.Item("CCRAmountAfter")) + CCRAmount
                                    Child.Item("CCBSpecialAfter") += CCBSpecial
                                    Child.Item("JetAmountAfter") += JetAmount
                                    Child.Item("AmountDueAfter") = DecCheck(Child.Item("WeeklyFeeAfter")) + DecCheck(Child.Item("SurchargesAfter")) + DecCheck(Child.Item("ExcursionsAfter")) - DecCheck(Child.Item("CreditsAfter")) - DecCheck(Child.Item("CCBAmountAfter")) - DecCheck(Child.Item("JetAmountAfter")) - DecCheck(Child.Item("CCBSpecialAfter")) - DecCheck(Child.Item("CCRAmountAfter"))
                                    Child.Item("CCMSPaymentReceivedAfter") = True
                                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDVAC)
                                    Child.Item("CCBAmountVac") += CCBAmount
                                    Child.Item("CCRAmountVac") = DecCheck(Child.Item("CCRAmountVac")) + CCRAmount
                                    Child.Item("CCBSpecialVac") += CCBSpecial
                                    Child.Item("JetAmountVac") += JetAmount
                                    Child.Item("AmountDueVac") = DecCheck(Child.Item("WeeklyFeeVac")) + DecCheck(Child.Item("SurchargesVac")) + DecCheck(Child.Item("ExcursionsVac")) - DecCheck(Child.Item("CreditsVac")) - DecCheck(Child.Item("CCBAmountVac")) - DecCheck(Child.Item("JetAmountVac")) - DecCheck(Child.Item("CCBSpecialVac")) - DecCheck(Child.Item("CCRAmountVac"))
                                    Child.Item("CCMSPaymentReceivedVac") = True
                            End Select
                            RecordsUpdated += 1
                        End If
                    End If
                End If

                lblRecordsProcessed.Text = "Week No: " & YearWeek & " Records Updated " & RecordsUpdated
                Application.DoEvents()
            Next

            ' One adapter update writes every changed summary row for the week, then the rows are
            ' marked unchanged.
            CCBSummaryAdapter.Update(CCBSummary.Tables("CCBSummary"))
            CCBSummary.Tables("CCBSummary").AcceptChanges()

        End If
        dg = Nothing


    End Sub
    ''' <summary>
    ''' Rebuilds the Transactions rows for one child and attendance from CCMSPayments, then stamps
    ''' those payments as transferred. It deletes nothing itself. The callers in this module remove
    ''' the week's or the attendance's payment transactions first, otherwise the inserts would add
    ''' duplicates. Cancel on an insert error rethrows to the outer handler, which skips the
    ''' stamping, so the payments are picked up again later.
    ''' </summary>
    Public Sub UpdateTransactionsFeeRelief(ChildID As Integer, FamilyID As Integer, YearWeekNo As String, CCBApprovalID As String, EOWDate As Date, AttendanceID As String, EnrolmentID As String)
        'Insert CCB Payment into Transactions table

        Dim SQLPayments As String
        ' Set when the user cancels after an insert error, so the outer handler doesn't show the
        ' same message a second time.
        Dim Stoppedwithanerror As Boolean
        Stoppedwithanerror = False

        ' Payments are summed per payment type and also per processing date and date paid, because
        ' those columns are in the GROUP BY. Example: a CCB Fee Reduction of 100 paid on one date
        ' and 20 paid on another give two rows, 100 and 20, and so two transactions. If both were
        ' paid together, they give one row of 120. ChildID is placed in the text as an integer;
        ' the approval and attendance IDs go in as parameters.
        SQLPayments = " Select Sum(CCMSPayments.GSTExclusiveAmount) AS SumOfGSTExclusiveAmount, CCMSPayments.PaymentType, CCMSPayments.ProcessingDate, CCMSPayments.DatePaid  " &
                      "FROM ((CCMSPayments INNER JOIN CCMSAttendance ON CCMSPayments.AttendanceID = CCMSAttendance.FaCSIAAttendanceID) " &
                      "INNER JOIN CCMSEnrolments ON CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID  " &
                      "WHERE (Children.ID = " & ChildID & ")  AND (CCMSPayments.CCBApprovalId= @CCBApprovalID) AND (CCMSPayments.AttendanceID = @AttendanceID) " &
                      "GROUP BY Children.ID, CCMSPayments.PaymentType, CCMSAttendance.WeekEnding, CCMSPayments.CCBApprovalId, CCMSPayments.AttendanceID, CCMSPayments.ProcessingDate, CCMSPayments.DatePaid  "

        Dim cmdCMSPayments As New MySqlCommand

        cmdCMSPayments.Connection = New MySqlConnection(gblConnectionString)

        Dim CCMSPayments As MySqlDataReader
        Dim TransAmount As Decimal = 0
        Dim cnCCMSPayments As MySqlConnection = Nothing
        Try

            cmdCMSPayments.Connection.Open()
            cmdCMSPayments.CommandText = SQLPayments
            cmdCMSPayments.Parameters.AddWithValue("@CCBApprovalID", CCBApprovalID)
            cmdCMSPayments.Parameters.AddWithValue("@AttendanceID", AttendanceID)
            ' The reader stays open for the whole loop, so each insert below uses its own
            ' connection rather than this one.
            CCMSPayments = cmdCMSPayments.ExecuteReader
            TransAmount = 0
            Dim TransType As Integer = 0
            Dim EntryTypeID As Integer = 0
            Dim Description As String = ""
            Dim CCBApprovalIDID As Integer = 0

            Dim dtProcessingDate As Date = Nothing
            Dim dtDatePaid As Date = Nothing

            Dim tmpCheck As String
            While CCMSPayments.Read
                ' DateCheck turns each date column's text into a Date. Both values are written to
                ' the transaction's CCS date columns.
                dtDatePaid = DateCheck(CCMSPayments.Item("DatePaid").ToString())
                dtProcessingDate = DateCheck(CCMSPayments.Item("ProcessingDate").ToString())
                tmpCheck = CCMSPayments.Item("PaymentType").ToString

                ' Each payment type sets the EntryType, the EntryID value held in TransType, and
                ' the description for the insert. GCCB shares EntryType 4 with CCB Fee Reduction
                ' but has EntryID 4 instead of 1. An unknown type sets the amount to zero, which
                ' blocks its insert below.
                Select Case tmpCheck
                    Case "CCB Fee Reduction"
                        EntryTypeID = 4
                        TransType = 1
                        TransAmount = DecCheck(CCMSPayments.Item("SumOfGSTExclusiveAmount"))
                        Description = "Weekly CCB"

                    Case "CCR Payment"
                        EntryTypeID = 9
                        TransType = 1
                        TransAmount = DecCheck(CCMSPayments.Item("SumOfGSTExclusiveAmount"))
                        Description = "Weekly CCR"

                    Case "SCCB", "SCCB Service Level"
                        EntryTypeID = 5
                        TransType = 1
                        TransAmount = DecCheck(CCMSPayments.Item("SumOfGSTExclusiveAmount"))
                        Description = "Special CCB"
                    Case "JETCCFA"
                        EntryTypeID = 8
                        TransType = 1
                        TransAmount = DecCheck(CCMSPayments.Item("SumOfGSTExclusiveAmount"))
                        Description = "JET "
                    Case "GCCB"
                        EntryTypeID = 4
                        TransType = 4
                        TransAmount = DecCheck(CCMSPayments.Item("SumOfGSTExclusiveAmount"))
                        Description = "Grandparent Allowance"
                    Case Else
                        TransAmount = 0
                        MsgBox("Different Payment Type")
                End Select

                'Ref: Jira 624
                '7 March 2017

                ' If the CCBApprovalID is an appropriate number then insert the payment record into Transactions.
                Select Case CCBApprovalID
                    ' Maps the approval ID to the value stored in the TOC column: LDC 0, BSC 1,
                    ' ASC 2, VAC 3, OCC 5. An ID matching none keeps the value from the previous
                    ' payment group, or 0 on the first.
                    Case ClsCentreDetails.ServiceCCBApprovalIDLDC
                        CCBApprovalIDID = 0
                    Case ClsCentreDetails.ServiceCCBApprovalIDBSC
                        CCBApprovalIDID = 1
                    Case ClsCentreDetails.ServiceCCBApprovalIDASC
                        CCBApprovalIDID = 2
                    Case ClsCentreDetails.ServiceCCBApprovalIDVAC
                        CCBApprovalIDID = 3
                    Case ClsCentreDetails.ServiceCCBApprovalIDOCC
                        CCBApprovalIDID = 5
                End Select
                Dim cmdTrans As New MySqlCommand
                Try
                    ' Groups whose summed amount is zero, such as a payment and an equal refund,
                    ' write no transaction, and neither do unknown payment types.
                    If Not TransAmount = 0 Then


                        '08022022
                        ' ProcessingDate  and DatePaid


                        Dim SQL As String = "INSERT INTO Transactions " &
                                            "(ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, EnrolmentID, AttendanceID, TOC, CCSProcessingDate, CCSDatePaid  )  " &
                                            "VALUES (" & ChildID & "," & FamilyID & ",@YearWeek," & TransType & "," & EntryTypeID & "," & TransAmount & "," & SqlDate(EOWDate) & ",'" & Description & "',Now, @CCBApprovalID, @EnrolmentID, @AttendanceID," & CCBApprovalIDID & ",  " & SqlDate(dtProcessingDate) & ", " & SqlDate(dtDatePaid) & ")"


                        ' Each insert opens and closes its own connection. TransDate is the
                        ' week-ending date, and the CCS processing and paid dates come from the
                        ' payment group. Numeric fields and dates are placed in the text, while
                        ' the week, approval, enrolment and attendance IDs are parameters.
                        cmdTrans.Connection = New MySqlConnection(gblConnectionString)
                        With cmdTrans
                            .Connection.Open()
                            .CommandType = CommandType.Text
                            .CommandText = SQL
                            .Parameters.AddWithValue("@YearWeek", YearWeekNo)
                            .Parameters.AddWithValue("@CCBApprovalID", CCBApprovalID)
                            .Parameters.AddWithValue("@EnrolmentID", EnrolmentID)
                            .Parameters.AddWithValue("@AttendanceID", AttendanceID)
                            .ExecuteNonQuery()
                            .Connection.Close()
                            .Connection.Dispose()
                        End With

                    End If


                Catch ex As Exception
                    ' On an insert failure the user chooses what happens. OK carries on with the
                    ' next payment group. Cancel rethrows, so the outer handler ends the method
                    ' without stamping the payments.
                    cmdTrans.Connection.Close()
                    cmdTrans.Connection.Dispose()
                    If MsgBox(ex.Message, MsgBoxStyle.OkCancel, "Updating Transaction File") = MsgBoxResult.Cancel Then
                        Stoppedwithanerror = True
                        Throw ex
                    End If
                End Try


            End While

            'Update CCMS Payments so that they have been processed

            Try


                Dim strSql As String

                ' Marks every payment for this child, week ending and attendance with today's date
                ' in CCMSPaymentsLastTransfered. UpdateAllUnUpdatedPayments selects payments whose
                ' stamp is empty or earlier than ChgDate, so this stamp is what keeps them from
                ' being rebuilt again. Dates are written as yyyy/MM/dd text through String.Format,
                ' and the approval ID is not part of the filter.
                strSql = "update (((CCMSPayments inner join CCMSAttendance on (CCMSAttendance.FaCSIAAttendanceID = CCMSPayments.AttendanceID)) " &
                    "INNER JOIN CCMSEnrolments ON CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) " &
                    "INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID) " &
                    "Set CCMSPayments.CCMSPaymentsLastTransfered = '{0}' where Children.ID = {1} AND CCMSAttendance.WeekEnding = '{2}' and CCMSPayments.AttendanceID = @AttendanceID"
                strSql = String.Format(strSql, Today.ToString("yyyy\/MM\/dd"), ChildID, EOWDate.ToString("yyyy\/MM\/dd"))

                cnCCMSPayments = New MySqlConnection(gblConnectionString)
                cnCCMSPayments.Open()
                Dim cmd As New MySqlCommand()
                cmd.Connection = cnCCMSPayments
                cmd.CommandText = strSql
                cmd.Parameters.AddWithValue("@AttendanceID", AttendanceID)

                cmd.ExecuteNonQuery()
                cnCCMSPayments.Close()
                cnCCMSPayments = Nothing

            Catch ex As Exception
                ' A failed stamp only shows a fixed message. The transactions already inserted
                ' stay. The payments remain eligible for UpdateAllUnUpdatedPayments because their
                ' stamp didn't change.
                MsgBox("Updating CCMSPayments", , "CCMSPayment Table")

            End Try
        Catch ex As Exception
            ' A rethrow after Cancel has already shown its message, so only other errors are shown
            ' here, such as a failure of the payment query itself.
            If Not Stoppedwithanerror Then
                MsgBox(ex.Message)
            End If

            If Not cnCCMSPayments Is Nothing Then
                Try
                    cnCCMSPayments.Close()
                Catch
                End Try
            End If
        Finally
            ' Closes the query connection on every path; errors while closing are ignored.
            Try
                cmdCMSPayments.Connection.Close()
                cmdCMSPayments.Dispose()
            Catch ex As Exception
                'Ignore
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Finds payments changed since their last transfer, meaning ChgDate is set and the stamp is
    ''' empty or older. For each one it rebuilds that attendance's transactions and rewrites the
    ''' child's summary columns for the week. The query returns one row per payment, so an
    ''' attendance with several changed payments is rebuilt several times. Each rebuild deletes
    ''' before inserting and each summary write replaces values, so the end result is the same.
    ''' </summary>
    Public Sub UpdateAllUnUpdatedPayments()
        Dim strSQL As String
        strSQL = "select CCMSAttendance.WeekEnding,CCMSEnrolments.ChildID,CCMSPayments.AttendanceID,CCMSPayments.CCBApprovalID,CCMSPayments.EnrolmentID, Children.FamilyID " &
"from CCMSPayments,CCMSAttendance,CCMSEnrolments, Children  " &
"where Children.ID = CCMSEnrolments.ChildID and CCMSPayments.AttendanceID = CCMSAttendance.FaCSIAAttendanceID " &
"and CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID and " &
" CCMSPayments.ChgDate is not null and (CCMSPaymentsLastTransfered < CCMSPayments.ChgDate or CCMSPaymentsLastTransfered is null)"

        Dim DAPayments As New MySqlDataAdapter
        DAPayments = New MySqlDataAdapter(strSQL, gblConnectionString)
        Dim dtPayments As New DataTable
        ' Fill opens and closes the connection itself. The whole result is loaded before any row
        ' is processed, so the stamps written during the loop don't change the list being walked.
        DAPayments.Fill(dtPayments)

        For Each row As DataRow In dtPayments.Rows
            Dim YW As String
            YW = clsYearWeekDates.GetYWFromDate(CType(row("WeekEnding"), Date))
            ' Transactions are rebuilt before the summary is rewritten. The summary step reads
            ' CCMSPayments directly, so its totals don't depend on the inserts succeeding.
            UpdateChildWeekPayment(CInt(row("ChildID")), CInt(row("FamilyID")), clsYearWeekDates.GetYWFromDate(CType(row("WeekEnding"), Date)),
                                   CStr(row("CCBApprovalID")), CDate(row("WeekEnding")), CStr(row("AttendanceID")), CStr(row("EnrolmentID")))
            UpdateSummaryPaymentChildWeek(CInt(row("ChildID")), CDate(row("WeekEnding")), YW, CStr(row("CCBApprovalID")))

        Next

    End Sub
    ''' <summary>
    ''' Recomputes one child's payment columns in CCBSummary for one week and service straight from
    ''' CCMSPayments and writes them in one UPDATE. The summed amounts replace the stored values
    ''' instead of adding to them, so repeating the call gives the same result. The column suffixes
    ''' it uses are those of the Before/After layout.
    ''' </summary>
    Public Sub UpdateSummaryPaymentChildWeek(childID As Integer, EOWDate As Date, YW As String, CCBApprovalID As String)
        Dim SQL As String

        ' Returns one row per payment type with the summed GST-exclusive amount for the child,
        ' approval ID and week-ending date. The date is passed as a parameter while ChildID is
        ' placed in the text.
        SQL = "select SUM(GSTExclusiveAmount) as Amt,PaymentType " &
              "from CCMSPayments,CCMSAttendance,CCMSEnrolments " &
              " where CCMSEnrolments.ChildID = " & childID & " and CCMSPayments.AttendanceID = CCMSAttendance.FaCSIAAttendanceID " &
              "and CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID and " &
              " CCMSPayments.CCBApprovalID = @CCBApprovalID and CCMSAttendance.WeekEnding = @WeekEnding" &
              " GROUP BY PaymentType"

        Dim totalCCB As Decimal = 0
        Dim totalJet As Decimal = 0
        Dim totalCCBS As Decimal = 0
        Dim totalCCR As Decimal = 0
        Dim tmpCheck As String
        Dim cnCCMSPayments As New MySqlConnection(gblConnectionString)
        Dim rdr As MySqlDataReader
        Dim ColumnPostFix As String = ""
        Try

            Dim cmd As New MySqlCommand(SQL, cnCCMSPayments)
            cmd.Parameters.AddWithValue("@CCBApprovalID", CCBApprovalID)
            cmd.Parameters.AddWithValue("@WeekEnding", EOWDate)

            cnCCMSPayments.Open()
            rdr = cmd.ExecuteReader()

            ' The query returns one row per payment type. SCCB, SCCB Service Level and GCCB all add
            ' to totalCCBS, and any other type only shows a message.
            Do While rdr.Read()
                tmpCheck = CType(rdr("PaymentType"), String)
                Select Case tmpCheck
                    Case "CCB Fee Reduction"
                        totalCCB += DecCheck(rdr("Amt"))
                    Case "SCCB", "SCCB Service Level"
                        totalCCBS += DecCheck(rdr("Amt"))
                    Case "JETCCFA"
                        totalJet += DecCheck(rdr("Amt"))
                    Case "GCCB"
                        totalCCBS += DecCheck(rdr("Amt"))
                    Case "CCR Payment"
                        totalCCR += DecCheck(rdr("Amt"))
                    Case Else
                        MsgBox("Different Payment Type")
                End Select
            Loop
            ' The reader is closed here because the same connection is reused for the UPDATE
            ' below.
            rdr.Close()
            ' LDC and OCC write the unsuffixed columns, BSC the Before columns, ASC the After
            ' columns and VAC the VAC columns. An approval ID matching none keeps the empty suffix
            ' and so writes the unsuffixed columns.
            Select Case CCBApprovalID
                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDLDC), Trim(ClsCentreDetails.ServiceCCBApprovalIDOCC)
                    ColumnPostFix = ""
                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDBSC)
                    ColumnPostFix = "Before"
                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDASC)
                    ColumnPostFix = "After"
                Case Trim(ClsCentreDetails.ServiceCCBApprovalIDVAC)
                    ColumnPostFix = "VAC"
            End Select
            ' Totals are placed into the text as numbers. Example with suffix Before and totals
            ' CCB 150, special 10, JET 0 and CCR 25: CCBAmountBefore becomes 150, CCBSpecialBefore
            ' 10, JetAmountBefore 0 and CCRAmountBefore 25. AmountDueBefore becomes
            ' WeeklyFeeBefore + SurchargesBefore + ExcursionsBefore - CreditsBefore - 150 - 0 - 10
            ' - 25, and CCMSPaymentReceivedBefore becomes -1. With no payment rows all totals are
            ' zero, so AmountDue becomes the gross charge.
            SQL = "Update CCBSummary Set  " &
                         "CCBAmount" & ColumnPostFix & "=" & totalCCB & " " &
                         ",CCBSpecial" & ColumnPostFix & "=" & totalCCBS & " " &
                         ",JetAmount" & ColumnPostFix & "=" & totalJet & " " &
                         ",AmountDue" & ColumnPostFix & "= WeeklyFee" & ColumnPostFix & " + Surcharges" & ColumnPostFix & " + Excursions" & ColumnPostFix & " - Credits" & ColumnPostFix & " - " & totalCCB & " - " & totalJet & " - " & totalCCBS & " - " & totalCCR &
                         " ,CCMSPaymentReceived" & ColumnPostFix & "= -1" &
                         " ,CCRAmount" & ColumnPostFix & "=" & totalCCR &
                         " where ChildID = " & childID & " and YearWeek = @YearWeek"

            Dim cmdUpdate As New MySqlCommand(SQL, cnCCMSPayments)
            cmdUpdate.Parameters.AddWithValue("@YearWeek", YW)

            cmdUpdate.ExecuteNonQuery()
            cnCCMSPayments.Close()

            ' Cleared after a successful close so the Finally block skips it. After an exception,
            ' Finally closes the still-open connection.
            cnCCMSPayments = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)

        Finally
            If Not cnCCMSPayments Is Nothing Then
                cnCCMSPayments.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds one attendance's payment transactions. It deletes the existing entries of EntryType
    ''' 4, 5, 8 and 9 for the child, week and attendance, then reinserts them from CCMSPayments. The
    ''' guards return without doing anything for a non-positive ChildID, an unset date (Nothing is
    ''' the default Date), or a blank attendance or approval ID.
    ''' </summary>
    Public Sub UpdateChildWeekPayment(ChildID As Integer, FamilyID As Integer, YearWeekNo As String, CCBApprovalID As String, EOWDate As Date, AttendanceID As String, EnrolmentID As String)
        If ChildID <= 0 Then Exit Sub
        If EOWDate = Nothing Then Exit Sub
        If Trim(AttendanceID) = "" Then Exit Sub
        If Trim(CCBApprovalID) = "" Then Exit Sub

        Dim strSql As String
        'Delete existing payments and estimates from the YearWeek and ChildID
        strSql = "Delete From Transactions Where YearWeek = @YearWeek  and ChildID = " & ChildID & " and AttendanceID = @AttendanceID" &
      " and (EntryType = 4 or EntryType = 8 or EntryType = 5 or EntryType = 9)"

        Dim cnCCMSPayments As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand(strSql, cnCCMSPayments)
        cmd.Parameters.AddWithValue("@YearWeek", YearWeekNo)
        cmd.Parameters.AddWithValue("@AttendanceID", AttendanceID)
        ' There is no Catch. A failed delete closes the connection and passes the exception to the
        ' caller, so the reinsertion is skipped and no duplicates are created.
        Try
            cnCCMSPayments.Open()
            cmd.ExecuteNonQuery()
        Finally
            cnCCMSPayments.Close()
        End Try
        UpdateTransactionsFeeRelief(ChildID, FamilyID, YearWeekNo, CCBApprovalID, EOWDate, AttendanceID, EnrolmentID)
    End Sub
    ''' <summary>
    ''' Undoes the summary link for one cancelled attendance. It finds the child from the enrolment,
    ''' resets that service's received column to 0 and clears its attendance ID in CCBSummary for
    ''' the week. It then clears AttendanceID on the child's EntryType 2 transactions for that week.
    ''' Database errors are rethrown to the caller.
    ''' </summary>
    Public Sub CancelAttendanceUpdateSummary(CCBApprovalID As String, FaCSIAEnrolmentID As String, WeekEndingDate As Date)
        Dim SQL As String
        Dim ChildID As Integer

        SQL = "select CHildID from CCMSEnrolments where FaCSIAEnrolmentID = @FaCSIAEnrolmentID"
        Dim cn As New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Try
            cmd.Connection = cn
            cmd.CommandText = SQL
            cmd.Parameters.AddWithValue("@FaCSIAEnrolmentID", FaCSIAEnrolmentID)
            cn.Open()
            Dim dr As MySqlDataReader
            dr = cmd.ExecuteReader
            ' Only the first matching enrolment row is read. If none is found, ChildID stays 0 and
            ' the method returns below.
            If dr.Read Then
                ChildID = dr.Item(0)
            End If
        Catch ex As Exception
            Throw
        Finally
            cn.Close()
        End Try
        If ChildID <= 0 Then Exit Sub
        'Now Update Summary
        Dim YW As String
        Dim PaymentReceivedField As String = ""
        Dim AttendanceIDField As String = ""
        YW = clsYearWeekDates.GetYWFromDate(WeekEndingDate)
        'Determine the correct service type and then get the field names for the summary table.
        Select Case CCBApprovalID
            ' Column names follow the layout chosen by ProgramConverted, as in UpdatePayments. The
            ' BSC and ASC attendance columns have Before/After names when it is empty and BSC/ASC
            ' names otherwise. The received columns keep the Before/After names in both layouts,
            ' matching what the update passes write. LDC/OCC and VAC columns are the same in
            ' either layout.
            Case ClsCentreDetails.ServiceCCBApprovalIDASC
                PaymentReceivedField = "CCMSPaymentReceivedAfter"
                If ClsCentreDetails.ProgramConverted = "" Then
                    AttendanceIDField = "AttendanceIDAfter"
                Else
                    AttendanceIDField = "AttendanceIDASC"
                End If
            Case ClsCentreDetails.ServiceCCBApprovalIDBSC
                PaymentReceivedField = "CCMSPaymentReceivedBefore"
                If ClsCentreDetails.ProgramConverted = "" Then
                    AttendanceIDField = "AttendanceIDBefore"
                Else
                    AttendanceIDField = "AttendanceIDBSC"
                End If
            Case ClsCentreDetails.ServiceCCBApprovalIDLDC, ClsCentreDetails.ServiceCCBApprovalIDOCC
                PaymentReceivedField = "CCMSPaymentReceived"
                AttendanceIDField = "AttendanceID"
            Case ClsCentreDetails.ServiceCCBApprovalIDVAC
                PaymentReceivedField = "CCMSPaymentReceivedVac"
                AttendanceIDField = "AttendanceIDVac"
        End Select
        ' An approval ID matching none of the centre's services leaves the field empty, and
        ' nothing is changed.
        If PaymentReceivedField = "" Then Exit Sub
        ' Example: an ASC cancellation for child 12 with a converted program sets
        ' CCMSPaymentReceivedAfter = 0 and AttendanceIDASC = null on that child's row for the
        ' week.
        SQL = "update CCBSummary Set " & PaymentReceivedField & " = 0, " & AttendanceIDField & " = null where YearWeek  = @YearWeek and ChildID = " & ChildID

        cmd = New MySqlCommand
        cn = New MySqlConnection(gblConnectionString)
        cmd.Connection = cn
        Try
            cn.Open()
            cmd.CommandText = SQL
            cmd.Parameters.AddWithValue("@YearWeek", YW)
            cmd.ExecuteNonQuery()
            ' Both statements share the connection and the @YearWeek parameter. This one clears
            ' AttendanceID on every EntryType 2 transaction of the child for the week, whatever
            ' service or attendance it belonged to.
            cmd.CommandText = "Update Transactions Set AttendanceID = null Where YearWeek  = @YearWeek and ChildID = " & ChildID & " and EntryType = 2"
            cmd.ExecuteNonQuery()
            Application.DoEvents()
        Catch ex As Exception
            Throw
        Finally
            cn.Close()
        End Try
    End Sub


End Module
