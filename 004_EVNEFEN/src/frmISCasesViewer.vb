' Shows the service's Inclusion Support cases in three linked grids: cases, care hours and payment
' types. RefreshGrid reads all three tables from the database and binds them to the grids through
' one DataSet. Picking a case filters the two detail grids by its ISCaseId. The sync button calls
' the cloud operations service to synchronise cases, then reloads the grids on a worker thread
' while the form's controls are disabled.
Imports System.Windows.Threading
Imports Microsoft.Extensions.DependencyInjection
Imports KM.ccs.Cloud.Client

Public Class frmISCasesViewer

    Private dispatcherTimer As DispatcherTimer
    Private ccmsOperations As CCMSv2Operations

    Private dsCases As DataSet

    Private Sub frmISCasesViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Resolved once on load; the sync button uses this instance, so it must be set before that
        ' button can be clicked.
        ccmsOperations = Bootstrap.ServiceProvider.GetService(Of CCMSv2Operations)()

        RefreshGrid()
    End Sub


    Private Sub RefreshGrid()

        ' Doubles single quotes so the id can sit inside the quoted SQL literals below, e.g. AB'1
        ' becomes AB''1.
        Dim serviceId As String = $"{clsCentreDetails.CCSServiceID}".Replace("'", "''")

        ' The name filter keeps only cases whose joined child name sorts above a single space, so
        ' cases with no enrolment or child match are left out. Within each enrolment, the highest
        ' occurrence number comes first.
        Dim dtCases As DataTable = gblDBConnector.GetDataTable($"
                                        Select i.ISCaseId
                                              ,i.EnrolmentId
                                              ,i.ISCaseStartDate as CaseStartDate
                                              ,i.ISCaseEndDate as CaseEndDate
                                              ,i.Status
                                              ,i.ISCaseType
                                              ,i.AllowedNonFTFHours
                                              ,i.NonFTFHoursBalance
                                              ,i.CareProvision
                                              ,i.CareEnviromentName
	                                          ,e.ArrangementStartDate as EnrolmentStartDate
	                                          ,e.arrangementEndDate as EnrolmentEndDate
	                                          ,e.arrangementType as EnrolmentType
                                              ,e.OccurrenceNumber
	                                          ,concat_ws(' ',c.Surname, c.FirstName)  as ChildName
                                        From (ISCase as i
	                                        Left Join CCSEnrolments as e On i.EnrolmentId = e.EnrolmentId)
	                                        Left Join Children as c On c.ChildrenGuid = e.ChildGuid
                                        Where i.ServiceId = '{serviceId}' and concat_ws(' ',c.Surname, c.FirstName) > ' '
                                        Order By e.EnrolmentId ASC, e.OccurrenceNumber DESC")
        ' Collects each distinct enrolment id once, in the order first met, skipping rows with an
        ' empty child name.
        Dim enrolmentIds = New List(Of String)
        For Each dtRow As DataRow In dtCases.Rows
            If dtRow("ChildName") > "" Then
                Dim enrolmentId As String = $"{dtRow("EnrolmentId")}"
                If Not enrolmentIds.Contains(enrolmentId) Then
                    enrolmentIds.Add(enrolmentId)
                End If
            End If

        Next
        ' Sets every row to Unchanged before the table is bound.
        dtCases.AcceptChanges()

        Dim dtCareHours As DataTable = gblDBConnector.GetDataTable($"Select * From ISCaseHours Where ServiceId = '{serviceId}'")
        Dim dtSupportPayments As DataTable = gblDBConnector.GetDataTable($"Select * From ISCasePaymentType Where ServiceId = '{serviceId}'")

        ' These names are the data members passed to SetDataBinding below, so they must match
        ' exactly.
        dtCases.TableName = "ISCases"
        dtCareHours.TableName = "ISCareHours"
        dtSupportPayments.TableName = "ISCasePayments"

        'Add first dt to DataSet
        dsCases = New DataSet()
        dsCases.Tables.Add(dtCases)
        dsCases.Tables.Add(dtCareHours)
        dsCases.Tables.Add(dtSupportPayments)

        ' This method may run on a worker thread, so grid binding is marshalled to the UI
        ' thread.
        Me.Invoke(New MethodInvoker(Sub()
                                ' The case grid and the two detail grids share one DataSet, and
                                ' the selection handler filters the detail grids after binding.
                                grdCases.SetDataBinding(dsCases, "ISCases")
                                grdCareHours.SetDataBinding(dsCases, "ISCareHours")
                                grdSupportHours.SetDataBinding(dsCases, "ISCasePayments")
                            End Sub))
    End Sub

    Private Sub BeginLongTask()
        ' Invoke lets this run from any thread. It disables the input areas and shows the wait
        ' cursor until FinishLongTask undoes both.
        Me.Invoke(New MethodInvoker(Sub()

                                Panel1.Enabled = False
                                SplitContainer1.Enabled = False

                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()

                                Panel1.Enabled = True
                                SplitContainer1.Enabled = True

                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub grdCases_SelectionChanged(sender As Object, e As EventArgs) Handles grdCases.SelectionChanged

        Dim currentRow As Janus.Windows.GridEX.GridEXRow = grdCases.GetRow()
        ' No row is selected, so the detail grids keep their current filter.
        If currentRow Is Nothing Then Return
        Dim caseId As String = currentRow.Cells("ISCaseId").Text

        ' Clears the previous case's filter before the new one is applied.
        grdCareHours.RootTable.RemoveFilter()
        grdSupportHours.RootTable.RemoveFilter()

        ' The match is on the cell's text, so the detail tables' ISCaseId values must render the
        ' same way.
        grdCareHours.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(grdCareHours.RootTable.Columns("ISCaseId"), Janus.Windows.GridEX.ConditionOperator.Equal, caseId))

        grdSupportHours.RootTable.ApplyFilter(New Janus.Windows.GridEX.GridEXFilterCondition(grdSupportHours.RootTable.Columns("ISCaseId"), Janus.Windows.GridEX.ConditionOperator.Equal, caseId))


    End Sub

    Private Async Sub btnSyncCases_Click(sender As Object, e As EventArgs) Handles btnSyncCases.Click
        Try
            ' Controls are disabled first, so a second sync cannot start while one is running.
            BeginLongTask()

            Await ccmsOperations.SynchroniseISCases()

            ' The reload runs on the thread pool, and RefreshGrid sends its grid binding back to
            ' the UI thread.
            Await Task.Run(Sub() RefreshGrid())

            MessageBox.Show("Inclusion Support Cases Synchronised.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            ' Runs on both success and error, so the form is always re-enabled.
            FinishLongTask()
        End Try
    End Sub
End Class
