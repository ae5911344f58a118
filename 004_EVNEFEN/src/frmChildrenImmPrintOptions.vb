Imports System.Windows.Threading

Public Class frmChildrenImmPrintOptions
    ' Control class providing popup window with options for printing immunisation documents for a Child or the active Children
    ' document variable are Public ... as are passed to the report/xpress report
    Public SingleFamilyGuid As String
    Public SingleChildGuid As String
    Public ChildsFullName As String

    WithEvents mImm_Report As ImmunisationReport


    Private Sub frmChildrenImmPrintOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mImm_Report = New ImmunisationReport
        ' move to position 200 x, y in MDIParent
        Me.Left = frmMDIParent.Left + 200
        Me.Top = frmMDIParent.Top + 200

        ' task to avoid delays in start up
        Me.RunOnLoaded(
        Sub()
            ' get the details for display in control 
            Dim strSQL As String = "Select Email, Email2,IncludeEmail1, IncludeEmail2, " _
                                 & "GuardiansFirstName + ' ' + GuardiansSurname as GuardiansName " _
                                 & "From Families " _
                                 & "Where FamilyGUID = '" & If(SingleFamilyGuid, "").Replace("'", "''") & "'"

            Dim dtPeople As DataTable = gblDBConnector.GetDataTable(strSQL)

            Dim drAddress As DataRow = dtPeople.Select.FirstOrDefault

            Me.Invoke(New MethodInvoker(
                Sub()
                    ' display the values in control !!! move back to child window

                    txtGuardianEmail.Text = String.Format("{0}", drAddress.Item("EMail"))
                    txtPartnerEmail.Text = String.Format("{0}", drAddress.Item("EMail2"))
                    ' keep as last includeEmail2 must match email2
                    chkIncludeEmail2.Checked = BoolCheck(drAddress.Item("IncludeEmail2"))

                    ' set subject  text for email
                    txtEmailSubject.Text = ChildsFullName & " Immunisation Report"

                End Sub
            ))
        End Sub)     'run after Load finished
    End Sub

    Private Sub mImm_Report_GiveProgress(UpToStage As Single, DisplayMesssage As String) Handles mImm_Report.GiveProgress
        ' Marshals to the UI thread because GiveProgress is raised from the background report
        ' task.
        Me.Invoke(New MethodInvoker(
            Sub()
                ' Stages must stay within 0 to progbarUpdate.Maximum (4), or setting Value throws.
                progbarUpdate.Value = CInt(UpToStage)
                lblProgressText.Text = DisplayMesssage
            End Sub
        ))
    End Sub

    ''' <summary>
    ''' Invoke keeps this callable from any thread. On the UI thread it runs at once.
    ''' </summary>
    Private Sub BeginLongTask()
        Me.Invoke(New MethodInvoker(
            Sub()
                ' disable ctrls while the report runs

                butEmail.Enabled = False
                butPrint.Enabled = False
                ' also set form wait curson  
                Me.UseWaitCursor = True
            End Sub
        ))
    End Sub

    Private Sub FinishLongTask()
        Me.Invoke(New MethodInvoker(
           Sub()
               ' enable closing access controls
               butEmail.Enabled = True
               butPrint.Enabled = True
               ' also set form wait curson  
               Me.UseWaitCursor = False
           End Sub
       ))
    End Sub

    Private Async Sub butEmail_Click(sender As Object, e As EventArgs) Handles butEmail.Click
        Dim blnSuccessful As Boolean

        ' Computed on the UI thread before Task.Run, so the report uses a fixed year-week.
        Dim strThisYW As String = clsYearWeekDates.GetYWFromDate(Today).ToString

        ' set up email addresses to use 
        mImm_Report.Email1 = String.Format("{0}", txtGuardianEmail.Text)
        If chkIncludeEmail2.Checked Then
            ' When unchecked, Email2 is left as it was. ChkInclude2ndEmailAddress below carries
            ' the choice.
            mImm_Report.Email2 = String.Format("{0}", txtPartnerEmail.Text)
        End If
        mImm_Report.EmailSub = String.Format("{0}", txtEmailSubject.Text)
        mImm_Report.EmailMess = String.Format("{0}", txtEmailMessage.Text)
        mImm_Report.ChkInclude2ndEmailAddress = chkIncludeEmail2.Checked

        ' Maximum of 4 matches the stages the report reports. Value resets so a second run starts
        ' from empty.
        progbarUpdate.Maximum = 4
        progbarUpdate.Value = 0

        blnSuccessful = True

        Try
            BeginLongTask()

            ' PrintImmReport runs on a pool thread so the form keeps painting, and its
            ' GiveProgress events arrive off the UI thread.
            Await Task.Run(Sub() mImm_Report.PrintImmReport("", "Single", SingleChildGuid, strThisYW, False, "Email"))

        Catch ex As Exception
            blnSuccessful = False

            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

        ' Only reached after Finally has re-enabled the buttons. It closes only if PrintImmReport
        ' did not throw.
        If blnSuccessful Then
            ' now close - take result from calling form
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Async Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim blnSuccessful As Boolean
        Dim strThisYW As String = clsYearWeekDates.GetYWFromDate(Today).ToString

        progbarUpdate.Maximum = 4
        progbarUpdate.Value = 0

        blnSuccessful = True

        Try
            BeginLongTask()

            Await Task.Run(Sub() mImm_Report.PrintImmReport("", "Single", SingleChildGuid, strThisYW, False, "Preview"))

        Catch ex As Exception
            blnSuccessful = False

            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            FinishLongTask()
        End Try

        If blnSuccessful Then
            ' now close - take result from calling form
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
