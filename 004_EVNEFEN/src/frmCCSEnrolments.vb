' Shows CCS enrolments joined to children and families in a Janus grid, and lets the user open,
' create, print, browse the history of, and download enrolments. Loading hands off to
' LoadGridOnStartup, which checks centre setup and runs RefreshGrid on a background task.
' RefreshGrid rebuilds gridDataTable, marks repeated enrolment IDs as history, fills the
' display-only columns, then binds on the UI thread and reapplies the history filter. The detail
' dialog and the synchronise button both end by calling RefreshGrid again. Synchronising downloads
' notices with CCSEnrolmentClient and passes them to clsAccountGenerator.
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.Enrolments

Public Class frmCCSEnrolments
    ''' <summary>
    ''' Replaced on every RefreshGrid and bound as the grid's DataSource; besides the query columns
    ''' it carries the IsHistory flag added in code.
    ''' </summary>
    Private gridDataTable As DataTable

    ''' <summary>
    ''' Both query shapes return the same columns, with empty status, reason and individualFullName
    ''' placeholders that RefreshGrid fills. Both order each enrolment's occurrences by descending
    ''' OccurrenceNumber, which the history marking depends on.
    ''' </summary>
    Private ReadOnly Property ChildrenSelectQuery As String
        Get
            Dim mainQuery As String

            ' With IsIxririoPassword set, the query starts from CCSEnrolments, so every enrolment
            ' row appears even without a matching child. Rows are grouped by enrolment ID with the
            ' newest occurrence first.
            If clsCentreDetails.IsIxririoPassword Then
                ' The IF falls back to enrolmentEndDate when arrangementEndDate is null or
                ' false-like. concat_ws skips nulls, so a missing first name still yields a usable
                ' "Surname ," string.
                mainQuery = "Select c.ChildrenGUID
                           , concat_ws(' ',c.Surname,',', c.FirstName) as ChildsFullName
                           , concat_ws(' ',f.GuardiansSurname,',', f.GuardiansFirstName) as guardianName
                           , concat_ws(' ',e.individualLastName,',', e.individualFirstName) as individualName
                           , concat_ws(' ',e.signingPartyIndividualLastName, e.signingPartyIndividualFirstName) as signingPartyName
                           ,e.signingPartyOrganisationName as organisationName
                           ,e.enrolmentID
                           ,e.arrangementStartDate
                           ,IF(e.arrangementEndDate, e.arrangementEndDate, e.enrolmentEndDate) as arrangementEndDate
                           ,e.arrangementType
                           , '' as status
                           ,e.latestStatus as statusCode
                           ,e.latestStatusReason as reasonCode
                           , '' as reason
                           ,e.CCSEnrolmentsGuid
                           ,e.lastUpdatedDateTime
                           ,e.lastEnrolmentSubmittedTime
                           , '' as individualFullName
                           ,c.Visible as ChildVisible
                           ,e.OccurrenceNumber
                     From (CCSEnrolments as e
  		                    Left Join Children as c on c.ChildrenGUID = e.childGuid)
                            Left join Families as f on c.FamilyGuid = f.FamilyGUID
                    Order By e.EnrolmentId, e.OccurrenceNumber Desc"
            Else
                ' Otherwise the query starts from visible children that have a family, so a child
                ' with no enrolment still shows up with null enrolment columns. Rows are ordered
                ' by child name.
                mainQuery = "Select c.ChildrenGUID
                               , concat_ws(' ',c.Surname,',', c.FirstName) as ChildsFullName
                               , concat_ws(' ',f.GuardiansSurname,',', f.GuardiansFirstName) as guardianName
                               , concat_ws(' ',e.individualLastName,',', e.individualFirstName) as individualName
                               , concat_ws(' ',e.signingPartyIndividualLastName,',', e.signingPartyIndividualFirstName) as signingPartyName
                               ,e.signingPartyOrganisationName as organisationName
                               ,e.enrolmentID
                               ,e.arrangementStartDate
                               ,IF(e.arrangementEndDate, e.arrangementEndDate, e.enrolmentEndDate) as arrangementEndDate
                               ,e.arrangementType
                               , '' as status
                               ,e.latestStatus as statusCode
                               ,e.latestStatusReason as reasonCode
                               , '' as reason
                               ,e.CCSEnrolmentsGuid
                               ,e.lastUpdatedDateTime
                               ,e.lastEnrolmentSubmittedTime
                               , '' as individualFullName
                               ,c.Visible as ChildVisible
                               ,e.OccurrenceNumber
                         From (Children as c
 		                        inner join Families as f on c.FamilyGuid = f.FamilyGUID) 
 		                        Left Join CCSEnrolments as e on c.ChildrenGUID = e.childGuid  
                        Where c.Visible = True
                        Order By c.Surname, c.FirstName, e.OccurrenceNumber Desc"
            End If
            Return mainQuery
        End Get
    End Property

    Private Sub frmCCSEnrolments_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The grid query runs once the form has finished showing (a WinForms timer: Mono runs no
        ' WPF DispatcherTimer).
        Me.RunOnLoaded(AddressOf LoadGridOnStartup)
    End Sub

    ''' <summary>
    ''' This can run on a pool thread (startup) or on the UI thread (after a dialog or sync).
    ''' Database work happens on the caller's thread, and only the binding is marshalled through
    ''' Invoke.
    ''' </summary>
    Private Sub RefreshGrid()
        Try
            Dim mainSql = ChildrenSelectQuery
            gridDataTable = Vars.gblDBConnector.GetDataTable(mainSql)
            ' IsHistory exists only in memory, so it must be added before the loop writes to it.
            gridDataTable.Columns.Add("IsHistory", GetType(Boolean))

            'Prepare an index to PK fast look up to check for history
            Dim pkVsRecordedFirstTimeDict = New Dictionary(Of String, String)
            For Each row As DataRow In gridDataTable.Rows

                ' Children without an enrolment have DBNull here, and interpolating DBNull gives
                ' an empty string. Those rows keep an empty reason. Other rows look the code up in
                ' the status-reason table and pass the raw code as the fallback.
                Dim ccsEnrolmentsGUID = row("CCSEnrolmentsGuid")

                'update the reasons list
                If Not String.IsNullOrEmpty($"{ccsEnrolmentsGUID}") Then _
                    row("reason") = CCSConstants.Enrolments.StatusReasons.All _
                                        .GetOrDefault($"{row("reasonCode")}", $"{row("reasonCode")}")

                Dim arrangementType As String = $"{row("arrangementType")}"
                Dim guardianName = $"{row("guardianName")}"
                Dim individualName = $"{row("individualName")}"
                Dim signingPartyName = $"{row("signingPartyName")}"
                Dim organisationName = $"{row("organisationName")}"
                Dim enrolmentGUID = $"{row("enrolmentId")}"

                'Populate IsHistory column value 
                row("IsHistory") = False
                ' The first row seen for an enrolment ID is its current one, and later rows are
                ' history. Example: E1 arriving with occurrences 3, 2, 1 gives False, True, True.
                ' Rows with an empty ID stay False, so children without enrolments are never
                ' filtered out.
                If Not String.IsNullOrEmpty(enrolmentGUID) Then
                    If pkVsRecordedFirstTimeDict.ContainsKey(enrolmentGUID) Then
                        row("IsHistory") = True
                    Else
                        pkVsRecordedFirstTimeDict.Add(enrolmentGUID, "")
                    End If
                End If

                'Populate individualFullName column value 
                Dim individualNameComputed = guardianName
                ' The first true case wins. For an "RA" row with no signing-party names, concat_ws
                ' in the second query gives ",". Removing the comma leaves it blank, so the
                ' guardian name is kept. An "OA" row with a blank organisation also keeps the
                ' guardian name.
                Select Case True
                    Case arrangementType = "OA" AndAlso Not String.IsNullOrWhiteSpace(organisationName)
                        'If OA enrolment and organisationName is set
                        individualNameComputed = organisationName
                    Case arrangementType = "RA" AndAlso (Not String.IsNullOrWhiteSpace(signingPartyName.Replace(",", "")))
                        individualNameComputed = signingPartyName
                    Case Else
                        'keep as is default is guardian full name
                End Select

                row("individualFullName") = individualNameComputed
            Next row

            ' Binding must happen on the UI thread. The filter is reapplied so the current
            ' checkbox state holds for the new data.
            Me.Invoke(New MethodInvoker(Sub()
                                    grdEnrolments.DataSource = gridDataTable
                                    Me.UpdateShowHistoryFlag(chkShowHistory.Checked)
                                End Sub))
        Catch ex As Exception
            ' The error is shown here because, when started by Task.Run, nothing awaits this call
            ' and a thrown exception would go unseen.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Sub

    Private Sub grdEnrolments_DoubleClick(sender As Object, e As EventArgs) Handles grdEnrolments.DoubleClick
        OpenEnrolmentDetailsFromSelectedRow()
    End Sub

    ''' <summary>
    ''' Even a new enrolment needs a selected record row, because the child comes from that row.
    ''' Only the enrolment GUID is left blank.
    ''' </summary>
    Private Sub OpenEnrolmentDetailsFromSelectedRow(Optional isNewEnrolment As Boolean = False)

        Dim dr = grdEnrolments.GetRow()
        If dr Is Nothing OrElse dr.RowType <> Janus.Windows.GridEX.RowType.Record Then Return

        Dim childGuid = $"{dr.Cells("ChildrenGUID").Value}"
        Dim enrolmentId = $"{dr.Cells("enrolmentID").Value}"
        Dim enrolmentStatus = $"{dr.DataRow("statusCode")}"
        Dim ccsEnrolmentsGuid = If(isNewEnrolment, "", $"{dr.DataRow("CCSEnrolmentsGuid")}")
        Dim isHistoryRow As Boolean = BoolCheck(dr.DataRow("IsHistory"))
        Dim occurrenceNumber As Integer = CInt(NumCheck(dr.DataRow("OccurrenceNumber")))

        Dim selectedRowIndex As Integer = dr.RowIndex
        Dim verticalScrollingPosition As Integer = grdEnrolments.VerticalScrollPosition
        Dim x As New frmCCSEnrolmentArrangement(childGuid, ccsEnrolmentsGuid)
        ' Read-only is decided only for existing enrolments outside IsIxririoPassword mode with a
        ' positive occurrence. Otherwise the dialog's own default applies.
        If Not isNewEnrolment AndAlso
            Not clsCentreDetails.IsIxririoPassword AndAlso
            occurrenceNumber > 0 Then
            x.IsReadOnly = isHistoryRow
        End If
        x.ShowDialog()
        ' The modal dialog may have changed data, so the grid is rebuilt on the UI thread. The
        ' previous row index and scroll offset are then restored to keep the user's place.
        RefreshGrid()
        grdEnrolments.MoveToRowIndex(selectedRowIndex)
        grdEnrolments.VerticalScrollPosition = verticalScrollingPosition
    End Sub

    Private Sub btnNewEnrolment_Click(sender As Object, e As EventArgs) Handles btnNewEnrolment.Click
        OpenEnrolmentDetailsFromSelectedRow(True)
    End Sub

    ''' <summary>
    ''' Paired with FinishLongTaskRequested: this blocks grid and button use while a sync runs. The
    ''' sync calls the finish half from its Finally block.
    ''' </summary>
    Public Sub BeginLongTaskRequested()
        grdEnrolments.Enabled = False
        pnBottomButtons.Visible = False
        Me.UseWaitCursor = True
    End Sub

    Public Sub FinishLongTaskRequested()
        grdEnrolments.Enabled = True
        Me.UseWaitCursor = False
        pnBottomButtons.Visible = True
    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click

        ' Returns, per child, the latest transaction date among rows that are not absent, have
        ' EntryType 2 and have FeeGenerated set. The HAVING clause filters on the grouped columns.
        Dim dtAbsent As DataTable =
            Vars.gblDBConnector.GetDataTable(" SELECT Children.ChildrenGUID, Children.Surname, Children.FirstName, " &
                                             "Max(AccountTransactions.TransDate) AS MaxOfTransDate  " &
                                             "From Children INNER Join AccountTransactions On Children.ChildrenGUID = AccountTransactions.ChildGUID  " &
                                             "Group By Children.ChildrenGUID, Children.Surname, Children.FirstName, AccountTransactions.Absent, " &
                                             "AccountTransactions.EntryType, AccountTransactions.FeeGenerated  " &
                                             "HAVING (((AccountTransactions.Absent) = False) And ((AccountTransactions.EntryType) = 2) " &
                                             "And ((AccountTransactions.FeeGenerated) = True))")

        Dim oDSCCMSEnrollments = New dsCCMSEnrollments()

        Dim dtEnrolments = New dsCCSEnrolments.dsCCSEnrolmentFromScreenDataTable()
        ' The report is built from the grid's rows and cell Text, so it uses displayed values. The
        ' status column receives the raw statusCode.
        For Each row As Janus.Windows.GridEX.GridEXRow In grdEnrolments.GetRows
            Dim dr = dtEnrolments.NewRow
            dr("ChildrenGuid") = row.Cells("ChildrenGuid").Text
            dr("ChildsFullName") = row.Cells("ChildsFullName").Text
            dr("individualFullName") = row.Cells("individualFullName").Text
            dr("enrolmentID") = row.Cells("enrolmentID").Text
            dr("arrangementStartDate") = row.Cells("arrangementStartDate").Text
            dr("arrangementEndDate") = row.Cells("arrangementEndDate").Text
            dr("status") = row.Cells("statusCode").Text
            dr("arrangementType") = row.Cells("arrangementType").Text
            dr("reason") = row.Cells("reason").Text
            dr("lastEnrolmentSubmittedTime") = row.Cells("lastEnrolmentSubmittedTime").Text

            Dim dateout = dtAbsent.Select(String.Format("ChildrenGuid = '{0}'", row.Cells("ChildrenGuid").Text))
            ' A child with no matching transaction gets the current time, which always yields zero
            ' weeks.
            Dim dteAbsentDate As DateTime = If(dateout.Length > 0, CDate(dateout(0)("MaxOfTransdate")), DateTime.Now)
            Dim difDate As TimeSpan = DateTime.Now - dteAbsentDate
            ' Int truncates the days, and "/" then divides as floating point. For 20 days, 20 / 7
            ' ≈ 2.86 is stored. For 7 days the result is 1, which is not above 1, so 0 is stored.
            Dim noOfWeeks = Int(difDate.TotalDays) / 7
            dr("NoOfWeeks") = If(noOfWeeks > 1, noOfWeeks, 0)

            dtEnrolments.Rows.Add(dr)
        Next
        oDSCCMSEnrollments.Tables.Add(dtEnrolments)

        Dim mainReport As CrystalDecisions.CrystalReports.Engine.ReportDocument
        mainReport = New crtCCSEnrolmentsFromScreen
        mainReport.SetDataSource(oDSCCMSEnrollments)
        ' The centre name becomes a single-quoted formula string, with embedded quotes doubled so
        ' the literal stays intact.
        mainReport.DataDefinition.FormulaFields("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"

        Dim X As New frmReportsViewer(mainReport, "CCS Enrolments")
        X.ShowDialog()
        ' The viewer is disposed once its modal session ends.
        X.Dispose()
    End Sub

    ''' <summary>
    ''' Wired to Click, and reads the checkbox's Checked state when the event runs.
    ''' </summary>
    Private Sub chkShowHistory_CheckedChanged(sender As Object, e As EventArgs) Handles chkShowHistory.Click
        UpdateShowHistoryFlag(chkShowHistory.Checked)
    End Sub

    Private Sub UpdateShowHistoryFlag(shouldShowHistory As Boolean)
        ' Invoke lets the filter be changed from RefreshGrid's callback as well as from UI
        ' handlers. Showing history drops every grid filter, and hiding it keeps rows whose
        ' IsHistory is False.
        Me.Invoke(New MethodInvoker(Sub()
                                If shouldShowHistory Then
                                    grdEnrolments.RemoveFilters()
                                Else
                                    Dim rootTable As Janus.Windows.GridEX.GridEXTable = grdEnrolments.RootTable
                                    Dim c1 As Janus.Windows.GridEX.GridEXFilterCondition = New Janus.Windows.GridEX.GridEXFilterCondition(rootTable.Columns("IsHistory"), Janus.Windows.GridEX.ConditionOperator.Equal, False)
                                    grdEnrolments.RootTable.ApplyFilter(c1)
                                End If
                            End Sub))
    End Sub

    Private Sub grdEnrolments_ColumnButtonClick(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdEnrolments.ColumnButtonClick
        ' The history button is the grid's one column of buttons.
        If e.Column.Key = "ButtonColumn" Then
            ' The history dialog is keyed by enrolment ID, so it covers all occurrences of that
            ' enrolment.
            Dim row As DataRowView = grdEnrolments.GetRow().DataRow
            Dim ccsEnrolmentId As String = $"{row("enrolmentId")}"
            Dim childrenName As String = $"{row("ChildsFullName")}"

            frmEnrolmentHistoryDialog.ShowHistoryDialog(ccsEnrolmentId, childrenName)
        End If
    End Sub

    Private Sub LoadGridOnStartup()

        ' Kiosk training mode skips the CCS setup check. Otherwise a missing service ID or
        ' personnel ID closes the form before any query runs.
        If Not My.Settings.KM_KioskTrainingModeActivated Then
            If String.IsNullOrEmpty(clsCentreDetails.CCSServiceID) OrElse
                String.IsNullOrEmpty(clsCentreDetails.CCSLoginPersonnelId) Then
                MessageBox.Show("Sorry but you can not access this form. Please check if the CCS transition is completed and if the current user is linked to CCS", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Return
            End If

            ' Fire-and-forget: RefreshGrid catches and shows its own errors.
            Task.Run(Sub() RefreshGrid())

        Else
            Task.Run(Sub() RefreshGrid())
        End If
    End Sub

    Private Async Sub butSynchronizeEnrolments_Click(sender As Object, e As EventArgs) Handles butSynchronizeEnrolments.Click
        ' In training mode the button only describes itself and contacts nothing.
        If My.Settings.KM_KioskTrainingModeActivated Then
            MessageBox.Show("This option updates your enrolments details from the CCS system")
            Exit Sub
        End If
        Me.Invoke(New MethodInvoker(Sub()
                                Me.BeginLongTaskRequested()
                                Me.lblProccess.Enabled = True
                                Me.lblProccess.Text = "Downloading Enrolments"
                            End Sub))
        Try
            ' The download runs on the thread pool. The Finally block restores the controls and
            ' rebuilds the grid whether it succeeded or not.
            Await Task.Run(AddressOf Me.DownloadEnrolments)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            Me.Invoke(New MethodInvoker(Sub()
                                    Me.FinishLongTaskRequested()
                                    Me.RefreshGrid()
                                    Me.lblProccess.Text = "Done"
                                End Sub))
        End Try

        Try
            ' Clears enrolment rows lacking an ID or status after a sync. Any error here is
            ' ignored so the sync is not reported as failed.
            Vars.gblDBConnector.ExecuteNonQuery("Delete From CCSEnrolments where isnull(enrolmentID) or isnull(latestStatus) ")
        Catch ex As Exception
            'Do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Has its own catch, so download and save failures are shown here. The caller's catch sees
    ''' only what escapes it.
    ''' </summary>
    Private Async Function DownloadEnrolments() As Task
        Try
            Dim client As New CCSEnrolmentClient

            ' All enrolments are requested with the arguments given, and the label is updated on
            ' the UI thread once they arrive.
            Dim responseEnrolments As IEnumerable(Of CcsEnrolmentNotice) = Await client.GetEnrolmentsAsync(Nothing, DateTime.MinValue, DateTime.MinValue, False)
            Me.Invoke(New MethodInvoker(Sub()
                                    Me.lblProccess.Text = "Saving Enrolments"
                                End Sub))

            ' The callback forwards each progress message to the label through Invoke, because it
            ' may be called off the UI thread.
            Dim result As clsAccountGenerator.EnrolmentsDownloadedResult = clsAccountGenerator.SynchronizeEnrolmentsWithCCS(responseEnrolments.ToList,
                                                                                                     Sub(status)
                                                                                                         Me.Invoke(New MethodInvoker(Sub()
                                                                                                                                 Me.lblProccess.Text = status
                                                                                                                             End Sub))
                                                                                                     End Sub)

            ' The mismatch report is offered only when some enrolments failed to match. Otherwise
            ' just the updated count is shown.
            If result.EnrolmentsMismatched.Count > 0 Then
                If MessageBox.Show($"{result.EnrolmentsUpdated} enrolment(s) updated.{Environment.NewLine}" &
                                        $"{result.EnrolmentsMismatched.Count} enrolment(s) could not be synchronised, do you like to see the mismatch report?",
                                   "CCS Enrolments", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Me.Invoke(New MethodInvoker(Sub()
                                            frmCCSEnrolmentDownloadMismatchReport.ShowReport(result.EnrolmentsMismatched)
                                        End Sub))
                End If
            Else
                MessageBox.Show($"{result.EnrolmentsUpdated} enrolment(s) updated.")
            End If

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        End Try
    End Function
End Class
