' Pulls Child Care Subsidy entitlements from an IEntitlementClient and writes them into the local
' MySQL tables. There are two ways to synchronise. SynchroniseChildrenEntitlements clears the
' entitlement columns on CCSEnrolments and on visible Children, then refills them from today's
' entitlements; it saves the children through a data adapter and the enrolments afterwards through
' DatabaseUtils. SynchroniseChildrenEntitlements2 instead adds or updates one CCSEntitlements row
' per child and entitlement date for a chosen date. Both map each CCS record to a local child
' through GetChildrenEnrolments and report progress to an optional callback.
Imports System.Runtime.CompilerServices
Imports VALLANOR.CCS.Client

Public Module CcsEntitlementClientExtensions

    ''' <summary>
    ''' Nulls the estimated percentage, hours and withholding and clears the preschool flag on every
    ''' visible child, so a child that gets no CCS record in the sync ends up blank rather than
    ''' keeping old values.
    ''' </summary>
    Private Sub RemoveChildrenEntitlements()
        gblDBConnector.ExecuteNonQuery("Update Children
                                            Set ChildEstimatedPercentage = Null
                                                ,ChildEstimatedHours = Null
                                                ,ChildEntitlementWithholdingPercentage = Null
                                                ,IsEligibleForPreSchoolHours = False
                                            Where Visible = 1")
    End Sub

    ''' <summary>
    ''' Clears the four entitlement columns on every CCSEnrolments row, with no filter; the sync
    ''' refills only the rows matched by an incoming entitlement.
    ''' </summary>
    Private Sub RemoveEnrolmentEntitlements()
        gblDBConnector.ExecuteNonQuery("Update CCSEnrolments
                                            Set EntitlementPercentage = Null
                                                ,EntitlementMaximumHours = Null
                                                ,EntitlementWithholding = Null
                                                ,AbsenceCount = Null")
    End Sub

    ''' <summary>
    ''' Returns one row per enrolment of a visible child, with the name built as surname then first
    ''' name, and is used to map a CCS EnrolmentId to a local child GUID. The test "is not True"
    ''' keeps enrolments whose inactive flag is null as well as false.
    ''' </summary>
    Private Function GetChildrenEnrolments() As DataTable
        Return gblDBConnector.GetDataTable("Select e.EnrolmentId, e.ChildGuid, concat_ws(' ',c.Surname, c.FirstName) as ChildName, e.IsInactiveInKm
                    From CCSEnrolments as e
	                    Inner Join Children as c On e.ChildGuid = c.ChildrenGuid
                    Where c.Visible = True And e.IsInactiveInKm is not True")
    End Function

    ''' <summary>
    ''' Queries the centre's service for one enrolment's entitlements as of today and returns the
    ''' first one, or the default value when the list is empty.
    ''' </summary>
    <Extension>
    Public Async Function GetEntitlementAsync(entitlementClient As IEntitlementClient, enrolmentId As String, Optional cancellationToken As Threading.CancellationToken = Nothing) As Task(Of Entities.Entitlements.CcsEntitlement)

        Dim entitlements = Await entitlementClient.GetEntitlementsAsync(DataFilter.Create(Of DataFilters.EntitlementDataFilter)().WithEnrolmentId(enrolmentId).WithServiceId(clsCentreDetails.CCSServiceID).WithDate(Date.Today), cancellationToken)
        Return entitlements.FirstOrDefault()
    End Function

    ''' <summary>
    ''' Adds or updates entitlement rows in CCSEntitlements for the date insd. Returns False only
    ''' when CCS returns no records; otherwise it returns True after the adapter update, so skipped
    ''' enrolments do not change the result. Fill and Update open and close the connection
    ''' themselves.
    ''' </summary>
    <Extension>
    Public Async Function SynchroniseChildrenEntitlements2(entitlementClient As IEntitlementClient, insd As Date, Optional progressAction As Action(Of String) = Nothing) As Task(Of Boolean)

        progressAction?.Invoke("Fetching latest enrolment entitlements...")
        Dim CCSEntitlements = Await entitlementClient.GetEntitlementsAsync(DataFilter.Create(Of DataFilters.EntitlementDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID).WithDate(insd))
        If CCSEntitlements.Count = 0 Then
            progressAction?.Invoke("There are no enrolment entitlements from CCS.")
            Return False
        End If

        progressAction?.Invoke($"Found {CCSEntitlements.Count} record(s).")
        progressAction?.Invoke("Loading the children details...")
        Dim dtchildrenEnrolments = GetChildrenEnrolments()

        Using cn = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)
            Using dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From CCSEntitlements", cn)

                Using cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(dataAdapter)
                    ' OverwriteChanges makes the generated UPDATE match rows by primary key only,
                    ' so values changed in the database since Fill are overwritten instead of
                    ' raising a concurrency error.
                    cb.ConflictOption = ConflictOption.OverwriteChanges
                    Dim ds As New DataSet()
                    ' Loads the whole CCSEntitlements table into memory; the lookups below search
                    ' this copy, which also holds rows added earlier in the loop.
                    dataAdapter.Fill(ds, "Entitlements")
                    Dim dtEntitlements = ds.Tables("Entitlements")

                    For Each entitlement In CCSEntitlements
                        ' An entitlement whose EnrolmentId has no local enrolment for a visible
                        ' child is reported and skipped; nothing is written for it.
                        Dim dtSelectedEnrolment = dtchildrenEnrolments.Select($"EnrolmentId = '{entitlement.EnrolmentId}'").FirstOrDefault()
                        If dtSelectedEnrolment Is Nothing Then
                            progressAction?.Invoke($"No child found for the enrolment {entitlement.EnrolmentId}")
                            Continue For
                        End If
                        Dim selectedChildGuid = $"{dtSelectedEnrolment("ChildGuid")}"
                        Dim childname = $"{dtSelectedEnrolment("ChildName")}"
                        ' The lookup key is child plus entitlement date, not enrolment, so an
                        ' entitlement for a child and date already present updates that row
                        ' instead of adding a second one.
                        Dim existingRow As DataRow = dtEntitlements.Select($"ChildGuid = '{selectedChildGuid}' and DateOfEntitlement = '{entitlement.DateOfEntitlement}' ").FirstOrDefault()
                        Dim row As DataRow = existingRow
                        If row Is Nothing Then

                            row = dtEntitlements.NewRow()

                        End If

                        row("AbsenceCount") = entitlement.AbsenceCount
                        row("AbsencesAvailableNoEvidence") = entitlement.AbsencesAvailableNoEvidence
                        row("AccsHourlyRateCapIncreasePercentage") = entitlement.AccsHourlyRateCapIncreasePercentage
                        row("AnnualCapReached") = entitlement.AnnualCapReached
                        row("ApportionedHoursPerFortnight") = entitlement.ApportionedHoursPerFortnight
                        row("CcsPercentage") = entitlement.CcsPercentage
                        row("CcsTotalHoursPerFortnight") = entitlement.CcsTotalHoursPerFortnight
                        row("CcsWithholdingPercentage") = entitlement.CcsWithholdingPercentage
                        row("DateOfEntitlement") = entitlement.DateOfEntitlement
                        row("EnrolmentId") = entitlement.EnrolmentId
                        row("PaidAbsences") = entitlement.PaidAbsences
                        row("PreschoolExemption") = entitlement.PreschoolExemption
                        row("ServiceId") = entitlement.ServiceId
                        row("UnpaidAbsences") = entitlement.UnpaidAbsences
                        row("childGuid") = selectedChildGuid
                        row("childName") = childname
                        ' Only a newly created row is added. An existing row is already in the
                        ' table, and its edits are tracked as a modification that the adapter
                        ' turns into an UPDATE.
                        If existingRow Is Nothing Then
                            dtEntitlements.Rows.Add(row)
                        End If

                        progressAction?.Invoke($"Updating the percentage for the child {childname}, enrolment {entitlement.EnrolmentId}.")

                    Next

                    ' Writes all added and modified rows through the commands generated by the
                    ' builder; any exception here propagates to the caller.
                    dataAdapter.Update(ds, "Entitlements")
                End Using
            End Using
        End Using

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the entitlement fields from today's entitlements. It returns True when CCS reports
    ''' no records, and existing values stay untouched because the clearing happens only after that
    ''' check. It returns False only when saving the enrolments fails; errors from the fetch, the
    ''' clearing or the Children update propagate.
    ''' </summary>
    <Extension>
    Public Async Function SynchroniseChildrenEntitlements(entitlementClient As IEntitlementClient, Optional progressAction As Action(Of String) = Nothing) As Task(Of Boolean)

        progressAction?.Invoke("Fetching latest enrolment entitlements...")
        Dim ccsEntitlements = Await entitlementClient.GetEntitlementsAsync(DataFilter.Create(Of DataFilters.EntitlementDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID).WithDate(Date.Today))
        If ccsEntitlements.Count = 0 Then
            progressAction?.Invoke("There are no enrolment entitlements from CCS.")
            Return True
        End If

        progressAction?.Invoke($"Found {ccsEntitlements.Count} record(s).")

        ' Remove existing entitlements.
        RemoveEnrolmentEntitlements()
        ' Both clears run directly against the database before any new value is written, so the
        ' columns are already empty when the in-memory tables below are loaded.
        RemoveChildrenEntitlements()

        progressAction?.Invoke("Loading the children details...")
        Dim dtchildrenEnrolments = GetChildrenEnrolments()

        ' Loads the enrolments with a non-empty EnrolmentId after the clear, so their entitlement
        ' columns start out null; this table is edited in memory and saved at the end.
        Dim dtenrolments = gblDBConnector.GetDataTable("Select * From CCSEnrolments Where IF(EnrolmentId is null, 0, length(EnrolmentId)) > 0")

        ' ok now find the correct enrolment row for the CCS Enrolment ID in the KM database and update the EntitlementPercentage field.
        Using cn = New MySql.Data.MySqlClient.MySqlConnection(gblConnectionString)

            ' Loads only visible children whose GUID is longer than five characters; a child
            ' outside this set keeps its cleared values even when an entitlement matches it.
            Using dataAdapter As New MySql.Data.MySqlClient.MySqlDataAdapter("Select * From Children Where Visible = True And IF(ChildrenGuid is null, 0, length(ChildrenGuid)) > 5", cn)

                Dim cb As New MySql.Data.MySqlClient.MySqlCommandBuilder(dataAdapter)
                cb.ConflictOption = ConflictOption.OverwriteChanges
                Dim ds As New DataSet()
                dataAdapter.Fill(ds, "Children")
                Dim dtchildren = ds.Tables("Children")
                ' The primary key on ChildrenGuid gives the command builder a key for the UPDATE
                ' statements it generates for modified rows.
                dtchildren.PrimaryKey = New DataColumn() {dtchildren.Columns("ChildrenGuid")}

                For Each entitlement In ccsEntitlements
                    Dim EntitlementPercentage = entitlement.CcsPercentage
                    Dim CCSWithholdingPercentage = entitlement.CcsWithholdingPercentage
                    Dim CCSTotalHoursPerFortnight = entitlement.CcsTotalHoursPerFortnight
                    Dim preschoolExemption = entitlement.PreschoolExemption
                    Dim accsHourlyRateCapIncreasePercentage = entitlement.AccsHourlyRateCapIncreasePercentage

                    ' When several local rows share an EnrolmentId, sorting by OccurrenceNumber
                    ' descending picks the highest occurrence, and only that row receives the
                    ' entitlement. For example, with occurrences 1 and 2, occurrence 1 stays null.
                    Dim row As DataRow = dtenrolments.Select($"EnrolmentId = '{entitlement.EnrolmentId}'", "OccurrenceNumber DESC").FirstOrDefault()
                    If row IsNot Nothing Then
                        row("EntitlementPercentage") = EntitlementPercentage
                        row("EntitlementMaximumHours") = CCSTotalHoursPerFortnight
                        row("EntitlementWithholding") = CCSWithholdingPercentage
                        row("AbsenceCount") = entitlement.AbsenceCount
                    End If

                    ' The enrolment row is updated before this check, so an enrolment with no
                    ' matching active, visible child still gets its values; only the child update
                    ' is skipped.
                    Dim dtSelectedEnrolment = dtchildrenEnrolments.Select($"EnrolmentId = '{entitlement.EnrolmentId}'").FirstOrDefault()
                    If dtSelectedEnrolment Is Nothing Then
                        progressAction?.Invoke($"No child found for the enrolment {entitlement.EnrolmentId}")
                        Continue For
                    End If
                    Dim selectedChildGuid = $"{dtSelectedEnrolment("ChildGuid")}"
                    Dim childname = $"{dtSelectedEnrolment("ChildName")}"
                    progressAction?.Invoke($"Updating the percentage for the child {childname}, enrolment {entitlement.EnrolmentId}.")

                    ' If two enrolments map to the same child, the entitlement that comes later in
                    ' the CCS list overwrites the child's values.
                    Dim dtchild = dtchildren.Select($"ChildrenGuid = '{selectedChildGuid}'").FirstOrDefault()
                    If dtchild IsNot Nothing Then
                        dtchild("ChildEstimatedPercentage") = EntitlementPercentage
                        dtchild("ChildEstimatedHours") = CCSTotalHoursPerFortnight
                        dtchild("ChildEntitlementWithholdingPercentage") = CCSWithholdingPercentage
                        dtchild("IsEligibleForPreSchoolHours") = preschoolExemption
                    End If

                Next
                ' Children are saved before enrolments. A failure here throws out of the method,
                ' while an enrolment failure below is caught.
                dataAdapter.Update(ds, "Children")

            End Using

        End Using

        ' A failed enrolment save is reported, and the method returns False.
        Try
            DatabaseUtils.UpdateTableData(dtenrolments, "CCSEnrolments", Nothing)
        Catch ex As Exception
            progressAction?.Invoke($"Fail to update the CCS Enrolments: {ex.Message}")
            Return False
        End Try

        Return True
    End Function
End Module
