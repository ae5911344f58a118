' Lets the user pick a year-week and the days within it, then creates or removes account fees for
' that week on a background task while the form shows live progress. A handler for both buttons
' saves the CCS estimate flag, validates the week, hides the other button and starts Generate
' through Task.Run. Generate reads the control values on the UI thread, subscribes to the
' generator's progress and message events, runs the chosen operation and then advances the
' centre's stored year-week. Its continuation marks the clicked button "Finished", so a second
' click closes the form.
Imports System.Windows.Threading

Public Class frmGenerateFeeCCS
    ''' <summary>
    ''' Created in Load and used only to explain that the CCS checkbox default comes from the centre
    ''' settings.
    ''' </summary>
    Private uiToolTip As ToolTip

    Private Sub frmGenerateFeeCCS_Load(sender As Object,
                                       e As EventArgs) Handles MyBase.Load
        ' Setting the text here raises txtYW_TextChanged, which fills in the day captions and
        ' enables or disables Generate.
        txtYearWeek.Text = clsCentreDetails.CentreYearWeek
        uiToolTip = New ToolTip
        chkEstimateCCS.Checked = clsCentreDetails.EstimateCCS
        uiToolTip.SetToolTip(chkEstimateCCS, "Preset in Centre Details")
    End Sub

    Private Sub btnSelectAll_Click(sender As Object,
                                      e As EventArgs) Handles btnSelectAll.Click
        If btnSelectAll.Text = "Select None" Then
            ToggleAll(False)
        Else
            ToggleAll(True)
        End If
    End Sub
    ''' <summary>
    ''' Only the Monday to Friday boxes are changed; Saturday and Sunday keep whatever the user set.
    ''' </summary>
    Private Sub ToggleAll(b As Boolean)
        chkMonday.Checked = b
        chkTuesday.Checked = b
        chkWednesday.Checked = b
        chkThursday.Checked = b
        chkFriday.Checked = b
        If b Then
            btnSelectAll.Text = "Select None"
        Else
            btnSelectAll.Text = "Select All"
        End If
    End Sub
    Private Sub txtYW_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        Dim dt As Date = Date.MinValue
        ' Only a trimmed value of exactly four characters is looked up; any other length leaves dt
        ' at MinValue, so Generate is disabled.
        If Trim(txtYearWeek.Text).Length = 4 Then dt = clsYearWeekDates.GetMondayDateFromYW(Trim(txtYearWeek.Text))
        If Not dt = Date.MinValue Then
            btnGenerate.Enabled = True
            ' The escaped slash makes the date always use a literal "/" whatever the culture's
            ' date separator, e.g. "06/01/2025 Monday".
            chkMonday.Text = dt.ToString("dd\/MM\/yyyy") & " Monday"
            chkTuesday.Text = dt.AddDays(1).ToString("dd\/MM\/yyyy") & " Tuesday"
            chkWednesday.Text = dt.AddDays(2).ToString("dd\/MM\/yyyy") & " Wednesday"
            chkThursday.Text = dt.AddDays(3).ToString("dd\/MM\/yyyy") & " Thursday"
            chkFriday.Text = dt.AddDays(4).ToString("dd\/MM\/yyyy") & " Friday"
            chkSaturday.Text = dt.AddDays(5).ToString("dd\/MM\/yyyy") & " Saturday"
            chkSunday.Text = dt.AddDays(6).ToString("dd\/MM\/yyyy") & " Sunday"
        Else
            btnGenerate.Enabled = False
        End If
    End Sub

    Private Sub Generate(processEvent As String)
        Dim generator As New AccountFeeGenerator
        Dim yearWeek As String = ""
        ' Generate runs on a pool thread, so the controls are read through Invoke. Weekno gets the
        ' trimmed text, while yearWeek keeps the raw text that the fee call receives.
        Me.Invoke(New MethodInvoker(Sub()
                                generator.Monday = chkMonday.Checked
                                generator.Tuesday = chkTuesday.Checked
                                generator.Wednesday = chkWednesday.Checked
                                generator.Thursday = chkThursday.Checked
                                generator.Friday = chkFriday.Checked
                                generator.Saturday = chkSaturday.Checked
                                generator.Sunday = chkSunday.Checked
                                generator.Weekno = Trim(txtYearWeek.Text)
                                yearWeek = txtYearWeek.Text
                            End Sub))
        ' These events are raised on the worker thread, so both handlers marshal through the
        ' form's Invoke (Mono's WPF Dispatcher does not run with the WinForms message loop).
        AddHandler generator.GenerateProgress, AddressOf HandleProgressEvent
        AddHandler generator.GenerateMessage, AddressOf HandleProgressMessageEvent
        Try
            If processEvent = "RemoveFees" Then
                generator.RemoveFeesForYearWeek(yearWeek)
            Else
                generator.GenerateFeesForYearWeek(yearWeek)
            End If
            ' Reached only if the fee call did not throw, and applies to removal as well as
            ' generation. It moves the centre to the week after the one just processed.
            clsCentreDetails.CentreYearWeek = clsYearWeekDates.AddToYearWeek(generator.Weekno, 1)
            gblDBConnector.ExecuteNonQuery("update CentreDetails set YearWeek = " & clsCentreDetails.CentreYearWeek)
        Catch ex As Exception
            ' The exception is caught here, so the Task always completes normally and its
            ' continuation still runs after a failure.
            Me.Invoke(New MethodInvoker(Sub() Me.ShowErrorMessage(ex, "Unsuccessful")))
        End Try
    End Sub

    Private Sub btnGenerate_Click(sender As Object, e As EventArgs) Handles btnGenerate.Click, butRemove.Click
        Dim thisButton As Button = CType(sender, Button)
        Dim processEvent As String = ""

        ' The checkbox state is saved on every click, including the click that closes the form.
        gblDBConnector.ExecuteNonQuery("update CentreDetails set EstimateCCS = " & CStr(BoolCheck(chkEstimateCCS.Checked)))

        ' After a run the clicked button is relabelled "Finished", so the same handler then just
        ' closes the form.
        If thisButton.Text = "Finished" Then
            Me.Close()
        Else
            If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
                MsgBox("Not a Valid Week Number", Title:="Year Week Number")
                Exit Sub
            End If
            Dim bcpEnabled = CentreSettingsManager.GetAll(False).GetOrDefault("BCPPaymentsEnabled", True)
            ' This compares text, not numbers: four-character values are ordered one character at
            ' a time, so "2101" counts as greater than "2027" because '1' is greater than '0' in
            ' the third position. The block applies only while the BCP setting is on, and the
            ' setting is on when it is absent.
            If txtYearWeek.Text > "2027" And bcpEnabled Then
                MsgBox("Go to Setting - Centre Details.", Title:="Remove BCP Option")
                Exit Sub
            End If
            ' The button that was not clicked is hidden, and the clicked one is disabled so the
            ' run cannot be started twice.
            If thisButton.Text = "Remove" Then
                processEvent = "RemoveFees"
                btnGenerate.Visible = False
                butRemove.Enabled = False
            Else
                processEvent = "Generate"
                btnGenerate.Enabled = False
                butRemove.Visible = False
            End If

            ' The continuation runs on a pool thread, so it returns to the UI thread through
            ' Invoke before re-enabling the clicked button.
            Task.Run(Sub() Generate(processEvent)).ContinueWith(Sub()
                                                                    Me.Invoke(New MethodInvoker(Sub()
                                                                                            If thisButton.Text = "Remove" Then
                                                                                                butRemove.Enabled = True
                                                                                                butRemove.Text = "Finished"
                                                                                            Else
                                                                                                processEvent = "Generate"
                                                                                                btnGenerate.Enabled = True
                                                                                                btnGenerate.Text = "Finished"
                                                                                            End If

                                                                                        End Sub))
                                                                End Sub)

        End If
    End Sub


    Private Sub HandleProgressEvent(sender As Object, e As GenerateProgressEventArgs)
        Me.Invoke(New MethodInvoker(Sub()
                                ' Maximum is raised before Value is set, because a ProgressBar
                                ' throws if Value falls outside Minimum to Maximum.
                                If ProgressBar1.Maximum <> e.TotalRecords Then ProgressBar1.Maximum = e.TotalRecords
                                lblFeesGenerated.Text = $"Fees Generated {e.TotalFeeGenerated:c2}"
                                lblNumberOfChildren.Text = $"No of Children: {e.TotalRecords}"
                                ProgressBar1.Value = e.TotalProcessed
                            End Sub))
    End Sub
    Private Sub HandleProgressMessageEvent(sender As Object, e As GenerateMessageEventArgs)
        AddProgressMessage(e.Message)
    End Sub


    ''' <summary>
    ''' Sets only the bar position on the UI thread and leaves the labels unchanged.
    ''' </summary>
    Private Sub UpdateProgressStatus(currentValue As Integer)
        Me.Invoke(New MethodInvoker(Sub()
                                ProgressBar1.Value = currentValue
                            End Sub))
    End Sub

    Private Sub AddProgressMessage(message As String)
        Me.Invoke(New MethodInvoker(Sub()
                                lbxProcressComments.Items.Add(message)
                                ' Selecting the newest item scrolls the list so the most recent
                                ' message stays in view.
                                lbxProcressComments.SelectedIndex = lbxProcressComments.Items.Count - 1
                            End Sub))
    End Sub

End Class
