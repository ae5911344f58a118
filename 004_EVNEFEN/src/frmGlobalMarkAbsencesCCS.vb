' Marks or clears absences on many fee transactions at once. RefreshGrid loads the fee
' transactions for a year-week range into GridEX1 and adds an unticked Selected column. The user
' ticks rows one by one or with Select All, and can narrow the grid by date or class first.
' btnUpdate_Click writes absence details for each ticked row to AccountTransactions, and
' btnClearAbsence_Click resets them. Both then refetch through RefreshGrid. SelectedWeek holds the
' range text built by the last refresh; the grid query and the printed report heading both use it,
' so a refresh must come before printing.
Imports Janus.Windows.GridEX
Imports Janus.Windows.GridEX.EditControls

Imports VALLANOR.CCS.Model
Imports MySql.Data
Public Class frmGlobalMarkAbsencesCCS

#Region "Declarations"

    ''' <summary>
    ''' Set at the end of Load; until then cmbTypeOfCare_SelectedIndexChanged leaves the grid alone.
    ''' </summary>
    Dim loadComplete As Boolean
    Dim mData As DataTable
    ''' <summary>
    ''' A SQL BETWEEN fragment built by RefreshGrid, for example "Between '2510' and '2512' ". It is
    ''' reused unchanged in the report heading.
    ''' </summary>
    Dim SelectedWeek As String

#End Region

    Private Sub cmbTypeOfCare_SelectedIndexChanged(sender As Object, e As EventArgs)

        'only if the combo has completed it's load
        If loadComplete Then

            'remove the items from the grid (if any)
            GridEX1.ClearItems()

        End If


    End Sub

    Private Sub frmGlobalMarkAbsencesCCS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'set the default yearweek value to 2 weeks before the current yearweek
        txtFromWeekNo.Text = AddToYearWeek(CentreYearWeek, -2)

        'set the default yearweek value to the current/selected yearweek
        txtToWeekNo.Text = CentreYearWeek

        'set the various buttons Left positions once window is sized (to make the minimum that it can be a constant)
        butRefresh.Left = 20
        ' Each button is placed a fixed distance after the previous one: Date at 170, Class at
        ' 280, Select All at 430. Clear Absence sits 155 right of Print, and the form is 400 wider
        ' than Print's left edge.
        butApplyFilterDate.Left = 170
        butApplyFilterClass.Left = butApplyFilterDate.Left + 110
        butSelectAll.Left = butApplyFilterClass.Left + 150
        butPrint.Left = btnUpdate.Left
        btnClearAbsence.Left = butPrint.Left + 155
        Me.Width = butPrint.Left + 400

        loadComplete = True


        Dim metadata As New List(Of clsMetadataValue)
        metadata = GetAbsenceReasons
        ' The blank first entry lets the user leave the reason empty; the update then writes an
        ' empty string as AbsenceReason.
        cmbAbsenceReasons.Items.Add("")
        For Each mValue In metadata
            cmbAbsenceReasons.Items.Add(mValue.Description)
        Next

    End Sub

    ''' <summary>
    ''' One handler serves both week boxes, and sender.Name picks which date label to set. It reads
    ''' sender late-bound as Object.
    ''' </summary>
    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtToWeekNo.TextChanged, txtFromWeekNo.TextChanged

        Dim YW As String = sender.Text.ToString

        ' Only four-character entries are looked up; any other length blanks the matching label so
        ' no stale date remains while typing.
        If YW.Trim.Length = 4 Then

            'is this yearweek in a valid range
            If YW > "0801" And YW < "3152" Then
                'populate the from and to date for this week
                Select Case sender.name
                    Case "txtFromWeekNo"
                        lblFromDate.Text = GetMondayDateFromYW(YW)
                    Case "txtToWeekNo"
                        ' The to-label shows the Monday returned for the week plus six days, the
                        ' last day of that week.
                        lblToDate.Text = DateAdd(DateInterval.Day, 6.0, GetMondayDateFromYW(YW))
                End Select
            End If
        Else
            Select Case sender.name
                Case "txtFromWeekNo"
                    lblFromDate.Text = ""
                Case "txtToWeekNo"
                    lblToDate.Text = ""
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Each ticked row gets one UPDATE on a single connection opened here and closed in Finally.
    ''' ISS sessions only get SessionType "ISS Absence" and the comment text. Other rows get the
    ''' absent, kiosk-lock and document-held flags, the chosen reason, and a description. UserName
    ''' is also stamped into the grid row so the change shows before the refetch.
    ''' </summary>
    Private Sub btnUpdate_Click(sender As System.Object, e As System.EventArgs) Handles btnUpdate.Click

        Dim FormatStyle1 As New Janus.Windows.GridEX.GridEXFormatStyle
        FormatStyle1.BackColor = Color.Red

        Dim LoggedInUser As String = KMLoginFullName()
        Dim comment As String = ""
        Dim recCount As Integer = 0


        Dim dbconn = gblDBConnector.GetDBConnection
        dbconn.Open()

        Dim cmd As MySqlClient.MySqlCommand = gblDBConnector.GetCommand
        cmd.Connection = dbconn

        Try
            For Each Row As GridEXRow In GridEX1.GetRows
                If Row.Cells("Selected").Value = True Then
                    ' A row counts as ISS when "ISS" appears anywhere in its SessionName text; the
                    ' match is case-sensitive.
                    If Row.Cells("SessionName").Value.ToString.Contains("ISS") Then
                        Row.BeginEdit()
                        Row.Cells("SessionType").Value = "ISS Absence"
                        Row.Cells("UserName").Value = LoggedInUser
                        Row.EndEdit()
                        ' This branch sets Description from @Comments, the full untrimmed comment
                        ' box, and leaves Absent and AbsenceReason as they were.
                        cmd.CommandText = "Update AccountTransactions set " &
                            "SessionType = 'ISS Absence', " &
                            "Description = @Comments, " &
                            "UserName = @UserName  " &
                            "Where AccountTransactionsGuid = @AccountTransactionsGuid"
                        recCount += 1

                    Else
                        Row.BeginEdit()
                        Row.Cells("UserName").Value = LoggedInUser
                        Row.EndEdit()
                        ' The description keeps the row's current text unless a non-blank comment
                        ' was typed. A typed comment replaces it, cut to its first 50 characters;
                        ' a 60-character comment keeps 50, a 20-character one keeps all 20.
                        comment = String.Format("{0}", Row.Cells("Description").Text)

                        If txtComments.Text.Trim.Length > 0 Then
                            comment = Mid(txtComments.Text, 1, 50)
                        End If

                        cmd.CommandText = " Update AccountTransactions set  Description = @Description, " &
                          " UserName = @UserName, " &
                          " KioskLock = 1, " &
                          " ModifiedOn = " & SqlDate(Now) & ", " &
                          " ModifiedBy = @UserName, " &
                          " AbsenceReason = @AbsenceReason, " &
                          " Absent = 1, " &
                          " AbsenceDocumentHeld = 1 Where AccountTransactionsGuid = @AccountTransactionsGuid"
                        recCount += 1
                    End If
                    ' Both branches above set CommandText, so every ticked row reaches this block.
                    ' All five parameters are added each time, although each statement names only
                    ' some of them.
                    If cmd.CommandText > "" Then
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Comments", txtComments.Text)
                        cmd.Parameters.AddWithValue("@Description", comment)
                        cmd.Parameters.AddWithValue("@UserName", LoggedInUser)
                        cmd.Parameters.AddWithValue("@AbsenceReason", cmbAbsenceReasons.Text)
                        cmd.Parameters.AddWithValue("@AccountTransactionsGuid", Convert.ToString(Row.Cells("AccountTransactionsGuid").Value))
                        gblDBConnector.ExecuteNonQuery(cmd, dbconn)
                    End If

                End If

            Next

            'refresh the grid with a new fetch
            Application.DoEvents()
            MsgBox(recCount & "  Records Updated ", vbOKOnly, "Globle Update Complete")
            ' The refetch drops filter deletions and ticks and shows the stored values.
            RefreshGrid()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dbconn.Close()
        End Try

    End Sub

    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the database for the chosen weeks, then resets ticks and filter
    ''' captions. The button stays disabled while it runs, and DoEvents lets the busy label paint
    ''' first.
    ''' </summary>
    Private Sub RefreshGrid()

        'pretend to be busy getting the data for the grid to ensure that the user doesn't press the button twice
        Me.butRefresh.Enabled = False
        Me.lblCurrentlyProcessing.Visible = True
        Application.DoEvents()

        ' Week text is spliced into a quoted SQL literal, so backslashes and single quotes are
        ' doubled first.
        Dim fromWeek As String = txtFromWeekNo.Text.Replace("\", "\\").Replace("'", "''")
        Dim toWeek As String = txtToWeekNo.Text.Replace("\", "\\").Replace("'", "''")

        ' Unchecked means one week: the from-week fills both ends, matching the hidden to-week
        ' box.
        If chkIncEndWeek.Checked = True Then
            SelectedWeek = "Between '" & fromWeek & "' and '" & toWeek & "' "
        Else
            SelectedWeek = "Between '" & fromWeek & "' and '" & fromWeek & "' "
        End If


        ' The inner joins drop transactions without a child, session or classification, and the
        ' left join leaves EnrolmentID null when there is no enrolment. Only fee entries with
        ' FeeGenerated set are returned. The sort by name then date decides which row is first for
        ' the filter captions.
        Dim grid1QueryText As String = " SELECT concat_ws(' ',Children.Surname, Children.FirstName) as ChildFullName, AccountTransactions.Absent," &
                                              "AbsenceDocumentHeld, AccountTransactions.AccountTransactionsGuid as AccountTransactionsGuid, AccountTransactions.TransDate, " &
                                              " AccountTransactions.Description, AccountTransactions.AbsenceReason, AccountTransactions.SessionName, AccountTransactions.TypeOfCare, " &
                                              "AccountTransactions.SessionType, AccountTransactions.ChildGuid, AccountTransactions.UserName, " &
                                              " AccountTransactions.Comments, " &
                                              " AccountTransactions.KioskLock,  " &
                                              " AccountTransactions.LatestAttendanceUploadToGovDate, AccountTransactions.LatestPaymentReceivedFromGovDate, " &
                                              " Classifications.Name as ClassName, CCSEnrolments.EnrolmentID  " &
                                              " FROM ((Children INNER JOIN AccountTransactions ON Children.ChildrenGuid = AccountTransactions.ChildGuid) " &
                                              " INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid)" &
                                              " INNER JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid " &
                                              " LEFT JOIN CCSEnrolments ON AccountTransactions.EnrolmentGuid = CCSEnrolments.CCSEnrolmentsGuid " &
                                              " WHERE AccountTransactions.YearWeek " & SelectedWeek & " And AccountTransactions.EntryType = " & EntryTypes.Fees & " And AccountTransactions.FeeGenerated " &
                                              " ORDER BY Children.Surname, Children.FirstName, AccountTransactions.TransDate "

        Dim gridData As DataTable = gblDBConnector.GetDataTable(grid1QueryText)
        ' Selected exists only client-side. It starts as DBNull, and the loop below sets it to
        ' False on every row.
        gridData.Columns.Add("Selected", GetType(Boolean))

        GridEX1.DataSource = gridData

        ' From here on SelectionChanged may rewrite the filter captions.
        FormLoading = False

        'highlight the LatestAttendanceUploadToGovDate column where it has a date
        Dim FormatCondition1 As New Janus.Windows.GridEX.GridEXFormatCondition(GridEX1.RootTable.Columns.Item("LatestAttendanceUploadToGovDate"), Janus.Windows.GridEX.ConditionOperator.NotEqual, DateTime.MinValue)
        FormatCondition1.FormatStyle.BackColor = Color.Yellow
        GridEX1.RootTable.FormatConditions.Add(FormatCondition1)


        Me.lblCurrentlyProcessing.Visible = False
        Me.butRefresh.Enabled = True

        btnUpdate.Visible = True
        btnClearAbsence.Visible = True

        For Each Row As GridEXRow In GridEX1.GetRows
            Row.BeginEdit()
            Row.Cells("Selected").Value = False
            Row.EndEdit()
        Next

        ' The captions name the current row's date and class, so the user sees what a filter click
        ' would keep.
        If GridEX1.RowCount > 0 Then
            butApplyFilterDate.Text = "Filter " & vbNewLine & GridEX1.GetRow.Cells("TransDate").Text
            butApplyFilterClass.Text = "Filter " & vbNewLine & GridEX1.GetRow.Cells("Classname").Text
        Else
            butApplyFilterDate.Text = "Date Filter "
            butApplyFilterClass.Text = "Class Filter "
        End If

    End Sub

    ''' <summary>
    ''' The caption doubles as state: "Select All" ticks every row and becomes "Clear", and "Clear"
    ''' unticks every row and becomes "Select All".
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        For Each Row As GridEXRow In GridEX1.GetRows
            If butSelectAll.Text = "Select All" Then
                Row.BeginEdit()
                Row.Cells("Selected").Value = True
                Row.EndEdit()
            Else
                Row.BeginEdit()
                Row.Cells("Selected").Value = False
                Row.EndEdit()
            End If
        Next
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Clear"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub

    ''' <summary>
    ''' Keeps only rows whose class text equals the current row's and deletes the rest from the
    ''' grid. The database is untouched, and the next refresh brings the rows back.
    ''' </summary>
    Private Sub butApplyFilterClass_Click(sender As Object, e As EventArgs) Handles butApplyFilterClass.Click

        If GridEX1.RowCount > 0 Then

            Dim KeepValue As String = ""
            KeepValue = GridEX1.CurrentRow.Cells("Classname").Text

            For Each Row As GridEXRow In GridEX1.GetRows
                If Row.Cells("Classname").Text <> KeepValue Then
                    Row.Delete()
                End If
            Next
        End If

    End Sub

    Private Sub butApplyFilterSession_Click(sender As Object, e As EventArgs)
        If GridEX1.RowCount > 0 Then

            Dim KeepValue As String = ""
            KeepValue = GridEX1.CurrentRow.Cells("SessionName").Text

            For Each Row As GridEXRow In GridEX1.GetRows
                If Row.Cells("SessionName").Text <> KeepValue Then
                    Row.Delete()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Matches on the displayed date text, so rows whose dates show the same are kept together.
    ''' </summary>
    Private Sub butApplyFilterDate_Click(sender As Object, e As EventArgs) Handles butApplyFilterDate.Click
        If GridEX1.RowCount > 0 Then

            Dim KeepValue As String = ""
            KeepValue = GridEX1.CurrentRow.Cells("TransDate").Text

            For Each Row As GridEXRow In GridEX1.GetRows
                If Row.Cells("TransDate").Text <> KeepValue Then
                    Row.Delete()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies every row left in the grid, ticked or not, into the report table. The date is
    ''' formatted as dd/MM/yyyy text, and Description fills Comments.
    ''' </summary>
    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

        Dim absenceDataset As New dsAbsenceReport
        Dim absenceTable As New dsAbsenceReport.MarkAbsenceReportDataTable
        Dim DataRow As DataRow

        For Each Row As GridEXRow In GridEX1.GetRows

            DataRow = absenceTable.NewMarkAbsenceReportRow
            DataRow.Item("Child") = Row.Cells("ChildFullName").Value
            DataRow.Item("TransDate") = Format(Row.Cells("TransDate").Value, "dd/MM/yyyy")
            DataRow.Item("ClassName") = Row.Cells("ClassName").Value
            DataRow.Item("KioskLock") = Row.Cells("KioskLock").Value
            DataRow.Item("EnrolmentID") = Row.Cells("EnrolmentID").Value
            DataRow.Item("Comments") = Row.Cells("Description").Value

            absenceTable.Rows.Add(DataRow)

        Next

        ' Clearing first leaves only this filled table in the dataset handed to the report.
        absenceDataset.Tables.Clear()
        absenceDataset.Tables.Add(absenceTable)

        Dim report As New crtMarkAbsences
        report.SetDataSource(absenceDataset)
        ' Formula text must be a quoted literal, so embedded single quotes are doubled.
        report.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & CentreName.Replace("'", "''") & "'"
        ' With weeks 2510 to 2512 the heading reads: Children Booked for Week (Between '2510' and
        ' '2512' ).
        report.DataDefinition.FormulaFields.Item("ReportSelection").Text = "'Children Booked for Week (" & SelectedWeek.Replace("'", "''") & ")'"
        Dim mth As New frmReportsViewer(report, "Absences Report")
        mth.ShowDialog()

    End Sub

    ''' <summary>
    ''' Hides the to-week box, its label and its date; RefreshGrid then uses the from-week for both
    ''' ends.
    ''' </summary>
    Private Sub chkIncEndWeek_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncEndWeek.CheckedChanged
        txtToWeekNo.Visible = chkIncEndWeek.Checked
        Label2.Visible = chkIncEndWeek.Checked
        lblToDate.Visible = chkIncEndWeek.Checked
    End Sub

    ''' <summary>
    ''' True until the first RefreshGrid has bound data, which keeps SelectionChanged from reading
    ''' cells during setup.
    ''' </summary>
    Private FormLoading As Boolean = True

    ''' <summary>
    ''' Uses the same caption rule as the end of RefreshGrid, keeping the filter buttons in step
    ''' with the current row.
    ''' </summary>
    Private Sub GridEX1_SelectionChanged(sender As Object, e As EventArgs) Handles GridEX1.SelectionChanged
        If FormLoading = False Then

            If GridEX1.RowCount > 0 Then
                butApplyFilterDate.Text = "Filter " & vbNewLine & GridEX1.GetRow.Cells("TransDate").Text
                butApplyFilterClass.Text = "Filter " & vbNewLine & GridEX1.GetRow.Cells("Classname").Text
            Else
                butApplyFilterDate.Text = "Date Filter "
                butApplyFilterClass.Text = "Class Filter "
            End If

        End If


    End Sub

    ''' <summary>
    ''' Undoes an absence on each ticked row: Description, AbsenceReason and PreSchoolIndicator
    ''' become empty, and PreSchoolHours becomes null. KioskLock and Absent become TriState.False,
    ''' which concatenates as 0. ISS rows are treated the same way. SessionType and
    ''' AbsenceDocumentHeld are not changed.
    ''' </summary>
    Private Sub btnClearAbsence_Click(sender As Object, e As EventArgs) Handles btnClearAbsence.Click

        Dim FormatStyle1 As New Janus.Windows.GridEX.GridEXFormatStyle
        FormatStyle1.BackColor = Color.Red

        Dim LoggedInUser As String = KMLoginFullName()
        Dim recCount As Integer = 0

        Dim dbconn = gblDBConnector.GetDBConnection
        dbconn.Open()

        Dim cmd As MySqlClient.MySqlCommand = gblDBConnector.GetCommand
        cmd.Connection = dbconn


        Try
            For Each Row As GridEXRow In GridEX1.GetRows
                If Row.Cells("Selected").Value = True Then
                    Row.BeginEdit()
                    Row.Cells("UserName").Value = LoggedInUser
                    Row.EndEdit()

                    cmd.CommandText = " Update AccountTransactions set  Description = '', " &
                                      " UserName = @UserName, " &
                                      " ModifiedOn = " & SqlDate(Now) & " , " &
                                      " ModifiedBy = @UserName, " &
                                      " KioskLock = " & TriState.False & ", " &
                                      " Absent = " & TriState.False & ", " &
                                      " AbsenceReason = '', " &
                                      " PreSchoolHours = null, " &
                                      " PreSchoolIndicator = '' " &
                                      " Where AccountTransactionsGuid = @AccountTransactionsGuid"
                    recCount += 1

                    ' CommandText was just set, so this always runs for a ticked row.
                    If cmd.CommandText > "" Then
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@UserName", LoggedInUser)
                        cmd.Parameters.AddWithValue("@AccountTransactionsGuid", Convert.ToString(Row.Cells("AccountTransactionsGuid").Value))
                        gblDBConnector.ExecuteNonQuery(cmd, dbconn)
                    End If
                End If

            Next

            'refresh the grid with a new fetch
            Application.DoEvents()
            MsgBox(recCount & "  Records Updated ", vbOKOnly, "Globle Update Complete")
            RefreshGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            dbconn.Close()

        End Try
    End Sub

    Private Sub chkDisplayReasons_CheckedChanged(sender As Object, e As EventArgs) Handles chkDisplayReasons.CheckedChanged
        ' CheckState converts to Boolean, so both Checked and Indeterminate show the combo. Hiding
        ' it does not clear its text, which an update still writes.
        cmbAbsenceReasons.Visible = chkDisplayReasons.CheckState
    End Sub

    ''' <summary>
    ''' Changing the AbsDoc cell ticks Selected on the current row, so that row is included in the
    ''' next update or clear.
    ''' </summary>
    Private Sub GridEX1_CellValueChanged(sender As Object, e As ColumnActionEventArgs) Handles GridEX1.CellValueChanged
        If e.Column.Key = "AbsDoc" Then
            GridEX1.SetValue("Selected", True)
        End If
    End Sub

End Class
