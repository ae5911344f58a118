' Lets the user pick a year-week range and which statement sections to include for one family,
' then preview and print, email, or upload the family statement. Load reads the family's email
' addresses, guardian name and portal flag, and restores the section checkboxes from saved user
' defaults. The week text boxes fill the date labels, and validation and report generation read
' the dates back from those labels rather than from the text boxes. A button click validates,
' saves the checkbox choices and awaits NewReport, which either sends the statement or opens a PDF
' preview whose send-email callback writes the PDF to a file and mails it. CreateReportOptions is
' handed to the report generator as a callback so it can copy the checkbox state into the report
' options.
Imports System.DirectoryServices
Imports System.Threading.Tasks
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports DordaNia.Reports
Imports Serilog
Imports DordaNia.Services
Imports MigraDoc.DocumentObjectModel
Imports MySql.Data.MySqlClient

Public Class frmAccountEntryPrintOptions
    Private MyUserSettings As clsUserDefaults
    ''' <summary>
    ''' Read during Load to select the family row, so it has to be set before the form is shown.
    ''' </summary>
    Public SingleFamilyGuid As String
    Private GuardianName As String
    Private ParentPortal As Boolean
    Private Sub frmAccountEntryPrintOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = frmMDIParent.Left + 200
        Me.Top = frmMDIParent.Top + 200
        ' The default range runs from the centre's current year-week offset by -4 up to the
        ' current year-week itself.
        txtFromWeekNo.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -4)
        txtToWeekNo.Text = clsCentreDetails.CentreYearWeek
        MyUserSettings = New clsUserDefaults("FamilyStatements")
        ' Option slots 1, 3, 5 and 6 hold the strings "True" or "False" that SaveOptions writes
        ' back. Any other stored value leaves the box unchecked.
        chkSummary.Checked = MyUserSettings.propUserOption1 = "True"
        chkBond.Checked = MyUserSettings.propUserOption3 = "True"
        chkCCSEntitlements.Checked = MyUserSettings.propUserOption5 = "True"
        chkTransactions.Checked = MyUserSettings.propUserOption6 = "True"
        ' The GUID is escaped before it is concatenated into the SQL. A Nothing GUID is sent as an
        ' empty string.
        Dim FamilyGrid As DataTable = gblDBConnector.GetDataTable("Select Email, Email2,IncludeEmail1, IncludeEmail2, concat_ws(' ',GuardiansSurname,GuardiansFirstName) as GuardiansName, ParentPortal From Families Where FamilyGUID = '" & MySqlHelper.EscapeString(If(SingleFamilyGuid, "")) & "'")
        Dim row As DataRow = FamilyGrid.Select.FirstOrDefault
        txtGuardianEmail.Text = $"{row("EMail")}"
        txtPartnerEmail.Text = $"{row("EMail2")}"
        chkIncludeEmail2.Checked = BoolCheck(row("IncludeEmail2"))
        GuardianName = $"{row("GuardiansName")}"
        txtSubject.Text = GuardianName & " - Family Statement"
        ' An empty guardian address hides its box, and an empty partner address hides both its box
        ' and its include checkbox.
        If Trim(txtGuardianEmail.Text.Length) < 1 Then
            txtGuardianEmail.Visible = False
        End If

        If Trim(txtPartnerEmail.Text.Length) < 1 Then
            txtPartnerEmail.Visible = False
            chkIncludeEmail2.Visible = False
        End If

        ' Email is offered only when at least one of the two addresses is present.
        If Trim(txtGuardianEmail.Text.Length) < 1 And Trim(txtPartnerEmail.Text.Length) < 1 Then
            butEmail.Visible = False
        End If
        ParentPortal = BoolCheck(row("ParentPortal"))
        ' Upload is offered only to families whose ParentPortal flag is set.
        butUpload.Visible = ParentPortal
    End Sub

    ''' <summary>
    ''' Shared by both week boxes. sender.name decides which date label is updated.
    ''' </summary>
    Private Sub txtFromWeekNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromWeekNo.TextChanged, txtToWeekNo.TextChanged

        Dim strWeeknum As String = sender.Text.ToString
        If strWeeknum.Trim.Length = 4 Then
            ' This is an ordinal string comparison, so "2410" passes while "0800" and "3152" fail.
            ' A four-character value outside that range leaves the label unchanged, and any other
            ' length clears it.
            If strWeeknum > "0801" And strWeeknum < "3152" Then
                Select Case sender.name
                    Case "txtFromWeekNo"
                        lblFromDate.Text = GetMondayDateFromYW(strWeeknum)
                    Case "txtToWeekNo"
                        ' The end label is the Monday of the to-week plus six days, so a week
                        ' starting on the 3rd ends on the 9th.
                        lblToDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(strWeeknum))
                End Select

            End If
        Else
            Select Case sender.name
                Case "txtFromWeekNo"
                    lblFromDate.Text = ""
                Case "txtToWeekNo"
                    lblToDate.Text = ""
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows a message box and returns False at the first failed check. Email checks only that an
    ''' address contains "@" and ".". The partner address is checked only when it is ticked for
    ''' inclusion, and Upload checks only the guardian address.
    ''' </summary>
    Private Function IsFormValid(ByVal destination As String) As Boolean
        If destination = "Email" Then
            Dim guardianMail As String = $"{txtGuardianEmail.Text}"
            Dim partnerMail As String = If(chkIncludeEmail2.Checked, txtPartnerEmail.Text, Nothing)

            If Not (guardianMail.Contains("@") AndAlso guardianMail.Contains(".")) Then
                MsgBox("Please check the Guardian Email Address", MsgBoxStyle.OkOnly, "Email Format Error")
                Return False
            End If
            If chkIncludeEmail2.Checked Then
                If Not (partnerMail.Contains("@") AndAlso partnerMail.Contains(".")) Then
                    MsgBox("Please check the Partner Email Address", MsgBoxStyle.OkOnly, "Email Format Error")
                    Return False
                End If
            End If
        End If

        If destination = "Upload" Then
            Dim guardianMail As String = $"{txtGuardianEmail.Text}"
            If Not (guardianMail.Contains("@") AndAlso guardianMail.Contains(".")) Then
                MsgBox("Please check the Guardian Email Address", MsgBoxStyle.OkOnly, "Email Format Error")
                Return False
            End If
        End If

        Dim fromDate As Date = DateCheck(lblFromDate.Text)
        Dim endDate As Date = DateCheck(lblToDate.Text)

        ' A label that DateCheck turns into the zero Date (#12:00:00 AM#) counts as missing. A
        ' start date later than the end date is also rejected.
        If fromDate = #12:00:00 AM# Then
            MsgBox("Not a valid start date", MsgBoxStyle.OkOnly, "Start Date")
            Return False
        ElseIf endDate = #12:00:00 AM# Then
            MsgBox("Not a valid end date", MsgBoxStyle.OkOnly, "End Date")
            Return False
        ElseIf fromDate > endDate Then
            MsgBox("Not a valid start-end date", MsgBoxStyle.OkOnly, "End Date")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes back the same four slots that Load reads, then persists them with UpdateDefault.
    ''' </summary>
    Private Sub SaveOptions()
        MyUserSettings.propUserOption1 = If(chkSummary.Checked, "True", "False")
        MyUserSettings.propUserOption3 = If(chkBond.Checked, "True", "False")
        MyUserSettings.propUserOption5 = If(chkCCSEntitlements.Checked, "True", "False")
        MyUserSettings.propUserOption6 = If(chkTransactions.Checked, "True", "False")

        MyUserSettings.UpdateDefault()
    End Sub

    ''' <summary>
    ''' Passed by AddressOf to the report generator, which supplies the options object to be filled
    ''' from the checkboxes.
    ''' </summary>
    Private Sub CreateReportOptions(options As SubsidyReport.SubsidyReportOptions)
        options.PrintAccountSummary = chkSummary.Checked
        options.PrintAccountTransactions = chkTransactions.Checked
        options.PrintStatementOfEntitlement = chkCCSEntitlements.Checked
        options.ShowBond = chkBond.Checked
    End Sub

    ''' <summary>
    ''' DoEvents lets the label and progress bar repaint while work runs on the UI thread.
    ''' </summary>
    Public Sub ProgressUpdateHandler(ByVal message As String, ByVal incrementValue As Integer)
        lblProgressText.Text = message
        progbarUpdate.Value = incrementValue
        Application.DoEvents()
    End Sub


    Public Sub OnSendEmailErrorHandler()
        lblProgressText.Text = "Complete"
        progbarUpdate.Value = progbarUpdate.Maximum
    End Sub

    ''' <summary>
    ''' All three action buttons are disabled at once so a second click cannot start another run.
    ''' The button caption picks the destination, and any caption other than PDF, Email or Upload
    ''' means Printer.
    ''' </summary>
    Private Async Sub but_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butPrint.Click, butEmail.Click, butUpload.Click
        butPrint.Enabled = False
        butEmail.Enabled = False
        butUpload.Enabled = False
        Application.DoEvents()

        Dim destination As String = "Printer"
        If sender.text = "PDF" Then destination = "PDF"
        If sender.text = "Email" Then destination = "Email"
        If sender.text = "Upload" Then destination = "Upload"

        If Not IsFormValid(destination) Then
            butPrint.Enabled = True
            butEmail.Enabled = True
            butUpload.Enabled = True
            Exit Sub
        End If

        Dim guardianMail As String = Trim($"{txtGuardianEmail.Text}")
        Dim partnerMail As String = If(chkIncludeEmail2.Checked, Trim(txtPartnerEmail.Text), Nothing)

        Dim fromDate As Date = DateCheck(lblFromDate.Text)
        Dim endDate As Date = DateCheck(lblToDate.Text)

        Try
            ' If none of summary, transactions or entitlements is ticked, summary is forced on,
            ' because bond alone does not count. This happens before SaveOptions, so the forced
            ' choice is also saved.
            If Not (chkSummary.Checked Or chkTransactions.Checked Or chkCCSEntitlements.Checked) Then
                chkSummary.Checked = True
            End If

            SaveOptions()
            Await NewReport(guardianMail, partnerMail, destination)

            ' The form closes only after NewReport completes. On an exception the error is shown
            ' and the form stays open with its buttons re-enabled.
            Me.Close()
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Unsuccessful")
        Finally
            butPrint.Enabled = True
            butEmail.Enabled = True
            butUpload.Enabled = True
        End Try

    End Sub


    ''' <summary>
    ''' The year-week range is recomputed from the label dates, not taken from the text boxes.
    ''' </summary>
    Public Async Function NewReport(ByVal guardianMail As String, ByVal partnerMail As String, ByVal destination As String) As System.Threading.Tasks.Task
        Dim fromDate As Date = DateCheck(lblFromDate.Text)
        Dim endDate As Date = DateCheck(lblToDate.Text)

        Dim yearWeekStart As String = clsYearWeekDates.GetYWFromDate(fromDate)
        Dim YearWeekEnd As String = clsYearWeekDates.GetYWFromDate(endDate)

        Select Case destination
            Case "Email"
                Dim family = FamilyDetails.Create(Me.SingleFamilyGuid, GuardianName)
                Dim subject As String = $"{txtSubject.Text}"
                ' The default message states the period as dd/MM/yyyy. Any non-blank custom
                ' message replaces it entirely.
                Dim message As String = $"Family Statement for period {DateCheck(lblFromDate.Text):dd/MM/yyyy} - {DateCheck(lblToDate.Text):dd/MM/yyyy}"
                If Trim(txtEmailMessage.Text).Length > 0 Then
                    message = $"{txtEmailMessage.Text}"
                End If
                Await FamilyStatementReportGenerator.SendByMail(family, yearWeekStart, YearWeekEnd, AddressOf CreateReportOptions, guardianMail, partnerMail,
                                                                subject, message)
            Case "Upload"
                Dim family = FamilyDetails.Create(Me.SingleFamilyGuid, GuardianName)
                Dim subject As String = $"{txtSubject.Text}"
                Dim message As String = $"Family Statement for period {DateCheck(lblFromDate.Text):dd/MM/yyyy} - {DateCheck(lblToDate.Text):dd/MM/yyyy}"
                If Trim(txtEmailMessage.Text).Length > 0 Then
                    message = $"{txtEmailMessage.Text}"
                End If
                ' Upload goes through the same SendByMail call as Email, told apart only by the
                ' literal subject "SendToPortal", which replaces the user's subject.
                Await FamilyStatementReportGenerator.SendByMail(family, yearWeekStart, YearWeekEnd, AddressOf CreateReportOptions, guardianMail, partnerMail,
                                                                "SendToPortal", message)
            Case Else
                'generate the report
                OpenPreviewReportDialog(Me.SingleFamilyGuid, yearWeekStart, YearWeekEnd)

        End Select

    End Function

    Private Sub OpenPreviewReportDialog(ByVal familyGuid As String, ByVal yearWeekStart As String, ByVal yearWeekEnd As String)
        ' Task.Run builds the PDF on the thread pool so the dialog can open while it is generated.
        ' ShowDialog blocks, so NewReport returns and the form closes only after the preview is
        ' dismissed.
        Dim preview As New frmPdfPreviewDialog With {
                    .ShowSendEmailButton = True,
                    .documentGenerator = Task.Run(Async Function() Await FamilyStatementReportGenerator.GeneratePDFDocument(familyGuid, yearWeekStart, yearWeekEnd, AddressOf CreateReportOptions)),
                    .OnSendEmail = Async Function(e)
                                       ' Declining the confirmation sends nothing. A send failure
                                       ' is reported here and not rethrown to the dialog.
                                       Dim buttonClick = FormExtensions.ShowConfirm(Me, "Do you wish to send an email to the parent(s)?", "Confirmation")
                                       If buttonClick = DialogResult.No Then
                                           Exit Function
                                       End If

                                       Try
                                           Await OnSendMailRequested(e)
                                           MessageBox.Show("Email Sent.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                       Catch ex As Exception
                                           Me.ShowErrorMessage(ex, "Unsuccessful")
                                       End Try
                                   End Function
                }
        preview.ShowDialog()
    End Sub


    Private Async Function OnSendMailRequested(ByVal e As SendEmailEventArgs) As Task

        ' The attachment name is today's date as yyyyMMdd, an underscore, the guardian name and
        ' ".pdf". CreateFileDocument returns the path that is attached.
        e.FileName = $"{Date.Today:yyyyMMdd}_{GuardianName}.pdf"
        Dim path = e.CreateFileDocument()


        'send email 
        Dim guardianMail As String = $"{txtGuardianEmail.Text}"
        ' Unlike the click handler, these addresses are not trimmed. When the partner is not
        ' included, the second recipient array holds Nothing.
        Dim partnerMail As String = If(chkIncludeEmail2.Checked, txtPartnerEmail.Text, Nothing)

        Dim subject As String = $"{txtSubject.Text}"
        Dim message As String = $"Family Statement for period {DateCheck(lblFromDate.Text):dd/MM/yyyy} - {DateCheck(lblToDate.Text):dd/MM/yyyy}"
        If Trim(txtEmailMessage.Text).Length > 0 Then
            message = $"{txtEmailMessage.Text}"
        End If

        ' The mail is sent from the centre's email address.
        Await SendMailAsync(clsCentreDetails.EmailAddress, guardianMail, subject, message,
                      New String() {path},
                      New String() {partnerMail})
    End Function

End Class
