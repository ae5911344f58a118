' Lets a user build an inclusion support case claim for one case and one year-week, send it to the
' CCMS web service and record an accepted claim in the local ISCase Claim table. Choosing a case
' fills the case summary, sets SelectedCCBApprovalID and reloads the staff drop-down for that
' approval. A valid four-character year-week then loads that week's attendance rows and the
' payment types for the centre type. The user assigns educators and hours in the grid, and
' btnSend_Click validates the form, groups the rows into enrolments and per-educator totals, and
' calls CreateISCaseClaim. Only an "OK" reply leads to the local insert.
Imports EVNEFEN.CCMSISSCaseClaimInterface
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports Microsoft.VisualBasic.Strings
Imports Janus.Windows.GridEX

Public Class frmCreateClaim
    ''' <summary>
    ''' Holds the single staff table bound to the grid's DropDownStaffName drop-down. It is cleared
    ''' and refilled each time the educators are reloaded.
    ''' </summary>
    Dim DropDownDataSet As New DataSet
    ''' <summary>
    ''' Staff rows for the current approval. grdChildren_CellValueChanged searches this table to map
    ''' a chosen StaffID to its CCMSPersonnelId.
    ''' </summary>
    Dim DropDownTable As DataTable
    ''' <summary>
    ''' Set by GetCaseData from the selected case, or set to an empty string when the case is not
    ''' found. LoadAdditionalEducators, ValidateForm and btnSend_Click all read it, so a case must
    ''' be chosen before those steps give meaningful results.
    ''' </summary>
    Dim SelectedCCBApprovalID As String
    ''' <summary>
    ''' Weekly hours of the selected case, parsed by GetCaseData from the 'Week' payment-type row.
    ''' It is reset to 0 when that row is absent.
    ''' </summary>
    Dim TotalHr As Decimal
    Dim cases As DataTable


    ''' <summary>
    ''' Init runs before the base OnLoad, so the case list and the staff drop-down are bound before
    ''' the base load logic runs.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        Init()
        MyBase.OnLoad(e)
    End Sub

    Private Sub Init()
        LoadDataFromDatabase()
        LoadAdditionalEducators()
    End Sub

#Region "Data Controls"
    Private Sub LoadDataFromDatabase()
        ' Cases are ordered with the newest start date first, so the first item in the combo is
        ' the most recent case.
        cases = Vars.gblDBConnector.GetDataTable("select distinct ISCase.ISCaseID,ISCaseStartDate,CCBApprovalID from ISCase order by ISCaseStartDate desc")
        cases.TableName = "ISCase"
        cmbCaseID.DisplayMember = "ISCaseID"
        cmbCaseID.ValueMember = "ISCaseID"
        cmbCaseID.DataSource = cases
    End Sub


    Private Sub LoadAdditionalEducators()
        ' Fetches current staff (IsCurrent = -1) for SelectedCCBApprovalID, with single quotes
        ' doubled inside the literal. The first and last names are joined by two spaces to form
        ' StaffName.
        DropDownTable = Vars.gblDBConnector.GetDataTable("Select ID as StaffID, concat_ws('  ', Firstname, Lastname) as StaffName, CCMSPersonnelId  from Approvals_Users" & _
                                                         " Where CCBApprovalID = '" & Replace(SelectedCCBApprovalID, "'", "''") & "' and IsCurrent = -1" & _
                                                         " Order by Firstname, Lastname desc ")
        ' Clearing the tables first keeps the DataSet to one table, so the drop-down binding by
        ' table name always finds the newest staff list.
        DropDownDataSet.Tables.Clear()
        DropDownDataSet.Tables.Add(DropDownTable)
        grdChildren.DropDowns("DropDownStaffName").SetDataBinding(DropDownDataSet, DropDownTable.TableName)
        grdChildren.DropDowns("DropDownStaffName").AutoSizeColumns()
    End Sub
    ''' <summary>
    ''' Builds the multi-line case summary shown in txtDetails and updates SelectedCCBApprovalID,
    ''' TotalHr and lblWeekly as side effects. It also clears txtYW, which forces the user to enter
    ''' the week again for the new case.
    ''' </summary>
    Private Function GetCaseData(ByVal caseID As String) As String
        Dim ReturnString As String = Nothing
        txtYW.Text = ""
        Dim Sql As String = "select * from ISCase where ISCaseID = '{0}'"
        Sql = String.Format(Sql, Replace(caseID, "'", "''"))
        Dim dtCase As DataTable = Vars.gblDBConnector.GetDataTable(Sql)

        If dtCase.Rows.Count > 0 Then
            ReturnString = "Approval ID: " & dtCase.Rows(0)("CCBApprovalID").ToString

            ' Adds a service label when the approval ID matches one of the centre's service
            ' approval IDs. For the LDC ID, the label depends on the centre type; if nothing
            ' matches, no label is added.
            Select Case dtCase.Rows(0)("CCBApprovalID").ToString
                Case clsCentreDetails.ServiceCCBApprovalIDASC
                    ReturnString &= " (ASC)"
                Case clsCentreDetails.ServiceCCBApprovalIDBSC
                    ReturnString &= " (BSC)"
                Case clsCentreDetails.ServiceCCBApprovalIDVAC
                    ReturnString &= " (VAC)"
                Case clsCentreDetails.ServiceCCBApprovalIDLDC
                    If clsCentreDetails.CentreType = TypeOfCentre.LongDayCare Then
                        ReturnString &= " (LDC)"
                    ElseIf clsCentreDetails.CentreType = TypeOfCentre.FamilyDayCare Then
                        ReturnString &= " (FDC)"
                    ElseIf clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
                        ReturnString &= " (PSC)"
                    End If
            End Select

            ReturnString &= vbCrLf
            SelectedCCBApprovalID = dtCase.Rows(0)("CCBApprovalID").ToString
            ReturnString &= "Case Type: " & dtCase.Rows(0)("ISCaseType").ToString & vbCrLf
            ReturnString &= "Primary Carer: " & dtCase.Rows(0)("PrimaryCarerFirstname").ToString & " " & dtCase.Rows(0)("PrimaryCarerLastname").ToString & vbCrLf

        Else
            ' An empty ID here makes ValidateForm stop the send, with a message asking the user to
            ' synchronise enrolments.
            SelectedCCBApprovalID = ""

        End If

        ' The three-table join can return the same child more than once, for example through
        ' several enrolments. The loop below therefore keeps each "FirstName Surname" only once,
        ' in first-seen order.
        Sql = "select Children.* from Children,CCMSEnrolments,ISCase where ISCaseID = '{0}' and Children.ID = CCMSEnrolments.ChildID and CCMSEnrolments.FACSIAEnrolmentID = ISCase.EnrolmentID"
        Sql = String.Format(Sql, Replace(caseID, "'", "''"))
        dtCase = Vars.gblDBConnector.GetDataTable(Sql)
        'Need to create a distinct list of children


        Dim colChildren As New ArrayList
        Dim strName As String
        For Each r As DataRow In dtCase.Rows
            strName = r("FirstName").ToString & " " & r("Surname").ToString
            If Not colChildren.Contains(strName) Then
                colChildren.Add(strName)
            End If
        Next

        ReturnString &= "Children in selected case: " & vbCrLf
        For Each strName In colChildren
            ReturnString &= strName & vbCrLf
        Next


        Sql = "Select * from ISCasePaymentType where ISCaseID = '{0}' and Period = 'Week'"
        Sql = String.Format(Sql, Replace(caseID, "'", "''"))


        dtCase = Vars.gblDBConnector.GetDataTable(Sql)


        ' Hours are read with the colon turned into a decimal point. For example, "7:30" becomes
        ' "7.30", and Val gives 7.3 rather than 7.5.
        TotalHr = 0
        If dtCase.Rows.Count > 0 Then
            lblWeekly.Text = "Weekly Hours: " & dtCase.Rows(0)("Hours").ToString & vbCrLf & "Tolerance: " & dtCase.Rows(0)("Tolerance").ToString
            TotalHr = Val(dtCase.Rows(0)("Hours").ToString.Replace(":", "."))

        Else
            lblWeekly.Text = ""

        End If

        Return ReturnString

    End Function


    ''' <summary>
    ''' The year-week is validated and the week-ending date is recomputed on every keystroke. An
    ''' invalid entry clears the date.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYW.TextChanged

        If txtYW.Text <> "" Then
            If Not clsYearWeekDates.ValidateYearWeek(txtYW.Text) Then
                If txtYW.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                txtWeekEndingDate.Clear()

            Else
                ' Adding 6 days to the Monday of the year-week gives the week-ending date shown to
                ' the user. btnSend_Click repeats this same calculation for WeekEnding.
                txtWeekEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYW.Text)))

                ' Grid and payment types load only when the text is exactly 4 characters long.
                ' Validation and the week-ending date run on every change; the message shows only once
                ' four or more characters fail.
                If txtYW.Text.Length = 4 Then
                    LoadISHoursIntoGrid()
                    LoadISPaymentTypesIntoComboBox()
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Replaces the grid contents with the attendance rows for the selected case and the typed
    ''' year-week. Any educator assignments entered earlier are lost.
    ''' </summary>
    Private Sub LoadISHoursIntoGrid()
        Dim caseID As String
        Dim PaymentType As String

        caseID = cmbCaseID.SelectedValue
        PaymentType = cmbPaymentType.Text
        grdChildren.DataSource = GetISSHours(caseID, txtYW.Text)

    End Sub

    ''' <summary>
    ''' Returns completed sessions only: rows where both Arrival and Departure are set and EntryType
    ''' is 2, for the given case and YearWeek. Both values have their single quotes doubled.
    ''' </summary>
    Private Function GetISSHours(ByVal caseID As String, ByVal yw As String) As DataTable
        Dim sql As String
        ' Rows are ordered by child and then by date. btnSend_Click relies on this order, because
        ' it groups rows into enrolments by comparing each row with the one before it.
        sql = " SELECT  concat_ws(' ',Children.Surname, Children.FirstName) AS ChildName,         Transactions.TransDate, Transactions.Hours, Transactions.Arrival, Transactions.Departure, Transactions.SessionName, Transactions.SessionType,         CCMSEnrolments.FaCSIAEnrolmentID as EnrolmentID  From CCMSEnrolments INNER Join (Transactions INNER Join Children On Transactions.ChildID = Children.ID) ON CCMSEnrolments.FaCSIAEnrolmentID = Transactions.EnrolmentID  Where Transactions.Arrival Is Not Null And Transactions.Departure Is Not Null And Transactions.ISCaseID = '" & Replace(caseID, "'", "''") & "' And Transactions.YearWeek = '" & Replace(yw, "'", "''") & "' AND Transactions.EntryType = 2  ORDER BY Children.Surname, Children.Firstname, Transactions.TransDate "


        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(sql)

        ' These three empty columns are filled by the user in the grid. EducatorID is chosen from
        ' the staff drop-down, and grdChildren_CellValueChanged then fills CCMSPersonnelID and
        ' EducatorHours.
        dt.Columns.Add("EducatorID", Type.GetType("System.Int32"))
        dt.Columns.Add("CCMSPersonnelID", Type.GetType("System.String"))
        dt.Columns.Add("EducatorHours", Type.GetType("System.String"))

        Return dt
    End Function


    ''' <summary>
    ''' The list of payment types depends on the centre type. Any centre type not listed here leaves
    ''' the combo empty, and ValidateForm then rejects the send unless text has been typed into the
    ''' combo.
    ''' </summary>
    Private Sub LoadISPaymentTypesIntoComboBox()
        cmbPaymentType.Items.Clear()
        Select Case clsCentreDetails.CentreType
            Case TypeOfCentre.FamilyDayCare
                cmbPaymentType.Items.Add("IDF Subsidy-FDC Top Up")
                cmbPaymentType.Items.Add("IDF Subsidy-FDC Excursion")
                cmbPaymentType.Items.Add("IDF Subsidy-FDC Pupil Free Day")
            Case TypeOfCentre.LongDayCare
                cmbPaymentType.Items.Add("IDF Subsidy-Centre Based Care")
                cmbPaymentType.Items.Add("IDF Subsidy-Pupil Free Day")
                cmbPaymentType.Items.Add("IDF Subsidy-Immediate Support")
                cmbPaymentType.Items.Add("ISS Regular Hrs")
                cmbPaymentType.Items.Add("ISS Pupil Free Day Hrs")
            Case TypeOfCentre.Occasional
                cmbPaymentType.Items.Add("IDF Subsidy-Centre Based Care")
                cmbPaymentType.Items.Add("IDF Subsidy-Pupil Free Day")
                cmbPaymentType.Items.Add("IDF Subsidy-Immediate Support")
                cmbPaymentType.Items.Add("ISS Regular Hrs")
            Case TypeOfCentre.OSHC
                cmbPaymentType.Items.Add("IDF Subsidy-Centre Based Care")
                cmbPaymentType.Items.Add("IDF Subsidy-Pupil Free Day")
                cmbPaymentType.Items.Add("IDF Subsidy-Immediate Support")
                cmbPaymentType.Items.Add("ISS Regular Hrs")
                cmbPaymentType.Items.Add("ISS Pupil Free Day Hrs")
        End Select
    End Sub

    Private Sub cmbCaseID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCaseID.SelectedIndexChanged
        Dim caseID As String

        ' GetCaseData must run before LoadAdditionalEducators, because it sets the
        ' SelectedCCBApprovalID that the staff query filters on.
        caseID = cmbCaseID.SelectedValue

        If Trim(caseID) <> "" Then
            txtDetails.Text = GetCaseData(caseID)
            LoadAdditionalEducators()

        End If
        ' The grid is emptied on every case change, including a blank selection. Rows for the new
        ' case appear only after a year-week is entered again.
        grdChildren.DataSource = Nothing

    End Sub

#End Region

    ''' <summary>
    ''' Checks run in order and stop at the first failure, so the user sees one message per attempt.
    ''' The result is True only when every check passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim IsOkay As Boolean

        If Not chkDeclaration.Checked Then
            MsgBox("Declaration Must be Checked", MsgBoxStyle.Exclamation, "Declaration")
            IsOkay = False

        ElseIf Trim(SelectedCCBApprovalID) = "" Then
            MsgBox("Please Syncronize Enrolments And remove tick from Date Option In syncrozine Enrolments", MsgBoxStyle.Exclamation, "CCB Approval ID Not found")
            IsOkay = False

        ElseIf cmbCaseID.SelectedValue Is Nothing OrElse Not TypeOf cmbCaseID.SelectedValue Is String Then
            MsgBox("Invalid Case ID")
            IsOkay = False

        ElseIf Trim(CStr(cmbCaseID.SelectedValue)) = "" Then
            MsgBox("Invalid Case ID")
            IsOkay = False

        ElseIf Not clsYearWeekDates.ValidateYearWeek(txtYW.Text) Then
            MsgBox("Invalid Year Week")
            IsOkay = False

        ElseIf Trim(cmbPaymentType.Text) = "" Then
            MsgBox("Invalid Payment Type")
            IsOkay = False

        ElseIf Trim(cmbServiceProvision.Text) = "" Then
            MsgBox("Invalid Service Provision")
            IsOkay = False

        ElseIf Val(txtHoursClaimed.Text) <= 0 OrElse Not IsNumeric(txtHoursClaimed.Text) Then
            MsgBox("Invalid Hours Claimed")
            IsOkay = False
        Else
            IsOkay = True
        End If

        Return IsOkay

    End Function

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        'Import Variables
        Dim oSoapRequestPolicy As Policy
        Dim oCCMSISSCasePaymentTypeInterface As FaCSIACaseClaimInterface
        Dim oCreateCaseClaim_Input As CreateISCaseClaim_Input
        Dim oCreateCaseClaim_Output As CreateISCaseClaim_Output
        Dim oNewEnrolment As CCMSEnrolmentInterface.NewEnrolment
        Dim oAdditionalEducators As AdditionalEducators
        Dim oUsernameToken As UsernameToken
        Dim strErrorMessage As String = Nothing
        Dim EducatorCount As Integer
        Dim LastEnrolment As String
        Dim ListOfEnrolment As ArrayList
        Dim ListOfAdditionalEducators As ArrayList
        Dim ListOfEducators As ArrayList
        Dim PersonnelIDs As ArrayList

        If ValidateForm() Then

            oSoapRequestPolicy = New Policy ' Add the WS-Security UsernameToken to the outgoing request
            oSoapRequestPolicy.Assertions.Add(New UsernameOverTransportAssertion())

            oCCMSISSCasePaymentTypeInterface = New FaCSIACaseClaimInterface
            oCreateCaseClaim_Input = New CreateISCaseClaim_Input()
            oCreateCaseClaim_Output = New CreateISCaseClaim_Output()
            oNewEnrolment = New CCMSEnrolmentInterface.NewEnrolment()
            oAdditionalEducators = New AdditionalEducators()

            oAdditionalEducators.CCMSPersonnelId = ""
            oAdditionalEducators.AdditionalEducatorHours = 0

            ' The centre's CCMS login is sent as a plain-text UsernameToken. The transport
            ' assertion added above applies the policy to the message that carries it.
            oUsernameToken = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
            oCCMSISSCasePaymentTypeInterface.SetClientCredential(Of UsernameToken)(oUsernameToken)
            oCCMSISSCasePaymentTypeInterface.SetPolicy(oSoapRequestPolicy)
            oCCMSISSCasePaymentTypeInterface.Url = gblFaCSIA_URL

            ' Called before the claim is built. The authorised person's name and ID are then read
            ' from clsCentreDetails.
            Call SetAuthorisedPersonDetails(SelectedCCBApprovalID, strErrorMessage)

            ' Two separate GUIDs are used: one for this transaction and one as the service
            ' provider's reference for the claim. Both come back in the reply and are stored
            ' locally.
            oCreateCaseClaim_Input.TransactionId = Guid.NewGuid.ToString
            oCreateCaseClaim_Input.SourceSystemCode = gblSourceSystemCode

            oCreateCaseClaim_Input.NewISCaseClaim = New CCMSISSCaseClaimInterface.NewISCaseClaim
            oCreateCaseClaim_Input.NewISCaseClaim.AuthorisedPersonFirstName = clsCentreDetails.AuthorisedPersonnelFirstName
            oCreateCaseClaim_Input.NewISCaseClaim.AuthorisedPersonId = clsCentreDetails.AuthorisedPersonnelID
            oCreateCaseClaim_Input.NewISCaseClaim.AuthorisedPersonLastName = clsCentreDetails.AuthorisedPersonnelLastName
            oCreateCaseClaim_Input.NewISCaseClaim.CCBApprovalId = SelectedCCBApprovalID
            ' The typed hours are converted with ReturnHourAsString. Per-educator totals below use
            ' the same conversion.
            oCreateCaseClaim_Input.NewISCaseClaim.HoursClaimed = ReturnHourAsString(Val(txtHoursClaimed.Text))
            oCreateCaseClaim_Input.NewISCaseClaim.ISCaseId = CStr(cmbCaseID.SelectedValue)
            oCreateCaseClaim_Input.NewISCaseClaim.ISPaymentType = (Trim(cmbPaymentType.Text))
            oCreateCaseClaim_Input.NewISCaseClaim.ServiceProviderISCaseClaimReference = Guid.NewGuid.ToString
            oCreateCaseClaim_Input.NewISCaseClaim.ServiceProvision = Trim(cmbServiceProvision.Text)
            oCreateCaseClaim_Input.NewISCaseClaim.WeekEnding = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYW.Text)))
            oCreateCaseClaim_Input.NewISCaseClaim.AdditionalEducatorDeclaration = "Y"


            EducatorCount = 0
            LastEnrolment = ""
            ListOfEnrolment = New ArrayList

            ' Counts the rows that have educator hours greater than 0 and collects their
            ' enrolments. A new Enrolment is added only when the EnrolmentID differs from the
            ' previous counted row. For example, counted rows E1, E1, E2 give two enrolments, so
            ' the ordering of the grid rows matters.
            For Each itm As GridEXRow In grdChildren.GetRows
                If DecCheck(itm.Cells.Item("EducatorHours").Value) > 0 Then
                    EducatorCount += 1
                    'The line below identifies the List Of Enrolments
                    If LastEnrolment <> itm.Cells.Item("EnrolmentID").Text Then

                        Dim objEnrolment = New Enrolment
                        LastEnrolment = itm.Cells.Item("EnrolmentID").Value
                        objEnrolment.FaCSIAEnrolmentId = LastEnrolment
                        ListOfEnrolment.Add(objEnrolment)

                    End If
                End If
            Next


            ' When no row has educator hours, nothing is sent and the form stays as it is.
            If EducatorCount = 0 Then
                MsgBox("Opps - Did we forget To Select any records To be sent", , "No Records Selected")
                Exit Sub
            End If


            ListOfAdditionalEducators = New ArrayList
            ListOfEducators = New ArrayList
            Dim thatPerson As New ArrayList
            PersonnelIDs = New ArrayList
            ' Builds one AdditionalEducators entry per distinct, non-empty CCMSPersonnelId. The
            ' hours are the sum of that person's EducatorHours across all rows. For example, rows
            ' (A, 2), (B, 1.5), (A, 3) give A = 5 and B = 1.5.
            For Each itm As GridEXRow In grdChildren.GetRows
                Dim PersonnelID As String = itm.Cells("CCMSPersonnelId").Text
                If PersonnelID.Length > 0 AndAlso Not PersonnelIDs.Contains(PersonnelID) Then
                    Dim myHours As Decimal = 0

                    For Each childHours As GridEXRow In grdChildren.GetRows
                        If childHours.Cells("CCMSPersonnelId").Text = PersonnelID Then
                            myHours += DecCheck(childHours.Cells("EducatorHours").Value)
                        End If
                    Next
                    Dim educator As AdditionalEducators = New AdditionalEducators
                    educator.CCMSPersonnelId = PersonnelID
                    educator.CareDateSpecified = True
                    educator.AdditionalEducatorHours = ReturnHourAsString(myHours)

                    ' CareDate is taken from the first grid row found for this educator, even when
                    ' the educator's hours span several dates.
                    educator.CareDate = DateCheck(itm.Cells("Date").Text.ToString)
                    ListOfAdditionalEducators.Add(educator)
                    PersonnelIDs.Add(PersonnelID)
                End If

            Next

            ' ArrayList.ToArray with an element type creates an array of that type, which the
            ' DirectCast then turns into the typed array the service contract expects.
            oCreateCaseClaim_Input.NewISCaseClaim.ListOfAdditionalEducators = DirectCast(ListOfAdditionalEducators.ToArray(GetType(CCMSISSCaseClaimInterface.AdditionalEducators)), CCMSISSCaseClaimInterface.AdditionalEducators())

            oCreateCaseClaim_Input.NewISCaseClaim.ListOfEnrolments = DirectCast(ListOfEnrolment.ToArray(GetType(CCMSISSCaseClaimInterface.Enrolment)), CCMSISSCaseClaimInterface.Enrolment())


            Try

                oCreateCaseClaim_Output = oCCMSISSCasePaymentTypeInterface.CreateISCaseClaim(oCreateCaseClaim_Input)
                ' Only a ReturnMessage of exactly "OK" is recorded locally. Any other message is
                ' shown to the user, and nothing is written.
                If oCreateCaseClaim_Output.ReturnMessage.ToString = "OK" Then
                    Dim Sql As String
                    Sql = "insert into ISCaseClaim ({0}) Values ({1})"


                    ' Each MakeSql call adds one column and its value to the insert, built from
                    ' the service's reply rather than from the form. Text values are quoted, with
                    ' single quotes doubled. YearWeek comes from the form.
                    Call MakeSql(Sql, "CCBApprovalID", "'" & Replace(SelectedCCBApprovalID, "'", "''") & "'", False, True)
                    Call MakeSql(Sql, "ISCaseID", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ISCaseId, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "ISCaseClaimID", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ISCaseClaimId, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "ServiceProviderISCaseClaimReference", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ServiceProviderISCaseClaimReference, "'", "''") & "'", False, False)
                    ' Optional reply fields, such as WeekEnding and GSTExclusiveAmount, are
                    ' included only when their Specified flag is set. Otherwise the column is left
                    ' out of the insert.
                    If oCreateCaseClaim_Output.ReceivedISCaseClaim.WeekEndingSpecified Then Call MakeSql(Sql, "WeekEnding", "'" & oCreateCaseClaim_Output.ReceivedISCaseClaim.WeekEnding & "'", False, False)
                    Call MakeSql(Sql, "YearWeek", "'" & Replace(txtYW.Text, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "ISPaymentType", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ISPaymentType, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "ServiceProvision", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ServiceProvision, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "HoursClaimed", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.HoursClaimed, "'", "''") & "'", False, False)
                    Call MakeSql(Sql, "HoursPaid", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.HoursPaid, "'", "''") & "'", False, False)
                    If oCreateCaseClaim_Output.ReceivedISCaseClaim.GSTExclusiveAmountSpecified Then Call MakeSql(Sql, "GSTExclusiveAmount", oCreateCaseClaim_Output.ReceivedISCaseClaim.GSTExclusiveAmount, False, False)
                    Call MakeSql(Sql, "ISCaseClaimStatus", "'" & Replace(oCreateCaseClaim_Output.ReceivedISCaseClaim.ISCaseClaimStatus, "'", "''") & "'", False, False)
                    ' The escaped slashes keep "/" literal in any culture, so the date is always
                    ' written as MM/dd/yyyy inside # delimiters.
                    Call MakeSql(Sql, "CreateDate", "#" & Today.ToString("MM\/dd\/yyyy") & "#", False, False)

                    Call CleanSql(Sql)
                    Vars.gblDBConnector.ExecuteNonQuery(Sql)
                    ' After a successful upload, a format condition is added for rows whose
                    ' EducatorHours equals 0.
                    Dim newColEx As GridEXFormatCondition = New GridEXFormatCondition(grdChildren.RootTable.Columns("EducatorHours"), ConditionOperator.Equal, 0)
                    grdChildren.RootTable.FormatConditions.Add(newColEx)
                    MsgBox("Claim Uploaded")

                Else
                    MsgBox("Error:" & oCreateCaseClaim_Output.ReturnMessage.ToString)


                End If


            Catch ex As Exception
                ' A failure in the call or the insert is shown as a message only. The form stays
                ' open and can be sent again.
                MsgBox(ex.Message)

            End Try


        End If

    End Sub


    ''' <summary>
    ''' When a staff member is picked in EducatorID, the matching staff row is found by StaffID. Its
    ''' CCMSPersonnelId is copied into the current row, and EducatorHours defaults to that row's
    ''' attendance Hours.
    ''' </summary>
    Private Sub grdChildren_CellValueChanged(ByVal sender As Object, _
                      ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) _
      Handles grdChildren.CellValueChanged
        Dim ChildRow As DataRow

        If e.Column.Key = "EducatorID" Then

            Dim MyRow As GridEXRow = grdChildren.GetRow
            Dim MyRowId As String = grdChildren.GetValue(e.Column)
            ' An empty selection would give an invalid Select filter, so the handler returns
            ' before filtering.
            If Trim(MyRowId) = "" Then Exit Sub
            Dim zz As DataRow()
            ' StaffID is compared without quotes, so the chosen value is treated as a number in
            ' the filter expression.
            zz = DropDownTable.Select("StaffID  = " & MyRowId)

            If zz.Length > 0 Then

                ChildRow = zz(0)

                grdChildren.SetValue(grdChildren.RootTable.Columns("CCMSPersonnelId"), ChildRow("CCMSPersonnelId"))
                grdChildren.SetValue(grdChildren.RootTable.Columns("EducatorHours"), grdChildren.GetValue("Hours"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Recomputes txtHoursClaimed after any cell update by summing EducatorHours, counting only the
    ''' first row for each distinct Date text. For example, two rows on the same date with 3 and 2
    ''' hours add 3, not 5.
    ''' </summary>
    Private Sub grdChildren_CellUpdated(ByVal sender As Object, _
                      ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) _
      Handles grdChildren.CellUpdated
        Dim intTotal As Decimal = 0
        Dim AlreadyStored As New ArrayList
        For Each itm As GridEXRow In grdChildren.GetRows
            If Not AlreadyStored.Contains(itm.Cells("Date").Text) Then
                AlreadyStored.Add(itm.Cells("Date").Text)
                intTotal += DecCheck(itm.Cells("EducatorHours").Value)
                ' The text box is updated inside the loop, so it holds the running total once the
                ' last new date has been processed.
                txtHoursClaimed.Text = intTotal
            End If
        Next


    End Sub

End Class
