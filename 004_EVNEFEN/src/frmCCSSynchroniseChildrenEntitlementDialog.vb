' Runs the CCS client's child-entitlement synchronisation once when the dialog loads, and shows
' its progress. Load starts BeginLongTask, which disables Close and shows the wait cursor, then
' hands the work to a pool thread. That thread sets isSynchronising, awaits StartSync, and in
' Finally clears the flag and calls FinishLongTask to re-enable Close. StartSync gives the client
' a callback that writes each progress message to the label and the log list, then uses the
' Boolean result to choose the final status text. FormClosing reads isSynchronising to refuse
' closing while a sync is running.
Imports VALLANOR.CCS.Client
Imports Microsoft.Extensions.DependencyInjection
Imports System.Windows.Threading

Public Class frmCCSSynchroniseChildrenEntitlementDialog


    ''' <summary>
    ''' Set and cleared on the pool thread in Load and read on the UI thread by FormClosing, so it
    ''' is true exactly while StartSync is in progress.
    ''' </summary>
    Private isSynchronising As Boolean = False


    Private Sub frmCCSSynchroniseChildrenEntitlementDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The timer only defers the sync until the form has finished loading, at Loaded priority,
        ' so the dialog is drawn before work starts.
        Me.RunOnLoaded(Async Sub()
                                                                                                           ' Awaited before Task.Run, so Close is already
                                                                                                           ' disabled and the wait cursor shown before the sync
                                                                                                           ' begins.
                                                                                                           Await BeginLongTask() '// start showing waiting cursor
                                                                                                           ' The sync runs on a pool thread, so every control
                                                                                                           ' update from here on must go through the form's Invoke.
                                                                                                           Await Task.Run(Async Function()
                                                                                                                              Try
                                                                                                                                  ' Set inside the Try so the Finally below resets it
                                                                                                                                  ' whether StartSync returns or throws.
                                                                                                                                  isSynchronising = True
                                                                                                                                  Await StartSync()
                                                                                                                              Catch ex As Exception
                                                                                                                                  ' On an exception StartSync never writes its final
                                                                                                                                  ' status, so the label keeps the last progress
                                                                                                                                  ' message.
                                                                                                                                  Me.ShowErrorMessage(ex, "Unsuccessful")
                                                                                                                              Finally
                                                                                                                                  ' Cleared before FinishLongTask re-enables Close, so
                                                                                                                                  ' a click on that button is not cancelled by
                                                                                                                                  ' FormClosing.
                                                                                                                                  isSynchronising = False
                                                                                                                                  FinishLongTask()
                                                                                                                              End Try
                                                                                                                          End Function)
                                                                                                       End Sub)
    End Sub


    ''' <summary>
    ''' isError is checked first, so (text, True, True) gives DarkSalmon. Plain progress calls pass
    ''' neither flag, which resets the colour to black each time.
    ''' </summary>
    Private Sub UpdateProgressText(ByVal text As String, Optional ByVal isError As Boolean = False, Optional ByVal isSuccess As Boolean = False)
        Me.Invoke(New MethodInvoker(Sub()
                                lblProgressInfo.Text = text
                                If isError Then
                                    lblProgressInfo.ForeColor = Color.DarkSalmon
                                ElseIf isSuccess Then
                                    lblProgressInfo.ForeColor = Color.DarkGreen
                                Else
                                    lblProgressInfo.ForeColor = Color.Black
                                End If
                            End Sub))
    End Sub


    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(Sub()
                                btnClose.Enabled = True
                                Me.UseWaitCursor = False
                                ' DoEvents lets the cursor change and button repaint be processed
                                ' before focus moves to Close.
                                Application.DoEvents()
                                btnClose.Focus()
                            End Sub))
    End Sub

    Private Sub frmCCSSynchroniseChildrenEntitlementDialog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If isSynchronising Then
            ' Cancelling keeps the form open, so the pool thread's later Invoke calls still have a
            ' live form.
            e.Cancel = True
            Me.ShowErrorMessage("Sorry, I am working yet, wait until I finish.", "Unsuccessful")
        End If
    End Sub


    Private Async Function StartSync() As Task
        ' GetService returns Nothing when ICCSClient is not registered, and the resulting
        ' exception lands in Load's Catch. Each progress message makes two separate Invoke calls:
        ' one for the label and one for the log.
        Dim success = Await Bootstrap.ServiceProvider.GetService(Of ICCSClient)().Entitlement.SynchroniseChildrenEntitlements(Sub(progressMessage)
                                                                                                                                  UpdateProgressText(progressMessage)
                                                                                                                                  Me.Invoke(New MethodInvoker(Sub()
                                                                                                                                                          ' Items.Add returns the new item's index, so
                                                                                                                                                          ' selecting it keeps the newest line selected and in
                                                                                                                                                          ' view.
                                                                                                                                                          Dim selectedIndex = lstLog.Items.Add(progressMessage)
                                                                                                                                                          lstLog.SelectedIndex = selectedIndex
                                                                                                                                                      End Sub))
                                                                                                                              End Sub)


        ' Only the Boolean result is checked here, and the details of a failure are left in
        ' lstLog.
        If Not success Then
            UpdateProgressText("Opps, something happened, please check the log...", True)
        Else
            UpdateProgressText("Entitlements synchronized successfully.", False, True)
        End If
    End Function

    Private Async Function BeginLongTask() As Task
        ' Close stays disabled until FinishLongTask runs in Load's Finally, so these two calls
        ' bracket the whole sync.
        Me.Invoke(New MethodInvoker(Sub()
                                           btnClose.Enabled = False
                                           Me.UseWaitCursor = True
                                       End Sub))
    End Function

End Class
