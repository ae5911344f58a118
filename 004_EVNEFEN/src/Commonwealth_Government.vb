' Fetches enrolment notices for the current centre's service through ICCSClient, submits single
' notices, and runs a full enrolment sync. CCSEnrolmentClient takes its ICCSClient from
' Bootstrap.ServiceProvider when it is constructed, so that container must be built before any
' instance is made. SyncEnrolments calls GetEnrolmentsAsync with no enrolment or date filter. When
' history is requested, RemoveDuplicatedEnrolments collapses the result first, and it is then
' handed to clsAccountGenerator.SynchronizeEnrolmentsWithCCS. clsMetadataValue is the code and
' display text pair that the metadata lists are built from.
Imports VALLANOR.CCS.Client
Imports Microsoft.Extensions.DependencyInjection

''' <summary>
''' Pairs one code with its display text; the constructor takes the code first.
''' </summary>
Public Class clsMetadataValue
    Public Property ShortCode As String
    Public Property Description As String

    Public Sub New(shortCode As String, description As String)
        Me.Description = description : Me.ShortCode = shortCode
    End Sub
End Class

Public Class CCSAccountManagementClient


End Class





Public Class CCSEnrolmentClient

    Private CCSClient As VALLANOR.CCS.Client.ICCSClient

    Public Sub New()
        ' Microsoft's GetService returns Nothing when ICCSClient is not registered, and later
        ' calls would then fail on CCSClient rather than here.
        CCSClient = Bootstrap.ServiceProvider.GetService(Of VALLANOR.CCS.Client.ICCSClient)()
    End Sub

    ''' <summary>
    ''' Returns the client's task without awaiting it, so errors surface when the caller awaits.
    ''' Date parameters left out hold Date's default value, and the checks below compare against
    ''' that value.
    ''' </summary>
    Function GetEnrolmentsAsync(Optional enrolmentID As String = Nothing, Optional startDateFrom As Date = Nothing, Optional startDateTo As Date = Nothing, Optional includeHistory As Boolean = False) As Task(Of IEnumerable(Of VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice))

        ' The service ID is read from shared centre state, so results belong to whichever centre
        ' clsCentreDetails holds at call time.
        Dim filter = VALLANOR.CCS.Client.DataFilter.Create(Of VALLANOR.CCS.Client.DataFilters.EnrolmentDataFilter)().WithServiceId(clsCentreDetails.CCSServiceID).WithIncludeHistory(includeHistory).WithEnrolmentId(enrolmentID)
        ' A range is applied only when both dates are given, and a From date alone filters on that
        ' start date; a To date without a From date adds no date filter. The return values are not
        ' kept, so these calls take effect only by changing filter itself.
        If startDateFrom <> Nothing AndAlso startDateTo <> Nothing Then
            filter.WithStartDateRange(startDateFrom, startDateTo)
        ElseIf startDateFrom <> Nothing Then
            filter.WithStartDate(startDateFrom)
        End If


        Dim ret = CCSClient.Enrolment.GetEnrolmentsAsync(filter, "Statuses,Sessions")

        Return ret

    End Function

    ''' <summary>
    ''' Keeps one notice per EnrolmentId and OccurrenceNumber pair, taking whichever sorts first by
    ''' LastUpdatedDateTime, newest first. Example: notices for enrolment E1 occurrence 2 updated at
    ''' 09:00 and 10:00 leave only the 10:00 one, while E1 occurrence 3 survives as its own entry.
    ''' </summary>
    Private Function RemoveDuplicatedEnrolments(enrolments As IEnumerable(Of VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice)) As IEnumerable(Of VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice)
        Dim summary As New Dictionary(Of String, VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice)

        For Each grp In enrolments.GroupBy(Function(x) x.EnrolmentId)
            ' Date.Now is passed as the second argument to ParseDateOrDefault; OrderByDescending
            ' is stable, so equal times keep their input order.
            For Each e In grp.OrderByDescending(Function(x) DateTimeUtils.ParseDateOrDefault(x.LastUpdatedDateTime, Date.Now))

                Dim key As String = $"{e.EnrolmentId}@{e.OccurrenceNumber}"
                ' The first notice seen for a key wins, so later and older versions of the same
                ' occurrence are skipped.
                If Not summary.ContainsKey(key) Then
                    summary.Add(key, e)
                End If
            Next
        Next

        Return summary.Values.ToList()
    End Function

    Function SubmintEnrolmentAsync(enrolment As VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice) As Task(Of VALLANOR.CCS.Client.Entities.Enrolments.Responses.EnrolmentSubmissionResponse)

        Return CCSClient.Enrolment.SubmitEnrolmentAsync(enrolment)

    End Function

    ''' <summary>
    ''' With includeHistory False the fetched notices go to synchronisation unchanged; with True,
    ''' each occurrence is first cut down to its newest version.
    ''' </summary>
    Async Function SyncEnrolments(Optional includeHistory As Boolean = False) As Task(Of clsAccountGenerator.EnrolmentsDownloadedResult)

        Dim enrolments As IEnumerable(Of VALLANOR.CCS.Client.Entities.Enrolments.CcsEnrolmentNotice) = Await GetEnrolmentsAsync(Nothing, Nothing, Nothing, includeHistory)


        If includeHistory Then
            enrolments = RemoveDuplicatedEnrolments(enrolments)
        End If

        Return clsAccountGenerator.SynchronizeEnrolmentsWithCCS(enrolments, Nothing)

    End Function


End Class
