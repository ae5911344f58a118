' Lets the user choose a year-week range and run an entitlement synchronisation for it through
' CCSReportHelpers, with progress messages shown in a label. On load, the end week is the current
' year-week and the start week is that value moved by -4. Sync turns both weeks into a date span
' and passes it to Synchronise2 together with a progress callback. The UI helpers go through
' Invoke, so work running on other threads can call them.
Imports System.Threading
Imports System.Windows.Threading
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.DataFilters
Imports VALLANOR.CCS.Client.Entities.Entitlements

Public Class frmCCSEntitlementQueries
    Private ReportHelper As CCSReportHelpers
    Private Sub frmCCSEntitlementQueries_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportHelper = New CCSReportHelpers()

        Dim ywCurrent As String = clsYearWeekDates.GetYWFromDate(Date.Today)

        txtStartWeek.Text = clsYearWeekDates.AddToYearWeek(ywCurrent, -4)
        txtEndWeek.Text = ywCurrent
    End Sub

    Private Sub btnSync_Click(sender As Object, e As EventArgs) Handles btnSync.Click

        Call testSync()
    End Sub

    Private Function testSync()
        Dim dtmStart As DateTime = clsYearWeekDates.GetMondayDateFromYW(txtStartWeek.Text)
        ' The span closes six days after the date returned for the end week, so a Monday date
        ' gives the following Sunday.
        Dim dtmEnd As DateTime = clsYearWeekDates.GetMondayDateFromYW(txtEndWeek.Text).AddDays(6)

        ' ReportProgress is passed as the callback, and its Invoke makes it usable from a worker
        ' thread.
        Return ReportHelper.Synchronise2(AddressOf ReportProgress, dtmStart, dtmEnd)
    End Function

    Private Function RunSync() As Task
        Dim dtmStart As DateTime = clsYearWeekDates.GetMondayDateFromYW(txtStartWeek.Text)
        Dim dtmEnd As DateTime = clsYearWeekDates.GetMondayDateFromYW(txtEndWeek.Text).AddDays(6)

        Dim filter = DataFilter _
           .Create(Of EntitlementDataFilter)() _
           .WithServiceId(clsCentreDetails.CCSServiceID) _
           .WithDate(Date.Today.AddMonths(-3))
        GetEntitlementsAsync2(filter)

    End Function

    Public Function GetEntitlementsAsync2(Optional filter As EntitlementDataFilter = Nothing, Optional cancellationToken As CancellationToken = Nothing) As Task(Of IEnumerable(Of CcsEntitlement))

    End Function

    Private Sub BeginLongTask()
        ' Invoke waits until the UI thread has run the lambda, so the panel and Close button are
        ' disabled before the caller goes on.
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = False
                                btnClose.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        ' This reverses BeginLongTask, re-enabling the controls and clearing the wait cursor.
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = True
                                btnClose.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub ReportProgress(message As String)
        ' Each message replaces the label's text, so only the latest progress message is shown.
        Me.Invoke(New MethodInvoker(Sub() lblProgress.Text = message))
    End Sub
End Class
