' Lets a user put together and send an inclusion-support case claim for one case and one
' year-week, and records the result locally. Loading the form fills the case list and the educator
' dropdown and sets the year-week, which in turn fills the week-ending date. Choosing both a case
' and a four-character year-week loads that week's attendance rows into grdChildren, where
' educator hours and educators are entered. btnSend validates the form and turns the grid into
' enrolment and per-day educator lists for the CCMS API. On an "OK" reply it inserts an
' ISCaseClaim row, stamps the claim onto the AccountTransactions rows and reloads the grid.
Imports CCSServiceProxy.CCMS.Entities
Imports VALLANOR.CCS.Client
Imports Microsoft.Extensions.DependencyInjection


Public Class frmCreateClaimv2
    ''' <summary>
    ''' Holds dtEducators as its only table so the DropDownStaffName dropdown can bind to it by
    ''' table name.
    ''' </summary>
    Private DropDownDataSet As DataSet = New DataSet()
    ''' <summary>
    ''' Educator list loaded once and reused: it feeds the grid dropdown and value list, and
    ''' GetListOfEducators looks up educator names in it.
    ''' </summary>
    Private dtEducators As DataTable
    ''' <summary>
    ''' Weekly hours from the case's weekly payment type, reset to zero on each GetCaseData call.
    ''' </summary>
    Private TotalHr As Decimal
    Private serviceConfigurationAccessor As ICCSServiceConfigurationAccessor
    ''' <summary>
    ''' Set while a send is in progress so repeat clicks during the awaited calls return at once.
    ''' </summary>
    Private isSending As Boolean

    Private Sub frmCreateClaimv2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The accessor must be resolved before btnSend_Click, which awaits it for the CCMS
        ' configuration.
        serviceConfigurationAccessor = Bootstrap.ServiceProvider.GetService(Of ICCSServiceConfigurationAccessor)()
        Init()
        ' Setting the text raises txtYearWeek_TextChanged, which fills the week-ending date; the
        ' value is AddToYW applied to the centre's year-week with an offset of -1.
        txtYW.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -1)
    End Sub

    ''' <summary>
    ''' Cases for the centre's service, bound to cmbCaseID and newest start date first.
    ''' </summary>
    Dim cases As DataTable

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can go inside a quoted SQL literal; Nothing
    ''' formats as an empty string.
    ''' </summary>
    Private Shared Function SqlText(value As Object) As String
        Return String.Format("{0}", value).Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Init()
        LoadDataFromDatabase()
        LoadAdditionalEducators()

        ' With BCP support on, "Non Face-to-Face" is the only provision offered, and
        ' cmbServiceProvision_SelectedIndexChanged then applies no absence filter.
        If CentreSettingsHelper.IsBCPSupportEnabled() Then
            cmbServiceProvision.Items.Clear()
            cmbServiceProvision.Items.Add("Non Face-to-Face")
        End If
    End Sub

    Private Sub LoadDataFromDatabase()
        ' DISTINCT on case id, start date and service id; DisplayMember and ValueMember both use
        ' ISCaseID, so SelectedValue is the case id.
        cases = gblDBConnector.GetDataTable(String.Format("Select Distinct ISCase.ISCaseID, ISCaseStartDate, ServiceId from ISCase Where ServiceId = '{0}' order by ISCaseStartDate desc", SqlText(clsCentreDetails.CCSServiceID)))
        cases.TableName = "ISCase"
        cmbCaseID.DisplayMember = "ISCaseID"
        cmbCaseID.ValueMember = "ISCaseID"
        cmbCaseID.DataSource = cases
    End Sub

    Private Sub LoadAdditionalEducators()
        ' Queries only when the table is missing or empty, so later calls from
        ' cmbCaseID_SelectedIndexChanged reuse the loaded rows.
        If dtEducators Is Nothing OrElse Me.dtEducators.Rows.Count = 0 Then

            dtEducators = gblDBConnector.GetDataTable(
                "Select CentreEmployeesGuid as ISEducatorID, concat_ws(', ', Surname, Firstname) as StaffName, Surname, Firstname from CentreEmployees" &
                " Where ISSEducator = True and Visible = True Order by Firstname, Surname desc")
            DropDownDataSet.Tables.Clear()
            DropDownDataSet.Tables.Add(dtEducators)
            ' The dropdown binds to the DataSet by table name, so dtEducators has to be the table
            ' added just above.
            CType(Me.grdChildren.DropDowns("DropDownStaffName"), Janus.Windows.GridEX.GridEX).SetDataBinding(DropDownDataSet, dtEducators.TableName)
            CType(Me.grdChildren.DropDowns("DropDownStaffName"), Janus.Windows.GridEX.GridEX).AutoSizeColumns()
        End If
        ' The educator column took its list from DropDownStaffName in the lost layout.
        Me.grdChildren.RootTable.Columns("ISEducatorID").ValueList.PopulateValueList(dtEducators.DefaultView, "ISEducatorID", "StaffName")

    End Sub

    ''' <summary>
    ''' Builds the case summary text shown in txtDetails, and as side effects sets lblWeekly,
    ''' TotalHr and possibly the payment type.
    ''' </summary>
    Private Function GetCaseData(caseID As String) As String
        Dim msg As String = Nothing

        Dim sql As String = "select * from ISCase where ISCaseID = '{0}'"
        sql = String.Format(sql, SqlText(caseID))
        Dim dt As DataTable
        dt = gblDBConnector.GetDataTable(sql)
        ' When no case row matches, msg stays Nothing, and the concatenations below treat it as
        ' empty text.
        If (dt.Rows.Count > 0) Then
            msg = "Approval ID: " & dt.Rows(0)("ServiceId").ToString
            Dim approvalId As String = dt.Rows(0)("ServiceId").ToString
            msg += vbCrLf
            msg += "Case Type: " & dt.Rows(0)("ISCaseType").ToString & vbCrLf
            msg += "Inclusion Professional: " & dt.Rows(0)("IPFirstName").ToString & " " & dt.Rows(0)("IPLastName").ToString & vbCrLf
        End If

        ' Joins through CCSEnrolments to reach the children, so one child can come back more than
        ' once; the ArrayList keeps each "FirstName Surname" only once.
        sql = "select Children.* from Children,CCSEnrolments,ISCase where ISCaseID = '{0}' and Children.ChildrenGuid = CCSEnrolments.ChildGuid and CCSEnrolments.EnrolmentId = ISCase.EnrolmentID"
        sql = String.Format(sql, SqlText(caseID))
        dt = gblDBConnector.GetDataTable(sql)

        Dim dr As DataRow
        Dim l As New ArrayList
        For Each dr In dt.Rows
            Dim childName = dr("FirstName").ToString & " " & dr("Surname").ToString
            If Not l.Contains(childName) Then l.Add(childName)
        Next

        msg += "Children in selected case: " & vbCrLf
        For Each Child As String In l
            msg += " - " & Child & vbCrLf
        Next


        sql = "Select * from ISCasePaymentType where ISCaseID = '{0}' and Period = 'Week'"
        sql = String.Format(sql, SqlText(caseID))
        dt = gblDBConnector.GetDataTable(sql)
        ' Reset first so a case with no weekly payment type leaves TotalHr at zero and lblWeekly
        ' blank.
        TotalHr = 0
        If (dt.Rows.Count > 0) Then
            lblWeekly.Text = "Weekly Hours: " & dt.Rows(0)("Hours").ToString & vbCrLf & "Tolerance: " & dt.Rows(0)("Tolerance").ToString
            ' Val reads the stored hours with the colon swapped for a dot, so "7:30" becomes 7.3.
            TotalHr = Val(dt.Rows(0)("Hours").ToString.Replace(":", "."))
            Dim paymentType = String.Format("{0}", dt.Rows(0)("PaymentType"))

            msg += String.Format("Payment Type: {0}", paymentType)

            ' Preselects the case's payment type only when no text is selected in the combo; the
            ' item must already be in the list for this to select it.
            If String.IsNullOrEmpty(cmbPaymentType.SelectedText) Then
                cmbPaymentType.SelectedItem = paymentType
            End If
        Else
            lblWeekly.Text = ""
        End If

        Return msg
    End Function

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYW.TextChanged
        ' Any text that fails ValidateYearWeek clears the week-ending date, but the message
        ' appears only once the text is longer than three characters, so partial typing stays
        ' quiet.
        If txtYW.Text = "" Then Exit Sub
        If Not clsYearWeekDates.ValidateYearWeek(txtYW.Text) Then
            If txtYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
            txtWeekEndingDate.Clear()
        Else
            ' The week ending is six days after the date GetMondayDateFromYW gives for the
            ' year-week.
            txtWeekEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYW.Text)))
            ' The grid and payment types are reloaded only for a four-character year-week, the
            ' same length cmbCaseID_SelectedIndexChanged requires.
            If txtYW.Text.Length = 4 Then
                LoadISHoursIntoGrid()
                LoadISPaymentTypesIntoComboBox()
            End If
        End If
    End Sub

    Private Sub LoadISHoursIntoGrid()
        Dim caseId = CStr(cmbCaseID.SelectedValue)
        Dim pType = cmbPaymentType.Text

        ' Replaces the grid's data with the chosen case's rows for the typed year-week; a case id
        ' of Nothing becomes an empty literal and matches no rows.
        grdChildren.DataSource = GetISSHours(caseId, txtYW.Text)
    End Sub

    Private Function GetISSHours(caseID As String, yw As String) As DataTable
        ' Loads only rows with EntryType = 2 for the case and year-week, renaming SessionHours to
        ' Hours and ISHours to EducatorHours; these names are what the grid, validation and claim
        ' code read.
        Dim sql As String = _
        " SELECT concat_ws(' ',Children.Surname, Children.FirstName) AS ChildName, " & _
        "        AccountTransactions.TransDate, AccountTransactions.SessionHours as Hours, AccountTransactions.SessionTimeIn as Arrival, AccountTransactions.SessionTimeOut as Departure, AccountTransactions.SessionName, AccountTransactions.SessionType, " & _
        "        CCSEnrolments.EnrolmentID, AccountTransactions.ISHours as EducatorHours, AccountTransactions.ISEducatorID, AccountTransactions.ISHoursUploadedDate, AccountTransactions.AccountTransactionsGuid, AccountTransactions.Absent, AccountTransactions.LatestAttendanceUploadToGovDate, AccountTransactions.ISHoursUploadedDate  From CCSEnrolments INNER Join (AccountTransactions INNER Join Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) ON CCSEnrolments.CCSEnrolmentsGuid = AccountTransactions.EnrolmentGuid  Where AccountTransactions.ISCaseID = '" & SqlText(caseID) & "' And AccountTransactions.YearWeek = '" & SqlText(yw) & "' AND AccountTransactions.EntryType = 2  ORDER BY Children.Surname, Children.Firstname, AccountTransactions.TransDate "

        Dim dt As DataTable = gblDBConnector.GetDataTable(sql)
        ' Computed column: true for a row once LatestAttendanceUploadToGovDate holds a value,
        ' false while it is null.
        dt.Columns.Add("HoursUploadedCCS", GetType(Boolean))

        For Each row As DataRow In dt.Rows
            row("HoursUploadedCCS") = row("LatestAttendanceUploadToGovDate") IsNot DBNull.Value
        Next

        Return dt
    End Function

    Private Sub LoadISPaymentTypesIntoComboBox()
        ' Cleared before adding, so repeated loads never duplicate the five payment types.
        cmbPaymentType.Items.Clear()
        cmbPaymentType.Items.Add("IDF Subsidy-Centre Based Care")
        cmbPaymentType.Items.Add("IDF Subsidy-Pupil Free Day")
        cmbPaymentType.Items.Add("IDF Subsidy-Immediate Support")
        cmbPaymentType.Items.Add("IHC-Inclusion Support")
        cmbPaymentType.Items.Add("IHC-Pupil Free Day")
    End Sub

    Private Sub cmbCaseID_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCaseID.SelectedIndexChanged
        Dim caseId = String.Format("{0}", cmbCaseID.SelectedValue)
        ' The grid is emptied first, so an empty case selection leaves it blank.
        Me.grdChildren.DataSource = Nothing
        If Trim(caseId) = "" Then Exit Sub
        If txtYW.Text.Length = 4 Then
            LoadISHoursIntoGrid()
            ' Payment types are filled before GetCaseData runs, so the case's payment type is
            ' already in the list when GetCaseData tries to select it.
            LoadISPaymentTypesIntoComboBox()
        End If
        txtDetails.Text = GetCaseData(caseId)

        LoadAdditionalEducators()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failing header field, each with its own message;
    ''' grid rows are checked only after all header fields pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If chkDeclaration.Checked = False Then
            MsgBox("Declaration Must be Checked", vbExclamation + vbOKOnly, "Declaration")
            Return False
        End If
        ' SelectedValue must be a non-empty String; any other type or Nothing is rejected.
        If cmbCaseID.SelectedValue Is Nothing OrElse (TypeOf cmbCaseID.SelectedValue Is String) = False Then
            MsgBox("Invalid Case ID")
            Return False
        End If

        If Trim(CStr(cmbCaseID.SelectedValue)) = "" Then
            MsgBox("Invalid Case ID")
            Return False
        End If

        If Not clsYearWeekDates.ValidateYearWeek(txtYW.Text) Then
            MsgBox("Invalid Year Week")
            Return False
        End If

        If Trim(cmbPaymentType.Text) = "" Then
            MsgBox("Invalid Payment Type")
            Return False
        End If

        If Trim(cmbServiceProvision.Text) = "" Then
            MsgBox("Invalid Service Provision")
            Return False
        End If

        ' Validate
        Dim errorsInGrid As Boolean = False
        ' Every record row is checked before the single message appears; the earlier errors are
        ' cleared first so fixed rows lose their marks.
        For Each gRow In Me.grdChildren.GetRows().Where(Function(r) r.RowType = Janus.Windows.GridEX.RowType.Record)
            Dim row = DirectCast(gRow.DataRow, System.Data.DataRowView)
            row.Row.ClearErrors()

            Dim staffId = String.Format("{0}", row("ISEducatorID"))
            ' Only a row with more than zero educator hours and no educator gets an error; rows
            ' with no hours may leave the educator empty.
            If DecCheck(row("EducatorHours")) > 0 AndAlso String.IsNullOrEmpty(staffId) Then
                row.Row.SetColumnError("ISEducatorID", "Select the educator ID.")
            End If

            If row.Row.HasErrors Then
                row.Row.RowError = "Select the educator ID."
                errorsInGrid = True
            End If

        Next

        If errorsInGrid Then
            FormExtensions.ShowErrorMessage(
                Me,
                "There are some erros in the grid...",
                "Unsuccessful")

            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Picking an educator copies the id into CCSPersonnelId and, if EducatorHours is empty,
    ''' defaults it to the row's session hours.
    ''' </summary>
    Private Sub grdChildren_CellValueChanged(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdChildren.CellValueChanged

        If (e.Column.Key = "ISEducatorID") Then
            Dim rowdata = Me.grdChildren.GetRow()
            Dim selectedStaffId As String = Me.grdChildren.GetValue(e.Column)

            Me.grdChildren.SetValue("CCSPersonnelId", selectedStaffId)

            If String.IsNullOrEmpty(String.Format("{0}", Me.grdChildren.GetValue("EducatorHours"))) Then
                Me.grdChildren.SetValue("EducatorHours", Me.grdChildren.GetValue("Hours"))
            End If
        End If

    End Sub

    Private Sub grdChildren_CellUpdated(sender As Object, e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdChildren.CellUpdated
        ' Keeps txtHoursClaimed in step with every committed cell edit.
        RefreshHoursClaimed()
    End Sub

    Private Sub RefreshHoursClaimed()
        ' Passing Nothing makes CalculateHoursClaimString build the educator list from the grid,
        ' which also commits pending edits.
        txtHoursClaimed.Text = CalculateHoursClaimString(Nothing)
    End Sub

    ''' <summary>
    ''' Writes the claim back onto the week's AccountTransactions rows: it re-reads them, matches
    ''' grid rows by AccountTransactionsGuid and saves the whole table in one call.
    ''' </summary>
    Private Sub UpdateAccountTransactions(isCaseClaimId As String)

        Dim dataTable = gblDBConnector.GetDataTable(String.Format("Select * From AccountTransactions Where ISCaseID = '{0}' And AccountTransactions.YearWeek = '{1}' AND AccountTransactions.EntryType = 2", SqlText(cmbCaseID.SelectedValue), SqlText(txtYW.Text)))

        ' Only grid rows with hours above zero and a non-blank educator are written; a grid row
        ' whose guid is not in the re-read table is skipped.
        For Each gRow In Me.grdChildren.GetRows().Where(Function(gr) (DecCheck(gr.Cells("EducatorHours").Value) > 0) AndAlso Not String.IsNullOrEmpty(gr.Cells("ISEducatorId").Text))

            Dim transactionId = String.Format("{0}", gRow.DataRow("AccountTransactionsGuid"))

            Dim row = dataTable.Select(String.Format("AccountTransactionsGuid = '{0}'", transactionId)).FirstOrDefault()

            If row IsNot Nothing Then
                row("ISHours") = DecCheck(gRow.Cells("EducatorHours").Value)
                row("ISHoursUploadedDate") = DateTime.Now()
                row("ISEducatorId") = gRow.Cells("ISEducatorId").Value
                ' The cell's Text is the value-list display, so the educator's StaffName is stored
                ' beside the id.
                row("ISEducatorName") = gRow.Cells("ISEducatorId").Text
                row("ISCaseClaimId") = isCaseClaimId
            End If
        Next

        DatabaseUtils.UpdateTableData(dataTable, "AccountTransactions", Nothing)
    End Sub

    Private Sub cmbServiceProvision_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbServiceProvision.SelectedIndexChanged
        ' Any earlier absence filter is removed before a new one is chosen, and send stays
        ' disabled for any provision text other than the two known values.
        grdChildren.RemoveFilters()
        If CentreSettingsHelper.IsBCPSupportEnabled() Then
            RefreshHoursClaimed()
            btnSend.Enabled = True
            Return
        End If

        btnSend.Enabled = False
        If String.Equals(cmbServiceProvision.Text, "Face-to-Face", StringComparison.OrdinalIgnoreCase) Then
            ' Face-to-Face shows only rows not marked absent; Non Face-to-Face below shows only
            ' absent rows.
            grdChildren.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(grdChildren.RootTable.Columns("Absent"), Janus.Windows.GridEX.ConditionOperator.Equal, False))
            btnSend.Enabled = True
        ElseIf String.Equals(cmbServiceProvision.Text, "Non Face-to-Face", StringComparison.OrdinalIgnoreCase) Then
            grdChildren.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(grdChildren.RootTable.Columns("Absent"), Janus.Windows.GridEX.ConditionOperator.Equal, True))
            btnSend.Enabled = True
        End If

        RefreshHoursClaimed()
    End Sub

    ''' <summary>
    ''' Builds one AdditionalEducator per educator per care date from rows with hours above zero,
    ''' using that day's largest hours for the educator. For example, one educator with 3 and 2
    ''' hours on the same day for two children gives a single 3-hour entry.
    ''' </summary>
    Private Function GetListOfEducators() As List(Of AdditionalEducator)

        ' Commits pending grid edits so the values read below include the cell being edited.
        grdChildren.UpdateData()

        Dim listOfEdus As New List(Of AdditionalEducator)

        Dim groupedEducators = grdChildren.GetDataRows() _
            .Where(Function(grd) (DecCheck(grd.Cells("EducatorHours").Value) > 0)) _
            .GroupBy(Function(r) String.Format("{0}", r.DataRow("ISEducatorID")))

        For Each row In groupedEducators

            ' An id not found in dtEducators gives Nothing, and the ?( ) lookups then format as
            ' empty first and last names.
            Dim foundRecord = dtEducators.Select(String.Format("ISEducatorID = '{0}'", row.Key)).FirstOrDefault()

            Dim staffFirstName = String.Format("{0}", foundRecord?("Firstname"))
            Dim staffLastName = String.Format("{0}", foundRecord?("Surname"))

            Dim groupedRows = row.GroupBy(Function(r) DateCheck(r.Cells("TransDate").Value))

            For Each rr In groupedRows

                Dim listOfData As New AdditionalEducator With {
                    .AdditionalEducatorFirstName = staffFirstName,
                    .AdditionalEducatorLastName = staffLastName,
                    .AdditionalEducatorHours = ReturnHourAsString(rr.Max(Function(r) DecCheck(r.Cells("EducatorHours").Value))),
                    .CareDate = rr.Key.ToString("yyyy-MM-dd")
                }

                listOfEdus.Add(listOfData)

            Next

        Next

        Return listOfEdus

    End Function

    ''' <summary>
    ''' Takes the largest hours in each date-and-name group and sums them; for example A with 3 on
    ''' Monday and 4 on Tuesday plus B with 2 on Monday gives 9 before ReturnHourAsString formats
    ''' it.
    ''' </summary>
    Private Function CalculateHoursClaimString(Optional listOfEducators As List(Of AdditionalEducator) = Nothing) As String
        Dim tmpList = listOfEducators

        If listOfEducators Is Nothing Then
            tmpList = GetListOfEducators()
        End If

        Dim educatorHours = tmpList _
                .GroupBy(Function(f) String.Format("{0}@{1}{2}", f.CareDate, f.AdditionalEducatorLastName, f.AdditionalEducatorFirstName)) _
                .Select(Function(f) f.Max(Function(f2) ReturnStringAsHours(f2.AdditionalEducatorHours)))

        Return ReturnHourAsString(educatorHours.Sum())
    End Function

    Private Sub cmbPaymentType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPaymentType.SelectedIndexChanged
        RefreshHoursClaimed()
    End Sub

    Private Async Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click

        ' The guard and the disabled button stop a second send while the awaits below are pending;
        ' Finally clears both even on the Exit Sub paths.
        If isSending Then Exit Sub
        isSending = True
        btnSend.Enabled = False
        Try
        ' Commits any pending edit so validation and the lists below see the latest values.
        grdChildren.UpdateData()

        If ValidateForm() Then
            Dim createIsCaseClaimInput As New ISCaseClaim.CreateISCaseClaimInput()
            Dim createIsCaseClaimOutput As New ISCaseClaim.CreateISCaseClaimOutput()
            Dim emptyEducator As New EVNEFEN.CCMSISSCaseClaimInterface.AdditionalEducators
            emptyEducator.CCMSPersonnelId = ""
            emptyEducator.AdditionalEducatorHours = 0

            Dim serviceConfiguration = Await serviceConfigurationAccessor.GetConfigAsync(Nothing)

            createIsCaseClaimInput.TransactionId = Guid.NewGuid.ToString
            ' SourceSystemCode comes from the configuration's Extra dictionary under the
            ' "CCMS_SourceSystemCode" key.
            createIsCaseClaimInput.SourceSystemCode = CType(serviceConfiguration.Extra, IDictionary(Of String, Object))("CCMS_SourceSystemCode")
            createIsCaseClaimInput.NewISCaseClaim = New ISCaseClaim.NewISCaseClaim
            createIsCaseClaimInput.NewISCaseClaim.AuthorisedPersonFirstName = clsCentreDetails.KMLoginFirstName
            createIsCaseClaimInput.NewISCaseClaim.AuthorisedPersonId = clsCentreDetails.CCSLoginPersonnelId
            createIsCaseClaimInput.NewISCaseClaim.AuthorisedPersonLastName = clsCentreDetails.KMLoginLastName
            createIsCaseClaimInput.NewISCaseClaim.ApprovalId = clsCentreDetails.CCSServiceID
            createIsCaseClaimInput.NewISCaseClaim.ISCaseId = cmbCaseID.SelectedValue
            createIsCaseClaimInput.NewISCaseClaim.ISPaymentType = Trim(cmbPaymentType.Text)
            ' A fresh reference is generated for each send, so a resend of the same week goes out
            ' as a separate claim.
            createIsCaseClaimInput.NewISCaseClaim.ServiceProviderISCaseClaimReference = Guid.NewGuid.ToString
            createIsCaseClaimInput.NewISCaseClaim.ServiceProvision = Trim(cmbServiceProvision.Text)
            ' The week ending is computed the same way as in txtYearWeek_TextChanged, formatted as
            ' yyyy-MM-dd.
            createIsCaseClaimInput.NewISCaseClaim.WeekEnding = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYW.Text))).ToString("yyyy-MM-dd")
            createIsCaseClaimInput.NewISCaseClaim.AdditionalEducatorDeclaration = "Y"

            Dim enrolments As New List(Of Enrolment)

            ' Create list of enrolments
            Dim listOfEnrs = grdChildren.GetRows() _
                .Where(Function(r) DecCheck(r.Cells("EducatorHours").Value) > 0) _
                .Select(Function(r) r.Cells("EnrolmentID").Text) _
                .Distinct() _
                .Select(Function(eId) New Enrolment() With {
                    .EnrolmentId = eId
                })

            enrolments = listOfEnrs.ToList()

            If enrolments.Count = 0 Then
                MsgBox("Opps - Did we forget To Select any records To be sent", vbOKOnly, "No Records Selected")
                Exit Sub
            End If

            ' Add educators to the input
            Dim listOfEducators = GetListOfEducators()

            ' The same list is used for the claimed total and the per-educator list, so the two
            ' always agree.
            createIsCaseClaimInput.NewISCaseClaim.HoursClaimed = CalculateHoursClaimString(listOfEducators)

            createIsCaseClaimInput.NewISCaseClaim.ListOfAdditionalEducators = New ISCaseClaim.ListOfAdditionalEducators
            createIsCaseClaimInput.NewISCaseClaim.ListOfAdditionalEducators.AdditionalEducators = listOfEducators
            createIsCaseClaimInput.NewISCaseClaim.ListOfEnrolments = New ISCaseClaim.ListOfEnrolments
            createIsCaseClaimInput.NewISCaseClaim.ListOfEnrolments.Enrolment = enrolments

            Try
                Dim customCcmsApiClient = New CCSServiceProxy.CCMS.CCMSApiClient(serviceConfiguration)
                createIsCaseClaimOutput = Await customCcmsApiClient.CreateISCaseClaim(createIsCaseClaimInput)

                ' Only an "OK" reply writes anything locally; any other message is shown and the
                ' database is left unchanged.
                If createIsCaseClaimOutput.ReturnMessage.ToString = "OK" Then

                    Dim sql = "insert into ISCaseClaim ({0}) Values ({1})"
                    ' MakeSql builds the column and value lists into the insert template one pair
                    ' at a time, and CleanSql then finishes the statement; GSTExclusiveAmount is
                    ' the only value passed without quotes.
                    MakeSql(sql, "ServiceId", "'" & SqlText(clsCentreDetails.CCSServiceID) & "'", False, True)
                    MakeSql(sql, "ISCaseID", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ISCaseId) & "'", False, False)
                    MakeSql(sql, "ISCaseClaimID", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ISCaseClaimId) & "'", False, False)
                    MakeSql(sql, "ServiceProviderISCaseClaimReference", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ServiceProviderISCaseClaimReference) & "'", False, False)
                    ' WeekEnding is left out of the insert when the reply carries
                    ' DateTime.MinValue.
                    If createIsCaseClaimOutput.ReceivedISCaseClaim.WeekEnding <> DateTime.MinValue Then
                        MakeSql(sql, "WeekEnding", "'" & createIsCaseClaimOutput.ReceivedISCaseClaim.WeekEnding.ToString("yyyy-MM-dd") & "'", False, False)
                    End If
                    MakeSql(sql, "YearWeek", "'" & SqlText(txtYW.Text) & "'", False, False)
                    MakeSql(sql, "ISPaymentType", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ISPaymentType) & "'", False, False)
                    MakeSql(sql, "ServiceProvision", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ServiceProvision) & "'", False, False)
                    MakeSql(sql, "HoursClaimed", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.HoursClaimed) & "'", False, False)
                    MakeSql(sql, "HoursPaid", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.HoursPaid) & "'", False, False)
                    MakeSql(sql, "GSTExclusiveAmount", createIsCaseClaimOutput.ReceivedISCaseClaim.GSTExclusiveAmount, False, False)
                    MakeSql(sql, "ISCaseClaimStatus", "'" & SqlText(createIsCaseClaimOutput.ReceivedISCaseClaim.ISCaseClaimStatus) & "'", False, False)
                    MakeSql(sql, "CreateDate", "'" & Today().ToString("yyyy-MM-dd") & "'", False, False)
                    CleanSql(sql)

                    gblDBConnector.ExecuteNonQuery(sql)
                    ' Runs after the claim row is inserted, stamping the returned claim id onto
                    ' the transactions; reloading the grid then shows the saved hours.
                    UpdateAccountTransactions(createIsCaseClaimOutput.ReceivedISCaseClaim.ISCaseClaimId)
                    LoadISHoursIntoGrid()

                    MsgBox("Claim Uploaded")
                Else
                    MsgBox("Error:" & createIsCaseClaimOutput.ReturnMessage.ToString())
                End If

            Catch ex As Exception

                ' Errors from the API call, the insert or the transaction update land here and are
                ' shown, but any step that already finished stays in place.
                FormExtensions.ShowErrorMessage(Me, ex, "Unsuccessful")

            End Try

        End If
        Finally
            isSending = False
            btnSend.Enabled = True
        End Try

    End Sub

End Class
