' Lets the user fetch correspondence for the centre's service or provider over a date range, list
' it in a grid, and open the first attachment of a double-clicked row from a temporary file. The
' client is resolved once on Load and shared by every handler. Each async handler locks the bottom
' panel and grid before awaiting and unlocks them in Finally, even when the call throws. The flag
' left by the last successful list fetch decides whether the attachment request carries the
' service ID or the provider ID.
Imports System.Diagnostics
Imports Microsoft.Extensions.DependencyInjection
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.Messages

Public Class frmCCSCorrespondenceList
    Private _ccsClient As ICCSClient
    ''' <summary>
    ''' Changes only after a fetch succeeds, so a failed fetch leaves it matching the rows still
    ''' shown.
    ''' </summary>
    Private isServiceCorrespondence As Boolean = True

    Private Sub frmCCSCorrespondenceList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resolved here once; the click handlers use it without checking it again.
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        dtpDateTo.Value = Date.Today
        dtpDateTo.MaxDate = Date.Today
        ' By default the range covers the last 14 days. From may be at most yesterday, while To
        ' may be today.
        dtpDateFrom.Value = Date.Today.AddDays(-14)
        dtpDateFrom.MaxDate = Date.Today.AddDays(-1)
        ' Both pickers share the same earliest selectable date.
        dtpDateFrom.MinDate = CCSConstants.CCSStartDate
        dtpDateTo.MinDate = CCSConstants.CCSStartDate
    End Sub

    ''' <summary>
    ''' Builds a new table on each call, so the grid's old rows are replaced, not appended to.
    ''' </summary>
    Private Sub LoadCorrespondences(correspondences As IEnumerable(Of CcsCorrespondence))
        Dim correspondencesDataSet = New DataTable()
        correspondencesDataSet.Columns.Add("subject", GetType(String))
        correspondencesDataSet.Columns.Add("link", GetType(String))
        correspondencesDataSet.Columns.Add("MIMEType", GetType(String))
        correspondencesDataSet.Columns.Add("dateTime", GetType(Date))

        For Each correspondence In correspondences
            Dim row = correspondencesDataSet.NewRow()
            row("subject") = correspondence.Subject
            ' Converts the timestamp to local clock time and keeps only the date and time,
            ' dropping the offset.
            row("dateTime") = correspondence.DateTime.ToLocalTime().DateTime
            row("link") = correspondence.Link
            row("MIMEType") = correspondence.MimeType
            correspondencesDataSet.Rows.Add(row)
        Next

        ' Binding happens before the empty check, so an empty result still clears the old rows
        ' before the message appears.
        grdCorrespondences.DataSource = correspondencesDataSet

        ' Count walks the sequence a second time after the loop.
        If correspondences.Count = 0 Then
            MessageBox.Show("Nothing to be shown...", "Sorry", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    ''' <summary>
    ''' Invoke runs the UI changes on the form's thread, so callers on any thread can use it.
    ''' </summary>
    Private Sub BeginLongTaskRequested()
        Me.Invoke(New MethodInvoker(Sub()
                                pnBottom.Enabled = False
                                grdCorrespondences.Enabled = False
                                UseWaitCursor = True
                            End Sub))
    End Sub
    Private Sub FinishLongTaskRequested()
        Me.Invoke(New MethodInvoker(Sub()
                                pnBottom.Enabled = True
                                grdCorrespondences.Enabled = True
                                UseWaitCursor = False
                            End Sub))
    End Sub
    ''' <summary>
    ''' Errors are caught here because an Async Sub has no caller to pass them to.
    ''' </summary>
    Private Async Sub btnServiceCorrespondences_Click(sender As Object, e As EventArgs) Handles btnServiceCorrespondences.Click
        Try
            BeginLongTaskRequested()
            Dim dataFilter = VALLANOR.CCS.Client.DataFilter.Create(Of CorrespondencesDataFilter)() _
                                            .WithServiceId(clsCentreDetails.CCSServiceID) _
                                            .WithDate(dtpDateFrom.Value, dtpDateTo.Value)
            Dim correspondences = Await _ccsClient.Messages.GetCorrespondencesAsync(dataFilter)
            Call LoadCorrespondences(correspondences)
            isServiceCorrespondence = True
        Catch ex As Exception
            Call ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try

    End Sub

    Private Async Sub btnProviderCorrespondences_Click(sender As Object, e As EventArgs) Handles btnProviderCorrespondences.Click
        Try
            BeginLongTaskRequested()
            Dim dataFilter = VALLANOR.CCS.Client.DataFilter.Create(Of CorrespondencesDataFilter)() _
                                            .WithProviderId(clsCentreDetails.CCSProviderId) _
                                            .WithDate(dtpDateFrom.Value, dtpDateTo.Value)
            Dim correspondences = Await _ccsClient.Messages.GetCorrespondencesAsync(dataFilter)
            Call LoadCorrespondences(correspondences)
            isServiceCorrespondence = False
        Catch ex As Exception
            Call ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try


    End Sub

    Private Async Sub grdCorrespondences_RowDoubleClick(sender As Object, e As Janus.Windows.GridEX.RowActionEventArgs) Handles grdCorrespondences.RowDoubleClick
        ' Ignores header, group and other rows that are not records.
        If e.Row.RowType <> Janus.Windows.GridEX.RowType.Record Then Exit Sub

        Try

            BeginLongTaskRequested()
            ' The link value serves both as the attachment identifier and as the base of the temp
            ' file name.
            Dim link = String.Format("{0}", CType(e.Row.DataRow, DataRowView).Item("link"))
            Dim dataFilter = CorrespondenceAttachmentDataFilter.Create(link)
            ' Uses the ID that matches the kind of list on screen, so a provider row is not looked
            ' up under the service.
            If isServiceCorrespondence Then
                dataFilter.WithServiceId(clsCentreDetails.CCSServiceID)
            Else
                dataFilter.WithProviderId(clsCentreDetails.CCSProviderId)
            End If

            Dim attachments = Await _ccsClient.Messages.GetCorrespondenceAttachments(dataFilter)
            ' Opens only the first attachment; any others are ignored.
            Dim attachment = attachments.FirstOrDefault()
            If attachment IsNot Nothing Then
                ' The file always gets a .pdf extension, whatever the row's MIMEType, and opens in
                ' the program Windows associates with that extension.
                Process.Start(FileUtils.SaveToTemp(attachment.AttachmentContent, $"{link}.pdf"))
            Else
                ShowErrorMessage(Me, "The attachment could not be downloaded.", "Unsuccessful")
            End If
        Catch ex As Exception
            Call ShowErrorMessage(Me, ex, "Unsuccessful")
        Finally
            FinishLongTaskRequested()
        End Try

    End Sub
End Class
