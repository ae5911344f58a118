' Lets a user view and edit one child's session and attendance rows for a single year-week and one
' type of care, then save them and recalculate the account. The constructor works out the week's
' Monday, picks the enrolment valid on that day and passes the family entitlement fields to the
' fee calculator. OnLoad fills the shared DataSet ds with the week's rows and the lookup tables,
' binds them to grdTransactions and fills the header fields. Grid events keep derived columns in
' step with edits, and the buttons add, delete or un-fee rows only in ds. On OK, CheckData
' normalises and validates every row first, then SaveToDb writes ds back, removes duplicate rows,
' reruns state funding and re-summarises the account; the form closes only when both return True.
Imports MySql.Data.MySqlClient

Public Class frmAccountEntryWeek
    Dim mChildGUID As Guid
    ''' <summary>
    ''' Stays Guid.Empty unless OnLoad finds exactly one Children row; that value is then written
    ''' into new rows, queries and the account summary.
    ''' </summary>
    Dim FamilyGUID As Guid
    Dim strYearWeek As String
    Dim mMondayDate As Date
    Dim mSundayDate As Date
    Dim mAttendanceID As String = ""
    ''' <summary>
    ''' Nothing when no enrolment of the child is valid on the week's Monday; later code checks with
    ''' Is Nothing or ?. before using it.
    ''' </summary>
    Dim mEnrolment As clsAccountGenerator.EnrolmentSearchFields
    ''' <summary>
    ''' Date of the week's first row that has a TransDate, taken in the order GetDataEntryDetail
    ''' returns the rows, not the earliest date; falls back to the Monday.
    ''' </summary>
    Dim mFirstDay As Date
    ''' <summary>
    ''' Filled by LoadSummaryData for the header and may be overwritten by CheckData.
    ''' </summary>
    Dim IsCaseID As String
    Dim mChildRow As DataRow
    Dim HasHealthCareCard As Boolean
    Private typeOfCare As modPublicVars.TypeOfCare
    ''' <summary>
    ''' Read from the Children row in OnLoad; when True, SaveToDb skips the state funding
    ''' recalculation.
    ''' </summary>
    Dim DoNotEstimateFeeRelief As Boolean = False


    ''' <summary>
    ''' Both start at 0 and are handed to SetChildEntitlementForWeek in the constructor; OnLoad
    ''' shows whatever they hold in the two entitlement text boxes.
    ''' </summary>
    Dim LocalFamilyPercentage As Decimal = 0
    Dim LocalFamilyMaximumHours As Decimal = 0

    ''' <summary>
    ''' Additional-fee classifications loaded in OnLoad; CellValueChanged reads SubsidyValue from it
    ''' to default the fee amount.
    ''' </summary>
    Dim dtAdditionalFees As DataTable

    ''' <summary>
    ''' Runs before OnLoad, so mMondayDate and mEnrolment are ready when the grid and summary are
    ''' filled.
    ''' </summary>
    Public Sub New(childGuid As Guid, yearweek As String, typeOfCare As modPublicVars.TypeOfCare)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.typeOfCare = typeOfCare

        mChildGUID = childGuid
        strYearWeek = yearweek
        mMondayDate = modDateRoutines.GetMondayDateFromYW(strYearWeek)
        Dim LocalMaxFeeRelief As Decimal
        Dim enrolments = clsAccountGenerator.GetChildEnrolmentsByChildGuid(childGuid)
        ' Only the first matching enrolment is used if several are valid on the Monday.
        mEnrolment = enrolments.FirstOrDefault(Function(t) t.IsValidForThisDate(mMondayDate))

        ' The null-conditional passes Nothing as the enrolment ID when no enrolment was found.
        Call clsCCSCalculator.SetChildEntitlementForWeek(childGuid.ToString, yearweek, LocalFamilyPercentage, LocalFamilyMaximumHours, LocalMaxFeeRelief, mEnrolment?.EnrolmentId, mMondayDate)


    End Sub
    Dim dg As New clsAccountGenerator
    ''' <summary>
    ''' Holds the AccountTransactions, Sessions and Excursions tables; the grid is bound to
    ''' AccountTransactions, and every edit, delete and save goes through this DataSet.
    ''' </summary>
    Dim ds As New DataSet

    ''' <summary>
    ''' Order matters: the lookup tables and drop-downs are filled before the grid is bound, and the
    ''' Children row must be read before LoadSummaryData, which needs FamilyGUID.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' Read once; every visibility setting below falls back to True when its key is missing.
        Dim settings As IReadOnlyDictionary(Of String, Object) = CentreSettingsManager.GetAll(False)
        MyBase.OnLoad(e)

        Dim dt As DataTable
        Dim dr As DataRow

        ' The week's EntryType 2 rows for this child and type of care; SaveToDb later writes this
        ' table back.
        dt = dg.GetDataEntryDetail(strYearWeek, mChildGUID, typeOfCare)
        dt.TableName = "AccountTransactions"
        ds.Tables.Add(dt)

        Me.Text = "Sessions for Selected Week No: " + strYearWeek.ToString
        mSundayDate = mMondayDate.AddDays(6)

        ' A Date set to Nothing holds its minimum value, so the test below is true only when no
        ' row had a TransDate, e.g. an empty week.
        mFirstDay = Nothing
        For Each tr As DataRow In dt.Rows
            If Not IsDBNull(tr.Item("TransDate")) Then
                mFirstDay = tr.Item("TransDate")
                Exit For
            End If
        Next

        If mFirstDay = Nothing Then
            mFirstDay = mMondayDate
        End If

        ' Only visible sessions under TypeID 1 classifications of this type of care are offered;
        ' the enum is concatenated into the SQL as its integer value.
        dt = gblDBConnector.GetDataTable("Select Sessions.SessionsGuid as SessionsGuid, Sessions.Name as SessName,Classifications.Name as ClassName, concat_ws(' ',Classifications.Code, '-', Sessions.Name) As SessionDescription, Hours, Start,Finish,Cost from Sessions,Classifications  where Classifications.ClassificationsGUID = Sessions.ClassGuid and Classifications.TypeID = 1 and Classifications.TypeOfCare =  " & CInt(typeOfCare) & " and Sessions.Visible = True  Order By Classifications.Name, Sessions.Name ")
        dt.TableName = "Sessions"
        ' The primary key lets Rows.Find look a session up by its GUID.
        dt.PrimaryKey = {dt.Columns("SessionsGuid")}
        dt.Columns.Add("SessionName", GetType(String))
        For Each tr As DataRow In dt.Rows
            ' Builds the display text as "ClassName - SessName" for the session value list.
            tr("SessionName") = tr("ClassName") & " - " & tr("SessName")
        Next
        ' Marks the new column values as original so the lookup table has no pending changes.
        dt.AcceptChanges()

        ds.Tables.Add(dt)

        Me.grdTransactions.DropDowns("DropDownSessions").SetDataBinding(ds, dt.TableName)
        Me.grdTransactions.DropDowns("DropDownSessions").AutoSizeColumns()

        dt = gblDBConnector.GetDataTable("Select ThirdPartiesGuid as ThirdPartyGuid, organisation as ThirdPartyName from ThirdParties ")
        Me.grdTransactions.DropDowns("DropDownThirdParty").DataSource = dt
        ' The layout's lost lists (third party, additional fee) are the DropDowns' rows here.
        Me.grdTransactions.RootTable.Columns("ThirdPartyGuid").ValueList.PopulateValueList(dt.DefaultView, "ThirdPartyGuid", "ThirdPartyName")

        Dim lstReason As List(Of clsMetadataValue) = modCCSMetadata.GetReasonsForChange
        Dim selectReason As New clsMetadataValue(" ", " ")

        lstReason.Insert(0, selectReason)


        ' A blank first entry lets the user pick no absence reason; CheckData treats a blank
        ' reason as not absent.
        Dim lstAbsenceReason As List(Of clsMetadataValue) = modCCSMetadata.GetAbsenceReasons
        Dim selectAbsenceReason As New clsMetadataValue(" ", " ")

        lstAbsenceReason.Insert(0, selectAbsenceReason)

        Me.grdTransactions.DropDowns("DropDownAbsenceReasons").DataSource = lstAbsenceReason
        Me.grdTransactions.DropDowns("DropDownAbsenceReasons").AutoSizeColumns()

        'Create Datatable to select Transdates
        Dim dates As New DataTable
        ' Seven rows, Monday to Sunday of the selected week, each with the date as Value and text
        ' in the form "dd/MM/yy (ddd)", so TransDate can only be chosen inside the week.
        dates.Columns.Add(New DataColumn("Value", GetType(DateTime)))
        dates.Columns.Add(New DataColumn("Text"))
        dates.TableName = "dates"
        Dim intCount As Date = mMondayDate
        While intCount <= mMondayDate.AddDays(6)
            dr = dates.NewRow
            dr.Item("Value") = intCount
            dr.Item("Text") = intCount.ToString("dd/MM/yy (ddd)")
            intCount = intCount.AddDays(1)
            dates.Rows.Add(dr)
        End While

        Me.grdTransactions.DropDowns("DropDownTransDate").DataSource = dates
        Me.grdTransactions.DropDowns("DropDownTransDate").AutoSizeColumns()

        ' Visible TypeID 11 classifications, aliased as excursions.
        dt = gblDBConnector.GetDataTable("Select ClassificationsGUID As ExcursionGuid, Name as ExcursionName from Classifications  where TypeID = 11 and Visible = True Order By Name ")
        dt.TableName = "Excursions"
        dt.AcceptChanges()
        ds.Tables.Add(dt)

        Me.grdTransactions.DropDowns("DropDownExcursion").SetDataBinding(ds, dt.TableName)
        Me.grdTransactions.DropDowns("DropDownExcursion").AutoSizeColumns()
        ' The session and excursion columns took their lists from DropDownSessions and
        ' DropDownExcursion in the designer's layout, which is lost: their rows are the lists here.
        Me.grdTransactions.RootTable.Columns("EntryGuid").ValueList.PopulateValueList(ds.Tables("Sessions").DefaultView, "SessionsGuid", "SessionName")
        Me.grdTransactions.RootTable.Columns("ExcursionGuid").ValueList.PopulateValueList(dt.DefaultView, "ExcursionGuid", "ExcursionName")

        ' SubsidyValue here is later used as the default amount when a fee is picked.
        dtAdditionalFees = gblDBConnector.GetDataTable("Select ClassificationsGuid, Code, concat_ws(' ',Code, '-',Name) as Name, SubsidyValue From Classifications Where TypeID = 21  and Visible = True  Order By Name")
        Me.grdTransactions.DropDowns("ddAdditionalFees").DataSource = dtAdditionalFees
        Me.grdTransactions.RootTable.Columns("AdditionalFeeGuid").ValueList.PopulateValueList(dtAdditionalFees.DefaultView, "ClassificationsGuid", "Name")

        ' Bound only after every drop-down and value list is filled.
        Me.grdTransactions.DataSource = ds.Tables.Item("AccountTransactions")

        ' Header fields, FamilyGUID and DoNotEstimateFeeRelief are set only when exactly one
        ' Children row matches.
        dt = gblDBConnector.GetDataTable("Select * from Children where ChildrenGuid = '" + mChildGUID.ToString + "'")
        If dt.Rows.Count = 1 Then
            Guid.TryParse(dt.Rows(0).Item("ChildrenGuid"), mChildGUID)
            Guid.TryParse(dt.Rows(0).Item("FamilyGUID"), FamilyGUID)
            Me.txtChildName.Text = dt.Rows(0).Item("Surname").ToString.ToUpper + " " + dt.Rows(0).Item("FirstName")
            Me.txtFamilyName.Text = gblDBConnector.GetSQLValue("Select concat_ws(' ',GuardiansSurname,GuardiansFirstName) from Families where FamilyGuid = '" + FamilyGUID.ToString + "'")
            DoNotEstimateFeeRelief = BoolCheck(dt.Rows(0)("DoNotEstimateFeeRelief"))
            mChildRow = dt.Rows(0)
        End If

        LoadSummaryData()
        txtFamilyPercentage.Text = LocalFamilyPercentage
        txtFamilyMaximumHours.Text = LocalFamilyMaximumHours
        ' The entitlement boxes are editable only when IsIxririoPassword is True.
        txtFamilyPercentage.Enabled = clsCentreDetails.IsIxririoPassword
        txtFamilyMaximumHours.Enabled = clsCentreDetails.IsIxririoPassword

        If clsCentreDetails.KioskType = "dordania" Then
            Me.grdTransactions.RootTable.Columns("KioskLock").Visible = True
        End If

        Me.grdTransactions.RootTable.SortKeys.Clear()
        Me.grdTransactions.RootTable.SortKeys.Add("TransDate", Janus.Windows.GridEX.SortOrder.Ascending)

        ' Only rows with FeeGenerated True are shown; rows un-feed by Remove Fee or Delete All
        ' stay in ds but drop out of view.
        Me.grdTransactions.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(Me.grdTransactions.RootTable.Columns("FeeGenerated"), Janus.Windows.GridEX.ConditionOperator.Equal, True))

        Me.grdTransactions.RootTable.Columns("ISHours").Visible = clsCentreDetails.EnableInclusionSupport
        Me.grdTransactions.RootTable.Columns("ISCaseClaimID").Visible = clsCentreDetails.EnableInclusionSupport
        Me.grdTransactions.RootTable.Columns("PreSchoolIndicator").Visible = CBool(settings.GetOrDefault("DisplayStateFunding", True))
        Me.grdTransactions.RootTable.Columns("PreSchoolHours").Visible = CBool(settings.GetOrDefault("DisplayStateFunding", True))
        Me.grdTransactions.RootTable.Columns("ThirdPartyGUID").Visible = CBool(settings.GetOrDefault("EnableThirdPartyPayments", True))
        Me.grdTransactions.RootTable.Columns("ThirdPartyAmount").Visible = CBool(settings.GetOrDefault("EnableThirdPartyPayments", True))
        Me.grdTransactions.RootTable.Columns("UserName").Visible = clsCentreDetails.IsSuperUser

        Me.lblISSCaseID.Visible = clsCentreDetails.EnableInclusionSupport
        Me.txtISSCaseID.Visible = clsCentreDetails.EnableInclusionSupport

        ' Reads the loaded rows, so it must run after the grid data is in ds.
        RefreshAccountReport()
    End Sub

    ''' <summary>
    ''' Any committed cell edit stamps the current login name, cut to 50 characters, into UserName.
    ''' </summary>
    Private Sub GridEX1_CellEdited(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdTransactions.CellEdited
        Dim strUserName As String = Mid(clsCentreDetails.KMLoginFirstName + " " + clsCentreDetails.KMLoginLastName, 1, 50)
        Me.grdTransactions.SetValue(Me.grdTransactions.RootTable.Columns("UserName"), strUserName)
        If e.Column.Key = "SignedTimeIn" OrElse e.Column.Key = "SignedTimeOut" Then
            Dim timeIn As TimeSpan = TimeSpan.Zero
            Dim timeOut As TimeSpan = TimeSpan.Zero
            ' Each value is formatted as HH:mm and parsed back to a TimeSpan; a DBNull or
            ' unparseable value leaves TimeSpan.Zero, and so does midnight, which is then treated
            ' as blank.
            TimeSpan.TryParseExact($"{Me.grdTransactions.GetValue("SignedTimeIn"):HH:mm}", "%h':'%m", Nothing, timeIn)
            TimeSpan.TryParseExact($"{Me.grdTransactions.GetValue("SignedTimeOut"):HH:mm}", "%h':'%m", Nothing, timeOut)

            If timeIn = TimeSpan.Zero Then
                Me.grdTransactions.SetValue("SignedTimeIn", DBNull.Value)
            End If
            If timeOut = TimeSpan.Zero Then
                Me.grdTransactions.SetValue("SignedTimeOut", DBNull.Value)
            End If
            ' Hours are set only when both times are present, e.g. 08:30 in and 15:00 out give
            ' 6.5.
            If timeIn = TimeSpan.Zero OrElse timeOut = TimeSpan.Zero Then
                Me.grdTransactions.SetValue("SignedHours", DBNull.Value)
            Else
                Me.grdTransactions.SetValue("SignedHours", (timeOut - timeIn).TotalHours)
            End If
        ElseIf e.Column.Key = "Absent" Then
            ' Marking a row absent clears its signed times and hours; EditingCell then blocks new
            ' times while Absent is ticked.
            Me.grdTransactions.SetValue("SignedHours", DBNull.Value)
            Me.grdTransactions.SetValue("SignedTimeIn", DBNull.Value)
            Me.grdTransactions.SetValue("SignedTimeOut", DBNull.Value)
        End If
    End Sub


    ''' <summary>
    ''' Fires for each changed cell; only session and additional-fee changes fill other columns.
    ''' </summary>
    Private Sub GridEX1_CellValueChanged(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.ColumnActionEventArgs) Handles grdTransactions.CellValueChanged
        Dim ParentRow As Janus.Windows.GridEX.GridEXRow = Me.grdTransactions.GetRow
        Dim strUserName As String = Mid(clsCentreDetails.KMLoginFirstName + "  " + clsCentreDetails.KMLoginLastName + "'", 1, 50)

        If e.Column.Key = "EntryGuid" Then
            Dim dr As DataRow
            Dim sesGuid As String = Me.grdTransactions.GetValue(e.Column)
            ' Looks the chosen session up in the loaded Sessions table; an unknown GUID leaves the
            ' row unchanged.
            Dim ar = ds.Tables("Sessions").Select("SessionsGuid  ='" & sesGuid & "'")
            If ar.Length > 0 Then
                dr = ar(0)
                ' For these three session names the signed times are prefilled from the session's
                ' own start and finish.
                If dr("SessName") = "COVID-19 service update" Then
                    Me.grdTransactions.SetValue("SignedTimeIn", $"{dr("Start"):HH':'mm}")
                    Me.grdTransactions.SetValue("SignedTimeOut", $"{dr("Finish"):HH':'mm}")
                End If
                If dr("SessName") = "COVID-19 first day of care" Then
                    Me.grdTransactions.SetValue("SignedTimeIn", $"{dr("Start"):HH':'mm}")
                    Me.grdTransactions.SetValue("SignedTimeOut", $"{dr("Finish"):HH':'mm}")
                End If
                If dr("SessName") = "COVID-19 last day of care" Then
                    Me.grdTransactions.SetValue("SignedTimeIn", $"{dr("Start"):HH':'mm}")
                    Me.grdTransactions.SetValue("SignedTimeOut", $"{dr("Finish"):HH':'mm}")
                End If

                ' Session times, hours and cost are copied onto the row; the underlying DataRow is
                ' written directly for the three hidden session columns.
                Me.grdTransactions.SetValue("SessionTimes", $"{dr("Start"):HH':'mm} - {dr("Finish"):HH':'mm}")
                Me.grdTransactions.SetValue("Amount", dr("Cost"))
                ParentRow.DataRow("SessionTimeIn") = dr("Start")
                ParentRow.DataRow("SessionTimeOut") = dr("Finish")
                ParentRow.DataRow("SessionHours") = dr("Hours")

                ' With BCP support on, the row gets the BCP support fee with the negated cost,
                ' e.g. a cost of 85 gives -85, so CheckData sees both a fee GUID and a nonzero
                ' amount.
                If CentreSettingsHelper.IsBCPSupportEnabled = True Then
                    Dim bcpSupportGuid As String = ClassificationsManager.GetBcpPaymentSupportTypeId()
                    Me.grdTransactions.SetValue("AdditionalFeeGuid", bcpSupportGuid)
                    Me.grdTransactions.SetValue("AdditionalFeeAmount", DecCheck(dr("Cost")) * -1)
                End If
            End If


        ElseIf e.Column.Key = "AdditionalFeeGuid" Then
            ' The amount already typed is kept unless the chosen fee has a nonzero SubsidyValue,
            ' which replaces it; if the GUID is not in dtAdditionalFees, for example when the fee
            ' is cleared, the amount becomes DBNull.
            Dim AdditionalFeeAmount As Object = DecCheck(Me.grdTransactions.GetValue("AdditionalFeeAmount"))
            Dim AdditionalFeeGuid = $"{Me.grdTransactions.GetValue("AdditionalFeeGuid")}"
            Dim dr As DataRow = dtAdditionalFees.Select($"ClassificationsGuid = '{AdditionalFeeGuid}'").FirstOrDefault()
            If dr Is Nothing Then
                AdditionalFeeAmount = DBNull.Value
            Else
                If DecCheck(dr.Item("SubsidyValue")) <> 0 Then
                    AdditionalFeeAmount = dr.Item("SubsidyValue")
                End If
            End If

            Me.grdTransactions.SetValue("AdditionalFeeAmount", AdditionalFeeAmount)

        End If

    End Sub

    ''' <summary>
    ''' Fills the read-only header boxes from mEnrolment and the ISS case lookup; it needs
    ''' FamilyGUID and mFirstDay from OnLoad.
    ''' </summary>
    Private Sub LoadSummaryData()

        Me.txtEnrolmentID.Enabled = False
        Me.txtAbsToDate.Enabled = False
        Me.txtISSCaseID.Enabled = False

        ' The KFundingScheme column shows only when the scheme is on and the family has a
        ' non-empty HealthCareNo; this local HasHealthCareCard hides the field of the same name.
        If clsCentreDetails.KFundingScheme Then
            Dim HasHealthCareCard As String = GetData("HealthCareNo", "Families", "FamilyGuid = '" + FamilyGUID.ToString + "'")
            If HasHealthCareCard.Length > 0 Then
                Me.grdTransactions.RootTable.Columns("KFundingScheme").Visible = True
            Else
                Me.grdTransactions.RootTable.Columns("KFundingScheme").Visible = False
            End If
        Else
            Me.grdTransactions.RootTable.Columns("KFundingScheme").Visible = False
        End If


        If Not mEnrolment Is Nothing Then
            ' The ISS case is looked up for the enrolment on mFirstDay; the approved-days and
            ' date-range labels are filled only when a case ID comes back.
            IsCaseID = clsAccountGenerator.GetISSCaseID(mEnrolment.EnrolmentId, mFirstDay, typeOfCare)

            If Trim(IsCaseID) <> "" Then
                Me.lblCaseDays.Text = clsAccountGenerator.getISSDaysApproved(IsCaseID, mEnrolment.EnrolmentId)

                Me.lblCaseDate.Text = clsAccountGenerator.getISSStartEnd(IsCaseID, mEnrolment.EnrolmentId)

            End If
        End If

        If Not mEnrolment Is Nothing Then
            Me.txtEnrolmentID.Text = $"{mEnrolment.EnrolmentId} {mEnrolment.ArrangementType}"
            ' Shows the arrangement range, with "til now" when GetEffectiveEnrolmentEndDate has no
            ' value.
            Me.txtEnrolmentStartDate.Text = $"{mEnrolment.ArrangementStartDate:dd/MM/yyyy} - {If(mEnrolment.GetEffectiveEnrolmentEndDate().HasValue, $"{mEnrolment.GetEffectiveEnrolmentEndDate():dd/MM/yyyy}", "til now")}"
        End If
        ' With no enrolment the chain yields Nothing, and NumCheck decides what is shown.
        Me.txtAbsToDate.Text = NumCheck(mEnrolment?.EnrolmentDataRow?.Item("AbsenceCount"))
        Me.txtISSCaseID.Text = IsCaseID


    End Sub

    ''' <summary>
    ''' Adds a row to ds only; nothing reaches the database until OK runs CheckData and SaveToDb.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Dim nr As DataRow
        nr = ds.Tables("AccountTransactions").NewRow()
        nr("KFundingScheme") = False
        nr("ChildGuid") = Me.mChildGUID.ToString
        ' EntryType 2 matches the rows GetDataEntryDetail and SaveToDb's reread work with.
        nr("EntryType") = 2
        nr("YearWeek") = Me.strYearWeek
        ' EmptyAdded False makes CheckData validate the row fully, so a TransDate must be chosen
        ' before saving.
        nr("EmptyAdded") = False
        nr("FamilyGuid") = FamilyGUID.ToString
        nr("TypeOfCare") = Me.typeOfCare
        ' FeeGenerated True keeps the new row visible under the grid filter and lets CheckData
        ' save it.
        nr("FeeGenerated") = True
        nr("Absent") = False
        nr("ModifiedOn") = Today.ToString
        nr("ModifiedBy") = clsCentreDetails.KMLoginFullName
        ds.Tables("AccountTransactions").Rows.Add(nr)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Validation runs first because CheckData also fills GUIDs and default values that
        ' SaveToDb writes.
        If CheckData() Then
            If SaveToDb() Then Me.Close()
        End If

    End Sub

    Private Function SaveToDb() As Boolean
        ' SaveToDb opens no transaction of its own. An exception at any step is shown to the user,
        ' and writes already made by earlier steps remain. It then returns False, so the form
        ' stays open with the edits.
        Try
            Dim da = gblDBConnector.GetDataAdapter
            Dim cn As IDbConnection

            cn = gblDBConnector.GetDBConnection
            For Each nr As DataRow In ds.Tables("AccountTransactions").Rows
                If nr.RowState = DataRowState.Modified OrElse nr.RowState = DataRowState.Added Then
                    ' For each new or changed row the signed times are rebuilt from TransDate plus
                    ' the AttendanceTimeIn/Out text as "dd/MM/yyyy HH:mm"; text that does not
                    ' parse gives DBNull. This replaces any value CellEdited set.
                    nr("SignedTimeIn") = DateTimeUtils.ParseFormattedDateOrDefault($"{nr("TransDate"):dd/MM/yyyy} {nr("AttendanceTimeIn")}", DBNull.Value, "dd/MM/yyyy HH:mm")
                    nr("SignedTimeOut") = DateTimeUtils.ParseFormattedDateOrDefault($"{nr("TransDate"):dd/MM/yyyy} {nr("AttendanceTimeOut")}", DBNull.Value, "dd/MM/yyyy HH:mm")
                    nr("ModifiedOn") = DateTime.Now.ToString
                    nr("ModifiedBy") = clsCentreDetails.KMLoginFullName
                End If
            Next

            Dim da1 As System.Data.Common.DbDataAdapter = CType(gblDBConnector.BuildDataAdapter(CType(cn, MySqlConnection), "select * from AccountTransactions", "AccountTransactions"), System.Data.Common.DbDataAdapter)
            ' Writes the pending inserts, updates and deletes of ds; rows CheckData accepted are
            ' no longer pending and are skipped here.
            da1.Update(ds)
            cn.Close()

            ' Accepting makes every row Unchanged and drops deleted rows, so a later save does not
            ' write them twice.
            ds.AcceptChanges()
            ' Rereads the week's EntryType 2 rows from the database, ordered by TransDate then
            ' FeeGenerated, so that rows with the same date and session come next to each other.
            Dim strSQL As String = "Select Id, AccountTransactionsGuid, TransDate, FeeGenerated, EntryType
,EntryGuid, SignedTimeIn, SignedTimeOut, KFundingScheme, ChildGuid, FamilyGuid
,TypeOfCare, ModifiedOn, ModifiedBy, Amount, SessionHours, SessionTimeIn, SessionTimeOut
,SessionType, SessionName, Absent, ExcursionGuid, ExcursionCost
,PreSchool, PreSchoolHours, PreSchoolIndicator, KioskLock, ThirdPartyGuid, ThirdPartyAmount
,AbsenceReason, AbsenceDocumentHeld, LatestAttendanceUploadToGovDate, LatestPaymentReceivedFromGovDate
,ISHours, AdditionalFeeGuid, AdditionalFeeAmount
                                            From AccountTransactions
                                            Where ChildGuid = @ChildGuid 
                                                And YearWeek = @YearWeek
                                                And EntryType = 2
                                                Order By TransDate, FeeGenerated "
            Using cnt As New MySqlConnection(gblConnectionString)
                Using da2 As New MySqlDataAdapter(strSQL, cnt)
                    da2.SelectCommand.Parameters.AddWithValue("@ChildGuid", Me.mChildGUID.ToString)
                    da2.SelectCommand.Parameters.AddWithValue("@YearWeek", Me.strYearWeek)
                    Using cb As New MySqlCommandBuilder(da2)
                        ' With OverwriteChanges the builder's update and delete commands match
                        ' rows on the key, not on every original column.
                        cb.ConflictOption = ConflictOption.OverwriteChanges
                        Using ds2 As New DataSet
                            da2.Fill(ds2, "WeeklyBookings")

                            Using dt As DataTable = ds2.Tables("WeeklyBookings")
                                dt.PrimaryKey = {dt.Columns("AccountTransactionsGuid")}
                                Dim dtTransDate As Date = Nothing
                                Dim stEntryGuid As String = ""

                                ' Keeps the first row of each run of adjacent rows sharing
                                ' TransDate and EntryGuid and deletes the rest. Because
                                ' FeeGenerated sorts ascending, a row with 0 and one with 1 on the
                                ' same date and session keep the 0 row and delete the 1 row.
                                For i As Integer = 0 To dt.Rows.Count - 1
                                    If Not dt.Rows(i).RowState = DataRowState.Deleted Then
                                        If DateCheck(dt.Rows(i).Item("TransDate")) = dtTransDate And dt.Rows(i).Item("EntryGuid") = stEntryGuid Then
                                            dt.Rows(i).Delete()
                                        Else
                                            dtTransDate = DateCheck(dt.Rows(i).Item("TransDate"))
                                            stEntryGuid = $"{dt.Rows(i).Item("EntryGuid")}"

                                            Dim strAcctransGUID As String
                                            strAcctransGUID = dt.Rows(i).Item("AccountTransactionsGUID").ToString
                                            ' A kept row takes FeeGenerated from the in-memory row
                                            ' with the same GUID. This is how a FeeGenerated False
                                            ' set by Remove Fee reaches the database, since
                                            ' CheckData accepted that row and the first Update
                                            ' skipped it.
                                            Dim dr As DataRow = ds.Tables("AccountTransactions").Select("AccountTransactionsGUID = '" & strAcctransGUID & "'").FirstOrDefault
                                            If (Not dr Is Nothing) AndAlso dr("AccountTransactionsGUID").ToString = strAcctransGUID Then
                                                dt.Rows(i).Item("FeeGenerated") = dr("FeeGenerated").ToString
                                            End If
                                        End If
                                    End If
                                Next
                            End Using

                            ' Writes the duplicate deletes and FeeGenerated changes made above.
                            da2.Update(ds2, "WeeklyBookings")
                        End Using
                    End Using
                End Using
            End Using


            ' And does not short-circuit, so CalculateFeeRelief is called even when
            ' DoNotEstimateFeeRelief is True; the state steps run only when it returns at least
            ' one item and the flag is False.
            If clsCCSCalculator.CalculateFeeRelief(mChildGUID.ToString, strYearWeek).Count > 0 And Not DoNotEstimateFeeRelief Then
                If UCase(clsCentreDetails.State) = "QLD" Then
                    ' The week's EntryType 17 rows are deleted before they are recalculated.
                    ExecuteWeekNonQuery("Delete From AccountTransactions Where ChildGuid = @ChildGuid and YearWeek = @YearWeek and EntryType = 17 ")

                    Dim enrolments = clsAccountGenerator.GetChildEnrolmentsByChildGuid(Me.mChildGUID)
                    Dim validChildEnrolment = enrolments.Where(Function(e) e.IsValidEnrolmentToAssign())
                    Dim saveChanges As Boolean = True
                    ' Outside preschool centres, CalcQKFS runs only when the child has an
                    ' enrolment that IsValidEnrolmentToAssign accepts; otherwise the deleted
                    ' EntryType 17 rows are not rebuilt.
                    If validChildEnrolment.Count = 0 And clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
                        saveChanges = False
                    End If

                    If saveChanges Then
                        clsCCSCalculator.CalcQKFS(Me.mChildGUID.ToString, strYearWeek, FamilyGUID.ToString)
                    End If
                End If

                If UCase(clsCentreDetails.State) = "NSW" Then
                    ' Same delete-then-recalculate order, after which the family's account summary
                    ' table is refreshed for the week.
                    ExecuteWeekNonQuery("Delete From AccountTransactions Where ChildGuid = @ChildGuid and YearWeek = @YearWeek and EntryType = 17 ")
                    clsCCSCalculator.CalcNSWStartStrong(Me.mChildGUID.ToString, strYearWeek, FamilyGUID.ToString)

                    modCCSCalc.RefreshAccountSummaryTable(strYearWeek, Guid.Parse(FamilyGUID.ToString), Nothing)
                End If

            End If

            ' Runs after every save, whatever the state, so the week's summary matches the rows
            ' just written.
            Dim funding As New AccountFeeGenerator
            funding.DeleteDublicatedAccountSummary(Me.mChildGUID.ToString, FamilyGUID.ToString)
            funding.SummariseAccount(mChildGUID.ToString, FamilyGUID.ToString, strYearWeek)
            Return True
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Walks every row that is not deleted, normalising it in place, and returns False with a
    ''' message at the first row that fails; rows already visited keep their changes, and the form
    ''' stays open.
    ''' </summary>
    Private Function CheckData() As Boolean
        Dim OkToSave As Boolean = False
        Dim dtnow As DateTime

        For i As Integer = 0 To ds.Tables("AccountTransactions").Rows.Count - 1
            OkToSave = False
            Dim dr As DataRow = ds.Tables("AccountTransactions").Rows(i)

            If Not dr.RowState = DataRowState.Deleted Then

                ' A null Absent becomes 0 so later code can read it as a Boolean.
                dr("Absent") = IIf(IsDBNull(dr("Absent")), 0, dr("Absent"))

                ' Any non-blank absence reason forces Absent and AbsenceDocumentHeld to True; a
                ' blank reason clears AbsenceDocumentHeld but leaves Absent as it is.
                If Not String.IsNullOrEmpty(dr("AbsenceReason").ToString.Trim) Then
                    dr("Absent") = True
                    dr("AbsenceDocumentHeld") = True
                Else
                    dr("AbsenceDocumentHeld") = False
                End If

                Dim ThirdPartyGuid As System.Guid
                Dim ThirdPartyAmount As Decimal
                System.Guid.TryParse(dr("ThirdPartyGuid").ToString, ThirdPartyGuid)
                ThirdPartyAmount = DecCheck(dr("ThirdPartyAmount").ToString)

                ' The party and amount must be given together: an amount of 20 with no party, or a
                ' party with 0, is rejected. Only positive amounts count here, so a negative
                ' amount with no party passes.
                If ThirdPartyGuid = System.Guid.Empty AndAlso ThirdPartyAmount > 0 Then
                    MsgBox("Third Party not selected for amount entered")
                    Return False
                ElseIf ThirdPartyGuid <> System.Guid.Empty AndAlso ThirdPartyAmount = 0 Then
                    MsgBox("Third Party Amount required")
                    Return False
                End If

                Dim AdditionalFeeAmount = DecCheck(dr("AdditionalFeeAmount"))
                Dim AdditionalFeeGuid As System.Guid
                System.Guid.TryParse($"{dr("AdditionalFeeGuid")}", AdditionalFeeGuid)
                ' The same pairing rule applies to additional fees, e.g. a fee chosen with amount
                ' 0 is rejected.
                If AdditionalFeeGuid = System.Guid.Empty AndAlso AdditionalFeeAmount > 0 Then
                    MsgBox("Additional Fee not selected for amount entered")
                    Return False
                ElseIf AdditionalFeeGuid <> System.Guid.Empty AndAlso AdditionalFeeAmount = 0 Then
                    MsgBox("Additional Fee Amount required")
                    Return False
                End If

                ' Rows without a GUID, such as rows from Insert, get a new one here.
                If String.IsNullOrEmpty($"{dr("AccountTransactionsGUID")}") Then dr("AccountTransactionsGUID") = System.Guid.NewGuid
                dr("FamilyGUID") = Me.FamilyGUID
                dr("ChildGUID") = Me.mChildGUID

                If Not String.IsNullOrEmpty($"{dr("EntryGuid")}") Then
                    If String.IsNullOrEmpty($"{dr("EntryGuid")}") Then
                        Dim wantedSession = $"{dr("EntryGuid")}"
                        Dim dsr As DataRow = ds.Tables("Sessions").Rows.Find(wantedSession)
                        If Not dsr Is Nothing Then dr("EntryGuid") = dsr("SessionsGuid")
                    End If
                End If

                dr("CentreGUID") = clsCentreDetails.CentreGUID

                ' Placeholder rows (EmptyAdded with no date or no session) and rows with
                ' FeeGenerated False are accepted, so their pending edits are not written by
                ' SaveToDb's first Update; a new row accepted here is never inserted.
                If IsDBNull(dr("TransDate")) AndAlso dr("EmptyAdded") Then
                    dr.AcceptChanges()
                ElseIf dr("EmptyAdded") AndAlso IsDBNull(dr("EntryGuid")) Then
                    dr.AcceptChanges()
                ElseIf dr("FeeGenerated") = False Then
                    dr.AcceptChanges()
                ElseIf Not dr("EmptyAdded") OrElse (dr("EmptyAdded") AndAlso Not IsDBNull(dr("EntryGuid"))) Then
                    If IsDBNull(dr("TransDate")) Then
                        MsgBox("Invalid Date")
                        Return False
                    Else
                        dr("SessionName") = dtnow = dr("TransDate")
                    End If

                    ' Only rows still in the Added state get the "Manual Entry" comment.
                    If dr.RowState = DataRowState.Added Then
                        dr("Comments") = "Manual Entry"
                    End If

                    ' Description and SessionName are reread from the database for the chosen
                    ' session, Description as "Code - Session name".
                    If dbNullCheck(dr("EntryGuid")) > "" Then
                        Dim dtSes As New DataTable
                        Using cntSes As New MySqlConnection(gblConnectionString)
                            Using daSes As New MySqlDataAdapter("Select concat(Classifications.Code, ' - ', Sessions.Name) as TransDesc, Sessions.Name as SessionName From Sessions Left JOIN Classifications ON Sessions.ClassGuid = Classifications.ClassificationsGuid WHERE Sessions.SessionsGuid = @SessionsGuid", cntSes)
                                daSes.SelectCommand.Parameters.AddWithValue("@SessionsGuid", $"{dr("EntryGuid")}")
                                daSes.Fill(dtSes)
                            End Using
                        End Using
                        dr("Description") = dtSes.Rows(0).Item("TransDesc")
                        dr("SessionName") = dtSes.Rows(0).Item("SessionName")
                    End If

                    If Not dr("Session").ToString.Contains("ISS") AndAlso Not dr("Session").ToString.Contains("FSF") Then
                    End If

                    If OkToSave Then
                        Dim dteAttend As Date = DateCheck(dr("TransDate"))
                        Dim enrolGuid As Guid
                        Guid.TryParse(dbNullCheck(dr("EnrolmentGuid")), enrolGuid)
                        Dim EnrolmentId As String = GetData("EnrolmentID", "CCSEnrolments", "EnrolmentGuid = '" & enrolGuid.ToString & "'")
                        IsCaseID = clsAccountGenerator.GetISSCaseID(EnrolmentId, dteAttend, typeOfCare)
                        If IsCaseID = "" Then
                            MsgBox("No Case ID was found for " + CStr(dtnow) + " for this Type of care. " + vbNewLine + "Check Start / End Dates for your ISS Case IDs", MsgBoxStyle.Information)
                            Return False
                        Else
                            dr("ISCaseID") = IsCaseID
                        End If
                    End If

                    ' Rows with positive preschool hours and a null or blank indicator default to
                    ' "Inhouse".
                    If Not IsDBNull(dr("PreSchoolHours")) AndAlso CDec(dr("PreSchoolHours")) > 0 Then
                        If IsDBNull(dr("PreschoolIndicator")) Then
                            dr("PreschoolIndicator") = "Inhouse"
                        ElseIf dbNullCheck(dr("PreschoolIndicator")) = "" Then
                            dr("PreschoolIndicator") = "Inhouse"
                        End If
                    End If

                    ' Stamps the form's family and type of care on every validated row.
                    dr("FamilyGuid") = FamilyGUID.ToString
                    dr("TypeOfCare") = Me.typeOfCare

                End If
            End If
        Next

        Return True

    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Decides whether one grid row may be marked deleted; rows without a GUID or the
    ''' IsIxririoPassword login pass without further checks.
    ''' </summary>
    Private Function RecordCanBeDeleted(gridRow As Janus.Windows.GridEX.GridEXRow) As Boolean
        Dim ISHoursExists As Boolean = (gridRow.DataRow("ISHoursUploadedDate") IsNot DBNull.Value)
        Dim AttendanceExists As Boolean = (gridRow.DataRow("LatestAttendanceUploadToGovDate") IsNot DBNull.Value)

        ' Rows never saved have no GUID and can always be deleted. IsIxririoPassword skips every
        ' check.
        If String.IsNullOrEmpty($"{gridRow.DataRow("AccountTransactionsGuid")}") Then
            Return True
        ElseIf clsCentreDetails.IsIxririoPassword Then
            Return True
        End If
        ' A row whose ISS hours were uploaded can never be deleted here.
        If ISHoursExists Then
            Me.ShowErrorMessage("Attendance can not be deleted. The attendance were uploaded to ISS, cancel the claim first to delete the attendance.", "Unsuccessful")
            Return False
        End If
        ' If the child has EntryType 2 rows this week for another type of care, the row may be
        ' deleted.
        Dim recordCount As Decimal = DecCheck(GetWeekValue($"Select Count(*) From AccountTransactions Where EntryType = 2 And ChildGuid = @ChildGuid And Yearweek = @YearWeek And TypeOfCare <> {CInt(typeOfCare)} "))
        If recordCount <> 0 Then
            Return True
        Else
            ' Otherwise deleting the last CCS-uploaded row is refused, as is deleting the last
            ' saved row while the week has a nonzero EntryType 4 sum with a GeneralReference.
            ' Select skips rows already marked deleted, so of three uploaded rows the first two
            ' can be deleted and the third is refused.
            Dim paymentExists As Boolean = DecCheck(GetWeekValue("Select Sum(Amount) From AccountTransactions Where EntryType = 4 And ChildGuid = @ChildGuid And Yearweek = @YearWeek And GeneralReference Is not null")) <> 0
            'Test For AccountTransactions table is not with attendance in the week.
            If AttendanceExists AndAlso ds.Tables("AccountTransactions").Select("LatestAttendanceUploadToGovDate Is Not Null").Count = 1 Then
                Me.ShowErrorMessage("The attendance is the latest attendance uploaded to CCS. If you need to delete all the attendances, withdrawn the Session Report and wait the payment be processed before delete all attendances.", "Unsuccessful")
                Return False
            End If
            If paymentExists AndAlso ds.Tables("AccountTransactions").Select("AccountTransactionsGuid Is Not Null").Count = 1 Then
                Me.ShowErrorMessage("There are Fee Relief payments made, wait until Government withdrawn the payments to delete all records.", "Unsuccessful")
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Only marks the row deleted in ds; the database delete happens when OK saves.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Dim ParentRow As Janus.Windows.GridEX.GridEXRow = Me.grdTransactions.GetRow

        If Not ParentRow Is Nothing AndAlso ParentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            If RecordCanBeDeleted(ParentRow) Then
                ParentRow.DataRow.Delete()
            End If
        End If

    End Sub

    ''' <summary>
    ''' For a grid row that is not a placeholder, FeeGenerated is set False and CheckData and
    ''' SaveToDb run straight away, closing the form when both succeed.
    ''' </summary>
    Private Sub btnDeleteAll_Click(sender As Object, e As EventArgs) Handles btnDeleteAll.Click
        Dim dr As DataRow
        For Each Grow As Janus.Windows.GridEX.GridEXRow In Me.grdTransactions.GetRows
            If Not Grow Is Nothing Then
                If Not Grow.DataRow Is Nothing Then
                    If TypeOf Grow.DataRow Is DataRowView Then
                        dr = CType(Grow.DataRow, DataRowView).Row
                        If Not (IsDBNull(dr("TransDate")) AndAlso dr("EmptyAdded")) Then
                            If Not (dr("EmptyAdded") AndAlso IsDBNull(dr("EntryGuid"))) Then
                                dr("FeeGenerated") = False
                                If CheckData() Then
                                    If SaveToDb() Then Me.Close()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Button state follows the selected row's upload dates so the user sees what
    ''' RecordCanBeDeleted and Remove Fee will allow.
    ''' </summary>
    Private Sub grdTransactions_SelectionChanged(sender As Object, e As EventArgs) Handles grdTransactions.SelectionChanged
        Dim ParentRow As Janus.Windows.GridEX.GridEXRow = Me.grdTransactions.GetRow

        If Not ParentRow Is Nothing Then
            If ParentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
                Dim LatestAttendanceUploadToGovDate As Boolean = (ParentRow.DataRow("LatestAttendanceUploadToGovDate") IsNot DBNull.Value)
                Dim ISHoursExists As Boolean = (ParentRow.DataRow("ISHoursUploadedDate") IsNot DBNull.Value)

                btnRemoveFee.Enabled = Not LatestAttendanceUploadToGovDate AndAlso Not ISHoursExists 'Enable Remove button only for Attendance NOT uploaded to CCS and ISS
                btnDelete.Enabled = Not ISHoursExists 'Enable Delete button for all attendances not uploaded to ISS

            End If
        End If
    End Sub

    ''' <summary>
    ''' Only saved rows are changed; FeeGenerated False hides the row under the grid filter, and
    ''' SaveToDb stores the flag through its duplicate pass.
    ''' </summary>
    Private Sub btnRemoveFee_Click(sender As Object, e As EventArgs) Handles btnRemoveFee.Click
        Dim ParentRow As Janus.Windows.GridEX.GridEXRow = Me.grdTransactions.GetRow
        If Not ParentRow Is Nothing AndAlso ParentRow.RowType = Janus.Windows.GridEX.RowType.Record Then
            Dim LatestAttendanceUploadToGovDate As Boolean = (ParentRow.DataRow("LatestAttendanceUploadToGovDate") IsNot DBNull.Value)
            Dim ISHoursExists As Boolean = (ParentRow.DataRow("ISHoursUploadedDate") IsNot DBNull.Value)
            If Not String.IsNullOrEmpty($"{ParentRow.DataRow("AccountTransactionsGuid")}") Then
                'Allow delete attendance only if it is not uploaded to CCS and ISS.
                If Not LatestAttendanceUploadToGovDate AndAlso Not ISHoursExists Then
                    ParentRow.DataRow("FeeGenerated") = False
                    Me.grdTransactions.Refetch()
                Else
                    Me.ShowErrorMessage("Fee can not be removed. The attendance were uploaded to CCS and/or ISS.", "Unsuccessful")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the edit keeps absent rows free of signed times, in line with CellEdited clearing
    ''' them.
    ''' </summary>
    Private Sub grdTransactions_EditingCell(sender As Object, e As Janus.Windows.GridEX.EditingCellEventArgs) Handles grdTransactions.EditingCell
        If e.Column.Key = "SignedTimeIn" OrElse e.Column.Key = "SignedTimeOut" Then
            If BoolCheck(Me.grdTransactions.GetValue("Absent")) Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the status checklist from ds and the database; the ISS item appears only when
    ''' inclusion support is on and some row has ISHours above 0.
    ''' </summary>
    Private Sub RefreshAccountReport()
        chkAccountReport.Items.Clear()

        Dim dtAttend As DataTable = ds.Tables("AccountTransactions")
        Dim CCSAttendancesUploaded As Boolean = (dtAttend.Select("LatestAttendanceUploadToGovDate Is Not Null").Count > 0)
        ' Counts the week's EntryType 4 rows that have a LatestPaymentReceivedFromGovDate.
        Dim CCSPaymentsReceived As Boolean = (DecCheck(GetWeekValue("Select Count(*) From AccountTransactions Where EntryType = 4 And ChildGuid = @ChildGuid And YearWeek = @YearWeek And LatestPaymentReceivedFromGovDate Is not null")) > 0)
        chkAccountReport.Items.Add("CCS Attendances Uploaded", CCSAttendancesUploaded)
        chkAccountReport.Items.Add("CCS Payments Received", CCSPaymentsReceived)

        If clsCentreDetails.EnableInclusionSupport AndAlso dtAttend.Select("ISHours > 0").Count > 0 Then
            Dim ISHoursUploaded As Boolean = dtAttend.Select("ISHoursUploadedDate is not null").Count > 0
            chkAccountReport.Items.Add("ISS Hours Uploaded", ISHoursUploaded)
        End If
        chkAccountReport.Visible = chkAccountReport.Items.Count > 0
    End Sub

    Private Function GetWeekValue(sql As String) As Object
        Using cnt As New MySqlConnection(gblConnectionString)
            Using cmd As New MySqlCommand(sql, cnt)
                cmd.Parameters.AddWithValue("@ChildGuid", Me.mChildGUID.ToString)
                cmd.Parameters.AddWithValue("@YearWeek", Me.strYearWeek)
                cnt.Open()
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Same parameter binding as GetWeekValue, on a fresh connection, for statements that return no
    ''' value.
    ''' </summary>
    Private Sub ExecuteWeekNonQuery(sql As String)
        Using cnt As New MySqlConnection(gblConnectionString)
            Using cmd As New MySqlCommand(sql, cnt)
                cmd.Parameters.AddWithValue("@ChildGuid", Me.mChildGUID.ToString)
                cmd.Parameters.AddWithValue("@YearWeek", Me.strYearWeek)
                cnt.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
