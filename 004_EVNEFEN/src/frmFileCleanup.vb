' A Windows Forms maintenance screen that repairs and prunes the MySQL data. It fills in missing
' GUIDs and regenerates family, child, session and classification GUIDs, rewriting the columns
' that point at them. It also removes all enrolments or selected payment transactions, merges
' inclusion-support hours into regular fee rows, and lists children, families, transactions and
' summaries whose parent row is gone so the user can tick and delete them. Scan buttons fill
' GridEX1 or GridEX2, and the matching delete buttons read back the ticked PrimaryGuid cells, so
' each delete acts on whichever scan last filled that shared grid. Long loops either call
' Application.DoEvents or run on a worker through Task.Run, reporting through the Dispatcher
' captured in Load, and account summaries are rebuilt with AccountFeeGenerator.SummariseAccount.
#Region " Imports "

Imports MySql.Data.MySqlClient
Imports Janus.Windows.GridEX
Imports System.Windows.Threading

#End Region

#Region " Form Class Definition "

''' <summary>
''' Every row added by a scan handler starts with its Selected cell False, so nothing is deleted
''' until the user ticks rows or uses a Select All button.
''' </summary>
Public Class frmFileCleanup

#Region " Class Level Declarations "

    Private _EmptyBinConfirmation As frmEmptyBinConfirmation
    Private UserEmptyBinResponse As String
    Private Const START_WEEK_CHECK_TRANSACTIONS As String = "1822"

    ''' <summary>
    ''' True only when clsCentreDetails.SpecialFlag equals exactly 10001; any other value, including
    ''' zero, gives False.
    ''' </summary>
    Public ReadOnly Property IsNewCentre As Boolean
        Get
            Return (clsCentreDetails.SpecialFlag = 10001)
        End Get
    End Property

#End Region

#Region " Form Load and Closing Events "

    Private _centreGuid As String

    Private Sub frmFileCleanup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' String.Compare is called with ignoreCase True, so a login password that differs from the
        ' fixed text only in letter case still keeps tpSuperCoolTab; any other password removes
        ' that tab for the life of this form instance.
        If String.Compare("<SUPPORT_PASSWORD>", clsCentreDetails.KMLoginPassword, True) <> 0 Then
            Me.TabControl1.TabPages.Remove(Me.tpSuperCoolTab)
        End If

        ' Emptied on every load, so no pairs are carried over; with an empty map
        ' CheckboxCheckRequirements changes nothing.
        Me.dicCheckboxRequirements.Clear()

        ' Captured on the UI thread during Load. DeleteCCSPayments and the progress-bar helpers
        ' marshal through it, so they must not run before Load, or uiDispatcher is Nothing.
        Me.uiDispatcher = Dispatcher.CurrentDispatcher

    End Sub

    ''' <summary>
    ''' Maps a checkbox to the checkboxes that must be ticked along with it; keys are matched by
    ''' object reference.
    ''' </summary>
    Private dicCheckboxRequirements As New Dictionary(Of CheckBox, CheckBox())
    Private uiDispatcher As Dispatcher

    ''' <summary>
    ''' Only propagates ticking: when the sender becomes checked, each listed requirement is set
    ''' checked, while unticking the sender leaves them as they are. Setting Checked raises the
    ''' requirement's own CheckedChanged event, so if this handler is attached there too the rule
    ''' chains, e.g. A requires B and B requires C ticks all three.
    ''' </summary>
    Private Sub CheckboxCheckRequirements(sender As Object, e As EventArgs)

        Dim clickedCheckbox = CType(sender, CheckBox)
        If clickedCheckbox.Checked Then
            If Me.dicCheckboxRequirements.ContainsKey(clickedCheckbox) Then
                Dim cbsToCheck = Me.dicCheckboxRequirements(clickedCheckbox)
                For Each cb As CheckBox In cbsToCheck
                    cb.Checked = clickedCheckbox.Checked
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs one step and turns an exception into an Abort/Retry/Ignore prompt. Abort returns False;
    ''' Ignore or any other dialog result returns True. Retry calls this method again with the same
    ''' action, so three failed retries followed by Ignore nest four calls and still return True.
    ''' Only Abort yields False.
    ''' </summary>
    Private Function ExecuteStep(action As Action, stepName As String) As Boolean
        Dim resultOk As Boolean = True
        Try
            action.Invoke()
        Catch ex As Exception
            Dim errMessage As String = $"Opps, fail to execute the step {stepName}.{Environment.NewLine}Error Message: {ex.Message}"
            Dim dlgResult = MessageBox.Show(Me, errMessage, "Error message", MessageBoxButtons.AbortRetryIgnore)
            Select Case dlgResult
                Case DialogResult.Abort
                    resultOk = False
                Case DialogResult.Ignore
                    resultOk = True
                Case DialogResult.Retry
                    resultOk = ExecuteStep(action, stepName)
                Case Else
                    resultOk = True
            End Select
        End Try
        Return resultOk
    End Function

#End Region

    ''' <summary>
    ''' Returns the first non-null CentreDetailsGuid as text. With no such row ExecuteScalar gives
    ''' Nothing, and String.Format turns that into an empty string.
    ''' </summary>
    Private Function GetCentreGuid() As String
        Dim strGuidSQL = "Select CentreDetailsGuid From CentreDetails Where CentreDetailsGuid is not null  LIMIT 1"
        Using AppConnection As New MySqlConnection(gblConnectionString)
            AppConnection.Open()
            Using com = AppConnection.CreateCommand
                com.CommandText = strGuidSQL
                Return String.Format("{0}", com.ExecuteScalar())
            End Using
        End Using
    End Function


#Region "Check Families Only, Called From Outside"
    ''' <summary>
    ''' Finds families whose FamilyGuid or CentreGuid is null or empty, since the IF(... Is null, 0,
    ''' length(...)) = 0 tests treat both cases the same. Each row gets a new FamilyGuid only when
    ''' it had none, and every selected row gets clsCentreDetails.CentreGUID.
    ''' </summary>
    Public Sub CheckFamilies(Optional CalledFromOutside As Boolean = False)

        Dim strSQL As String = "Select * From Families Where IF(FamilyGuid Is null, 0, length(FamilyGuid)) = 0 Or IF(CentreGuid Is null, 0, length(CentreGuid)) = 0 Order by GuardiansSurname, GuardiansFirstName "

        Dim DS As New DataSet
        Dim DCB As MySqlCommandBuilder


        Using dbConnection As New MySqlConnection(gblConnectionString)
            dbConnection.Open()

            Using DTa As New MySqlDataAdapter(strSQL, dbConnection)
                ' The builder is never read directly, but attached to the adapter it generates the
                ' UPDATE statements that DTa.Update uses below.
                DCB = New MySqlCommandBuilder(DTa)

                DTa.Fill(DS, "Families")

                For Each drwFamily As DataRow In DS.Tables("Families").Rows

                    If dbNullCheck(drwFamily!FamilyGuid) = "" Then
                        ' Existing non-empty FamilyGuid values are kept, so rows in other tables
                        ' that refer to them stay linked.
                        drwFamily!FamilyGuid = Guid.NewGuid
                    End If
                    ' CentreGuid is overwritten on every selected row, even one picked only for a
                    ' missing FamilyGuid.
                    drwFamily!CentreGuid = clsCentreDetails.CentreGUID

                    ' Lets the form repaint and handle input while this loop runs on the UI
                    ' thread.
                    Application.DoEvents()
                Next drwFamily

                ' Sends every modified row back in one adapter call through the builder's
                ' generated statements.
                DTa.Update(DS, "Families")
            End Using
        End Using

    End Sub
#End Region


    ''' <summary>
    ''' Formats table, column and filter text straight into the SELECT, so callers must pass valid
    ''' SQL fragments. Returns the first column of the first row as text, or an empty string when no
    ''' row matches or the value is NULL.
    ''' </summary>
    Private Function FetchTableGuid(ByVal tableName As String, ByVal guidColumn As String, ByVal whereClause As String) As String
        Dim strSQL = String.Format("SELECT {0} FROM {1} WHERE {2}", guidColumn, tableName, whereClause)
        Using dbConnection = New MySqlConnection(gblConnectionString)
            dbConnection.Open()
            Using com = dbConnection.CreateCommand
                com.CommandText = strSQL
                Return String.Format("{0}", com.ExecuteScalar())
            End Using
        End Using
    End Function

#Region " Button Events "

    ''' <summary>
    ''' After a Yes, empties CCSEnrolments and then CCSEnrolmentSessions with two unconditional
    ''' deletes. They are separate statements, so if the second throws, the first has already been
    ''' applied and the error is then shown.
    ''' </summary>
    Private Sub btnDeleteAllCCSEnrolments_Click(sender As Object, e As EventArgs) Handles btnDeleteAllCCSEnrolments.Click

        If Me.ShowConfirm("Are you sure? All enrolments will be erased from the face of DordaNia.", "Confirmation") = DialogResult.Yes Then
            Try
                gblDBConnector.ExecuteNonQuery("Delete from CCSEnrolments")
                gblDBConnector.ExecuteNonQuery("Delete From CCSEnrolmentSessions")
                MessageBox.Show(String.Format("Okey Okey, all deleted =){0}Now you need to sync the enrolments again.", Environment.NewLine), "I hope that you know what you've done.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            End Try
        End If


    End Sub

    ''' <summary>
    ''' Opens frmResummariseChildAccount modally; this handler returns only after that form closes.
    ''' </summary>
    Private Sub btnResummariseAccountSummary_Click(sender As Object, e As EventArgs) Handles btnResummariseAccountSummary.Click

        Dim frmAllAccounts As New frmResummariseChildAccount
        frmAllAccounts.ShowDialog()

    End Sub

    ''' <summary>
    ''' Deletes AccountTransactions rows with EntryType 4 that are not estimated fee relief and
    ''' carry a GeneralReference, optionally for one YearWeek only, then re-summarises each affected
    ''' child, family and week. It is built to run off the UI thread: every label change goes
    ''' through uiDispatcher.Invoke, which blocks until the UI thread has applied it.
    ''' </summary>
    Private Sub DeleteCCSPayments(Optional SingleWeekNo As Object = "")

        Me.uiDispatcher.Invoke(Sub() Me.lblDeleteCCSPaymentsStatusReport.Text = "Loading Payments...")

        Dim ccsPaymentsTable As DataTable
        ' SingleWeekNo is an Object, so this comparison is late-bound. The default empty string
        ' selects all weeks; any other value is quoted into the YearWeek filter, e.g. 2001 keeps
        ' only rows whose YearWeek is '2001'.
        If SingleWeekNo = "" Then
            ccsPaymentsTable = gblDBConnector.GetDataTable(String.Format("Select * From AccountTransactions Where EntryType = {0} And (IsEstimatedFeeRelief = False And GeneralReference Is Not Null)", 4))
        Else
            ccsPaymentsTable = gblDBConnector.GetDataTable(String.Format("Select * From AccountTransactions Where YearWeek = '{0}' and EntryType = {1} And (IsEstimatedFeeRelief = False And GeneralReference Is Not Null)", SingleWeekNo, 4))
        End If

        Dim deletedYearWeekChildGuid = New List(Of String)() 'as of 1.3.6 id since the summary was missing when summarising, possibly because of deleting AccountTransaction
        Dim deletedYearWeekChildGuidCounter As Integer = 0

        ' Groups rows by ChildGuid@FamilyGuid@YearWeek, so each child, family and week is
        ' summarised once. Three deleted rows for one child in one week give one key and one
        ' SummariseAccount call, while the on-screen counter still counts three rows.
        For Each group As IGrouping(Of String, DataRow) In ccsPaymentsTable.AsEnumerable().GroupBy(Function(row) $"{row("ChildGuid")}@{row("FamilyGuid")}@{row("YearWeek")}")
            deletedYearWeekChildGuid.Add(group.Key)
            For Each ccsPayment As DataRow In group
                ' Delete only marks the row; nothing leaves the database until the table is passed
                ' to UpdateTableData.
                ccsPayment.Delete()
                ' Rows.Count stays at the original total, because rows marked Deleted remain in
                ' the collection until the table is saved.
                uiDispatcher.Invoke(Sub()
                                        deletedYearWeekChildGuidCounter += 1
                                        Me.lblDeleteCCSPaymentsStatusReport.Text = String.Format("Deleting {0} of {1}", deletedYearWeekChildGuidCounter, ccsPaymentsTable.Rows.Count)
                                    End Sub)
            Next
        Next
        uiDispatcher.Invoke(Sub()
                                Me.lblDeleteCCSPaymentsStatusReport.Text = "Saving the changes..."
                            End Sub)
        ' The deletions are saved before any re-summarising, so a recalculation that reads
        ' AccountTransactions no longer sees the removed rows.
        DatabaseUtils.UpdateTableData(ccsPaymentsTable, "AccountTransactions", Nothing)

        Dim accFeeGen = New AccountFeeGenerator
        Dim sumCounter As Integer = 0
        For Each pair In deletedYearWeekChildGuid
            ' Splitting on @ assumes the GUIDs and YearWeek contain no @ character; indexes 0, 1
            ' and 2 follow the order in which the key was built.
            Dim childGuid As String = pair.Split("@"c)(0)
            Dim famGuid As String = pair.Split("@"c)(1)
            Dim yearWeek As String = pair.Split("@"c)(2)
            accFeeGen.SummariseAccount(childGuid, famGuid, yearWeek)
            uiDispatcher.Invoke(Sub()
                                    sumCounter += 1
                                    Me.lblDeleteCCSPaymentsStatusReport.Text = String.Format("Summaring {0} of {1} child(ren)", sumCounter, deletedYearWeekChildGuid.Count)
                                End Sub)
        Next

    End Sub

    ''' <summary>
    ''' Folds inclusion-support sessions into regular fee rows. The self-join returns every
    ''' EntryType 2 transaction of any child and week that also has a session whose name contains
    ''' ISS. Distinct removes the duplicates the join creates when a week has several such sessions.
    ''' The in-memory BookingManager.IsISSSession test, not the LIKE, decides which rows count as
    ''' ISS below.
    ''' </summary>
    Private Sub CheckInclusionSupport()
        Dim strSQL As String = "Select Distinct t.* 
                    From AccountTransactions as t
                    Inner Join AccountTransactions t2 On CONCAT(t.ChildGuid, '@', t.YearWeek) = CONCAT(t2.ChildGuid, '@', t2.YearWeek) 
                    Where t2.SessionName like '%ISS%' And t.EntryType = 2"
        Dim dtTinyTransaction = gblDBConnector.GetDataTable(strSQL)
        ' Grouping by child, TransDate and TypeOfCare pairs a regular session with an ISS session
        ' on the same day and care type.
        Dim selectTrans = dtTinyTransaction.AsEnumerable().GroupBy(Function(row) $"{row("ChildGuid")}@{row("TransDate")}@{row("TypeOfCare")}")
        Dim affectedChildren As New List(Of Tuple(Of String, String, String))
        Dim affectedSummarySummariser = New AccountFeeGenerator
        For Each selectedTran In selectTrans
            ' Only a group of exactly two rows, one regular and one ISS, is merged. ISHours gets
            ' the smaller of the two SessionHours: an ISS of 6 hrs against a regular 10 hrs gives
            ' 6, and a 12 hr ISS against 10 gives 10, so IS hours never exceed the regular
            ' session. ModifiedBy, ModifiedOn and Comments record the change.
            If selectedTran.Count = 2 Then
                Dim regularTran As DataRow = selectedTran.FirstOrDefault(Function(row) Not BookingManager.IsISSSession($"{row("SessionName")}"))
                Dim issTran As DataRow = selectedTran.FirstOrDefault(Function(row) BookingManager.IsISSSession($"{row("SessionName")}"))
                If regularTran IsNot Nothing AndAlso issTran IsNot Nothing Then
                    regularTran("ISHours") = Math.Min(DecCheck(issTran("SessionHours")), DecCheck(regularTran("SessionHours")))
                    regularTran("ModifiedBy") = "(File CleanUp)"
                    regularTran("ModifiedOn") = DateTime.Now
                    regularTran("Comments") = String.Format("IS Hours merged from session ({0} - {1} hrs) on {2:dd/MM/yy HH:mm}", issTran("SessionName"), regularTran("ISHours"), DateTime.Now)
                End If
            End If

            'remove all ISS Transactions having zero amount
            For Each ISSZeroedTran As DataRow In (From row As DataRow In selectedTran
                                                  Where BookingManager.IsISSSession($"{row("SessionName")}"))
                ' Zero-amount ISS rows are deleted in every group, whatever its size, after any
                ' merge above has already read their hours.
                If DecCheck(ISSZeroedTran("Amount")) = Decimal.Zero Then
                    ISSZeroedTran.Delete()
                End If
            Next
            ' The keys are read from the first row not marked Deleted, using its Original version,
            ' which exists for both unchanged and modified rows. If every row in the group was
            ' deleted, FirstOrDefault gives Nothing, the ?( yields Nothing, and each string
            ' interpolates to empty.
            Dim childGuid As String = $"{(From row As DataRow In selectedTran Where row.RowState <> DataRowState.Deleted).FirstOrDefault()?("ChildGuid", DataRowVersion.Original)}"
            Dim familyGuid As String = $"{(From row As DataRow In selectedTran Where row.RowState <> DataRowState.Deleted).FirstOrDefault()?("FamilyGuid", DataRowVersion.Original)}"
            Dim yearWeek As String = $"{(From row As DataRow In selectedTran Where row.RowState <> DataRowState.Deleted).FirstOrDefault()?("YearWeek", DataRowVersion.Original)}"
            ' Deduplicates on child and week only, so the family stored with the first tuple for
            ' that pair is the one summarised.
            If Not affectedChildren.Any(Function(t) t.Item1 = childGuid AndAlso t.Item3 = yearWeek) Then
                affectedChildren.Add(New Tuple(Of String, String, String)(childGuid, familyGuid, yearWeek))
            End If
        Next
        ' Saves merges and deletions with AccountTransactionsGuid named as the key column, before
        ' any summary is recomputed.
        DatabaseUtils.UpdateTableData(dtTinyTransaction, "AccountTransactions", {"AccountTransactionsGuid"})
        For Each ChildguidYearWeek As Tuple(Of String, String, String) In affectedChildren
            Dim childGuid As String = ChildguidYearWeek.Item1
            Dim familyGuid As String = ChildguidYearWeek.Item2
            Dim yearWeek As String = ChildguidYearWeek.Item3
            affectedSummarySummariser.SummariseAccount(childGuid, familyGuid, yearWeek)
        Next
    End Sub

#End Region

#Region " Functions to Interface with Progress bars "
    ''' <summary>
    ''' Sets the block style and Maximum before Value. The whole lambda runs on the UI thread, and
    ''' Invoke waits for it, so a worker sees the change applied when this returns. ProgressBar
    ''' rejects a currentValue outside 0 to maxValue with an exception.
    ''' </summary>
    Public Sub SetProgress(pgb As ProgressBar, maxValue As Integer, Optional currentValue As Integer = 0)

        Me.uiDispatcher.Invoke(Sub()
                                   pgb.Style = ProgressBarStyle.Blocks
                                   pgb.Maximum = maxValue
                                   pgb.Value = currentValue
                               End Sub)

    End Sub
    ''' <summary>
    ''' ProgressBar.Increment stops at Maximum, so an overshoot leaves the bar full instead of
    ''' throwing.
    ''' </summary>
    Public Sub IncrementProgress(pgb As ProgressBar, value As Integer)

        Me.uiDispatcher.Invoke(Sub() pgb.Increment(value))

    End Sub

    ''' <summary>
    ''' MarqueeAnimationSpeed is a time in milliseconds and lower is faster, so 1 gives the quickest
    ''' continuous sweep for work of unknown length.
    ''' </summary>
    Public Sub SetProgressAsMarquee(pgb As ProgressBar)

        Me.uiDispatcher.Invoke(Sub()
                                   pgb.Style = ProgressBarStyle.Marquee
                                   pgb.MarqueeAnimationSpeed = 1
                               End Sub)

    End Sub

#End Region


#Region "Create SQL Triggers"
    ''' <summary>
    ''' Runs frmUpdateDataStructure.CreateTriggerTriggers on the UI thread. Complete is shown only
    ''' after it returns, and an exception from it is not caught here.
    ''' </summary>
    Private Sub butCreateTriggers_Click(sender As Object, e As EventArgs) Handles butCreateTriggers.Click


        Call frmUpdateDataStructure.CreateTriggerTriggers()

        MsgBox("Complete")
    End Sub

#End Region

#Region "Check If List Table is OK"

    ''' <summary>
    ''' Gives each List row a ListGuid if it lacks one, then copies each list's ListGuid onto the
    ''' ListFamily rows whose ListID equals that list's ID. Both tables are read on one connection
    ''' and edited in the DataSet. They are then written back on a second connection through fresh
    ''' adapters, whose command builders generate the UPDATE statements from the same SELECT text.
    ''' </summary>
    Private Sub butCheckListsTable_Click(sender As Object, e As EventArgs) Handles butCheckListsTable.Click


        Dim DS As New DataSet
        Dim DCB As MySqlCommandBuilder
        Dim strSQL As String

        Dim lngID As Long

        Using dbConnection As New MySqlConnection(gblConnectionString)
            dbConnection.Open()

            strSQL = "Select * From List "

            Using DTa As New MySqlDataAdapter(strSQL, dbConnection)
                DCB = New MySqlCommandBuilder(DTa)

                DTa.Fill(DS, "List")
            End Using

            strSQL = "Select * From ListFamily "
            Using DTa As New MySqlDataAdapter(strSQL, dbConnection)
                DCB = New MySqlCommandBuilder(DTa)

                DTa.Fill(DS, "ListFamily")
            End Using
        End Using

        For Each drwList As DataRow In DS.Tables("List").Rows

            lngID = NumCheck(drwList!ID)

            Dim strGuid As Object
            ' Compared as text: an empty value or a single space counts as missing and gets a new
            ' GUID, while a value starting with any visible character is kept.
            If dbNullCheck(drwList!ListGuid) <= " " Then
                drwList!ListGuid = Guid.NewGuid.ToString

            End If

            strGuid = drwList!listguid

            ' Every ListFamily row is checked for each List row, so the cost grows with the
            ' product of the two row counts.
            For Each drwListFamily As DataRow In DS.Tables("ListFamily").Rows

                If drwListFamily!ListID = lngID Then
                    drwListFamily!ListGuid = strGuid

                End If

            Next drwListFamily

        Next drwList

        Using dbConnection As New MySqlConnection(gblConnectionString)

            dbConnection.Open()

            strSQL = "Select * From List "
            Using DTa As New MySqlDataAdapter(strSQL, dbConnection)
                DCB = New MySqlCommandBuilder(DTa)
                ' Updating with an adapter that did not fill the table still works, because each
                ' row carries its own RowState, and only added, modified or deleted rows are sent.
                DTa.Update(DS.Tables("List"))
            End Using


            strSQL = "Select * From ListFamily "
            Using DTa As New MySqlDataAdapter(strSQL, dbConnection)
                DCB = New MySqlCommandBuilder(DTa)
                DTa.Update(DS.Tables("ListFamily"))
            End Using

        End Using


    End Sub

#End Region

#Region "Reset Global Unique Variables ID's "
    ''' <summary>
    ''' Regenerates family, child, session and classification GUIDs and rewrites every listed column
    ''' that refers to them. The old values are read into DataTables before their loop starts, so a
    ''' row whose GUID changes is not visited again. The centre GUID is not replaced: the value read
    ''' from CentreDetails is written back and stamped on every row of the listed tables. One
    ''' command object is reused, with its text and parameters swapped before each statement.
    ''' </summary>
    Private Sub ResetGuids()

        Dim objSQL2 As New MySqlCommand
        Dim objConnection2 As MySqlConnection

        objConnection2 = New MySqlConnection(gblConnectionString)
        objConnection2.Open()

        objSQL2.Connection = objConnection2

        ' The Update below has no Where clause, so if CentreDetails holds several rows, all of
        ' them receive this single value.
        Dim strCentreGuid = gblDBConnector.GetSQLValue("Select CentreDetailsGUID From CentreDetails ")
        objSQL2.Parameters.AddWithValue("@centreGuid", strCentreGuid)

        ''Update CentreDetails 
        objSQL2.CommandText = "Update CentreDetails Set CentreDetailsGUID = @centreGuid"
        objSQL2.ExecuteNonQuery()

        ''Update Families 
        objSQL2.CommandText = "Update Families Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()

        ''Update Children 
        objSQL2.CommandText = "Update Children Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()
        ''
        ''Update Classifications 
        objSQL2.CommandText = "Update Classifications Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()
        ''
        ''Update Sessions 
        objSQL2.CommandText = "Update Sessions Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()
        ''
        ''Update AccountSummary 
        objSQL2.CommandText = "Update AccountSummary Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()
        ''
        ''Update AccountTransactions 
        objSQL2.CommandText = "Update AccountTransactions Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()
        ''
        ''Update CCSEnrolments 
        objSQL2.CommandText = "Update CCSEnrolments Set CentreGuid = @centreGuid"
        objSQL2.ExecuteNonQuery()


        'FamilyGuid , Reset 
        Dim dtbFamilyGuid = gblDBConnector.GetDataTable("Select FamilyGUID From Families ")

        Dim strFamilyGuid As Object
        ' For each family the dependent tables are repointed first and the Families row last, all
        ' matched on the old GUID. A failure partway through leaves that family's rows split
        ' between the old and new values, since the statements are run one by one.
        For Each rowFamily As DataRow In dtbFamilyGuid.Rows

            strFamilyGuid = rowFamily!FamilyGUID
            Dim strFamilyConverted = Guid.NewGuid.ToString

            ' Clear also drops @centreGuid, which is no longer needed once the centre updates
            ' above have run.
            objSQL2.Parameters.Clear()
            objSQL2.Parameters.AddWithValue("@newGuid", strFamilyConverted)
            objSQL2.Parameters.AddWithValue("@oldGuid", strFamilyGuid)

            ''Update Children
            objSQL2.CommandText = "Update Children Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update AccountSummary
            objSQL2.CommandText = "Update AccountSummary Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update AccountTransactions
            objSQL2.CommandText = "Update AccountTransactions Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Receipt
            objSQL2.CommandText = "Update Receipt Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Refunds
            objSQL2.CommandText = "Update Refunds Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()
            ' 
            ''Update EziDebitTransactions
            objSQL2.CommandText = "Update EziDebitTransactions Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update FamilyPaymentGateway
            objSQL2.CommandText = "Update FamilyPaymentGateway Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Families
            objSQL2.CommandText = "Update Families Set FamilyGuid = @newGuid Where FamilyGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

        Next rowFamily

        '                     ChildrenGUID , Reset 
        Dim dtbChildrenGuid = gblDBConnector.GetDataTable("Select ChildrenGUID From Children ")

        Dim strChildrenGUID As Object
        ' The same pattern for children: enrolment, summary, transaction, booking-template and
        ' debit-transaction rows follow the new ChildrenGUID before the Children row itself
        ' changes.
        For Each rowChildren As DataRow In dtbChildrenGuid.Rows

            strChildrenGUID = rowChildren!ChildrenGUID
            Dim strChildrenConverted = Guid.NewGuid.ToString

            objSQL2.Parameters.Clear()
            objSQL2.Parameters.AddWithValue("@newGuid", strChildrenConverted)
            objSQL2.Parameters.AddWithValue("@oldGuid", strChildrenGUID)

            ''Update CCSEnrolments
            objSQL2.CommandText = "Update CCSEnrolments Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update CCSEnrolmentSessions
            objSQL2.CommandText = "Update CCSEnrolmentSessions Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update AccountSummary
            objSQL2.CommandText = "Update AccountSummary Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update AccountTransactions
            objSQL2.CommandText = "Update AccountTransactions Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()
            '
            ''Update BookingsTemplate
            objSQL2.CommandText = "Update BookingsTemplate Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update EziDebitTransactions
            objSQL2.CommandText = "Update EziDebitTransactions Set ChildGuid = @newGuid Where ChildGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Children
            objSQL2.CommandText = "Update Children Set ChildrenGUID = @newGuid Where ChildrenGUID = @oldGuid"
            objSQL2.ExecuteNonQuery()

        Next rowChildren


        '                     SessionsGUID , Reset 
        Dim dtbSessionsGuid = gblDBConnector.GetDataTable("Select SessionsGUID From Sessions ")

        Dim strSessionsGUID As Object
        ' Session GUIDs are referenced from AccountTransactions.EntryGuid, so a transaction's
        ' EntryGuid is rewritten only when it held this session's old value.
        For Each rowSessions As DataRow In dtbSessionsGuid.Rows

            strSessionsGUID = rowSessions!SessionsGUID
            Dim strSessionsGUIDConverted = Guid.NewGuid.ToString

            objSQL2.Parameters.Clear()
            objSQL2.Parameters.AddWithValue("@newGuid", strSessionsGUIDConverted)
            objSQL2.Parameters.AddWithValue("@oldGuid", strSessionsGUID)

            ''Update AccountTransactions
            objSQL2.CommandText = "Update AccountTransactions Set EntryGuid = @newGuid Where EntryGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update BookingsTemplate
            objSQL2.CommandText = "Update BookingsTemplate Set SessionGUID = @newGuid Where SessionGUID = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update CCSEnrolmentSessions
            objSQL2.CommandText = "Update CCSEnrolmentSessions Set SessionsGUID = @newGuid Where SessionsGUID = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Sessions 
            objSQL2.CommandText = "Update Sessions Set SessionsGuid = @newGuid Where SessionsGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

        Next rowSessions


        '                     ClassificationsGUID , Reset 
        Dim dtbClassificationsGuid = gblDBConnector.GetDataTable("Select ClassificationsGuid From Classifications ")

        Dim strClassificationsGUID As Object
        ' Classification GUIDs are also matched against the suburb columns of Families and
        ' CentreDetails and against AccountTransactions.EntryGuid, so any of those holding a
        ' classification's old GUID receives its new one.
        For Each rowClassifications As DataRow In dtbClassificationsGuid.Rows

            strClassificationsGUID = rowClassifications!ClassificationsGUID
            Dim strClassificationsGUIDConverted = Guid.NewGuid.ToString

            objSQL2.Parameters.Clear()
            objSQL2.Parameters.AddWithValue("@newGuid", strClassificationsGUIDConverted)
            objSQL2.Parameters.AddWithValue("@oldGuid", strClassificationsGUID)

            ''Update Sessions 
            objSQL2.CommandText = "Update Sessions Set ClassGUID = @newGuid Where ClassGUID = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update AccountTransactions
            objSQL2.CommandText = "Update AccountTransactions Set EntryGuid = @newGuid Where EntryGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Families
            objSQL2.CommandText = "Update Families Set GuardiansSuburbGuid = @newGuid Where GuardiansSuburbGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Families
            objSQL2.CommandText = "Update Families Set PartnersSuburbGuid = @newGuid Where PartnersSuburbGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            'Now we add in the centre detials one too
            ''Update Centre Details
            objSQL2.CommandText = "Update CentreDetails Set SuburbGuid = @newGuid Where SuburbGuid = @oldGuid"
            objSQL2.ExecuteNonQuery()

            ''Update Classifications
            objSQL2.CommandText = "Update Classifications Set ClassificationsGUID = @newGuid Where ClassificationsGUID = @oldGuid"
            objSQL2.ExecuteNonQuery()


        Next rowClassifications


        objConnection2.Close()

    End Sub

    ''' <summary>
    ''' For each receipt whose YearWeek is above '1826' compared as text, this finds EntryType 1
    ''' transactions in that YearWeek range whose Description characters 5 to 9 equal the ReceiptNo.
    ''' It then points their EntryGuid at the receipt's ReceiptGuid. ReceiptNo is placed unquoted,
    ''' so MySQL compares the two numerically: characters 01234 match receipt 1234. The inner join
    ''' limits matches to transactions whose child exists.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs)

        Dim dtbReceipt = gblDBConnector.GetDataTable("Select * From Receipt Where YearWeek > '1826' Order by ReceiptNo")

        For Each rowReceipt In dtbReceipt.Rows

            Dim dtbTrans = gblDBConnector.GetDataTable("" &
                                                            " Select AccountTransactionsGuid, Surname, Firstname, mid(Description,5,5) as rec , YearWeek " &
                                                            " From AccountTransactions Inner Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid " &
                                                            " Where mid(Description,5,5) = " & rowReceipt.item("ReceiptNo") & " and EntryType = 1 and YearWeek > '1826'")

            If dtbTrans.Rows.Count > 0 Then
                Dim parentID = rowReceipt.item("ReceiptGuid")
                For Each rowTrans In dtbTrans.Rows

                    Dim trasnactionID As String = rowTrans.Item("AccountTransactionsGuid").ToString


                    gblDBConnector.GetDataTable("Update AccountTransactions Set EntryGuid = '" & parentID & "' Where AccountTransactionsGuid = '" & trasnactionID & "'")


                    gblDBConnector.ExecuteNonQuery("Update AccountTransactions Set EntryGuid = '" & parentID & "' Where AccountTransactionsGuid = '" & trasnactionID & "'")


                Next


            End If

        Next


    End Sub

#End Region

#Region "Orphan Objects"


#Region "Orphan Children"
    ''' <summary>
    ''' Lists children whose FamilyGuid has no row in Families. The left join keeps children with no
    ''' family so their names are still available; the orphan test itself is the DataTable.Select
    ''' against the family GUIDs read separately. Each orphan becomes an unticked GridEX1 row with
    ''' its ChildrenGuid in PrimaryGuid.
    ''' </summary>
    Private Sub butOrphanChildren_Click_1(sender As Object, e As EventArgs) Handles butOrphanChildren.Click


        Dim DS As New DataSet

        'Put all the children in 1 table.
        Dim dtbChildren = gblDBConnector.GetDataTable("Select Guardianssurname, GuardiansFirstname, Children.FamilyGuid, Surname, Firstname, Children.ChildrenGuid as PrimaryGuid From Children Left Join  Families on Children.FamilyGuid  = Families.FamilyGuid  ")

        'Put all the parents in a table
        Dim dtbFamilies = gblDBConnector.GetDataTable("Select FamilyGuid From Families  ")

        Dim intRecordCount As Integer = dtbChildren.Rows.Count
        Dim intRecordCount2 As Integer = 0
        Dim intRecordsRemaining As Integer = 0

        DS.Tables.Add(dtbChildren)

        'Clear Items
        Me.GridEX1.ClearItems()

        For Each objChildrenToCheck In dtbChildren.Rows

            'Put all the children in a 'pot', we take them one by one, and see if their parents exist in the parents list.
            'If the parent guid doesn't exist in the parent table, we are safe to assume that the child is an orphan. 

            Dim rows() As DataRow = dtbFamilies.Select("FamilyGuid = '" & objChildrenToCheck.Item("FamilyGuid") & "'")

            intRecordCount2 += 1
            Application.DoEvents()

            'Seek for matches.

            If rows.Length = 0 Then
                'No record found at all.
                intRecordsRemaining += 1

                Call GridEX1.AddItem()

                Dim gridEXRo = Me.GridEX1.GetRow(Me.GridEX1.RowCount - 1)

                gridEXRo.BeginEdit()

                ' For an orphan the left join returns no guardian, so DBNull.ToString leaves the
                ' Family cell empty.
                gridEXRo.Cells("Family").Value = objChildrenToCheck("Guardianssurname").ToString
                gridEXRo.Cells("Child").Value = objChildrenToCheck("Surname").ToString
                gridEXRo.Cells("PrimaryGuid").Value = objChildrenToCheck("PrimaryGuid").ToString

                gridEXRo.Cells("Selected").Value = False

                gridEXRo.EndEdit()

            End If

            ' Shows rows scanned against the total plus the orphan count, e.g. 5 of 20 (Orphans
            ' 2).
            Me.lblCounter.Text = " " & intRecordCount2 & " of  " & intRecordCount & "   (Orphans  " & intRecordsRemaining & ")"

        Next
        'End of one big scan.

        Me.GridEX1.Refresh()

        Me.lblCounter.Text = " " & intRecordCount2 & " of  " & intRecordCount & "   (Orphans  " & intRecordsRemaining & "   Completed)"


    End Sub

    ''' <summary>
    ''' Deletes the Children row for each ticked grid row. The counter shows deletions against all
    ''' grid rows, and the grid keeps its rows afterwards.
    ''' </summary>
    Private Sub butDeleteChildren_Click(sender As Object, e As EventArgs) Handles butDeleteChildren.Click

        Dim intRecordCount = Me.GridEX1.RowCount
        Dim intRecordCount2 As Integer = 0

        For Each obj In Me.GridEX1.GetRows

            If obj.Cells("Selected").Value = True Then
                intRecordCount2 += 1

                Dim dt As Object = Me.GridEX1.GetRow(obj.Position).Cells("PrimaryGuid").Value

                gblDBConnector.ExecuteNonQuery("Delete From Children Where ChildrenGuid = '" & dt & "'")
            End If
            Me.lblCounter.Text = " " & intRecordCount2 & " of  " & intRecordCount & " "

        Next

        Me.lblCounter.Text = " " & intRecordCount2 & " of  " & intRecordCount & "  Completed)"

    End Sub
#End Region

#Region "Orphan FamilI"
    ''' <summary>
    ''' Lists families that no child row refers to as unticked GridEX1 rows. This grid is shared
    ''' with the orphan-children scan, so running it replaces that list, and the delete buttons act
    ''' on whichever list is shown.
    ''' </summary>
    Private Sub butOrphanFamilies_Click(sender As Object, e As EventArgs) Handles butOrphanFamilies.Click

        Dim DS As New DataSet

        'Put all the children in 1 table.
        Dim dtbChildren = gblDBConnector.GetDataTable("Select FamilyGuid From Children ")

        'Put all the parents in a table
        Dim dtbFamilies = gblDBConnector.GetDataTable("Select FamilyGuid as PrimaryGuid, GuardiansSurname From Families ")

        Dim intRecordCount As Integer = dtbFamilies.Rows.Count
        Dim intRecordCount2 As Integer = 0

        DS.Tables.Add(dtbChildren)

        'Clear Items
        Me.GridEX1.ClearItems()

        For Each objFamiliesToCheck In dtbFamilies.Rows

            'Put all the families in a 'pot', we take them one by one, and see if they have any children in the children list.
            'If the family guid doesn't exist in the children table, we are safe to assume that the family is an orphan. 

            Dim rows() As DataRow = dtbChildren.Select("FamilyGuid = '" & objFamiliesToCheck.Item("PrimaryGuid") & "'")

            intRecordCount2 += 1
            Me.lblCounter.Text = " " & intRecordCount2 & " of  " & intRecordCount & ""

            Application.DoEvents()

            'Seek for matches.

            If rows.Length = 0 Then
                'No record found at all.

                Call GridEX1.AddItem()

                Dim gridEXRo = Me.GridEX1.GetRow(Me.GridEX1.RowCount - 1)

                gridEXRo.BeginEdit()

                gridEXRo.Cells("Family").Value = objFamiliesToCheck("Guardianssurname").ToString

                gridEXRo.Cells("PrimaryGuid").Value = objFamiliesToCheck("PrimaryGuid").ToString

                gridEXRo.Cells("Selected").Value = False

                gridEXRo.EndEdit()

            End If

        Next
        'End of one big scan.

        Me.GridEX1.Refresh()

    End Sub

    ''' <summary>
    ''' Unlike the children delete, this counter advances for every grid row, ticked or not, so it
    ''' reports rows visited rather than families deleted.
    ''' </summary>
    Private Sub butDeleteFamilies_Click(sender As Object, e As EventArgs) Handles butDeleteFamilies.Click

        Dim intRecordCount = Me.GridEX1.RowCount
        Dim intRecordCount2 As Integer = 0

        For Each obj In Me.GridEX1.GetRows

            If obj.Cells("Selected").Value = True Then

                Dim dt As Object = Me.GridEX1.GetRow(obj.Position).Cells("PrimaryGuid").Value

                gblDBConnector.ExecuteNonQuery("Delete From Families Where FamilyGuid = '" & dt & "'")
            End If
            intRecordCount2 += 1
            Me.lblCounter.Text = intRecordCount2 & " of " & intRecordCount
            Application.DoEvents()

        Next

        Me.lblCounter.Text = intRecordCount2 & " of " & intRecordCount & "  Completed"

    End Sub



#End Region

#Region "Delete Trans and Orphan Transactions "
    ''' <summary>
    ''' Lists transactions whose ChildGuid matches no Children row into GridEX2, with the bracketed
    ''' count showing orphans found so far. A null ChildGuid becomes an empty string here, so such a
    ''' transaction is listed unless some child has an empty GUID.
    ''' </summary>
    Private Sub butOrphanTransaction_Click_1(sender As Object, e As EventArgs) Handles butOrphanTransaction.Click

        Dim dtbTransactions = gblDBConnector.GetDataTable("Select AccountTransactionsGuid, YearWeek, EntryType, ChildGuid From AccountTransactions Order By TransDate ")
        Dim dtbChildren = gblDBConnector.GetDataTable("Select ChildrenGuid, Surname, Firstname, Visible From Children ")

        Dim intRecordCount = dtbTransactions.Rows.Count
        Dim intCount1 As Integer = 0
        Dim intCount2 As Integer = 0

        'Clear Items
        Me.GridEX2.ClearItems()

        For Each objTrans In dtbTransactions.Rows

            intCount1 += 1

            Me.lblCounter.Text = " " & intCount1 & " of  " & intRecordCount & "   (" & intCount2 & ") "

            Dim objChildren = dtbChildren.Select("ChildrenGuid = '" & objTrans.Item("ChildGuid").ToString & "' ")

            If objChildren.Length = 0 Then
                intCount2 += 1

                Me.GridEX2.AddItem()

                Dim gridEXRow = Me.GridEX2.GetRow(Me.GridEX2.RowCount - 1)
                gridEXRow.BeginEdit()

                gridEXRow.Cells("YearWeek").Value = objTrans.Item("YearWeek").ToString
                gridEXRow.Cells("EntryType").Value = objTrans.Item("EntryType").ToString
                gridEXRow.Cells("PrimaryGuid").Value = objTrans.Item("AccountTransactionsGuid").ToString
                gridEXRow.Cells("Selected").Value = False

                gridEXRow.EndEdit()

            End If

            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Deletes ticked rows from AccountTransactions by PrimaryGuid, so GridEX2 must hold the
    ''' transaction scan; after a summary scan those GUIDs match no transaction.
    ''' </summary>
    Private Sub butDeleteTrans_Click(sender As Object, e As EventArgs) Handles butDeleteTrans.Click

        Dim intRecordCount = Me.GridEX2.RowCount
        Dim intRecordCount1 As Integer = 0
        Dim intRecordCount2 As Integer = 0

        For Each obj In Me.GridEX2.GetRows


            intRecordCount1 += 1
            If obj.Cells("Selected").Value = True Then
                Dim dt As Object = Me.GridEX2.GetRow(obj.Position).Cells("PrimaryGuid").Value

                gblDBConnector.ExecuteNonQuery("Delete From AccountTransactions Where AccountTransactionsGuid = '" & dt & "'")

                intRecordCount2 += 1
            End If

            Me.lblCounter.Text = " " & intRecordCount1 & " of  " & intRecordCount & "   (" & intRecordCount2 & ") "
            Application.DoEvents()

        Next

        Me.lblCounter.Text = " " & intRecordCount1 & " of  " & intRecordCount & "   (" & intRecordCount2 & ")   Completed"

    End Sub

#End Region


#Region "Delete and Orphan Summary "

    ''' <summary>
    ''' The same scan as for transactions but over AccountSummary, ordered by YearWeek. It refills
    ''' the shared GridEX2 and leaves its EntryType cells empty.
    ''' </summary>
    Private Sub butOrphanSummary_Click(sender As Object, e As EventArgs) Handles butOrphanSummary.Click

        Dim dtbSummary = gblDBConnector.GetDataTable("Select AccountSummaryGuid, YearWeek, ChildGuid From AccountSummary Order By YearWeek ")
        Dim dtbChildren = gblDBConnector.GetDataTable("Select ChildrenGuid, concat_ws(' ' ,trim(Surname), Trim(Firstname)) as ChildsFullName From Children ")

        Dim intRecordCount = dtbSummary.Rows.Count

        Dim intCount1 As Integer = 0
        Dim intCount2 As Integer = 0

        'Clear Items
        Me.GridEX2.ClearItems()

        For Each objTrans In dtbSummary.Rows

            intCount1 += 1
            Me.lblCounter.Text = " " & intCount1 & " of  " & intRecordCount & "   (" & intCount2 & ") "

            Dim objChildren = dtbChildren.Select("ChildrenGuid = '" & objTrans.Item("ChildGuid").ToString & "' ")

            If objChildren.Length = 0 Then
                intCount2 += 1

                Me.GridEX2.AddItem()

                Dim gridEXRow = Me.GridEX2.GetRow(Me.GridEX2.RowCount - 1)
                gridEXRow.BeginEdit()

                gridEXRow.Cells("YearWeek").Value = objTrans.Item("YearWeek").ToString
                gridEXRow.Cells("PrimaryGuid").Value = objTrans.Item("AccountSummaryGuid").ToString
                gridEXRow.Cells("Selected").Value = False

                gridEXRow.EndEdit()

            End If

            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Deletes ticked rows from AccountSummary by PrimaryGuid, so GridEX2 must hold the summary
    ''' scan; after a transaction scan those GUIDs match no summary and nothing is removed.
    ''' </summary>
    Private Sub butDeleteSummary_Click(sender As Object, e As EventArgs) Handles butDeleteSummary.Click

        Dim intRecordCount = Me.GridEX2.RowCount
        Dim intRecordCount1 As Integer = 0
        Dim intRecordCount2 As Integer = 0

        For Each obj In Me.GridEX2.GetRows

            intRecordCount1 += 1

            If obj.Cells("Selected").Value = True Then
                Dim dt As Object = Me.GridEX2.GetRow(obj.Position).Cells("PrimaryGuid").Value

                gblDBConnector.ExecuteNonQuery("Delete From AccountSummary Where AccountSummaryGuid = '" & dt & "'")
                intRecordCount2 += 1
            End If

            Me.lblCounter.Text = " " & intRecordCount1 & " of  " & intRecordCount & "   (" & intRecordCount2 & ")   Completed "

            Application.DoEvents()
        Next
    End Sub
    ''' <summary>
    ''' The caption doubles as the toggle state. While it reads Select All, every row is ticked and
    ''' the caption becomes Clear; otherwise every row is unticked and the caption returns to Select
    ''' All.
    ''' </summary>
    Private Sub butSelectAllSummary_Click(sender As Object, e As EventArgs) Handles butSelectAllSummary.Click

        For Each obj In Me.GridEX2.GetRows

            obj.BeginEdit()

            obj.Cells("Selected").Value = (butSelectAllSummary.Text = "Select All")

            obj.EndEdit()

        Next

        If butSelectAllSummary.Text = "Select All" Then
            butSelectAllSummary.Text = "Clear"
        Else
            butSelectAllSummary.Text = "Select All"
        End If
    End Sub

    ''' <summary>
    ''' The same toggle for GridEX1, so it ticks orphan children or orphan families, whichever scan
    ''' last filled the grid.
    ''' </summary>
    Private Sub butSelectAllFamilies_Click(sender As Object, e As EventArgs) Handles butSelectAllFamilies.Click
        For Each obj In Me.GridEX1.GetRows

            obj.BeginEdit()

            obj.Cells("Selected").Value = (butSelectAllFamilies.Text = "Select All")

            obj.EndEdit()

        Next

        If butSelectAllFamilies.Text = "Select All" Then
            butSelectAllFamilies.Text = "Clear"
        Else
            butSelectAllFamilies.Text = "Select All"
        End If
    End Sub


    ''' <summary>
    ''' Sets each child's Firstday to the TransDate of their earliest fee-generated Fees
    ''' transaction. The query selects TransDate first and sorts ascending, so its first row holds
    ''' the earliest date. A child with no such transaction gets Nothing back and keeps the current
    ''' Firstday, and the label and DoEvents run only for updated children.
    ''' </summary>
    Private Sub butChildrensFirstDay_Click(sender As Object, e As EventArgs) Handles butChildrensFirstDay.Click
        'One small babysteps in 1.0.4 build for child.firstday
        Dim dtbChildren = gblDBConnector.GetDataTable("Select ChildrenGUID, Surname, Firstname From Children order by Surname, Firstname ")

        Dim intRecordCount = dtbChildren.Rows.Count
        Dim intRecordCount2 As Integer = 0

        For Each objChildren As DataRow In dtbChildren.Rows

            intRecordCount2 += 1

            'So we start cherry picking.
            Dim firstdto = gblDBConnector.GetSQLValue("Select TransDate, ChildGuid  from AccountTransactions where EntryType = " & EntryTypes.Fees &
                                                      $" and FeeGenerated = True and childGuid = '{objChildren("ChildrenGuid")}' order by TransDate Asc")

            If Not IsNothing(firstdto) Then

                lblFirstDays.Text = intRecordCount2 & " of " & intRecordCount & "  " & objChildren("Surname") & "  " & objChildren("Firstname") & "  " & SqlDate(DateCheck(firstdto))

                gblDBConnector.ExecuteNonQuery($"Update Children Set Firstday = {SqlDate(DateCheck(firstdto))} Where ChildrenGuid = '{objChildren("ChildrenGuid")}'")

                Application.DoEvents()

            End If

        Next

        lblFirstDays.Text = intRecordCount2 & " of " & intRecordCount & "  Completed "

    End Sub


#End Region

#Region "Call and manage DeleteCCSPayments() "

    ''' <summary>
    ''' After confirmation, disables the whole TabControl and shows the wait cursor so no other
    ''' cleanup can start, then runs DeleteCCSPayments on a thread-pool thread through Task.Run.
    ''' After Await, execution continues on the UI thread. An exception from the worker surfaces at
    ''' the Await and is shown by ShowErrorMessage, and Finally re-enables the tabs either way.
    ''' </summary>
    Private Async Sub btnDeleteAllThePayments_Click(sender As Object, e As EventArgs)

        If Me.ShowConfirm("Are you sure? All CCS payments will be erased from the face of DordaNia.", "Confirmation") = DialogResult.Yes Then

            Try
                Me.TabControl1.Enabled = False
                Me.UseWaitCursor = True
                ' DoEvents lets the disabled tabs and wait cursor paint before the work starts.
                Application.DoEvents()

                Await Task.Run(Sub() DeleteCCSPayments())

                ' This code is already back on the UI thread after Await, so this Invoke applies
                ' the label text directly.
                Me.uiDispatcher.Invoke(Sub() Me.lblDeleteCCSPaymentsStatusReport.Text = String.Format("Payments deleted and children account recalculated.{0}Now you need to download the payments again from July 2nd.", Environment.NewLine))

                MessageBox.Show("Now you need to download the payments again from July 2nd.", "Fixed Government Problems..", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Catch ex As Exception
                Me.ShowErrorMessage(ex, "Unsuccessful")
            Finally
                Me.TabControl1.Enabled = True
                Me.UseWaitCursor = False
                Application.DoEvents()
            End Try

        End If

    End Sub

#End Region

#End Region

End Class

#End Region
