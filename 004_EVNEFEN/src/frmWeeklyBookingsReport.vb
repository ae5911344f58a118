' Lets the user request an e-mailed weekly bookings report for a year-week. Loading picks the
' admin API host from the kiosk training-mode setting and pre-fills today's week; the button
' validates the entry, then disables the panel around the awaited request.
Imports System.Windows
Imports System.Windows.Threading

Public Class frmWeeklyBookingsReport


    Private trainingModeActivated As Boolean
    Private adminClient As AdminApiClient

    Private Sub frmWeeklyBookingsReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        trainingModeActivated = My.Settings.KM_KioskTrainingModeActivated
        ' Training mode selects the testing host; the choice is fixed for this form's lifetime.
        adminClient = New AdminApiClient(If(trainingModeActivated, "https://admin-testing.childcare.example", "https://admin.childcare.example"))
        txtYearWeek.Text = clsYearWeekDates.GetYWFromDate(Date.Today())
    End Sub

    Private Sub BeginLongTask()
        ' Invoke runs the change on the UI thread, so either helper can be called from any thread.
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = False
                                UseWaitCursor = True
                            End Sub))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                Panel1.Enabled = True
                                UseWaitCursor = False
                            End Sub))
    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click
    End Sub

    Private Async Sub btnRequest_Click(sender As Object, e As EventArgs) Handles btnRequest.Click
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            ShowErrorMessage(Me, "Invalid year week.", "Unsuccessful")
        Else
            Try
                BeginLongTask()
                Await adminClient.RequestWeeklyBookingReport(txtYearWeek.Text)
                System.Windows.Forms.MessageBox.Show("Report requested. Please check your e-mail in a few minutes.")
            Catch ex As Exception
                ShowErrorMessage(Me, ex, "Unsuccessful")
            Finally
                ' Runs even when the request throws, so the panel is never left disabled.
                FinishLongTask()
            End Try
        End If
    End Sub
End Class
