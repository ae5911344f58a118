' Lists CCS notifications in a grid, filtered by source, type and a date range chosen on the form.
' Load fills both filter combo boxes from the notification type and source dictionaries, each with
' a leading "(All)" row, and defaults the dates to the last week. Each button builds a filter
' scoped to either the centre's service id or its provider id, awaits the client, and passes the
' results to RefreshNotifications. The client is only resolved in Load, so the buttons depend on
' Load having run first.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants
Imports VALLANOR.CCS.Client.Entities.Messages
Imports VALLANOR.CCS.Client.DataFilters
Imports Microsoft.Extensions.DependencyInjection
Imports System.Threading

Public Class frmCCSMessages
    ''' <summary>
    ''' Set once in Load from the service provider and shared by both button handlers.
    ''' </summary>
    Private _ccsClient As ICCSClient
    Private Sub frmCCSMessages_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        _ccsClient = Bootstrap.ServiceProvider.GetService(Of ICCSClient)()
        Dim typesNew As DataTable = CCSConstants.Messages.NotificationTypes.ToDataTable
        Dim typeRow As DataRow = typesNew.NewRow()
        ' The empty key marks "(All)". The handlers turn an empty SelectedValue into Nothing so no
        ' source or type filter is applied. Inserting at index 0 makes this row the default
        ' selection.
        typeRow("Key") = ""
        typeRow("Value") = "(All)"
        typesNew.Rows.InsertAt(typeRow, 0)
        cmbType.DisplayMember = "Value"
        cmbType.ValueMember = "Key"
        cmbType.DataSource = typesNew


        Dim sourcesNew As DataTable = CCSConstants.Messages.NotificationSources.ToDataTable
        Dim sourceRow As DataRow = sourcesNew.NewRow()
        sourceRow("Key") = ""
        sourceRow("Value") = "(All)"
        sourcesNew.Rows.InsertAt(sourceRow, 0)
        cmbSource.DisplayMember = "Value"
        cmbSource.ValueMember = "Key"
        cmbSource.DataSource = sourcesNew

        ' For example, if today is the 10th, the range runs from the 3rd to the 10th.
        dtpFrom.Value = Date.Today.AddDays(-7)
        dtpTo.Value = Date.Today
    End Sub
    Private Sub RefreshNotifications(notifications As IList(Of CcsNotification))
        ' Returns before touching the grid, so the results already shown stay visible.
        If notifications Is Nothing OrElse notifications.Count = 0 Then
            MessageBox.Show("There are no notifications for this request.")
            Return
        End If
        Dim messagesTable As DataTable = CreateTableTemplate()
        If Not notifications Is Nothing Then
            ' Rows are added newest first.
            For Each _notification As CcsNotification In From n In notifications
                                                         Order By n.DateTime Descending
                Dim r As DataRow = messagesTable.NewRow()
                ' Known source codes are shown by their display name; unknown codes are shown as
                ' they are.
                r("source") = If((CCSConstants.Messages.NotificationSources.ContainsKey(_notification.Source)), _
                    CCSConstants.Messages.NotificationSources(_notification.Source), _notification.Source)
                r("sourceID") = _notification.SourceId
                r("type") = _notification.Type
                r("subject") = _notification.Subject
                ' Converts to local time and drops the offset to fit the DateTime column.
                r("dateTime") = _notification.DateTime.ToLocalTime().DateTime
                r("body") = _notification.Body
                ' For example, codes 101 and 205 become "101,205".
                r("errorCodes") = String.Join(",", _notification.ErrorCodes)
                messagesTable.Rows.Add(r)
            Next
        End If
        gdNotifications.DataSource = messagesTable
    End Sub
    ''' <summary>
    ''' Every column is a string except dateTime, which is typed so it holds dates rather than text.
    ''' </summary>
    Private Function CreateTableTemplate() As DataTable
        Dim messagesTable As New DataTable()
        With messagesTable.Columns
            .Add("source")
            .Add("sourceID")
            .Add("type")
            .Add("subject")
            .Add("dateTime", GetType(DateTime))
            .Add("body")
            .Add("errorCodes")
        End With
        Return messagesTable
    End Function
    Private Async Sub btnListServiceMessages_Click(sender As Object, e As EventArgs) Handles btnListServiceMessages.Click
        Try
            SplitContainer1.Enabled = False
            UseWaitCursor = True
            ' Lets the disabled panel and wait cursor paint before the request starts.
            Application.DoEvents()
            Dim filter As NotificationDataFilter = DataFilter.Create(Of NotificationDataFilter)() _
                .WithServiceId(clsCentreDetails.CCSServiceID) _
                .WithSource(If(String.IsNullOrEmpty(cmbSource.SelectedValue) = True, Nothing, cmbSource.SelectedValue)) _
                .WithType(If(String.IsNullOrEmpty(cmbType.SelectedValue) = True, Nothing, cmbType.SelectedValue)) _
                .WithDate(dtpFrom.Value, dtpTo.Value)
            Dim notifications As IEnumerable(Of CcsNotification) = Await _ccsClient.Messages.GetNotificationsAsync(filter, CancellationToken.None)
            ' If the client returned Nothing, ToList would throw and the error would go to the
            ' Catch below.
            RefreshNotifications(notifications.ToList)

        Catch ex As Exception
            ' Exceptions are reported here rather than escaping the Async Sub.
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            ' Runs after both success and failure, so the form is never left disabled.
            SplitContainer1.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as the service handler, but the filter is scoped by the centre's provider id.
    ''' </summary>
    Private Async Sub btnListProviderMessages_Click(sender As Object, e As EventArgs) Handles btnListProviderMessages.Click
        Try
            SplitContainer1.Enabled = False
            UseWaitCursor = True
            Application.DoEvents()
            Dim filter As NotificationDataFilter = DataFilter.Create(Of NotificationDataFilter)() _
                .WithProviderId(clsCentreDetails.CCSProviderId) _
                .WithSource(If(String.IsNullOrEmpty(cmbSource.SelectedValue) = True, Nothing, cmbSource.SelectedValue)) _
                .WithType(If(String.IsNullOrEmpty(cmbType.SelectedValue) = True, Nothing, cmbType.SelectedValue)) _
                .WithDate(dtpFrom.Value, dtpTo.Value)
            Dim notifications As IEnumerable(Of CcsNotification) = Await _ccsClient.Messages.GetNotificationsAsync(filter, CancellationToken.None)
            RefreshNotifications(notifications.ToList)

        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            SplitContainer1.Enabled = True
            UseWaitCursor = False
        End Try
    End Sub
End Class
