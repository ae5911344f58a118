' Pulls a centre's enrolment, attendance and payment records from the government web services and
' merges them into the local MySQL tables, then refreshes per-week account figures. Syncronize
' drives the run. It clears the attendance and session temp tables, then for each approval ID of
' the centre it syncs enrolments, downloads each week's attendances into the temp tables and
' downloads payments. Afterwards it copies the temp rows week by week into CCMSAttendance and
' CCMSSessions, updates accounts and reports payments whose week falls outside the range. The
' shared DataSet ds carries the CCMSEnrolments and CCMSAttendanceTemp tables from step to step, so
' enrolments must be loaded before attendances are matched against them. Year-weeks are strings
' whose last two characters are the week number; they are stepped as integers, and any value whose
' last two digits exceed 53 is skipped.
Imports MySql.Data.MySqlClient
Imports System.Windows.Forms


Imports KM.DBConnector

''' <summary>
''' Holds the working state of one synchronisation run. Each Syncronize call replaces ds and both
''' payment lists, so two overlapping runs on one instance would share and overwrite these fields.
''' </summary>
Public Class SyncronizeCCMS

    Private conn As MySqlConnection
    ''' <summary>
    ''' Shared in-memory cache for one run. SyncEnrolments adds CCMSEnrolments on its first call and
    ''' DownloadAttendances adds CCMSAttendanceTemp on its first call. Later calls for other weeks
    ''' and approval IDs reuse these tables, which is how an attendance seen earlier in the run is
    ''' found again.
    ''' </summary>
    Private ds As DataSet
    ''' <summary>
    ''' Payment objects inserted during this run whose attendance week lies outside the requested
    ''' range. DownloadPayments fills this list.
    ''' </summary>
    Private outsidePayments As ArrayList
    ''' <summary>
    ''' Distinct year-week strings of those outside payments, each kept once. SyncronizeOldRecords
    ''' sorts them and lists them for the user.
    ''' </summary>
    Private outsidePaymentWeeks As ArrayList

    ''' <summary>
    ''' Raised with empty arguments once per enrolment, attendance, payment, copied week and account
    ''' row, so a listener can only count ticks, not read a percentage.
    ''' </summary>
    Public Event Progress As EventHandler

    ''' <summary>
    ''' Runs the whole download for the inclusive range fromYW..toYW. The order matters: the temp
    ''' tables are cleared once, every approval ID is downloaded into them, and only then are they
    ''' copied per week into the real tables. Payment totals are worked out after that, and the
    ''' last-download date is stamped only when every step has finished without throwing.
    ''' </summary>
    Public Sub Syncronize(fromYW As String, toYw As String)
        Try
            'Will Syncronize everything from fromYw to toYw
            ds = New DataSet
            ' Fresh lists for each run, so outside weeks reported at the end belong to this run
            ' only.
            outsidePayments = New ArrayList
            outsidePaymentWeeks = New ArrayList

            Dim serviceIds As New ArrayList

            Dim fromDate As Date
            Dim toDate As Date

            ' The Monday of the first week. SyncEnrolments uses it as its updated-since date, so
            ' only enrolments changed from that Monday on are fetched.
            fromDate = GetMondayDateFromYW(fromYW)
            toDate = GetMondayDateFromYW(toYw)
            toDate.AddDays(6)

            ' Picks the approval IDs to sync from the centre type. For OSHC only the before, after
            ' and vacation IDs that are not blank are added, so such a centre may sync one, two or
            ' three services. The LDC and Occasional IDs are added even when blank; SyncEnrolments
            ' and the weekly DownloadAttendances return at once for a blank ID.
            Select Case clsCentreDetails.CentreType
                Case TypeOfCentre.LongDayCare
                    serviceIds.Add(clsCentreDetails.ServiceCCBApprovalIDLDC)
                Case TypeOfCentre.Occasional
                    serviceIds.Add(clsCentreDetails.ServiceCCBApprovalIDOCC)
                Case TypeOfCentre.OSHC
                    If Trim(clsCentreDetails.ServiceCCBApprovalIDBSC) <> "" Then serviceIds.Add(clsCentreDetails.ServiceCCBApprovalIDBSC)
                    If Trim(clsCentreDetails.ServiceCCBApprovalIDASC) <> "" Then serviceIds.Add(clsCentreDetails.ServiceCCBApprovalIDASC)
                    If Trim(clsCentreDetails.ServiceCCBApprovalIDVAC) <> "" Then serviceIds.Add(clsCentreDetails.ServiceCCBApprovalIDVAC)
            End Select

            ' Emptied once before the loop, not per service, so the temp tables end up holding the
            ' rows of every approval ID. UpdateAttendances later copies them all in one pass.
            ClearTempTables()
            ' Each service gets the same three steps in this order. Attendance matching reads the
            ' CCMSEnrolments table that SyncEnrolments has just loaded into ds.
            For Each item As String In serviceIds


                ' Loads or refreshes enrolments first, so attendances and payments for the same
                ' approval ID can be tied to a child.
                SyncEnrolments(item, fromDate)


                ' Fills CCMSAttendanceTemp and CCMSSessionsTemp for every week in the range, one
                ' web call series per week ending.
                DownloadAttendances(item, fromYW, toYw)
                ' Throws when the current week is at or before either bound. Because it runs after
                ' the enrolment and attendance steps, those steps of the first service have
                ' already written their rows when that exception leaves the loop.
                DownloadPayments(item, fromYW, toYw)

            Next

            ' Replaces each week's rows in CCMSAttendance and CCMSSessions with the rows gathered
            ' in the temp tables during this run.
            UpdateAttendances(fromYW, toYw)
            ' Reads the stored payments joined to attendances for each week and pushes them into
            ' the child and summary totals.
            UpdateAccounts(fromYW, toYw)
            ' Only reports the weeks collected by DownloadPayments; it changes no data.
            SyncronizeOldRecords()

            ' Reached only when every earlier step returned normally, so a failed run leaves the
            ' previous download date in place.
            SetLastPaymentDownloadDate(Today)
        Catch ex As Exception
            ' Rethrown unchanged, so the caller sees the original exception and stack.
            Throw
        End Try

    End Sub

    Public Sub Syncronize(fromYW As String, toYw As String, ChildId As Integer)


    End Sub


    ''' <summary>
    ''' Empties both temp tables so rows from an earlier run cannot be copied again by
    ''' UpdateAttendances.
    ''' </summary>
    Private Sub ClearTempTables()
        Vars.gblDBConnector.ExecuteNonQuery("delete from CCMSAttendanceTemp")
        Vars.gblDBConnector.ExecuteNonQuery("delete from CCMSSessionsTemp")
    End Sub

    ''' <summary>
    ''' Pages through the enrolments changed since dtSince for one approval ID. Each enrolment is
    ''' matched against the cached CCMSEnrolments table by FaCSIAEnrolmentID: with no match it is
    ''' added, with one match it is overwritten, and with several matches all of them are deleted
    ''' and one new row is added. Each change is written at once. The JFA and IS case tables and the
    ''' child and family rows are then refreshed for that enrolment. When the paging ends, the
    ''' centre's EnrolmentUpdatedDate is stamped.
    ''' </summary>
    Private Sub SyncEnrolments(ApprovalId As String, dtSince As DateTime)
        ' A blank ID means the service is not used; nothing is fetched and the update date is not
        ' stamped.
        If Trim(ApprovalId) = "" Then
            Exit Sub
        End If
        Dim bCompleted As Boolean
        Dim lPageCount As Integer
        Dim drs() As DataRow


        Dim ChildId As Long

        Dim CareCodeData As Integer
        Dim YTDAbsencesData As Integer

        Dim bAllOk As Boolean = False

        ' Stops before any web call when no service address is configured; Syncronize passes the
        ' exception on to its caller.
        If Trim(gblFaCSIA_URL) = "" Then
            Throw New Exception("Government URL Not Provided - Goto Setting then Database Location")
        End If

        ' The policy carries a single username-over-transport assertion. Together with the token
        ' below, it sends the centre's CCMS login with every request on this interface.
        Dim claPolicy As New Microsoft.Web.Services3.Design.Policy(New Microsoft.Web.Services3.Design.PolicyAssertion() {})
        claPolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)

        Dim infoInterface As New CCMSEnrolmentInterface.FaCSIAEnrolmentInterface
        Dim QueryInput As New CCMSEnrolmentInterface.QueryEnrolments_Input
        Dim QueryOutput As New CCMSEnrolmentInterface.QueryEnrolments_Output
        Dim enrolmentData As New CCMSEnrolmentInterface.Enrolment

        ' Built from the centre's stored login and password. It is set on the interface before the
        ' policy and again after the query input is filled.
        Dim ccNewUserToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)


        infoInterface.SetClientCredential(ccNewUserToken)
        infoInterface.Url = gblFaCSIA_URL

        ' A new GUID per SyncEnrolments call; every page request of this call reuses the same
        ' transaction ID.
        QueryInput.TransactionId = Guid.NewGuid.ToString
        QueryInput.SourceSystemCode = gblSourceSystemCode
        QueryInput.CCBApprovalId = ApprovalId
        ' Page size is sent as a text value. With "050", each page holds at most 50 enrolments.
        QueryInput.PageSize = "050"

        ' With XML-serialized optional fields, UpdatedSince is only sent when
        ' UpdatedSinceSpecified is True, which the line after the assignment ensures.
        QueryInput.UpdatedSinceSpecified = False
        QueryInput.UpdatedSince = dtSince
        QueryInput.UpdatedSinceSpecified = True
        infoInterface.SetClientCredential(ccNewUserToken)
        infoInterface.SetPolicy(claPolicy)

        ' Lets the form repaint before the first, possibly slow, web call.
        Application.DoEvents()
        ' Synchronize Enrolments


        Dim dtEnrolments As DataTable

        ' The table is read from the database only on the first call of a run. OriPercentage
        ' exists only in memory; it holds a row's CCB percentage from before an update.
        If Not ds.Tables.Contains("CCMSEnrolments") Then
            dtEnrolments = Vars.gblDBConnector.GetDataTable("Select * from CCMSEnrolments")
            dtEnrolments.Columns.Add("OriPercentage", GetType(Decimal))
            dtEnrolments.TableName = "CCMSEnrolments"
            ds.Tables.Add(dtEnrolments)
        Else
            dtEnrolments = ds.Tables("CCMSEnrolments")
        End If


        ' This adapter writes the changes of the cached CCMSEnrolments table back to the database
        ' after each enrolment.
        Dim dbc As IDbConnection = Vars.gblDBConnector.GetDBConnection
        Dim da As MySqlDataAdapter = Vars.gblDBConnector.GetDataAdapter
        da = Vars.gblDBConnector.BuildDataAdapter(dbc, "Select * from CCMSEnrolments", "CCMSEnrolments")


        lPageCount = 0
        bCompleted = False

        '  this loop will process every page of data which matches the criteria
        '  based on calls to the InterfaceDefiniton you have written above
        '  this will loop until all records matching the input are downloaded
        '  and processed

        Dim strCarerId As String

        Dim nMessageLine As Integer
        nMessageLine = 1
        ' Requests page 1, 2, 3 and so on until the service reports the last page. A page whose
        ' ReturnMessage is not "OK" ends the loop early, and so does a jump to Youcantgoforward.
        While (Not (bCompleted))
            lPageCount = lPageCount + 1
            ' Page numbers are sent without zero padding, for example "2".
            QueryInput.PageNumber = lPageCount.ToString   '  need to convert to the correct format as requried based on the data
            Try

                QueryOutput = infoInterface.QueryEnrolments(QueryInput)
                ' Only the exact text "true" ends the paging. Any other value, such as "True",
                ' asks for another page.
                bCompleted = (QueryOutput.LastPage = "true")

            Catch ex As Exception
                Throw
            End Try
            ' A non-OK page is shown to the user and stops paging, but the update date below is
            ' still stamped.
            If QueryOutput.ReturnMessage = "OK" Then
                Dim nLDCRCId As Long = 0
                Dim strChildCRN As String
                Dim strParentGuardian As String
                ' One pass per enrolment on this page. An empty list runs no pass.
                For ThisEnrollment As Integer = 0 To QueryOutput.ListOfEnrolments.Length - 1

                    ' Lets a listener count enrolments and keeps the window responsive during long
                    ' downloads.
                    RaiseEvent Progress(Me, EventArgs.Empty)
                    Application.DoEvents()
                    ' Find Match from XML From inside the dataset
                    drs = dtEnrolments.Select("FaCSIAEnrolmentID = '" & QueryOutput.ListOfEnrolments(ThisEnrollment).FaCSIAEnrolmentId.ToString & "'")
                    YTDAbsencesData = 0

                    Dim strStatus As String = QueryOutput.ListOfEnrolments(ThisEnrollment).Status

                    Dim dtEndDate As Date
                    If QueryOutput.ListOfEnrolments(ThisEnrollment).EndDateSpecified = True Then
                        dtEndDate = QueryOutput.ListOfEnrolments(ThisEnrollment).EndDate
                    End If

                    'Count
                    nMessageLine = nMessageLine + 1

                    'Delete

                    If drs.Length > 1 Then
                        ' When several stored rows share the ID, all of them are deleted. Because
                        ' the length is still above 1, the add branch below then inserts one fresh
                        ' row in their place.
                        For Each drr As DataRow In drs
                            drr.Delete()
                        Next
                    End If
                    ' These stay empty unless the update branch finds that a stored CRN differs
                    ' from the downloaded one. Only a non-empty value makes the child or family
                    ' CRN be rewritten below.
                    Dim strNewChildCRN As String = ""
                    Dim strNewGuardianCRN As String = ""

                    ' Add 
                    If drs.Length = 0 OrElse drs.Length > 1 Then
                        ' Add branch. A child row is linked only when a matching family and child
                        ' exist locally; otherwise no enrolment row is added. Any exception is
                        ' shown with the enrolment's index on the page, and the loop goes on with
                        ' the JFA, IS and child updates.
                        Try
                            Dim strType = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).Type)

                            ' Formal enrolments are matched by CRN: first the family by the
                            ' guardian's CRN, then the child by its CRN within that family.
                            If strType = "Formal" Then
                                ' Get Guardian ID
                                strParentGuardian = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN)
                                ' NumCheck turns the scalar into a number. With no matching family
                                ' the ID becomes 0, so the child query that follows is restricted
                                ' to family 0.
                                nLDCRCId = NumCheck(GetScalar("select ID from Families where CRN = @CRN", "@CRN", AsText(strParentGuardian)))
                                ' Get Child ID
                                strChildCRN = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildCRN)
                                ChildId = NumCheck(GetScalar("select ID from Children where CRN = @CRN and FamilyID = " & nLDCRCId, "@CRN", AsText(strChildCRN)))
                            End If
                            ' Informal enrolments have no CRN to match on, so the family is found
                            ' by the guardian's date of birth and the child by its date of birth
                            ' within that family.
                            If strType = "Informal" Then
                                ' Get Guardian ID
                                Dim Gdob As Date = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianDateOfBirth)
                                nLDCRCId = NumCheck(GetData("ID", "Families", "GuardiansDOB = " & SqlDate(Gdob)))
                                ' Get Child ID
                                Dim CDOB As Date = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDateOfBirth)
                                ChildId = NumCheck(GetData("ID", "Children", "DOB = " & SqlDate(CDOB) & " and FamilyID = " & nLDCRCId))

                            End If

                            ' Add New record
                            If ChildId > 0 Then
                                ' Copies every downloaded field into a new row. Dates go through
                                ' DateCheck, text through dbNullCheck, and flags such as
                                ' Disability become True only for "Y".
                                Dim drNew As DataRow
                                drNew = dtEnrolments.NewRow
                                drNew("CCBApprovalId") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBApprovalId)
                                drNew("FaCSIAEnrolmentID") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).FaCSIAEnrolmentId)
                                drNew("ServiceProviderEnrolmentReference") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceProviderEnrolmentReference)
                                drNew("Type") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).Type)   ' values bsc, asc, ldc, fdc
                                drNew("StartDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).StartDate)
                                drNew("EndDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).EndDate)
                                drNew("DeemedExitDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).DeemedExitDate)
                                drNew("Status") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).Status)
                                drNew("ChildCRN") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildCRN)
                                drNew("ChildFirstName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildFirstName)
                                drNew("ChildMiddleName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildMiddleName)
                                drNew("ChildLastName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildLastName)
                                drNew("ChildDateOfBirth") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDateOfBirth)
                                drNew("ChildGender") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildGender)
                                drNew("ParentGuardianCRN") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN)
                                drNew("ParentGuardianFirstName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianFirstName)
                                drNew("ParentGuardianMiddleName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianMiddleName)
                                drNew("ParentGuardianLastName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianLastName)
                                drNew("ParentGuardianDateOfBirth") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianDateOfBirth)
                                drNew("ParentGuardianGender") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianGender)
                                drNew("CCBEligibleHours") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBEligibleHours)
                                drNew("CCBMethod") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBMethod)
                                drNew("CCBType") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBType)
                                drNew("CCBPercentage") = CDec(dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBPercentage))

                                drNew("CCBParentChildStatus") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBParentChildStatus)
                                drNew("CCBParentChildStartDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBParentChildStartDate)
                                drNew("CCBDetailsUpdated") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBDetailsUpdated)
                                ' The absence count is kept apart from the row as well, because it
                                ' is written to the Children table after the enrolment is saved.
                                drNew("YTDAbsences") = CInt(QueryOutput.ListOfEnrolments(ThisEnrollment).YTDAbsences)
                                YTDAbsencesData = QueryOutput.ListOfEnrolments(ThisEnrollment).YTDAbsences

                                drNew("RequestEnrolmentAdvance") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).RequestEnrolmentAdvance)
                                drNew("ServiceType") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceType)
                                drNew("EnrolmentAdvanceAmount") = QueryOutput.ListOfEnrolments(ThisEnrollment).EnrolmentAdvanceAmount
                                drNew("EnrolmentAdvanceStatus") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).EnrolmentAdvanceStatus)


                                ' A Boolean column: "Y" gives True, and any other value, including
                                ' an empty one, gives False.
                                drNew("Disability") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDisability = "Y"
                                drNew("DisablityEffectiveDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDisabilityEffectiveDate)
                                drNew("SpecialNeeds") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildSpecialNeeds = "Y"
                                drNew("SpecialNeedsEffectiveDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildSpecialNeedsEffectiveDate)
                                drNew("JFAEligibilityDetailsRequest") = QueryOutput.ListOfEnrolments(ThisEnrollment).JFAEligibilityDetailsRequest = "Y"
                                drNew("ChildServiceClientID") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildServiceClientId
                                drNew("ParentGuardianServiceClientID") = QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianServiceClientId
                                drNew("AuthorisedPersonFirstName") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonFirstName
                                drNew("AuthorisedPersonLastName") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonLastName
                                drNew("AuthorisedPersonId") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonId
                                drNew("CCRMethod") = QueryOutput.ListOfEnrolments(ThisEnrollment).CCRMethod

                                ' FormalisedDate is set only when the service marks it as
                                ' specified. Otherwise a new row leaves it empty.
                                If QueryOutput.ListOfEnrolments(ThisEnrollment).FormalisedDateSpecified = True Then
                                    drNew("FormalisedDate") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormalisedDate
                                End If
                                ' Always true inside this block, since rows are only built for a
                                ' positive child ID.
                                If ChildId > 0 Then drNew("ChildID") = ChildId
                                ' Converts the service type to the care code used by
                                ' GetEnrolmentID and by the Children update below: LDC 0, BSC 1,
                                ' ASC 2, VAC 3, OCC 5, FDC 8. For example "ASC" gives 2, which
                                ' later selects the EnrolmentIDASC column.
                                strCarerId = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceType)
                                Select Case strCarerId
                                    Case "LDC" ' LDC
                                        CareCodeData = 0
                                    Case "BSC" ' BSC
                                        CareCodeData = 1
                                    Case "ASC" ' ASC
                                        CareCodeData = 2
                                    Case "VAC" ' VAC
                                        CareCodeData = 3
                                    Case "FDC" ' FDC
                                        CareCodeData = 8
                                    Case "OCC" ' OCC
                                        CareCodeData = 5
                                End Select
                                ' Marks the enrolment as having JFA data when the downloaded JFA
                                ' list has at least one entry.
                                drNew("JetDetailsExist") = QueryOutput.ListOfEnrolments(ThisEnrollment).ListOfJFAEligibility.Length > 0
                                dtEnrolments.Rows.Add(drNew)
                            End If
                        Catch ex As Exception
                            ' Failure on a new record: the message is shown and processing carries
                            ' on with this enrolment's JFA, IS and child updates.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "New Record " & ThisEnrollment)
                        End Try
                    Else
                        ' Update branch: exactly one stored row matches, and its fields are
                        ' overwritten in place with the downloaded values.
                        Try
                            Dim CCBPercentEnrolment As Decimal
                            ' The matched row, edited in place so the adapter sends an UPDATE for
                            ' it.
                            Dim drNew As DataRow = drs(0)
                            If Not IsDBNull(drNew("CCBPercentage")) Then
                                CCBPercentEnrolment = drNew("CCBPercentage")
                            Else
                                CCBPercentEnrolment = 0
                            End If
                            ' Keeps the percentage from before the overwrite. A stored null is
                            ' recorded as 0, so a first-time percentage shows as a change from 0.
                            drNew("OriPercentage") = CCBPercentEnrolment

                            drNew("CCBApprovalId") = QueryOutput.ListOfEnrolments(ThisEnrollment).CCBApprovalId.ToString
                            drNew("FaCSIAEnrolmentID") = QueryOutput.ListOfEnrolments(ThisEnrollment).FaCSIAEnrolmentId.ToString
                            drNew("ServiceProviderEnrolmentReference") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceProviderEnrolmentReference)
                            drNew("Type") = QueryOutput.ListOfEnrolments(ThisEnrollment).Type.ToString
                            drNew("StartDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).StartDate)
                            drNew("EndDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).EndDate)
                            drNew("DeemedExitDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).DeemedExitDate)
                            drNew("Status") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).Status)

                            ' Compares the stored CRNs with the downloaded ones before they are
                            ' overwritten. A difference is remembered so the Children and Families
                            ' rows can be given the new CRN after the enrolment is saved.
                            If drNew("ChildCRN").ToString <> dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildCRN) Then
                                strNewChildCRN = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildCRN)
                            End If
                            If drNew("ParentGuardianCRN").ToString <> dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN) Then
                                strNewGuardianCRN = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN)
                            End If


                            ' From here the row takes the downloaded child and guardian details,
                            ' whether or not the CRNs changed.
                            drNew("ChildCRN") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildCRN)
                            drNew("ChildFirstName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildFirstName)
                            drNew("ChildMiddleName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildMiddleName)
                            drNew("ChildLastName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildLastName)
                            drNew("ChildDateOfBirth") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDateOfBirth)


                            drNew("ChildGender") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildGender)
                            drNew("ParentGuardianCRN") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN)

                            drNew("ParentGuardianFirstName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianFirstName)
                            drNew("ParentGuardianMiddleName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianMiddleName)
                            drNew("ParentGuardianLastName") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianLastName)
                            drNew("ParentGuardianDateOfBirth") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianDateOfBirth)

                            drNew("ParentGuardianGender") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianGender)
                            drNew("CCBEligibleHours") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBEligibleHours)
                            drNew("CCBMethod") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBMethod)
                            drNew("CCBType") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBType)

                            drNew("CCBPercentage") = CDec(dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBPercentage))

                            drNew("CCBParentChildStatus") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBParentChildStatus)
                            drNew("CCBParentChildStartDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBParentChildStartDate)
                            drNew("CCBDetailsUpdated") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).CCBDetailsUpdated)

                            drNew("YTDAbsences") = CInt(QueryOutput.ListOfEnrolments(ThisEnrollment).YTDAbsences)
                            YTDAbsencesData = QueryOutput.ListOfEnrolments(ThisEnrollment).YTDAbsences

                            drNew("RequestEnrolmentAdvance") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).RequestEnrolmentAdvance)
                            drNew("ServiceType") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceType)
                            drNew("EnrolmentAdvanceAmount") = QueryOutput.ListOfEnrolments(ThisEnrollment).EnrolmentAdvanceAmount
                            drNew("EnrolmentAdvanceStatus") = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).EnrolmentAdvanceStatus)

                            drNew("Disability") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDisability = "Y"
                            drNew("DisablityEffectiveDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildDisabilityEffectiveDate)
                            drNew("SpecialNeeds") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildSpecialNeeds = "Y"
                            drNew("SpecialNeedsEffectiveDate") = DateCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ChildSpecialNeedsEffectiveDate)
                            drNew("JFAEligibilityDetailsRequest") = QueryOutput.ListOfEnrolments(ThisEnrollment).JFAEligibilityDetailsRequest = "Y"
                            drNew("ChildServiceClientID") = QueryOutput.ListOfEnrolments(ThisEnrollment).ChildServiceClientId
                            drNew("ParentGuardianServiceClientID") = QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianServiceClientId
                            drNew("AuthorisedPersonFirstName") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonFirstName
                            drNew("AuthorisedPersonLastName") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonLastName
                            drNew("AuthorisedPersonId") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormaliseAuthorisedPersonId
                            drNew("CCRMethod") = QueryOutput.ListOfEnrolments(ThisEnrollment).CCRMethod


                            ' When FormalisedDate is not specified, the stored row keeps the
                            ' FormalisedDate it already had.
                            If QueryOutput.ListOfEnrolments(ThisEnrollment).FormalisedDateSpecified = True Then
                                drNew("FormalisedDate") = QueryOutput.ListOfEnrolments(ThisEnrollment).FormalisedDate
                            End If
                            ' The child is taken from the stored row rather than looked up again,
                            ' so a CRN change does not lose the link.
                            ChildId = NumCheck(drNew("ChildID"))
                            strParentGuardian = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ParentGuardianCRN)
                            ' When the guardian's CRN has changed, the family is looked up by the
                            ' new CRN. When no family is found that way, or no lookup runs and the
                            ' ID is 0, the family of the linked child is used instead.
                            If strNewGuardianCRN <> "" Then
                                nLDCRCId = NumCheck(GetScalar("select ID from Families where CRN = @CRN", "@CRN", AsText(strParentGuardian)))
                            End If
                            If nLDCRCId = 0 And ChildId > 0 Then
                                nLDCRCId = NumCheck(GetData("FamilyID", "Children", "ID = " & ChildId))
                            End If
                            ' Same mapping from service type to care code as in the add branch.
                            Dim strTypeOfEnrolment = dbNullCheck(QueryOutput.ListOfEnrolments(ThisEnrollment).ServiceType)
                            Select Case strTypeOfEnrolment
                                Case "LDC" ' LDC
                                    CareCodeData = 0
                                Case "BSC" ' BSC
                                    CareCodeData = 1
                                Case "ASC" ' ASC
                                    CareCodeData = 2
                                Case "VAC" ' VAC
                                    CareCodeData = 3
                                Case "OCC" 'OCC
                                    CareCodeData = 5
                                Case "FDC" ' FDC
                                    CareCodeData = 8
                            End Select
                            ' As in the add branch, set from whether the downloaded JFA list is
                            ' empty.
                            drNew("JetDetailsExist") = QueryOutput.ListOfEnrolments(ThisEnrollment).ListOfJFAEligibility.Length > 0
                            If CCBPercentEnrolment <> drNew("CCBPercentage") AndAlso drNew("Status") = "Active" AndAlso Vars.ChildActiveAndVisible(ChildId) Then
                            End If

                        Catch ex As Exception
                            ' Failure on an existing record is shown, and the GoTo leaves both
                            ' loops. The remaining enrolments and pages are skipped, yet the
                            ' update date is still stamped unless an IS case error was recorded.
                            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Modified Record " & ThisEnrollment)
                            GoTo Youcantgoforward
                        End Try
                    End If

                    ' Writes the shared dataset through the CCMSEnrolments adapter after each
                    ' enrolment, so rows saved before a later failure stay saved.
                    da.Update(ds)


                    ' then process the JFA data  
                    ProcessJetDetails(QueryOutput.ListOfEnrolments(ThisEnrollment))
                    ' then process the IS data  
                    Try
                        ' An IS case failure does not stop the loop. It is only recorded, and once
                        ' paging ends it is reported and the update date is not stamped. A JFA
                        ' failure, by contrast, propagates out of SyncEnrolments.
                        ProcessISCaseDetails(QueryOutput.ListOfEnrolments(ThisEnrollment))
                    Catch ex As Exception
                        ' Set to True only when IS case processing throws; the check after the
                        ' loop then shows a message and skips the date stamp.
                        bAllOk = True
                    End Try

                    ' Update Children Table with Child Care Type, enrolment ID and YTD absences

                    Try
                        ' Writes the care-type enrolment ID and the year-to-date absences onto the
                        ' child row. The column is chosen by CareCodeData, and the CRN is added
                        ' only when it changed.
                        Dim ECId As String = ""
                        Dim sThird As String = ""
                        ' The CRN assignment is added to the text only on a change. The @CRN
                        ' parameter is always supplied, but it has effect only when this clause is
                        ' present.
                        If strNewChildCRN <> "" Then
                            sThird = ", CRN = @CRN"
                        End If
                        ' Looks up the enrolment covering today for this child and care code. The
                        ' stored ID can therefore be another enrolment than the one just
                        ' downloaded.
                        Dim strEID As String = GetEnrolmentID(ChildId, DateTime.Today, CareCodeData)
                        ' Example: care code 2, 3 absences, a changed CRN and child 42 give
                        ' "Update Children Set EnrolmentIDASC = @EnrolmentID, YTDAbsences = 3, CRN
                        ' = @CRN  Where ID = 42".
                        Select Case CareCodeData
                            Case 0  ' LDC   
                                ECId = "Update Children Set EnrolmentIDLDC = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                            Case 5  ' OCC
                                ECId = "Update Children Set EnrolmentIDOCC = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                            Case 1  ' BSC
                                ECId = "Update Children Set EnrolmentIDBSC = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                            Case 2  ' ASC
                                ECId = "Update Children Set EnrolmentIDASC = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                            Case 3  ' VAC
                                ECId = "Update Children Set EnrolmentIDVac = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                            Case 8  ' FDC
                                ECId = "Update Children Set EnrolmentIDFDC = @EnrolmentID, YTDAbsences = " & YTDAbsencesData & sThird & "  Where ID = " & ChildId
                        End Select
                        Dim connnQ As MySqlConnection
                        Dim cmdQ As New MySqlCommand

                        ' A separate connection for the child and family updates, closed and
                        ' disposed after both statements.
                        connnQ = New MySqlConnection(gblConnectionString)
                        cmdQ.Connection = connnQ
                        cmdQ.CommandText = ECId
                        cmdQ.Parameters.AddWithValue("@EnrolmentID", strEID)
                        cmdQ.Parameters.AddWithValue("@CRN", strNewChildCRN)
                        connnQ.Open()
                        cmdQ.ExecuteNonQuery()
                        ' Only the update branch can set a new guardian CRN, so new enrolments
                        ' never rewrite a family's CRN. A family ID of 0 also skips the update.
                        If strNewGuardianCRN <> "" Then
                            If nLDCRCId > 0 Then
                                ' The same command object is reused. The earlier parameters stay
                                ' attached, and @GuardianCRN is added to them.
                                ECId = "update Families set CRN = @GuardianCRN where ID = " & nLDCRCId
                                cmdQ.CommandText = ECId
                                cmdQ.Parameters.AddWithValue("@GuardianCRN", strNewGuardianCRN)
                                cmdQ.ExecuteNonQuery()
                            End If
                        End If
                        connnQ.Close()
                        connnQ.Dispose()
                        cmdQ.Dispose()
                    Catch ex As Exception
                        ' A failed child or family update is shown, and the loop moves on to the
                        ' next enrolment.
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Updating EnrolmentID  " & ThisEnrollment)
                    End Try
                Next
            Else
                ' The service's own message is shown to the user as the error text.
                MsgBox(QueryOutput.ReturnMessage, MsgBoxStyle.OkOnly, "Error while Reading CCMS Data")
                Exit While
            End If
        End While

' Reached when paging ends normally, when a page is not OK, and by the jump from a failed record
' update.
Youcantgoforward:
        Application.DoEvents()
        ' An IS case error reported during the loop shows one summary message and returns, so
        ' EnrolmentUpdatedDate keeps its old value.
        If bAllOk Then
            MsgBox("There was an error updating ISS details", MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If
        ' The date is written both to the database and to the in-memory centre details, so later
        ' code in this session sees it without rereading.
        Vars.gblDBConnector.ExecuteNonQuery("Update CentreDetails Set EnrolmentUpdatedDate = #" & Today.ToString("MM\/dd\/yyyy") & "#")
        clsCentreDetails.EnrolmentUpdatedDate = Today

    End Sub

    ''' <summary>
    ''' Replaces the CCMSJFA rows of one enrolment when the enrolment asks for JFA details. All rows
    ''' for the enrolment ID are deleted, then one row is inserted per JFA eligibility entry. An
    ''' error is shown and rethrown, and the connection is closed in every case.
    ''' </summary>
    Private Sub ProcessJetDetails(enrolment As CCMSEnrolmentInterface.Enrolment)
        ' When the flag is not "Y", the stored JFA rows are left as they are, neither deleted nor
        ' refreshed.
        If enrolment.JFAEligibilityDetailsRequest = "Y" Then
            Dim connn As New MySqlConnection(gblConnectionString)
            connn.Open()
            Try


                ' delete old data
                Dim cmd As New MySqlCommand("Delete from CCMSJFA where EnrolmentID = @EnrolmentID", connn)
                ' Removes earlier rows first so the inserts below leave exactly the current list
                ' for the enrolment.
                cmd.Parameters.AddWithValue("@EnrolmentID", enrolment.FaCSIAEnrolmentId)
                cmd.ExecuteNonQuery()

                ' insert jfa data
                Dim strSQL As String

                ' Each entry gets its own INSERT. The template's {0} stands for the column list
                ' and {1} for the values, and MakeSql is given each column with its value text.
                For Each jfa As CCMSEnrolmentInterface.JFAEligibility In enrolment.ListOfJFAEligibility
                    ' The template is reset and the parameters cleared each time, so columns and
                    ' parameters of the previous entry do not carry over.
                    strSQL = "insert into CCMSJFA ({0}) Values ({1})"
                    cmd.Parameters.Clear()
                    ' The change date is today's date, written as a #MM/dd/yyyy# literal rather
                    ' than a parameter.
                    MakeSql(strSQL, "ChgDate", "#" & Today.ToString("MM\/dd\/yyyy") & "#", , True)
                    MakeSql(strSQL, "EnrolmentID", "@EnrolmentID")
                    cmd.Parameters.AddWithValue("@EnrolmentID", AsText(enrolment.FaCSIAEnrolmentId))
                    ' Optional dates become columns only when marked as specified; otherwise the
                    ' column is left out of the INSERT entirely.
                    If jfa.EndDateSpecified Then MakeSql(strSQL, "EndDate", "#" & jfa.EndDate.ToString("MM\/dd\/yyyy") & "#")
                    If jfa.StartDateSpecified Then MakeSql(strSQL, "StartDate", "#" & jfa.StartDate.ToString("MM\/dd\/yyyy") & "#")
                    MakeSql(strSQL, "Days", "@Days")
                    cmd.Parameters.AddWithValue("@Days", AsText(jfa.Days))
                    MakeSql(strSQL, "Comments", "@Comments")
                    cmd.Parameters.AddWithValue("@Comments", AsText(jfa.Comments))
                    If jfa.JFADetailsUpdatedSpecified Then MakeSql(strSQL, "JFADetailsUpdated", "#" & jfa.JFADetailsUpdated.ToString("MM\/dd\/yyyy") & "#")
                    ' CleanSql is applied to the finished text before it is run.
                    CleanSql(strSQL)
                    cmd.CommandText = strSQL
                    cmd.ExecuteNonQuery()
                Next


            Catch ex As Exception
                ' Shows the error, then passes it on; SyncEnrolments does not catch it, so the
                ' whole run stops.
                MsgBox(ex.Message)
                Throw
            Finally
                connn.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Replaces the ISCase rows of one enrolment and, for each case, its care-hour and payment-type
    ''' rows. The enrolment's cases are deleted first, then each case is inserted and its two child
    ''' tables are rebuilt by separate calls. Any error is shown and rethrown; SyncEnrolments
    ''' catches it and records it as an IS case failure.
    ''' </summary>
    Private Sub ProcessISCaseDetails(enrolment As CCMSEnrolmentInterface.Enrolment)
        ' An enrolment with an empty case list leaves its stored cases untouched; nothing is
        ' deleted.
        If enrolment.ListOfISCases.Length > 0 Then
            Dim connn As New MySqlConnection(gblConnectionString)
            connn.Open()
            Try
                ' delete old data
                Dim cmd As New MySqlCommand("Delete from ISCase where EnrolmentID = @EnrolmentID", connn)
                ' Deletes every stored case of the enrolment, so a case dropped by the service
                ' also disappears locally.
                cmd.Parameters.AddWithValue("@EnrolmentID", enrolment.FaCSIAEnrolmentId)
                cmd.ExecuteNonQuery()

                ' insert ISCase data
                Dim strSQL As String

                ' One INSERT per case, followed by a rebuild of that case's hours and payment
                ' types on their own connections.
                For Each Data As CCMSEnrolmentInterface.ISCase In enrolment.ListOfISCases

                    strSQL = "insert into ISCase ({0}) Values ({1})"
                    cmd.Parameters.Clear()

                    ' The first MakeSql call is given True as its fifth argument, like the first
                    ' call in the other insert builders.
                    MakeSql(strSQL, "ISCaseID", "@ISCaseID", , True)
                    cmd.Parameters.AddWithValue("@ISCaseID", AsText(Data.ISCaseId))
                    MakeSql(strSQL, "EnrolmentID", "@EnrolmentID")
                    cmd.Parameters.AddWithValue("@EnrolmentID", AsText(enrolment.FaCSIAEnrolmentId))
                    If Data.EndDateSpecified Then MakeSql(strSQL, "ISCaseEndDate", "#" & Data.EndDate.ToString("MM\/dd\/yyyy") & "#")
                    MakeSql(strSQL, "ISCaseStartDate", "#" & Data.StartDate.ToString("MM\/dd\/yyyy") & "#")
                    MakeSql(strSQL, "ISCaseType", "@ISCaseType")
                    cmd.Parameters.AddWithValue("@ISCaseType", AsText(Data.Type))
                    If Data.ReviewDateSpecified Then MakeSql(strSQL, "ISReviewDate", "#" & Data.ReviewDate.ToString("MM\/dd\/yyyy") & "#")
                    MakeSql(strSQL, "ISFFirstName", "@ISFFirstName")
                    cmd.Parameters.AddWithValue("@ISFFirstName", AsText(Data.ISFFirstName))
                    MakeSql(strSQL, "ISFLastName", "@ISFLastName")
                    cmd.Parameters.AddWithValue("@ISFLastName", AsText(Data.ISFLastName))
                    MakeSql(strSQL, "PrimaryCarerId", "@PrimaryCarerId")
                    cmd.Parameters.AddWithValue("@PrimaryCarerId", AsText(Data.PrimaryCarerId))
                    MakeSql(strSQL, "PrimaryCarerFirstName", "@PrimaryCarerFirstName")
                    cmd.Parameters.AddWithValue("@PrimaryCarerFirstName", AsText(Data.PrimaryCarerFirstName))
                    MakeSql(strSQL, "PrimaryCarerLastName", "@PrimaryCarerLastName")
                    cmd.Parameters.AddWithValue("@PrimaryCarerLastName", AsText(Data.PrimaryCarerLastName))
                    MakeSql(strSQL, "PrimaryCarerPostcode", "@PrimaryCarerPostcode")
                    cmd.Parameters.AddWithValue("@PrimaryCarerPostcode", AsText(Data.PrimaryCarerPostcode))
                    MakeSql(strSQL, "CCBApprovalID", "@CCBApprovalID")
                    ' The approval ID is taken from the enrolment, not from the case.
                    cmd.Parameters.AddWithValue("@CCBApprovalID", AsText(enrolment.CCBApprovalId))

                    CleanSql(strSQL)
                    cmd.CommandText = strSQL
                    ' The case row is inserted before its hours and payment types are rebuilt.
                    cmd.ExecuteNonQuery()
                    ' next process the ISCase CareHours
                    ProcessISCaseCareHours(enrolment, Data)
                    ' next process the ISCase PaymentType
                    ProcessISCaseCarePaymentType(enrolment, Data)
                Next


            Catch ex As Exception
                ' Shows the error, then rethrows it; the connection is closed by the Finally
                ' block.
                MsgBox(ex.Message)
                Throw
            Finally
                connn.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the care-hour rows for one case of one enrolment. Rows matching both the enrolment
    ''' ID and the case ID are deleted, then one row is inserted per CareHours entry. It uses its
    ''' own connection, which is closed in every case.
    ''' </summary>
    Private Sub ProcessISCaseCareHours(enrolment As CCMSEnrolmentInterface.Enrolment, ic As CCMSEnrolmentInterface.ISCase)
        Dim connn As New MySqlConnection(gblConnectionString)
        connn.Open()
        Try
            ' delete old data
            Dim cmd As New MySqlCommand("Delete from ISCaseHours where FACSIAEnrolmentID = @EnrolmentID and ISCaseID=@ISCaseID", connn)
            ' Both keys narrow the delete, so the hours of other cases of the same enrolment
            ' remain.
            cmd.Parameters.AddWithValue("@EnrolmentID", enrolment.FaCSIAEnrolmentId)
            cmd.Parameters.AddWithValue("@ISCaseID", ic.ISCaseId)
            cmd.ExecuteNonQuery()

            ' insert ISCase data
            Dim strSQL As String

            ' One insert per CareHours entry; an empty list leaves the case with no hours rows.
            For Each data As CCMSEnrolmentInterface.CareHours In ic.ListOfCareHours

                strSQL = "insert into ISCaseHours ({0}) Values ({1})"
                cmd.Parameters.Clear()

                MakeSql(strSQL, "ISCaseID", "@ISCaseID", , True)
                cmd.Parameters.AddWithValue("@ISCaseID", AsText(ic.ISCaseId))
                MakeSql(strSQL, "FACSIAEnrolmentID", "@EnrolmentID")
                cmd.Parameters.AddWithValue("@EnrolmentID", AsText(enrolment.FaCSIAEnrolmentId))
                MakeSql(strSQL, "DayOfCare", "@DayOfCare")
                cmd.Parameters.AddWithValue("@DayOfCare", AsText(data.DayOfCare))
                MakeSql(strSQL, "PaymentType", "@PaymentType")
                cmd.Parameters.AddWithValue("@PaymentType", AsText(data.PaymentType))
                MakeSql(strSQL, "MaximumHrsForSetting", "@MaximumHrsForSetting")
                ' The maximum-hours text is passed through TrimHourString before it is stored.
                cmd.Parameters.AddWithValue("@MaximumHrsForSetting", AsText(TrimHourString(data.MaximumHrsForSetting)))

                CleanSql(strSQL)
                cmd.CommandText = strSQL
                cmd.ExecuteNonQuery()

            Next


        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        Finally
            connn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the payment-type rows for one case from its SupportHours list, in the same
    ''' delete-then-insert pattern as the care hours. Errors are shown and rethrown.
    ''' </summary>
    Private Sub ProcessISCaseCarePaymentType(enrolment As CCMSEnrolmentInterface.Enrolment, ic As CCMSEnrolmentInterface.ISCase)
        Dim connn As New MySqlConnection(gblConnectionString)
        connn.Open()
        Try
            ' delete old data
            Dim cmd As New MySqlCommand("Delete from ISCasePaymentType where FACSIAEnrolmentID = @EnrolmentID and ISCaseID=@ISCaseID", connn)
            cmd.Parameters.AddWithValue("@EnrolmentID", enrolment.FaCSIAEnrolmentId)
            cmd.Parameters.AddWithValue("@ISCaseID", ic.ISCaseId)
            cmd.ExecuteNonQuery()

            ' insert ISCase data
            Dim strSQL As String

            ' One insert per SupportHours entry, keyed by case and enrolment ID.
            For Each data As CCMSEnrolmentInterface.SupportHours In ic.ListOfSupportHours

                strSQL = "insert into ISCasePaymentType ({0}) Values ({1})"
                cmd.Parameters.Clear()

                MakeSql(strSQL, "ISCaseID", "@ISCaseID", , True)
                cmd.Parameters.AddWithValue("@ISCaseID", AsText(ic.ISCaseId))
                MakeSql(strSQL, "FACSIAEnrolmentID", "@EnrolmentID")
                cmd.Parameters.AddWithValue("@EnrolmentID", AsText(enrolment.FaCSIAEnrolmentId))
                MakeSql(strSQL, "PaymentType", "@PaymentType")
                cmd.Parameters.AddWithValue("@PaymentType", AsText(data.PaymentType))
                MakeSql(strSQL, "Period", "@Period")
                cmd.Parameters.AddWithValue("@Period", AsText(data.Period))
                MakeSql(strSQL, "Hours", "@Hours")
                ' Hours, Tolerance and Balance each go through TrimHourString before they are
                ' stored.
                cmd.Parameters.AddWithValue("@Hours", AsText(TrimHourString(data.Hours)))
                MakeSql(strSQL, "Tolerance", "@Tolerance")
                cmd.Parameters.AddWithValue("@Tolerance", AsText(TrimHourString(data.Tolerance)))
                MakeSql(strSQL, "Balance", "@Balance")
                cmd.Parameters.AddWithValue("@Balance", AsText(TrimHourString(data.Balance)))

                CleanSql(strSQL)
                cmd.CommandText = strSQL
                cmd.ExecuteNonQuery()

            Next


        Catch ex As Exception
            MsgBox(ex.Message)
            Throw
        Finally
            connn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Turns Nothing into an empty string and anything else into its ToString text, so parameters
    ''' never receive Nothing.
    ''' </summary>
    Private Shared Function AsText(value As Object) As String
        If value Is Nothing Then Return ""
        Return value.ToString()
    End Function

    ''' <summary>
    ''' Runs a one-parameter query on its own connection and returns the first column of the first
    ''' row. With ADO.NET this is Nothing when no row matches and DBNull for a null value; callers
    ''' pass the result through NumCheck or DateCheck.
    ''' </summary>
    Private Shared Function GetScalar(sql As String, name As String, value As Object) As Object
        Using connScalar As New MySqlConnection(gblConnectionString)
            Using cmdScalar As New MySqlCommand(sql, connScalar)
                cmdScalar.Parameters.AddWithValue(name, value)
                connScalar.Open()
                Return cmdScalar.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the FaCSIAEnrolmentID of the child's latest enrolment that covers inDate for the
    ''' care code's approval ID. An open-ended enrolment is stored with EndDate 0. Cancelled and
    ''' user-disabled rows are excluded. With no match, ExecuteScalar yields Nothing, which is
    ''' passed to dbNullCheck.
    ''' </summary>
    Public Function GetEnrolmentID(inChildID As Long, inDate As Date, TOC As Integer) As String

        Dim strApprovalId As String = ""
        Dim sql As String
        ' Only care codes 0 to 3 have an approval ID here. For any other code, such as 5 or 8, the
        ' ID stays empty and the query compares CCBApprovalID with ''.
        Select Case TOC
            Case 0
                strApprovalId = clsCentreDetails.ServiceCCBApprovalIDLDC
            Case 1
                strApprovalId = clsCentreDetails.ServiceCCBApprovalIDBSC
            Case 2
                strApprovalId = clsCentreDetails.ServiceCCBApprovalIDASC
            Case 3
                strApprovalId = clsCentreDetails.ServiceCCBApprovalIDVAC
        End Select

        ' Example: inDate 10 March with two non-cancelled enrolments for the child, starting 1
        ' January and 1 February, both with EndDate 0. Both match, the descending StartDate order
        ' puts 1 February first, and its ID is returned.
        sql = " SELECT CCMSEnrolments.FaCSIAEnrolmentID, CCMSEnrolments.StartDate, CCMSEnrolments.EndDate, CCMSEnrolments.ChildID " &
            " From CCMSEnrolments  Where DateValue(CCMSEnrolments.StartDate) <= " & SqlDate(inDate) &
            " and (DateValue(CCMSEnrolments.EndDate) >= " & SqlDate(inDate) &
            " or CCMSEnrolments.EndDate = 0) " &
            " And CCMSEnrolments.ChildID = " & inChildID &
            " And CCMSEnrolments.Status <> 'Cancelled'" &
            " and DisabledByUser = " & False & " And CCBApprovalID = '" & strApprovalId & "'" &
            " ORDER BY CCMSEnrolments.StartDate Desc"

        Dim cmdChild As New MySqlCommand
        Dim connnChild As MySqlConnection
        connnChild = New MySqlConnection(gblConnectionString)
        cmdChild.Connection = connnChild
        cmdChild.CommandText = sql

        connnChild.Open()

        Dim StrEnrolmentID As String
        ' ExecuteScalar reads only the first row's first column, which is the enrolment ID of the
        ' most recent match.
        StrEnrolmentID = dbNullCheck(cmdChild.ExecuteScalar)
        connnChild.Close()
        Return StrEnrolmentID

    End Function

    ''' <summary>
    ''' Downloads attendances week by week for the inclusive range. The year-weeks are stepped as
    ''' integers, any value whose last two digits exceed 53 is skipped, and each remaining value is
    ''' turned into its Sunday week-ending date.
    ''' </summary>
    Private Sub DownloadAttendances(ApprovalID As String, fromYw As String, toYW As String)
        Dim wYw As Integer = NumCheck(fromYw)
        Dim endYw As Integer = NumCheck(toYW)

        ' A reversed range throws, so nothing is downloaded at all.
        If wYw <= endYw Then
            For nYw As Integer = wYw To endYw

                ' Example: "2350" to "2402" steps 2350..2402. Values 2350..2353 and 2400..2402 are
                ' downloaded, and 2354..2399 are skipped because their last two digits exceed 53.
                If CInt(CStr(nYw).Substring(CStr(nYw).Length - 2, 2)) <= 53 Then
                    ' ZeroFill restores the leading zero that NumCheck dropped: "0350" becomes 350
                    ' and then "0350" again. Six days after that Monday gives the week ending.
                    ' Percentages are not written from this path, because False is passed.
                    DownloadAttendances(ApprovalID, DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(ZeroFill(CStr(nYw), 4)))), False)
                End If

            Next
        Else
            ' Syncronize passes this on unchanged, ending the run.
            Throw New Exception("Start Date must be less than End Date")
        End If
    End Sub
    ''' <summary>
    ''' Calls QueryAttendances up to three times and returns the first output whose ReturnMessage is
    ''' "OK". A non-OK message counts as a failure, like a thrown exception. When the third call
    ''' also fails, that third exception is rethrown and the earlier two are dropped.
    ''' </summary>
    Private Function MultiTryAttendanceDL(AttendanceInterface As CCMSAttendanceInterface.FaCSIAAttendanceInterface,
                                          AttendanceQueryInput As CCMSAttendanceInterface.QueryAttendances_Input) As CCMSAttendanceInterface.QueryAttendances_Output

        Try
            ' Assigning to the function name sets the return value while still allowing its
            ' ReturnMessage to be checked.
            MultiTryAttendanceDL = AttendanceInterface.QueryAttendances(AttendanceQueryInput)
            If MultiTryAttendanceDL.ReturnMessage <> "OK" Then
                Throw New Exception(MultiTryAttendanceDL.ReturnMessage)
            End If
        Catch ex1 As Exception
            ' Second attempt, with the same input object and therefore the same transaction ID and
            ' page number.
            Try
                MultiTryAttendanceDL = AttendanceInterface.QueryAttendances(AttendanceQueryInput)
                If MultiTryAttendanceDL.ReturnMessage <> "OK" Then
                    Throw New Exception(MultiTryAttendanceDL.ReturnMessage)
                End If
            Catch ex2 As Exception
                Try
                    MultiTryAttendanceDL = AttendanceInterface.QueryAttendances(AttendanceQueryInput)
                    If MultiTryAttendanceDL.ReturnMessage <> "OK" Then
                        Throw New Exception(MultiTryAttendanceDL.ReturnMessage)
                    End If
                Catch ex3 As Exception
                    ' The third failure ends the retries; DownloadAttendances rethrows it to
                    ' Syncronize.
                    Throw
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Pages through one week's attendances for one approval ID and stores them in
    ''' CCMSAttendanceTemp, with their sessions in CCMSSessionsTemp. A new attendance is inserted
    ''' whole; a known one only gets its statuses refreshed. Each attendance's ID is also written
    ''' into the child's CCBSummary row for that year-week. When updateCCBPercentage is True, the
    ''' percentage and part-time loading are written there too. The sessions are replaced on every
    ''' visit.
    ''' </summary>
    Private Sub DownloadAttendances(approvalId As String, weekEnding As DateTime, updateCCBPercentage As Boolean)

        ' A blank approval ID is skipped without a message.
        If Trim(approvalId) = "" Then
            Exit Sub
        End If


        Dim attendanceId As String
        Dim bLastPage As Boolean
        Dim pageCount As Integer


        Dim claPolicy As New Microsoft.Web.Services3.Design.Policy(New Microsoft.Web.Services3.Design.PolicyAssertion() {})
        claPolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)

        Dim InfoInterface As New CCMSAttendanceInterface.FaCSIAAttendanceInterface
        Dim QueryInput As New CCMSAttendanceInterface.QueryAttendances_Input
        Dim QueryOutput As New CCMSAttendanceInterface.QueryAttendances_Output

        Dim ccNewUserToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)

        Dim WeekEndingDate As Date
        WeekEndingDate = DateCheck(weekEnding)
        ' DateCheck yields the default Date, midnight of 1 January 0001, when no usable date is
        ' given. That case is shown as an entry error and nothing is downloaded.
        If WeekEndingDate = #12:00:00 AM# Then
            MsgBox("Year Week Number Not Valid", MsgBoxStyle.Information, "Entry Error")
            Exit Sub
        End If
        Application.DoEvents()

        Dim dStartTime As DateTime = DateTime.Now
        Dim dEndTime As DateTime = DateTime.Now


        ' Attendance

        Dim dr() As DataRow, dr1() As DataRow

        Dim dbc As IDbConnection = Vars.gblDBConnector.GetDBConnection
        Dim da, daSession As MySqlDataAdapter
        da = Vars.gblDBConnector.GetDataAdapter
        ' Both adapters write back to the temp tables. The sessions adapter is used for the
        ' per-attendance dataset built further down.
        da = Vars.gblDBConnector.BuildDataAdapter(dbc, "Select * from CCMSAttendanceTemp", "CCMSAttendanceTemp")
        daSession = Vars.gblDBConnector.GetDataAdapter
        daSession = Vars.gblDBConnector.BuildDataAdapter(dbc, "Select * from CCMSSessionsTemp", "CCMSSessionsTemp")
        Dim dtEnrolments As DataTable
        Dim dtAttendance As DataTable


        ' Relies on SyncEnrolments having already added this table to ds during the run.
        dtEnrolments = ds.Tables("CCMSEnrolments")

        ' Loaded once per run and then shared across weeks and approval IDs. Since the temp table
        ' was just cleared, it starts empty and only holds rows added during this run.
        If ds.Tables.Contains("CCMSAttendanceTemp") Then
            dtAttendance = ds.Tables("CCMSAttendanceTemp")
        Else
            dtAttendance = Vars.gblDBConnector.GetDataTable("Select * from CCMSAttendanceTemp")
            dtAttendance.TableName = "CCMSAttendanceTemp"
            ds.Tables.Add(dtAttendance)
        End If

        InfoInterface.Url = gblFaCSIA_URL
        InfoInterface.SetClientCredential(ccNewUserToken)
        InfoInterface.SetPolicy(claPolicy)
        QueryInput.TransactionId = Guid.NewGuid.ToString
        QueryInput.SourceSystemCode = gblSourceSystemCode
        QueryInput.CCBApprovalId = approvalId
        QueryInput.WeekEndingSpecified = True
        QueryInput.WeekEnding = WeekEndingDate
        ' The page number set here is replaced by the loop before the first request.
        QueryInput.PageNumber = "001"
        QueryInput.PageSize = "20"

        pageCount = 0
        bLastPage = False
        Dim x As Integer
        Try
            ' Requests pages 1, 2, 3 and so on until LastPage is "true". Any exception ends the
            ' loop and is rethrown.
            While (Not (bLastPage))
                Dim nFileLines As Integer
                Dim nLoopCount As Integer

                pageCount = pageCount + 1
                Try
                    QueryInput.PageNumber = pageCount.ToString
                    ' Up to three attempts per page; a non-OK reply arrives here as an exception,
                    ' not as an output.
                    QueryOutput = MultiTryAttendanceDL(InfoInterface, QueryInput)

                    ' The exact text "true" ends the loop after this page has been processed.
                    bLastPage = QueryOutput.LastPage = "true"
                    ' Upper index for the loop below. An empty list gives -1, so no attendance is
                    ' processed for this page.
                    nFileLines = QueryOutput.ListOfAttendances.Length - 1
                    For x = 0 To nFileLines
                        nLoopCount = nLoopCount + 1
                        ' see if we already have a record of this attendance
                        attendanceId = QueryOutput.ListOfAttendances(x).FaCSIAAttendanceId.ToString
                        ' Looks for a row with this attendance ID added earlier in the run,
                        ' possibly for another week or approval ID, so the same attendance is not
                        ' inserted twice.
                        dr = dtAttendance.Select("FaCSIAAttendanceID = '" & attendanceId & "'")
                        ' see if isss data exists
                        dr1 = dtEnrolments.Select("FaCSIAEnrolmentID = '" & dbNullCheck(QueryOutput.ListOfAttendances(x).FaCSIAEnrolmentId & "'"))

                        Try
                            Dim nIDNumber As Integer
                            nIDNumber = nIDNumber + 1
                            RaiseEvent Progress(Me, EventArgs.Empty)
                            Application.DoEvents()

                            Dim newDR As DataRow
                            Dim CCBPercentEnrolment, PartTimeLoading As Decimal
                            CCBPercentEnrolment = 0
                            PartTimeLoading = 0

                            ' New attendance: every downloaded field is copied. Fees and rates go
                            ' through DecCheck, counts through NumCheck, dates through DateCheck
                            ' and text through dbNullCheck.
                            If dr.Length = 0 Then
                                newDR = dtAttendance.NewRow
                                newDR("CCBApprovalId") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBApprovalId)
                                newDR("FaCSIAEnrolmentID") = dbNullCheck(QueryOutput.ListOfAttendances(x).FaCSIAEnrolmentId)
                                newDR("FaCSIAAttendanceID") = dbNullCheck(QueryOutput.ListOfAttendances(x).FaCSIAAttendanceId)
                                newDR("ServiceProviderAttendanceReference") = QueryOutput.ListOfAttendances(x).ServiceProviderAttendanceReference
                                newDR("ServiceProviderAttendanceBatchNumber") = QueryOutput.ListOfAttendances(x).ServiceProviderAttendanceBatchNumber

                                newDR("WeekEnding") = DateCheck(QueryOutput.ListOfAttendances(x).WeekEnding)
                                newDR("FeeForChargedStandardHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForChargedStandardHours)
                                newDR("FeeForChargedNonStandardHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForChargedNonStandardHours)
                                newDR("FeeForChargedAllStandardHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForAllChargedHours)
                                newDR("TotalFee") = DecCheck(QueryOutput.ListOfAttendances(x).TotalFee)
                                newDR("ChargedStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).ChargedStandardHours)
                                newDR("ChargedNonStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).ChargedNonStandardHours)
                                newDR("IncreaseEntitlementReason") = dbNullCheck(QueryOutput.ListOfAttendances(x).IncreaseEntitlementReason)
                                newDR("IncreaseHoursReason") = dbNullCheck(QueryOutput.ListOfAttendances(x).IncreaseHoursReason)
                                newDR("NumberofAbsences") = NumCheck(QueryOutput.ListOfAttendances(x).NumberofAbsences)
                                newDR("ClaimedPeriodsOf24HourCare") = NumCheck(QueryOutput.ListOfAttendances(x).ClaimedPeriodsOf24HourCare)
                                newDR("ChargedJFAStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).ChargedJFAStandardHours)
                                newDR("ChargedJFANonStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).ChargedJFANonStandardHours)
                                newDR("FeeForChargedJFAStandardHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForChargedJFAStandardHours)
                                newDR("FeeForChargedJFANonStandardHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForChargedJFANonStandardHours)
                                newDR("FeeForAllChargedJFAHours") = DecCheck(QueryOutput.ListOfAttendances(x).FeeForAllChargedJFAHours)
                                newDR("CCBSchoolChild") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBSchoolChild)
                                newDR("ClaimedMultipleChildCount") = QueryOutput.ListOfAttendances(x).ClaimedMultipleChildCount
                                newDR("NominatedHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).NominatedHours)
                                newDR("AttendanceStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).AttendanceStatus)
                                newDR("CCBPaymentStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBPaymentStatus)
                                newDR("JFAPaymentStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFAPaymentStatus)
                                newDR("CentrelinkInterfaceStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).CentrelinkInterfaceStatus)
                                newDR("CCBTotalFeeReduction") = DecCheck(QueryOutput.ListOfAttendances(x).CCBTotalFeeReduction)
                                newDR("CCBAdjustments") = DecCheck(QueryOutput.ListOfAttendances(x).CCBAdjustments)
                                newDR("CCBPayToService") = DecCheck(QueryOutput.ListOfAttendances(x).CCBPayToService)
                                newDR("JFATotalEntitlement") = DecCheck(QueryOutput.ListOfAttendances(x).JFATotalEntitlement)

                                newDR("JFAAdjustments") = DecCheck(QueryOutput.ListOfAttendances(x).JFAAdjustments)

                                newDR("JFAPayToService") = DecCheck(QueryOutput.ListOfAttendances(x).JFAPayToService)
                                newDR("CCBTotalHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBTotalHours)
                                newDR("JFATotalHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFATotalHours)

                                newDR("CCBType") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBType)

                                newDR("CCBMethod") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBMethod)
                                newDR("CCBPercentage") = DecCheck(QueryOutput.ListOfAttendances(x).CCBPercentage)
                                ' The percentage is kept apart from the row, because it may be
                                ' written into CCBSummary below.
                                CCBPercentEnrolment = DecCheck(QueryOutput.ListOfAttendances(x).CCBPercentage)
                                newDR("CCBStandardHoursFeeReduction") = DecCheck(QueryOutput.ListOfAttendances(x).CCBStandardHoursFeeReduction)
                                newDR("CCBNonStandardHoursFeeReduction") = DecCheck(QueryOutput.ListOfAttendances(x).CCBNonStandardHoursFeeReduction)
                                newDR("CCBStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBStandardHours)
                                newDR("CCBNonStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBNonStandardHours)
                                newDR("CCBCalculationDetails") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBCalculationDetails)

                                newDR("CCBIneligible") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBIneligible)
                                newDR("CCBIneligibleReason") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBIneligibleReason)
                                newDR("CCBLDCPartTimeRate") = DecCheck(QueryOutput.ListOfAttendances(x).CCBLDCPartTimeRate)
                                ' The part-time rate is kept apart as the PartTimeLoading value
                                ' for CCBSummary.
                                PartTimeLoading = DecCheck(QueryOutput.ListOfAttendances(x).CCBLDCPartTimeRate)
                                newDR("CCBNumberofAbsencesPaid") = NumCheck(QueryOutput.ListOfAttendances(x).CCBNumberofAbsencesPaid)
                                newDR("CCBPeriodof24HourCarePaid") = NumCheck(QueryOutput.ListOfAttendances(x).CCBPeriodof24HourCarePaid)
                                newDR("CCBMultipleChildCount") = NumCheck(QueryOutput.ListOfAttendances(x).CCBMultipleChildCount)
                                newDR("JFAStandardHoursEntitlement") = DecCheck(QueryOutput.ListOfAttendances(x).JFAStandardHoursEntitlement)
                                newDR("JFANonStandardHoursEntitlement") = DecCheck(QueryOutput.ListOfAttendances(x).JFANonStandardHoursEntitlement)
                                newDR("JFAStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFAStandardHours)
                                newDR("JFANonStandardHours") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFANonStandardHours)
                                newDR("JFACalculationDetails") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFACalculationDetails)
                                newDR("JFAIneligible") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFAIneligible)
                                newDR("JFAIneligibleReason") = dbNullCheck(QueryOutput.ListOfAttendances(x).JFAIneligibleReason)

                                newDR("YTDAbsences") = NumCheck(QueryOutput.ListOfAttendances(x).YTDAbsences)
                                newDR("CentrelinkProcessedDate") = DateCheck(QueryOutput.ListOfAttendances(x).CentrelinkProcessedDate)
                                newDR("CCBRecovery") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBRecovery)

                                newDR("TotalJFAFee") = DecCheck(QueryOutput.ListOfAttendances(x).TotalJFAFee)

                                newDR("ServiceExempt") = dbNullCheck(QueryOutput.ListOfAttendances(x).ServiceExempt)

                                ' The new row is written to the database at once, so an error on a
                                ' later attendance does not lose it.
                                dtAttendance.Rows.Add(newDR)
                                da.Update(ds)
                            Else
                                ' Known attendance: only the status fields and the processed date
                                ' change, and the percentage and part-time rate are read again for
                                ' CCBSummary. The batch update after the page writes these
                                ' changes.
                                newDR = dr(0)

                                newDR("AttendanceStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).AttendanceStatus)
                                newDR("CCBPaymentStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBPaymentStatus)

                                newDR("CentrelinkInterfaceStatus") = dbNullCheck(QueryOutput.ListOfAttendances(x).CentrelinkInterfaceStatus)
                                newDR("CentrelinkProcessedDate") = dbNullCheck(QueryOutput.ListOfAttendances(x).CentrelinkProcessedDate)
                                CCBPercentEnrolment = DecCheck(QueryOutput.ListOfAttendances(x).CCBPercentage)
                                PartTimeLoading = DecCheck(QueryOutput.ListOfAttendances(x).CCBLDCPartTimeRate)

                            End If ' new attendance
                            ' The attendance's own approval ID decides which CCBSummary columns
                            ' are set below.
                            Dim ApprovalType As String = dbNullCheck(QueryOutput.ListOfAttendances(x).CCBApprovalId)
                            Dim strStatus As String = dbNullCheck(QueryOutput.ListOfAttendances(x).AttendanceStatus)
                            ' The CCBSummary row is found by the year-week of the attendance's
                            ' week ending, not by the week that was requested.
                            Dim strNewAttendanceYW As String = clsYearWeekDates.GetYWFromDate(DateCheck(QueryOutput.ListOfAttendances(x).WeekEnding))
                            Dim strNewAttendanceID As String
                            Dim strSQL As String
                            Dim ChildId As Long
                            ' Only Processed, Processing and Submitted attendances pass their ID
                            ' on. For any other status the ID is empty, so the summary link below
                            ' is cleared.
                            If strStatus = "Processed" Or strStatus = "Processing" Or strStatus = "Submitted" Then
                                strNewAttendanceID = dbNullCheck(QueryOutput.ListOfAttendances(x).FaCSIAAttendanceId)
                            Else
                                strNewAttendanceID = ""
                            End If
                            ' get the child ID
                            strSQL = "SELECT CCMSEnrolments.ChildID FROM CCMSEnrolments INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID " &
                                " Where CCMSEnrolments.FaCSIAEnrolmentID = @EnrolmentID "

                            ' The child is looked up through the attendance's enrolment, so an
                            ' attendance first seen in this run, or one of any status, finds its
                            ' child. When no row is found, ChildId becomes 0 and the
                            ' CCBSummary update below matches no child.
                            ChildId = NumCheck(GetScalar(strSQL, "@EnrolmentID", AsText(QueryOutput.ListOfAttendances(x).FaCSIAEnrolmentId)))

                            Dim sExtra As String = ""
                            ' The percentage and part-time loading are added only when asked for
                            ' and when the attendance is neither cancelling nor cancelled. The {0}
                            ' placeholder is filled in by the approval type below.
                            If (updateCCBPercentage) AndAlso UCase(newDR("AttendanceStatus").ToString) <> "CANCELLING" AndAlso UCase(newDR("AttendanceStatus").ToString) <> "CANCELLED" Then
                                sExtra = ", CCBPercent{0} = " & CCBPercentEnrolment & ", PartTimeLoading = " & PartTimeLoading
                            End If

                            ' Example: an ASC approval with percentage 50 and loading 1.2 gives
                            ' "Update CCBSummary Set AttendanceIDAfter =  @AttendanceID,
                            ' CCBPercentAfter = 50, PartTimeLoading = 1.2 Where YearWeek  =
                            ' @YearWeek and ChildID = 42". LDC and Occasional share the plain
                            ' columns.
                            Select Case ApprovalType
                                Case clsCentreDetails.ServiceCCBApprovalIDLDC,
                                     clsCentreDetails.ServiceCCBApprovalIDOCC
                                    ' An empty suffix addresses the plain AttendanceID and
                                    ' CCBPercent columns.
                                    sExtra = String.Format(sExtra, "")
                                    strSQL = "Update CCBSummary Set AttendanceID = @AttendanceID" & sExtra & " Where YearWeek  = @YearWeek and ChildID = " & ChildId

                                Case clsCentreDetails.ServiceCCBApprovalIDBSC
                                    sExtra = String.Format(sExtra, "Before")
                                    strSQL = "Update CCBSummary Set AttendanceIDBefore = @AttendanceID" & sExtra & " Where YearWeek  = @YearWeek and ChildID = " & ChildId
                                Case clsCentreDetails.ServiceCCBApprovalIDASC
                                    sExtra = String.Format(sExtra, "After")
                                    strSQL = "Update CCBSummary Set AttendanceIDAfter =  @AttendanceID" & sExtra & " Where YearWeek  = @YearWeek and ChildID = " & ChildId
                                Case clsCentreDetails.ServiceCCBApprovalIDVAC
                                    sExtra = String.Format(sExtra, "VAC")
                                    strSQL = "Update CCBSummary Set AttendanceIDVAC =    @AttendanceID" & sExtra & " Where YearWeek  = @YearWeek and ChildID = " & ChildId
                                Case Else
                                    ApprovalType = ""
                            End Select
                            ' A non-empty approval type means one of the centre's IDs matched. Any
                            ' other ID clears it, and no summary update runs.
                            If ApprovalType > "" Then
                                ' A failed summary update is shown, and the attendance is still
                                ' processed.
                                Try
                                    Using cmdConn As New MySqlConnection(gblConnectionString)
                                    Dim cmd_01 As New MySqlCommand(strSQL, cmdConn)
                                    cmd_01.Connection.Open()
                                    cmd_01.CommandType = CommandType.Text
                                    cmd_01.CommandText = strSQL
                                    cmd_01.Parameters.AddWithValue("@AttendanceID", strNewAttendanceID)
                                    cmd_01.Parameters.AddWithValue("@YearWeek", strNewAttendanceYW)
                                    cmd_01.ExecuteNonQuery()
                                    Application.DoEvents()
                                    cmd_01.Connection.Dispose()
                                    cmd_01.Dispose()
                                    End Using
                                Catch ex As Exception
                                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Updating CCB Summary " & x)
                                End Try
                            End If
                            ' Download Sessions

                            ' first delete data from sessions table and then refill it

                            Try
                                ' The attendance's stored sessions are removed before being
                                ' re-added, so revisiting an attendance does not duplicate them. A
                                ' failed delete is ignored.
                                strSQL = "Delete from CCMSSessionsTemp where AttendanceID = @AttendanceID"
                                Dim cmd_01 As New MySqlCommand(strSQL, New MySqlConnection(gblConnectionString))
                                cmd_01.Connection.Open()
                                cmd_01.CommandType = CommandType.Text
                                cmd_01.CommandText = strSQL
                                cmd_01.Parameters.AddWithValue("@AttendanceID", attendanceId)
                                cmd_01.ExecuteNonQuery()
                                cmd_01.Connection.Dispose()
                                cmd_01.Dispose()
                            Catch ex As Exception

                            End Try

                            ' get sessions
                            Dim dtSessionAttendance As DataTable
                            dtSessionAttendance = New DataTable
                            ' After the delete this fill normally returns no rows; it mainly
                            ' provides the table schema for the new rows.
                            Using daSessionFill As New MySqlDataAdapter("Select * from CCMSSessionsTemp where AttendanceID = @AttendanceID", gblConnectionString)
                                daSessionFill.SelectCommand.Parameters.AddWithValue("@AttendanceID", AsText(attendanceId))
                                daSessionFill.Fill(dtSessionAttendance)
                            End Using
                            dtSessionAttendance.TableName = "CCMSSessionsTemp"
                            Dim dsAtt As New DataSet
                            dsAtt.Tables.Add(dtSessionAttendance)

                            ' One new row per downloaded session, all inserted together by the
                            ' sessions adapter after the loop.
                            For y = 0 To QueryOutput.ListOfAttendances(x).ListOfSessions.Length - 1
                                Dim dtSession As Date = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionDate
                                Dim tmStart As Date = CDate(QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionStartTime.ToString)
                                Dim ndr As DataRow
                                'Add new session
                                ndr = dtSessionAttendance.NewRow
                                ndr("AttendanceID") = attendanceId
                                ndr("ServiceProviderSessionReference") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).ServiceProviderSessionReference
                                ndr("SessionDate") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionDate
                                ndr("SessionType") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionType
                                ndr("SessionHours") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionHours


                                ndr("SessionStartTime") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionStartTime.ToString
                                ndr("SessionEndTime") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).SessionEndTime.ToString

                                ndr("AttendedHours") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).AttendedHours
                                ndr("FeeCharged") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).FeeCharged
                                ' The absence reason is cut to its first 30 characters before it
                                ' is stored.
                                ndr("AdditionalAbsenceReason") = Mid(dbNullCheck(QueryOutput.ListOfAttendances(x).ListOfSessions(y).AdditionalAbsenceReason), 1, 30)
                                ndr("JFASession") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).JFASession
                                ndr("CarerId") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).CarerId

                                ' The first time pair is stored as text. The other three pairs and
                                ' the start and end times are assigned directly from the service
                                ' object, or through ToString, as shown.
                                ndr("TimeIn1") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeIn1.ToString
                                ndr("TimeOut1") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeOut1.ToString

                                ndr("TimeIn2") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeIn2
                                ndr("TimeOut2") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeOut2

                                ndr("TimeIn3") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeIn3
                                ndr("TimeOut3") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeOut3

                                ndr("TimeIn4") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeIn4
                                ndr("TimeOut4") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).TimeOut4

                                ndr("MoreThanFour") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).MoreThanFour
                                ndr("Start24HrCarePeriod") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).Start24HrCarePeriod
                                ndr("PreSchoolIndicator") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).PreschoolIndicator
                                ndr("PreSchoolHours") = QueryOutput.ListOfAttendances(x).ListOfSessions(y).PreschoolHours

                                Try
                                    dtSessionAttendance.Rows.Add(ndr)
                                Catch ex As Exception
                                    Throw
                                End Try

                            Next
                            ' Inserts this attendance's sessions through the sessions adapter.
                            daSession.Update(dsAtt)

                            Application.DoEvents()

                        Catch ex As Exception
                            Throw
                        End Try

                    Next ' Next Attendance
                    ' Writes the status changes of known attendances from this page; new rows were
                    ' already inserted one by one.
                    da.Update(ds)
                Catch ex As Exception
                    Throw
                End Try

            End While
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Calls QueryPayments up to three times and returns the first output whose ReturnMessage is
    ''' "OK". A non-OK message counts as a failure. When the third call also fails, its exception is
    ''' rethrown.
    ''' </summary>
    Private Function MultiTryPaymentDL(PaymentsInterface As CCMSRemittanceInterface.FaCSIARemittanceInterface,
                                          PaymentsInput As CCMSRemittanceInterface.QueryPayments_Input) As CCMSRemittanceInterface.QueryPayments_Output

        Try
            MultiTryPaymentDL = PaymentsInterface.QueryPayments(PaymentsInput)
            If MultiTryPaymentDL.ReturnMessage <> "OK" Then
                Throw New Exception(MultiTryPaymentDL.ReturnMessage)
            End If
        Catch ex1 As Exception
            Try
                MultiTryPaymentDL = PaymentsInterface.QueryPayments(PaymentsInput)
                If MultiTryPaymentDL.ReturnMessage <> "OK" Then
                    Throw New Exception(MultiTryPaymentDL.ReturnMessage)
                End If
            Catch ex2 As Exception
                Try
                    MultiTryPaymentDL = PaymentsInterface.QueryPayments(PaymentsInput)
                    If MultiTryPaymentDL.ReturnMessage <> "OK" Then
                        Throw New Exception(MultiTryPaymentDL.ReturnMessage)
                    End If
                Catch ex3 As Exception
                    Throw
                End Try
            End Try
        End Try
    End Function
    ''' <summary>
    ''' Downloads every payment changed since the Monday of fromYw for one approval ID, page by
    ''' page, and stores each payment line once in CCMSPayments. A line already stored once only
    ''' gets its clearing number and paid date updated. Any other line, whether absent or stored
    ''' more than once, is inserted after duplicates are deleted. Newly inserted payments whose
    ''' attendance week lies outside the range are collected for SyncronizeOldRecords.
    ''' </summary>
    Private Sub DownloadPayments(approvalID As String, fromYw As String, toYw As String)

        'Downloads payments for all students for selected approvalId

        'Check that yearweek is not last week or any week after that
        If clsYearWeekDates.GetYWFromDate(Today) <= fromYw OrElse clsYearWeekDates.GetYWFromDate(Today) <= toYw Then
            ' Compares year-week strings: a current week of "2410" rejects a toYw of "2410" or
            ' later, while "2409" passes. The check runs again for every approval ID.
            Throw New Exception("Invalid year week. You cannot download payment for current or future week.")
        End If


        Dim fromDate As Date
        Dim toDate As Date

        ' Only fromDate is sent, as UpdatedSince; no end date is passed, so payments for any later
        ' week changed since then can arrive.
        fromDate = GetMondayDateFromYW(fromYw)
        toDate = GetMondayDateFromYW(toYw)
        toDate.AddDays(6)

        ' A missing password stops the download before any web call.
        If clsCentreDetails.CCMSPassword.Length = 0 Then
            Throw New Exception("No User Password")
        End If

        Dim claPolicy As New Microsoft.Web.Services3.Design.Policy(New Microsoft.Web.Services3.Design.PolicyAssertion() {})
        claPolicy.Assertions.Add(New Microsoft.Web.Services3.Design.UsernameOverTransportAssertion)

        Dim InfoInterface As New CCMSRemittanceInterface.FaCSIARemittanceInterface
        Dim QueryInput As New CCMSRemittanceInterface.QueryPayments_Input
        Dim QueryOutput As New CCMSRemittanceInterface.QueryPayments_Output

        Dim ccNewUserToken As New Microsoft.Web.Services3.Security.Tokens.UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, Microsoft.Web.Services3.Security.Tokens.PasswordOption.SendPlainText)

        InfoInterface.Url = gblFaCSIA_URL
        InfoInterface.SetClientCredential(ccNewUserToken)
        InfoInterface.SetPolicy(claPolicy)


        Dim bLastPage As Boolean
        Dim PageCount As Integer

        QueryInput.TransactionId = Guid.NewGuid.ToString
        QueryInput.SourceSystemCode = gblSourceSystemCode
        QueryInput.CCBApprovalId = approvalID
        QueryInput.UpdatedSinceSpecified = True
        ' Payments updated since the first Monday of the range. They may belong to weeks outside
        ' the range, which the check after each insert picks out.
        QueryInput.UpdatedSince = fromDate
        ' At most 30 payment lines per page.
        QueryInput.PageSize = "030"
        PageCount = 0
        bLastPage = False
        ' Requests pages 1, 2, 3 and so on until the service reports "true" for LastPage.
        While Not bLastPage
            PageCount = PageCount + 1
            QueryInput.PageNumber = PageCount.ToString
            Try
                ' Up to three attempts per page; a third failure leaves the loop by an exception.
                QueryOutput = MultiTryPaymentDL(InfoInterface, QueryInput)

                bLastPage = QueryOutput.LastPage = "true"


                Dim x As Integer

                ' One connection per page, shared by the count, update, delete and insert commands
                ' and closed when the page is done.
                Using connn As New MySqlConnection(gblConnectionString)
                connn.Open()

                Dim dataAdapt As New MySqlDataAdapter("Select * From CCMSPayments", connn)
                Using dataAdapt
                    ' The command builder supplies the INSERT that dataAdapt.Update uses for new
                    ' rows of the Payments table.
                    Dim comBuildT As New MySqlCommandBuilder(dataAdapt)
                    Using dataset As New DataSet("Payments")


                        'this call to FillSchema adds
                        ' a table named "Payments"
                        dataAdapt.FillSchema(dataset, SchemaType.Source, "Payments")


                        'the "Payments" table is empty.
                        'However, it now has a schema.
                        Dim dt As DataTable = dataset.Tables("Payments")


                        ' Any error inside a page is shown with its source and rethrown, which
                        ' ends the download and the run.
                        Try
                            For x = 0 To QueryOutput.ListOfPayments.Length - 1
                                RaiseEvent Progress(Me, EventArgs.Empty)
                                Application.DoEvents()

                                ' Counts stored copies of this payment line, and the count selects
                                ' one of the three paths below.
                                Dim cmdCount As New MySqlCommand("select count(*) from CCMSPayments where PaymentLineItemID = @PaymentLineItemID", connn)
                                cmdCount.Parameters.AddWithValue("@PaymentLineItemID", AsText(QueryOutput.ListOfPayments(x).PaymentLineItemId))
                                Dim bResult = cmdCount.ExecuteScalar()

                                ' One stored copy gets its clearing number and paid date updated.
                                ' Several copies are all deleted and the payment is inserted again.
                                ' None means the payment is inserted.
                                If Not IsDBNull(bResult) AndAlso CInt(bResult) = 1 Then  'Record exists- need to update


                                    ' A default Date from DateCheck means no paid date, and it is
                                    ' stored as NULL instead.
                                    Dim paidDate As Object
                                    If DateCheck(QueryOutput.ListOfPayments(x).DatePaid) = #12:00:00 AM# Then
                                        paidDate = DBNull.Value
                                    Else
                                        paidDate = DateCheck(QueryOutput.ListOfPayments(x).DatePaid).Date
                                    End If
                                    ' Only the clearing number and paid date change; the rest of
                                    ' the stored payment is left as it was.
                                    Using cmdUpdate As New MySqlCommand("Update CCMSPayments SET ClearingNumber = @ClearingNumber, DatePaid = @DatePaid where PaymentLineItemID = @PaymentLineItemID", connn)
                                        cmdUpdate.Parameters.AddWithValue("@ClearingNumber", AsText(dbNullCheck(QueryOutput.ListOfPayments(x).ClearingNumber)))
                                        cmdUpdate.Parameters.AddWithValue("@DatePaid", paidDate)
                                        cmdUpdate.Parameters.AddWithValue("@PaymentLineItemID", AsText(QueryOutput.ListOfPayments(x).PaymentLineItemId))
                                        cmdUpdate.ExecuteNonQuery()
                                    End Using

                                ElseIf Not IsDBNull(bResult) AndAlso CInt(bResult) > 1 Then
                                    ' Removes every duplicate copy; the insert block below then
                                    ' stores a single fresh copy.
                                    Using cmdDelete As New MySqlCommand("delete from CCMSPayments where PaymentLineItemID = @PaymentLineItemID", connn)
                                        cmdDelete.Parameters.AddWithValue("@PaymentLineItemID", AsText(QueryOutput.ListOfPayments(x).PaymentLineItemId))
                                        cmdDelete.ExecuteNonQuery()
                                    End Using

                                End If
                                ' A count of 0, or of more than 1 after the delete, leads to an
                                ' insert. A single stored copy was updated above and is not
                                ' inserted again.
                                If IsDBNull(bResult) OrElse CInt(bResult) <> 1 Then
                                    Dim dr As DataRow
                                    dr = dt.NewRow


                                    ' The change date records the day of the download.
                                    dr("ChgDate") = Today
                                    dr("PaymentLineItemID") = dbNullCheck(QueryOutput.ListOfPayments(x).PaymentLineItemId)
                                    dr("PayeeId") = dbNullCheck(QueryOutput.ListOfPayments(x).PayeeId)
                                    dr("ClearingNumber") = dbNullCheck(QueryOutput.ListOfPayments(x).ClearingNumber)
                                    dr("CCBApprovalId") = dbNullCheck(QueryOutput.ListOfPayments(x).CCBApprovalId)
                                    dr("DatePaid") = DateCheck(QueryOutput.ListOfPayments(x).DatePaid)
                                    dr("FinancialYear") = dbNullCheck(QueryOutput.ListOfPayments(x).FinancialYear)
                                    dr("InvoiceNumber") = dbNullCheck(QueryOutput.ListOfPayments(x).InvoiceNumber)
                                    dr("OrganisationInvoiceNumber") = dbNullCheck(QueryOutput.ListOfPayments(x).OrganisationInvoiceNumber)
                                    dr("PaymentType") = dbNullCheck(QueryOutput.ListOfPayments(x).PaymentType)
                                    dr("RemittanceDescription") = dbNullCheck(QueryOutput.ListOfPayments(x).RemittanceDescription)
                                    dr("ProcessingDate") = DateCheck(QueryOutput.ListOfPayments(x).ProcessingDate)
                                    dr("GSTExclusiveAmount") = dbNullCheck(QueryOutput.ListOfPayments(x).GSTExclusiveAmount)
                                    dr("PaymentOrRefund") = dbNullCheck(QueryOutput.ListOfPayments(x).PaymentOrRefund)
                                    dr("OffsetIndicator") = dbNullCheck(QueryOutput.ListOfPayments(x).OffsetIndicator)
                                    dr("EnrolmentId") = dbNullCheck(QueryOutput.ListOfPayments(x).EnrolmentId)
                                    dr("AttendanceId") = dbNullCheck(QueryOutput.ListOfPayments(x).AttendanceId)

                                    dt.Rows.Add(dr)

                                    ' Inserts the new payment at once through the command
                                    ' builder's INSERT.
                                    dataAdapt.Update(dataset, "Payments")

                                    ' The row state is accepted, so a later Update in this page
                                    ' sends only rows added after this one.
                                    dataset.Tables("Payments").AcceptChanges()
                                    Try
                                        ' Finds the payment's week through the attendance's
                                        ' WeekEnding in CCMSAttendance. Since UpdateAttendances
                                        ' runs later, this reads the rows stored before the
                                        ' current run's copy. Any lookup error is ignored, and the
                                        ' payment is then not reported.
                                        Dim yw As String = clsYearWeekDates.GetYWFromDate(DateCheck(GetScalar("select WeekEnding from CCMSAttendance where FacSIAAttendanceID = @AttendanceID", "@AttendanceID", QueryOutput.ListOfPayments(x).AttendanceId.ToString)))

                                        ' A year-week of "0100" is skipped and never reported as
                                        ' outside the range.
                                        If yw = "0100" Then
                                            'Do Nothing this is added first week
                                        Else
                                            ' Compared as strings. With a range of "2401".."2404",
                                            ' an attendance week of "2352" is outside, so the
                                            ' payment is kept and "2352" is added to the week list
                                            ' once.
                                            If yw < fromYw OrElse yw > toYw Then
                                                outsidePayments.Add(QueryOutput.ListOfPayments(x))
                                                ' The week list holds each week only once; the
                                                ' payment list keeps every outside payment.
                                                If outsidePaymentWeeks.Contains(yw) Then
                                                Else
                                                    outsidePaymentWeeks.Add(yw)
                                                End If
                                            End If
                                        End If
                                    Catch ex As Exception

                                    End Try

                                End If

                                Application.DoEvents()
                            Next

                        Catch ex As Exception

                            ' An error inside a page is shown, and the download stops.
                            MsgBox(ex.Message & " " & ex.Source, MsgBoxStyle.OkOnly)
                            Throw
                        End Try

                        dt.Dispose()
                    End Using
                End Using
                End Using

            Catch ex As Exception
                Throw
            End Try

        End While

    End Sub

    ''' <summary>
    ''' Copies the temp attendance and session rows into the real tables for each week of the
    ''' inclusive range, stepping year-weeks as integers. Any value whose last two digits exceed 53
    ''' is skipped, and a reversed range throws.
    ''' </summary>
    Private Sub UpdateAttendances(fromYw As String, toYW As String)
        Dim intStartYW As Integer = NumCheck(fromYw)
        Dim intEndYW As Integer = NumCheck(toYW)

        If intStartYW <= intEndYW Then
            For intYW As Integer = intStartYW To intEndYW

                ' Same week filter as in DownloadAttendances, so both steps cover the same weeks.
                If CInt(CStr(intYW).Substring(CStr(intYW).Length - 2, 2)) <= 53 Then
                    ' Passes the Sunday week-ending date: the Monday of the year-week plus six
                    ' days.
                    UpdateAttendances(DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(ZeroFill(CStr(intYW), 4)))))
                End If

            Next
        Else
            ' Syncronize passes this on, so payments already downloaded are kept but accounts are
            ' not updated.
            Throw New Exception("Start Date must be less than End Date")
        End If
    End Sub

    ''' <summary>
    ''' Replaces one week in CCMSAttendance and CCMSSessions with the rows gathered in the temp
    ''' tables for that week. Existing rows are deleted first, whether or not the temp tables hold
    ''' anything for the week, so a week with no downloaded rows ends up with none.
    ''' </summary>
    Private Sub UpdateAttendances(WeekEnding As Date)

        ' The Monday of the week. Sessions are matched by date from Monday to Sunday, while
        ' attendances are matched by their week ending.
        Dim from As Date = WeekEnding.AddDays(-6)

        ' Removes all sessions dated in the week, across every attendance and approval ID.
        Vars.gblDBConnector.ExecuteNonQuery("Delete from CCMSSessions where SessionDate >= #" & from.ToString("MM\/dd\/yyyy") & "# and SessionDate <= #" _
            & WeekEnding.ToString("MM\/dd\/yyyy") & "#")

        ' Removes every attendance with this week ending before the fresh copy is inserted.
        Vars.gblDBConnector.ExecuteNonQuery("Delete from CCMSAttendance where WeekEnding = #" _
                                    & WeekEnding.ToString("MM\/dd\/yyyy") & "#")
        Dim dataSet As New DataSet

        Dim dtAdapt As IDataAdapter
        dtAdapt = Vars.gblDBConnector.GetDataAdapter

        Dim dt As DataTable
        ' Loads all temp attendances of the week, for every approval ID downloaded in this run.
        dt = Vars.gblDBConnector.GetDataTable("select * from CCMSAttendanceTemp where WeekEnding = #" _
                                    & WeekEnding.ToString("MM\/dd\/yyyy") & "#")
        ' Renamed so the update below writes the table into CCMSAttendance rather than the temp
        ' table.
        dt.TableName = "CCMSAttendance"

        dataSet.Tables.Add(dt)

        ' Rows read from the database are unchanged; marking them as added makes the adapter
        ' insert each one.
        For Each row As DataRow In dt.Rows
            row.SetAdded()
        Next


        Dim dbc As IDbConnection = Vars.gblDBConnector.GetDBConnection
        Dim da As MySqlDataAdapter
        ' This adapter inserts the marked rows into CCMSAttendance.
        da = Vars.gblDBConnector.BuildDataAdapter(dbc, "Select * from CCMSAttendance", "CCMSAttendance")

        ' Runs before the sessions are added to the same dataset, so it sends only attendance
        ' rows.
        da.Update(dataSet)


        dtAdapt = Vars.gblDBConnector.GetDataAdapter

        Dim dtSessions As DataTable
        ' Sessions are selected by date rather than by attendance, matching the delete above.
        dtSessions = Vars.gblDBConnector.GetDataTable("select * from CCMSSessionsTemp where SessionDate >= #" _
            & from.ToString("MM\/dd\/yyyy") & "# and SessionDate <= #" _
            & WeekEnding.ToString("MM\/dd\/yyyy") & "#")
        dtSessions.TableName = "CCMSSessions"

        dataSet.Tables.Add(dtSessions)

        ' Marked as added for the same reason as the attendance rows.
        For Each row As DataRow In dtSessions.Rows

            row.SetAdded()

        Next

        Dim da2 As MySqlDataAdapter
        da2 = Vars.gblDBConnector.BuildDataAdapter(dbc, "select * from CCMSSessions", "CCMSSessions")

        ' Inserts the session rows into CCMSSessions. The attendance rows were already accepted by
        ' the first update, so they are not sent again.
        da2.Update(dataSet)
        RaiseEvent Progress(Me, EventArgs.Empty)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Updates accounts for every week of the range, after the same check against the current week
    ''' that DownloadPayments makes. Here a reversed range only shows a message instead of throwing.
    ''' </summary>
    Private Sub UpdateAccounts(fromYW As String, toYW As String)

        'Check that yearweek is not last week or any week after that
        If clsYearWeekDates.GetYWFromDate(Today) <= fromYW OrElse clsYearWeekDates.GetYWFromDate(Today) <= toYW Then
            ' Same rule as in DownloadPayments: neither bound may be the current week or later.
            Throw New Exception("Invalid year week. You cannot download payment for current or future week.")
        End If

        ' NumCheck drops leading zeros, so "0350" becomes "350"; ZeroFill restores it before each
        ' week is processed.
        Dim cFYW As String = CStr(NumCheck(fromYW))
        Dim cTYW As String = CStr(NumCheck(toYW))


        If cFYW <= cTYW Then
            ' Steps one year-week at a time until the counter passes the end. Example:
            ' "2350".."2402" updates 2350..2353 and 2400..2402 and skips the values in between.
            Do Until CInt(cFYW) > cTYW

                ' Skips values whose last two digits exceed 53, as the attendance loops do.
                If CInt(cFYW.Substring(cFYW.Length - 2, 2)) <= 53 Then
                    UpdateAccountWeek(ZeroFill(cFYW, 4))
                End If

                ' A plain integer increment, so the counter passes through week numbers above 53
                ' and the check above filters them out.
                cFYW = CStr(CInt(cFYW) + 1)

            Loop
        Else
            ' Unlike the attendance loops, a reversed range here returns without throwing, so
            ' Syncronize carries on.
            MsgBox("Start Date must be less than End Date", MsgBoxStyle.OkOnly, Nothing)
        End If



    End Sub
    ''' <summary>
    ''' Finds every stored payment whose attendance has this week ending and that links to an
    ''' enrolment of a known child. It then updates that child's weekly payment and summary figures,
    ''' row by row.
    ''' </summary>
    Private Sub UpdateAccountWeek(yearweek As String)
        Dim WeekEnding As Date
        ' The week ending is the Sunday: the Monday of the year-week plus six days.
        WeekEnding = GetMondayDateFromYW(yearweek)
        WeekEnding = WeekEnding.AddDays(6)
        Dim SQL As String

        ' An inner join over four tables: a payment without a matching attendance, enrolment or
        ' child row is left out. A child with several payments in the week gives several rows and
        ' several updates.
        SQL = "select CCMSAttendance.WeekEnding,CCMSEnrolments.ChildID,CCMSPayments.AttendanceID," &
        "CCMSPayments.CCBApprovalID,CCMSPayments.EnrolmentID, Children.FamilyID " &
        "from CCMSPayments,CCMSAttendance,CCMSEnrolments, Children  " &
        "where Children.ID = CCMSEnrolments.ChildID and CCMSPayments.AttendanceID = " &
        "CCMSAttendance.FaCSIAAttendanceID and CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID and " &
        " (CCMSAttendance.WeekEnding = #" & WeekEnding.ToString("MM\/dd\/yyyy") & "#" & ")"
        Dim da As New MySqlDataAdapter
        da = New MySqlDataAdapter(SQL, gblConnectionString)

        Dim dt As New DataTable
        da.Fill(dt)

        For Each dr As DataRow In dt.Rows
            ' Read total account of the child
            UpdateChildWeekPayment(dr("ChildID"), dr("FamilyID"), yearweek, dr("CCBApprovalID"), dr("WeekEnding"), dr("AttendanceID"), dr("EnrolmentID"))

            ' The summary for the child and week is refreshed right after each payment row's child
            ' update.
            UpdateSummaryPaymentChildWeek(dr("ChildID"), dr("WeekEnding"), yearweek, dr("CCBApprovalID"))

            RaiseEvent Progress(Me, EventArgs.Empty)
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' Tells the user which weeks received payments in this run but lie outside the requested
    ''' range, so those weeks can be synchronised separately. Nothing is shown when there are none.
    ''' </summary>
    Private Sub SyncronizeOldRecords()
        Dim strMessage As String = ""
        If outsidePaymentWeeks.Count > 0 Then

            ' Sorted as strings before the message is built.
            outsidePaymentWeeks.Sort()


            ' Example: weeks "2352" and "2350" produce "…Please syncronize weeks 2350,2352".
            strMessage = "Downloaded payments from previous weeks. Please syncronize weeks "

            For Each yw As String In outsidePaymentWeeks

                strMessage = strMessage & yw & ","
            Next
            ' Removes the comma added after the last week.
            strMessage = strMessage.TrimEnd(","c)
            MsgBox(strMessage, MsgBoxStyle.OkOnly, Nothing)
        End If


    End Sub


End Class
