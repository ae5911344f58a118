' Lets the user pick a range of year-weeks and run the report helper's synchronisation over those
' dates on a background thread, showing its progress messages in a label. On load the start week
' defaults to four weeks before the current week and the end week to the current week. A sync
' click disables the controls, runs RunSync on the thread pool, shows any exception and then
' re-enables the controls. Worker-thread code touches controls only through Invoke.
Imports System.Windows.Threading
Imports MigraDoc.DocumentObjectModel

Public Class frmSessionSubsidySync
    ''' <summary>
    ''' Created in Load, so RunSync relies on the form having loaded first.
    ''' </summary>
    Dim ReportHelper As CCSReportHelpers

    Private Sub frmSessionSubsidySync_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ReportHelper = New CCSReportHelpers()


        Dim currentYW As String = clsYearWeekDates.GetYWFromDate(Date.Today)

        txtStartWeek.Text = clsYearWeekDates.AddToYearWeek(currentYW, -4)
        txtEndWeek.Text = currentYW

        'Turn off the button if live.
        Button1.Visible = False
    End Sub

    Private Function RunSync() As Task
        Dim startWeekText As String = Nothing
        Dim endWeekText As String = Nothing
        ' RunSync runs on a pool thread, so the textboxes are read through Invoke, which blocks
        ' until the UI thread has copied their values.
        Me.Invoke(New MethodInvoker(Sub()
                                startWeekText = txtStartWeek.Text
                                endWeekText = txtEndWeek.Text
                            End Sub))
        Dim dtFirstDate As Date = clsYearWeekDates.GetMondayDateFromYW(startWeekText)
        ' Monday of the end week plus six days gives the last day of that week, so the whole end
        ' week is included.
        Dim dtLastDate As Date = clsYearWeekDates.GetMondayDateFromYW(endWeekText).AddDays(6)

        ' Task.Run unwraps this returned task, so a failure inside Synchronise reaches the Catch
        ' in btnSync_Click.
        Return ReportHelper.Synchronise(AddressOf ReportProgress, dtFirstDate, dtLastDate)
    End Function

    Private Sub ReportProgress(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lblProgress.Text = message
                            End Sub))
    End Sub

    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = False
                                btnClose.Enabled = False
                                Me.UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = True
                                btnClose.Enabled = True
                                Me.UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim ReportHelper As CCSReportHelpers = New CCSReportHelpers()
        Dim enrolmentIds As List(Of String) = New List(Of String) From {"E8001677972"}

        Dim fromWeek As String = txtStartWeek.Text
        Dim toWeek As String = txtEndWeek.Text

        If enrolmentIds.Count = 0 Then
            Me.ShowErrorMessage("Select at least one enrolment.", "Unsuccessful")

            Exit Sub
        End If

        ' The task is created unstarted and handed to the preview dialog, and its body blocks on
        ' the asynchronous report generation.
        Dim docTask = New Task(Of Document)(Function() ReportHelper.GenerateReportDocumentOffline(enrolmentIds, fromWeek, toWeek, Nothing).
                                                         GetAwaiter().
                                                         GetResult())
        frmPdfPreviewDialog.ShowDocumentDialog(docTask)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Async Sub btnSync_Click(sender As Object, e As EventArgs) Handles btnSync.Click
        Try
            BeginLongTask()
            Await Task.Run(AddressOf RunSync)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try
    End Sub
End Class
