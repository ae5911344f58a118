' Lets a user pick families in a grid, set a week range and layout options, and produce family
' account statements for the printer, as PDF files or by email. Each output button copies the
' ticked grid rows into the ReportSelection table, then hands the parsed dates and checkbox
' options to a StatementMaker, or its summary variant, with a mode string. The form's Print method
' does the same work directly on a Crystal report. For each selected family it fills the statement
' table, adds opening-balance rows, exports a PDF and can mail it. Each email failure is written
' to the Families Message column so a retry can reselect only those families. Saved family lists,
' the statement heading and four checkbox settings persist in the database between sessions.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System
Imports System.IO

Public Class frmFamilyStatements
    ''' <summary>
    ''' The period bounds are parsed from the date labels by each output handler. Work only goes on
    ''' when both values are later than #12:00:00 AM#, the default Date value.
    ''' </summary>
    Private dFromDate As Date
    Private dToDate As Date
    ''' <summary>
    ''' Print builds this report. PrintReport exports whatever this field holds, so Print must
    ''' assign it before it calls PrintReport.
    ''' </summary>
    Private rpt As crtFamilyStatements
    ''' <summary>
    ''' Set by PrintReport: it is reset to False before each export and becomes True only when
    ''' Export returns without throwing. Print reads it to decide whether to email the file just
    ''' written.
    ''' </summary>
    Private mExportSucceeded As Boolean

    Dim conn As MySqlConnection
    ''' <summary>
    ''' Created in Load under the key "FamilyStatements". Options 1 to 4 hold the Summary, Envelope,
    ''' Bond and Class checkboxes as CStr text, and Load reads them back through BoolCheck.
    ''' </summary>
    Private MyUserSettings As clsUserDefaults
    Dim PrintCCMSStatement As Boolean

    Private Sub FrmRptFamilyStatements_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'This report needs to be from 4 weeks ago to current week
        Me.Top = 0
        Me.Left = 0
        ' The form must have a parent form, or these reads throw. Width is capped at 1200: a
        ' parent 1500 wide gives 1200, and one 1000 wide gives 940.
        Me.Width = Math.Min(Me.ParentForm.ClientSize.Width - 60, 1200)
        Me.Height = Me.ParentForm.ClientSize.Height - 250

        progbarUpdate.Visible = False
        lblProgressText.Text = ""

        ' The family reference checkbox is shown for one ServiceCCBApprovalIDLDC value only. Its
        ' Checked value is still passed on by every output path, whether the box is visible or
        ' hidden.
        If clsCentreDetails.ServiceCCBApprovalIDLDC = "1-631-3113" Then
            chkShowFamilyReference.Visible = True
        Else
            chkShowFamilyReference.Visible = False
        End If

        Me.FamiliesTableAdapter.Fill(Me.DsReports.Families)
        ' The Message column exists only in memory. Every row starts with DBNull here. Print
        ' writes email errors into it, and the retry logic and ReportSelection rebuild read it
        ' back.
        Me.DsReports.Families.Columns.Add("Message", GetType(System.String))
        ' set the checkbox to false
        Dim r As DataGridViewRow
        ' Every row starts unticked, so nothing is selected until the user or a list choice ticks
        ' rows.
        For Each r In Me.DgvFamilies.Rows
            r.Cells("PrintStatement").Value = False
        Next r

        ' The from week is four weeks before the centre's current week and the to week is the
        ' current week. Setting these texts fires txtFromWeekNo_TextChanged, which fills the date
        ' labels that the output handlers later parse.
        Me.txtFromWeekNo.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, -4)
        Me.txtToWeekNo.Text = clsCentreDetails.CentreYearWeek
        Me.txtSubject.Text = clsCentreDetails.CentreName & " - Family Statement"
        ' LoadList binds the combo before ListChanged is attached below. Binding therefore cannot
        ' run ListChanged and clear ticks during load.
        LoadList()

        Dim ReportHeading As String = ""

        ReportHeading = CStr(Vars.gblDBConnector.GetSQLValue("Select Heading1 From CustomReports Where Name = 'Family Statements' "))

        ' A missing or blank heading row is deleted and inserted again, so exactly one row named
        ' 'Family Statements' exists. butReportHeading_Click later updates that row in place.
        If IsNothing(ReportHeading) OrElse ReportHeading.Length = 0 Then
            Vars.gblDBConnector.ExecuteNonQuery("Delete From CustomReports Where Name = 'Family Statements'")
            Application.DoEvents()
            Vars.gblDBConnector.ExecuteNonQuery("Insert into CustomReports (Name, Heading1) Values ('Family Statements', 'Family Statements')")
            ReportHeading = "Family Statements"
        End If
        Me.butReportHeading.Text = ReportHeading

        ' This is attached only now, after the combo is bound and the grid ticks are reset, so it
        ' responds only to the user's own list choices.
        AddHandler Me.cmbList.SelectedValueChanged, AddressOf ListChanged ' populate screen 

        MyUserSettings = New clsUserDefaults("FamilyStatements")

        ' These restore the four options saved by btnNewPrint_Click. The Bpay, EasyPay and family
        ' reference boxes are not persisted.
        Me.chkSummary.Checked = BoolCheck(MyUserSettings.propUserOption1)
        Me.chkEnvelop.Checked = BoolCheck(MyUserSettings.propUserOption2)
        Me.chkBond.Checked = BoolCheck(MyUserSettings.propUserOption3)
        Me.chkClass.Checked = BoolCheck(MyUserSettings.propUserOption4)

    End Sub

    Private Sub btnNewPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Both dates must parse to later than the default Date, or a message names the bad one.
        ' The four checkbox settings at the end of this handler are saved whatever the outcome,
        ' even when validation fails.
        dFromDate = DateCheck(Me.lblFromDate.Text)
        dToDate = DateCheck(Me.lblToDate.Text)
        If dFromDate > #12:00:00 AM# Then
            If dToDate > #12:00:00 AM# Then
                ' ReportSelection is rewritten from the current ticks before the StatementMaker is
                ' built, so the run uses exactly the rows ticked now.
                Me.FillReportSelectionTable()

                Dim sm As StatementMaker
                ' A summary layout uses StatementMakerSummary. Every other setting below is
                ' identical in the printer, PDF and email handlers, so a new option has to be
                ' added to all three.
                If chkSummary.Checked Then
                    sm = New StatementMakerSummary()
                Else
                    sm = New StatementMaker()
                End If

                sm.EmailFolder = "c:\KMReportOutput\"
                sm.EmailMessage = txtMessage.Text
                sm.EmailSubject = txtSubject.Text
                sm.EnvelopLayout = chkEnvelop.Checked
                sm.FamiliesTable = Me.DsReports.Families
                sm.FromDate = dFromDate
                sm.ShowBPAY = chkBpay.Checked
                sm.ShowEasyPay = chkEasyPay.Checked
                sm.ToDate = dToDate
                sm.ShowBond = chkBond.Checked
                sm.ShowClass = chkClass.Checked
                sm.ShowFamilyReference = chkShowFamilyReference.Checked
                sm.FamilyStatementHeader = butReportHeading.Text
                ' The mode string picks the output. The three handlers pass "ToPrinter", "ToPDF"
                ' and "ToEmail".
                sm.Print("ToPrinter")

            Else
                MsgBox("Not a valid end date", , "End Date")
            End If
        Else

            MsgBox("Not a valid start date", , "Start Date")
        End If

        Me.MyUserSettings.propUserOption1 = CStr(chkSummary.Checked)
        Me.MyUserSettings.propUserOption2 = CStr(chkEnvelop.Checked)
        Me.MyUserSettings.propUserOption3 = CStr(chkBond.Checked)
        Me.MyUserSettings.propUserOption4 = CStr(chkClass.Checked)
        Me.MyUserSettings.UpdateDefault()
    End Sub

    Private Sub butSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelect.Click
        ' The button caption doubles as the toggle state. 'Select All' ticks every row and changes
        ' the caption to 'Deselect All', and the next click reverses both. Ticks changed any other
        ' way do not update the caption.
        Dim setto As Boolean
        If butSelect.Text = "Select All" Then
            butSelect.Text = "Deselect All"
            setto = True
        Else
            butSelect.Text = "Select All"
            setto = False
        End If
        For Each r As DataGridViewRow In Me.DgvFamilies.Rows
            r.Cells("PrintStatement").Value = setto
        Next r
    End Sub

    Private Sub butPDFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPDFs.Click
        ' make  usre that the selection table is upto date

        Me.FillReportSelectionTable()

        ' Unlike the printer and email handlers, this one rewrites ReportSelection before
        ' validating the dates. An invalid date still leaves the table matching the current ticks.
        dFromDate = DateCheck(Me.lblFromDate.Text)
        dToDate = DateCheck(Me.lblToDate.Text)
        If dFromDate <= #12:00:00 AM# OrElse dToDate <= #12:00:00 AM# Then
            MsgBox("Not a valid date", , "Date")
            Return
        End If


        Dim sm As StatementMaker
        If chkSummary.Checked Then
            sm = New StatementMakerSummary()
        Else
            sm = New StatementMaker()
        End If


        sm.EmailFolder = "c:\KMReportOutput\"
        sm.EmailMessage = txtMessage.Text
        sm.EmailSubject = txtSubject.Text
        sm.EnvelopLayout = Me.chkEnvelop.Checked
        sm.ShowBond = chkBond.Checked
        sm.FamiliesTable = Me.DsReports.Families
        sm.FromDate = dFromDate
        sm.ShowBPAY = chkBpay.Checked
        sm.ShowEasyPay = chkEasyPay.Checked
        sm.ToDate = dToDate
        sm.ShowClass = chkClass.Checked
        sm.ShowFamilyReference = chkShowFamilyReference.Checked
        sm.FamilyStatementHeader = butReportHeading.Text

        sm.Print("ToPDF")


        ' This text is set after every PDF run, whether or not any file was actually written.
        Me.lblProgressText.Text = "Process complete files can be found in C:\KMReportOutput\"

    End Sub
    Private Sub FillReportSelectionTable()
        ' Existing selection rows are deleted first. Then one row is inserted per ticked grid row,
        ' with today's date, report type 0 and the family ID. With nothing ticked the table ends
        ' empty.
        Me.FamiliesTableAdapter.DeleteReportSelection()
        Dim r As DataGridViewRow
        For Each r In Me.DgvFamilies.Rows
            If r.Cells("PrintStatement").Value = True Then
                ' add it to the table rs
                Me.FamiliesTableAdapter.InsertIntoReportSelection(Now.Date, 0, DirectCast(r.Cells("ID").Value, Integer?))
            End If
        Next

    End Sub

    Private Sub butEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEmail.Click
        ' make  usre that the selection table is upto date
        Me.butRetryEmails.Visible = False
        ' The button stays disabled for the whole run, so a second click cannot start another
        ' batch. It is enabled again at the end on every path, including invalid dates.
        Me.butEmail.Enabled = False
        dFromDate = DateCheck(Me.lblFromDate.Text)
        dToDate = DateCheck(Me.lblToDate.Text)
        If dFromDate > #12:00:00 AM# Then
            If dToDate > #12:00:00 AM# Then
                Me.FillReportSelectionTable()
                Dim sm As StatementMaker
                If chkSummary.Checked Then
                    sm = New StatementMakerSummary()
                Else
                    sm = New StatementMaker()
                End If

                sm.EmailFolder = "c:\KMReportOutput\"
                sm.EmailMessage = txtMessage.Text
                sm.EmailSubject = txtSubject.Text
                sm.EnvelopLayout = Me.chkEnvelop.Checked
                sm.FamiliesTable = Me.DsReports.Families
                sm.FromDate = dFromDate
                sm.ShowBPAY = chkBpay.Checked
                sm.ShowEasyPay = chkEasyPay.Checked
                sm.ToDate = dToDate
                sm.ShowBond = chkBond.Checked
                sm.ShowClass = chkClass.Checked
                sm.ShowFamilyReference = chkShowFamilyReference.Checked
                sm.FamilyStatementHeader = butReportHeading.Text

                ' The maker raises StartingProcess with the total count and Progress with a
                ' running count and name. These handlers drive the progress bar and label while
                ' the batch runs.
                AddHandler sm.StartingProcess, AddressOf ProgressBarStart
                AddHandler sm.Progress, AddressOf ProgressBarUpdate

                sm.Print("ToEmail")

                Me.lblProgressText.Text = "Emails Sent"

                ' The retry button appears only when the maker reports failed sends.
                ' butRetryEmails_Click then reselects those families from their Message text.
                If sm.EmailErrors Then
                    Me.butRetryEmails.Visible = True
                Else
                    Me.butRetryEmails.Visible = False
                End If

            Else
                MsgBox("Not a valid end date", , "End Date")
            End If
        Else

            MsgBox("Not a valid start date", , "Start Date")
        End If
        Me.butEmail.Enabled = True

    End Sub
    Private Sub ProgressBarStart(sender As Object, max As Integer)
        'Update the progress bar
        progbarUpdate.Visible = True
        progbarUpdate.Value = 0
        progbarUpdate.Maximum = max

    End Sub
    Private Sub ProgressBarUpdate(sender As Object, count As Integer, name As String)
        'Update the progress bar
        If (count > 0) AndAlso (count <= progbarUpdate.Maximum) Then
            progbarUpdate.Value = count
            lblProgressText.Text = name
        End If
    End Sub

    Private Sub txtFromWeekNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFromWeekNo.TextChanged, txtToWeekNo.TextChanged
        ' This handles both week boxes. sender is late-bound, so .Text and .name resolve at run
        ' time, and the control name decides which date label is set.
        Dim Yearweek As String = sender.Text.ToString

        ' Only a 4-character entry is treated as a yearweek. Anything shorter or longer clears the
        ' matching label, so a partial entry cannot leave a stale date behind.
        If Yearweek.Trim.Length = 4 Then   ' it is a full yearweek
            If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
                ' For centres other than preschools, the from week is limited to 1826. The string
                ' comparison makes "1830" fail and "1820" pass. The early return leaves the label
                ' holding its previous date.
                If sender.name = "txtFromWeekNo" AndAlso Yearweek > "1826" Then
                    MsgBox("CCMS Statements can not exceed 1826")
                    Return
                End If
            End If
            ' The bounds are compared as strings on the 4-character text. "1715" lies between them
            ' and is accepted. "0801" and "3152" themselves fail the strict comparison, leaving
            ' the label unchanged.
            If Yearweek > "0801" And Yearweek < "3152" Then
                Select Case sender.name

                    Case "txtFromWeekNo"
                        Me.lblFromDate.Text = GetMondayDateFromYW(Yearweek)

                    Case "txtToWeekNo"
                        ' The to label gets the Monday of the to week plus six days, so the period
                        ' covers that whole week. A Monday on the 10th gives the 16th.
                        Me.lblToDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(Yearweek))

                End Select

            End If
        Else
            Select Case sender.name
                Case "txtFromWeekNo"
                    Me.lblFromDate.Text = ""
                Case "txtToWeekNo"
                    Me.lblToDate.Text = ""
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Builds the Crystal statement report from the form's checkboxes. "ToPDF" and "ToEmail" export
    ''' one PDF per selected family and can email it. Any other option loads all selected families
    ''' at once and opens a viewer. The dFromDate and dToDate parameters shadow the fields of the
    ''' same name, so callers must pass the period explicitly.
    ''' </summary>
    Public Sub Print(ByVal ExportOption As String, dFromDate As Date, dToDate As Date)
        Dim strReportName As String

        ' need to loop through all the guardians in the selected list and create a statement for each
        'setting up variables for pdf file
        Dim strFolder As String = "C:\KMReportOutput\"
        'create the report component for the report


        rpt = New crtFamilyStatements

        ' With BPAY unticked, six named BPAY objects are suppressed and bBPAY stays False. That
        ' flag later also decides whether GroupFooterSection5 is hidden.
        Dim bBPAY As Boolean
        ' hides the bpay section of report
        If Not chkBpay.Checked Then


            rpt.ReportDefinition.ReportObjects("PictureBpay").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects("BoxBpay").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects("TextBillerCode").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects("TextBillerRef").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects("BPayBillerCode1").ObjectFormat.EnableSuppress = True
            rpt.ReportDefinition.ReportObjects("BPayReferenceNumber1").ObjectFormat.EnableSuppress = True
            bBPAY = False
        Else
            bBPAY = True
        End If
        ' The envelope layout shows GroupHeaderSection1 and hides GroupHeaderSection4. When the
        ' box is unticked, both sections keep the suppression set in the report design.
        If chkEnvelop.Checked Then
            rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableSuppress = False
            rpt.ReportDefinition.Sections("GroupHeaderSection4").SectionFormat.EnableSuppress = True
        End If
        Dim SignaturePosition As String = ""
        Dim bDigiSig As Boolean
        Dim bSignatoryName As Boolean
        ' Centre details are reloaded on each run, and the signature and logo images are loaded
        ' into the first row. With no centre row, bDigiSig and bSignatoryName stay False, so the
        ' signature footer is suppressed.
        Me.DtCentreDetailsTableAdapter.Fill(Me.DsReports.dtCentreDetails)
        If Me.DsReports.dtCentreDetails.Rows.Count > 0 Then
            LoadImage(Me.DsReports.dtCentreDetails.Rows(0), "DigitalSignature", clsCentreDetails.SigPath)
            LoadImage(Me.DsReports.dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)

            If Trim(clsCentreDetails.SigPath) <> "" Then
                bDigiSig = True
            Else
                bDigiSig = False
            End If

            ' A digital signature is kept only when there is also a position or name to print with
            ' it. Position 'Manager' plus a signatory name gives 'Manager : ' followed by the
            ' name. With neither set, bSignatoryName stays False, which turns bDigiSig off too.
            bSignatoryName = False

            If Trim(clsCentreDetails.SignatoryPosition) <> "" Then
                SignaturePosition = clsCentreDetails.SignatoryPosition
                bSignatoryName = True
            End If
            If Trim(clsCentreDetails.SignatoryName) <> "" Then
                SignaturePosition = SignaturePosition & " : " & clsCentreDetails.SignatoryName
                bSignatoryName = True
            End If
            If bSignatoryName = False Then bDigiSig = False
        End If

        ' GroupFooterSection5 is suppressed only when both the signature and BPAY are off. If
        ' either is on, it keeps its designed state.
        If bDigiSig = False AndAlso bBPAY = False Then
            rpt.ReportDefinition.Sections("GroupFooterSection5").SectionFormat.EnableSuppress = True
        End If
        ' EasyPay hides GroupFooterSection6 through ReportObjects, not Sections, unlike the other
        ' footers here. Leaving EasyPay unticked never changes it.
        If chkEasyPay.Checked Then
            rpt.ReportDefinition.ReportObjects("GroupFooterSection6").ObjectFormat.EnableSuppress = True
        End If

        ' The family reference footer is set explicitly in both directions, so its state follows
        ' the checkbox on every run.
        If chkShowFamilyReference.Checked = False Then
            rpt.ReportDefinition.Sections("GroupFooterSection7").SectionFormat.EnableSuppress = True
        Else
            rpt.ReportDefinition.Sections("GroupFooterSection7").SectionFormat.EnableSuppress = False

        End If

        If bSignatoryName = False Then

            rpt.ReportDefinition.Sections("GroupFooterSection3").SectionFormat.EnableSuppress = True
        End If


        ' A blank title falls back to 'Authorized Signature'. When only a name is set, the title
        ' keeps its leading " : ".
        If SignaturePosition = "" Then
            SignaturePosition = "Authorized Signature"
        End If
        ' Crystal formula strings need single quotes, so a quote inside the title text is doubled
        ' to stay inside the literal. Example: only a signatory name set gives " : name", because the
        ' separator is always prepended.
        rpt.DataDefinition.FormulaFields("SignatureTitle").Text = "'" & SignaturePosition.Replace("'", "''") & "'"

        ' The report is bound to the whole dataset once. In the file modes, the tables are
        ' refilled per family and rpt.Refresh is called before each export.
        rpt.SetDataSource(DsReports)
        Dim bEmailErrors As Boolean = False
        If ExportOption = "ToPDF" Or ExportOption = "ToEmail" Then
            Using rpt
                Dim DtSelectedList As New DataTable
                ' The selected family IDs come from GetDataBySelectedID. The progress bar's
                ' maximum is the number of rows returned.
                DtSelectedList = Me.DtFamilyStatementLargeTableAdapter.GetDataBySelectedID
                progbarUpdate.Visible = True
                progbarUpdate.Value = 0
                progbarUpdate.Maximum = DtSelectedList.Rows.Count

                ' The DateRange formula takes the label text inside single quotes and is set once
                ' for every family in the batch.
                rpt.DataDefinition.FormulaFields("DateRange").Text = "'For " & lblFromDate.Text & " To " & lblToDate.Text & "'"

                For Each r As DataRow In DtSelectedList.Rows
                    ' Rows with a null SelectedID are skipped entirely and do not advance the
                    ' progress bar.
                    If Not IsDBNull(r("SelectedID")) Then


                        ' The order matters: this family's transactions are filled first, then
                        ' descriptions and hours are rewritten, then opening-balance rows are
                        ' appended and the table re-sorted. The report is refreshed only after all
                        ' three steps, so it reads the finished data.
                        DtFamilyStatementLargeTableAdapter.FillByFamilyID(DsReports.dtFamilyStatementLarge, CInt(r("SelectedID")), dFromDate, dToDate)
                        ProcessEnrolmentID(DsReports.dtFamilyStatementLarge)
                        Add_OB_To_Dataset_By_FamilyID(DsReports.dtFamilyStatementLarge, dFromDate, CLng(r("SelectedID")))

                        rpt.Refresh()
                        'Update the progress bar
                        progbarUpdate.Increment(1)
                        DtFamilyDetailsTableAdapter.FillByFamilyID(DsReports.dtFamilyDetails, CInt(r("SelectedID")))
                        ' A family is exported only if it has rows and is not just a single row
                        ' flagged Skip. Add_OB_To_Dataset_By_FamilyID sets that flag for a zero
                        ' opening balance. One child with no transactions and a zero balance gives
                        ' exactly that row and no PDF.
                        If DsReports.dtFamilyStatementLarge.Rows.Count > 0 AndAlso Not (DsReports.dtFamilyStatementLarge.Rows.Count = 1 AndAlso CBool(DsReports.dtFamilyStatementLarge.Rows(0).Item("Skip"))) Then

                            ' The PDF is named from the first row's guardian surname and first
                            ' name. Two families with the same guardian names therefore write to
                            ' the same path.
                            strReportName = strFolder & DsReports.dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname") & "_" & DsReports.dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & ".pdf"

                            ' Print report to PDF 
                            PrintReport(strReportName)
                            ' Email is attempted only after a successful export. A failed export
                            ' has already shown its message and leaves this family's Message
                            ' untouched.
                            If ExportOption = "ToEmail" AndAlso mExportSucceeded Then

                                ' Check the email to ensure that it is valid 
                                Dim bSendEmail As Boolean = False
                                ' The address comes from the first dtFamilyDetails row, trimmed
                                ' and lower-cased. Only a non-empty value containing '@' is
                                ' mailed. Families failing this check get no Message entry, so the
                                ' retry rebuild does not pick them up.
                                Dim strEmail As String = Trim(DsReports.dtFamilyDetails.Rows(0).Item("Email").ToString).ToLower
                                If strEmail.Length > 0 Then    ' only try and enter email if there is something in the field
                                    If InStr(strEmail, "@", CompareMethod.Text) Then
                                        bSendEmail = True
                                    End If

                                End If

                                If bSendEmail Then

                                    Try


                                        ' Port 25 is used unless the centre's outgoing port is set
                                        ' above zero.
                                        Dim EmailPort As Integer = 25
                                        If clsCentreDetails.EmailOutgoingPort > 0 Then EmailPort = clsCentreDetails.EmailOutgoingPort
                                        Dim SmtpMail As New System.Net.Mail.SmtpClient(clsCentreDetails.EmailOutgoing, EmailPort)


                                        If clsCentreDetails.EmailSSL Then SmtpMail.EnableSsl = True
                                        Dim MyMailMessage As New System.Net.Mail.MailMessage
                                        Dim MyFrom As New System.Net.Mail.MailAddress(clsCentreDetails.EmailAddress)
                                        Dim MyTo As New System.Net.Mail.MailAddress(strEmail)
                                        ' Explicit credentials are supplied only when a username
                                        ' is set. Otherwise the client's default credential
                                        ' settings apply.
                                        If Trim(clsCentreDetails.EmailUsername) <> "" Then
                                            SmtpMail.UseDefaultCredentials = False
                                            Dim cred As New System.Net.NetworkCredential(clsCentreDetails.EmailUsername, clsCentreDetails.EmailPassword)
                                            SmtpMail.Credentials = cred.GetCredential(clsCentreDetails.EmailOutgoing, EmailPort, "Basic")
                                        End If

                                        MyMailMessage.From = MyFrom

                                        With MyMailMessage
                                            .To.Add(MyTo)
                                            .Subject = txtSubject.Text
                                            .Body = txtMessage.Text
                                            .Attachments.Add(New System.Net.Mail.Attachment(strReportName))

                                        End With
                                        ' The message is disposed even when Send throws. That also
                                        ' releases its attachment's handle on the PDF file, and
                                        ' the outer Catch still records the failure.
                                        Try
                                            SmtpMail.Send(MyMailMessage)
                                        Finally
                                            MyMailMessage.Dispose()
                                        End Try

                                        ' A successful send clears this family's Message. The
                                        ' update happens only when exactly one Families row has
                                        ' the ID.
                                        Dim tblr() As DataRow = DsReports.Families.Select("ID = " & r("SelectedID"))
                                        If tblr.Length = 1 Then
                                            tblr(0)("Message") = ""
                                        End If
                                        ' The log entry uses first name then surname, the reverse
                                        ' of the file name order.
                                        LogEmail(DsReports.dtFamilyStatementLarge.Rows(0).Item("GuardiansFirstName") & " " & DsReports.dtFamilyStatementLarge.Rows(0).Item("GuardiansSurname"), strEmail)

                                    Catch ex As Exception

                                        ' The inner exception's message is stored when there is
                                        ' one, otherwise the exception's own. Either way the retry
                                        ' button is shown and bEmailErrors triggers the summary
                                        ' box after the batch.
                                        bEmailErrors = True

                                        Dim tblr() As DataRow = DsReports.Families.Select("ID = " & r("SelectedID"))
                                        If tblr.Length = 1 Then
                                            If Not ex.InnerException Is Nothing Then
                                                tblr(0)("Message") = ex.InnerException.Message
                                                Me.butRetryEmails.Visible = True

                                            Else
                                                tblr(0)("Message") = ex.Message
                                                Me.butRetryEmails.Visible = True
                                            End If

                                        End If
                                    End Try
                                End If

                            End If
                        End If
                    End If

                Next
            End Using
            ' After emailing, ReportSelection is rebuilt from grid rows whose Message is
            ' non-empty. Those are the families with a recorded failure, so a second email run
            ' covers only them.
            If ExportOption = "ToEmail" Then
                Me.FamiliesTableAdapter.DeleteReportSelection()

                For Each dgr As DataGridViewRow In Me.DgvFamilies.Rows
                    If Not IsDBNull(dgr.Cells("Message").Value) AndAlso dgr.Cells("Message").Value > "" Then
                        ' add it to the table rs   InsertIntoReportSelection(  @Date  DATE,  @ReportType  INT,  @SelectedID  INT)
                        Me.FamiliesTableAdapter.InsertIntoReportSelection(Now.Date, 0, DirectCast(dgr.Cells("ID").Value, Integer?))
                    End If
                Next

            End If
        Else

            ' The preview path loads every selected family in one fill. It uses Add_OB_To_Dataset,
            ' which also inserts weekly hour totals, and hands rpt to the viewer, which keeps
            ' using it.
            rpt.DataDefinition.FormulaFields("DateRange").Text = "'For " & lblFromDate.Text & " To " & lblToDate.Text & "'"
            DtFamilyStatementLargeTableAdapter.Fill(DsReports.dtFamilyStatementLarge, dFromDate, dToDate)
            ProcessEnrolmentID(DsReports.dtFamilyStatementLarge)
            Add_OB_To_Dataset(DsReports.dtFamilyStatementLarge, dFromDate)
            Dim fmsv = New frmFamilyStatementsViewer(rpt)
            fmsv.Show()
            ' CURRENTLY THERE IS A THREAD ISSUE AUTO DISPOSE OF THE REPORT IS A PROBLEM WHEN IT IS PRINTED
            ' SHOULD NOT CLOSE DISPOSE THE REPORT IS REQUIRED JUST DO NOTHING THEN ALLOW THE OLD VERSION TO REMAIN AVALIABLE
        End If


        ' The closing label depends on the mode, and the progress bar is hidden on every path.
        If ExportOption = "ToPDF" Then

            Me.lblProgressText.Text = "Process complete files can be found in " & strFolder

        ElseIf ExportOption = "ToEmail" Then
            rpt.Close()
            rpt.Dispose()
            Me.lblProgressText.Text = "Emails Sent"
            If bEmailErrors Then MsgBox("There were errors sending emails please check the message column", MsgBoxStyle.OkOnly, "Email errors")
        Else
            Me.lblProgressText.Text = ""
        End If
        Me.progbarUpdate.Visible = False

    End Sub

    Private Sub ProcessEnrolmentID(dt As dsReports.dtFamilyStatementLargeDataTable)

        ' Entry types 4 and 9 have their short weekly descriptions expanded. Every row of those
        ' types is indented by five spaces so it reads as a sub-line under the row above it on the
        ' statement.
        For Each r As dsReports.dtFamilyStatementLargeRow In dt.Rows
            If Not r.IsEntryTypeNull AndAlso r.EntryType = 4 Then
                ' this will be weekly CCB 
                If Trim(r.Description.ToString) = "Weekly CCB" Then

                    r.Description = "Weekly Childcare Benefit"


                End If
                r.Description = "     " & r.Description

            ElseIf Not r.IsEntryTypeNull AndAlso r.EntryType = 9 Then
                ' this will be weekly CCR 
                If Trim(r.Description.ToString) = "Weekly CCR" Then

                    r.Description = "Weekly Childcare Rebate"


                End If
                r.Description = "     " & r.Description

            End If
            ' Hours is taken from the first positive of HoursAfter, HoursBefore and HoursVac.
            ' HoursAfter 0, HoursBefore 3.5 and HoursVac 2 give 3.5. If none is positive, Hours
            ' keeps its loaded value, or becomes 0 when null.
            If Not r.IsHoursAfterNull AndAlso r.HoursAfter > 0 Then
                r.Hours = r.HoursAfter
            ElseIf Not r.IsHoursBeforeNull AndAlso r.HoursBefore > 0 Then
                r.Hours = r.HoursBefore
            ElseIf Not r.IsHoursVacNull AndAlso r.HoursVac > 0 Then
                r.Hours = r.HoursVac
            End If
            If r.IsHoursNull Then r.Hours = 0

        Next


    End Sub


    ''' <summary>
    ''' An export failure is shown in a message box, and the caller then skips emailing that file.
    ''' </summary>
    Private Sub PrintReport(ByVal strPDFPath As String)
        ' The export goes to a disk file in PDF format, with the format options left at their
        ' defaults.
        Dim diskOpts As New DiskFileDestinationOptions
        Dim xlsOpts As New PdfRtfWordFormatOptions


        ' The folder is created on demand. Its path matches the strFolder that Print prefixes to
        ' each file name.
        If System.IO.Directory.Exists("C:\KMReportOutput") = False Then
            System.IO.Directory.CreateDirectory("C:\KMReportOutput")
        End If


        diskOpts.DiskFileName = strPDFPath
        With rpt.ExportOptions
            .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            .DestinationOptions = diskOpts
            .FormatOptions = xlsOpts
        End With
        mExportSucceeded = False
        Try

            rpt.Export()
            mExportSucceeded = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Used by the preview path. It adds an opening-balance row for every child of every family in
    ''' ReportSelection, then rebuilds the table in sorted order. A 'Weekly Total Hours' row follows
    ''' each child's week.
    ''' </summary>
    Private Sub Add_OB_To_Dataset(dtTrans As dsReports.dtFamilyStatementLargeDataTable, FromDate As Date)
        Dim conn As MySqlConnection = New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim strSQL As String
        strSQL = " SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
               " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, " & _
               " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
               " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.FamilyID, Children.YTDAbsences, Families.BPayReferenceNumber " & _
               " FROM            (((Families LEFT OUTER JOIN " & _
               "  Classifications ON Families.GuardiansSuburbID = Classifications.ID) INNER JOIN " & _
               "  ReportSelection ON Families.ID = ReportSelection.SelectedID) INNER JOIN " & _
               "  Children ON Children.FamilyID = Families.ID)"
        Dim objReader As MySqlDataReader
        Dim atdecOB As Decimal
        Dim datEndDate As Date
        ' Non-preschool centres pass the Monday of CCMSStartWeek to Calc_OB. Preschools pass the
        ' default Date.
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            datEndDate = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            datEndDate = #12:00:00 AM#
        End If

        Try

            cmd.Connection = conn
            cmd.CommandText = strSQL

            conn.Open()

            objReader = cmd.ExecuteReader()
            Dim ct As Integer
            Dim r As dsReports.dtFamilyStatementLargeRow

            While objReader.Read
                ct = 0
                ' Calc_OB gets FromDate itself here. The per-family variant passes the day before
                ' FromDate.
                atdecOB = Calc_OB(CLng(objReader.Item("ChildID")), datEndDate, FromDate)

                r = DirectCast(dtTrans.NewRow, dsReports.dtFamilyStatementLargeRow)
                With r
                    ' The row is dated the day before the period so it sorts ahead of every
                    ' transaction for the child. A positive balance gets EntryType 2 with the
                    ' amount, and a negative one gets EntryType 1 with the sign flipped, so -45.50
                    ' is stored as 45.50. A zero balance sets Skip and leaves Amount unset.
                    .TransDate = FromDate.AddDays(-1)
                    .FamilyID = CInt(objReader.Item("FamilyID").ToString)
                    .CHILDID = CInt(objReader.Item("CHILDID").ToString)
                    .Address2 = CStr(objReader.Item("Address2").ToString)
                    .ChildsName = CStr(objReader.Item("ChildsName").ToString)

                    .GuardiansFirstName = CStr(objReader.Item("GuardiansFirstName").ToString)
                    .GuardiansStreet = CStr(objReader.Item("GuardiansStreet").ToString)
                    .GuardiansSurname = CStr(objReader.Item("GuardiansSurname").ToString)
                    .GuardiansTitle = CStr(objReader.Item("GuardiansTitle").ToString)
                    .BPayReferenceNumber = CStr(objReader.Item("BPayReferenceNumber").ToString)
                    .InvoiceTo = CStr(objReader.Item("InvoiceTo").ToString)
                    .State = CStr(objReader.Item("State").ToString)
                    .Suburb = CStr(objReader.Item("Suburb").ToString)
                    .YTD1 = CShort(NumCheck(objReader.Item("YTDAbsences")))

                    .Skip = False

                    If atdecOB > 0 Then
                        .EntryType = 2
                        .Amount = atdecOB
                        .ExcursionCost = 0
                    ElseIf atdecOB < 0 Then
                        .EntryType = 1
                        .Amount = atdecOB * -1
                        .ExcursionCost = 0
                    Else
                        .Skip = True
                    End If
                    .Description = "Opening Balance "

                End With
                ' If we want the statements to open ballances to be held on the transactiosn table then we need to add it
                If ct = 0 Then
                    dtTrans.Rows.Add(r)
                End If

            End While


            '*******************************************************
            'Added for Totalling of Statements by week
            '*******************************************************

            Dim DtTemp As dsReports.dtFamilyStatementLargeDataTable = dtTrans.Copy
            ' The copy is the sorted source while dtTrans is cleared and refilled in the new
            ' order, with total rows interleaved.
            dtTrans.Rows.Clear()
            Dim PrevYW As String = ""
            Dim curYw As String = ""
            Dim PrevRow As DataRow = Nothing
            Dim weekHoursTotal As Decimal = 0
            Dim Prevchildid As Integer

            ' The sort groups rows by family, then by child, then by date. That order is what lets
            ' one pass detect week and child boundaries.
            DtTemp.DefaultView.Sort = "[GuardiansSurname],[GuardiansFirstName],[FamilyID],[ChildsName],[ChildID],[TransDate]"

            For i As Integer = 0 To DtTemp.Rows.Count - 1
                ' should be in correct sequence by now
                Dim dr As DataRow
                dr = DtTemp.DefaultView.Item(i).Row

                If IsDBNull(dr.Item("Absent")) Then
                    dr.Item("Absent") = False
                End If
                curYw = clsYearWeekDates.getYearWeekNumber(CDate(dr.Item("TransDate")), 0)
                Dim chid As Integer = CInt(dr.Item("ChildID"))

                ' A total row is emitted when the week or child changes and the running total is
                ' positive. Suppose week 1 holds Monday 2h and Wednesday 3h, and week 2 starts
                ' with Monday 4h. At the week-2 row, a 5-hour total dated week 1's Sunday is added
                ' before that row, and the total restarts at 4.
                If ((PrevYW <> "" AndAlso curYw <> PrevYW) OrElse (Prevchildid <> 0 AndAlso Prevchildid <> chid)) AndAlso weekHoursTotal > 0 Then   'if it is a new week then insert the total into the dataset
                    ' we have a prev week so add this one
                    Dim nr As DataRow = dtTrans.NewRow
                    nr.Item("GuardiansSurname") = PrevRow.Item("GuardiansSurname")
                    nr.Item("GuardiansFirstName") = PrevRow.Item("GuardiansFirstName")
                    nr.Item("BPayReferenceNumber") = PrevRow.Item("BPayReferenceNumber")
                    nr.Item("FamilyID") = PrevRow.Item("FamilyID")
                    nr.Item("ChildID") = PrevRow.Item("ChildID")
                    nr.Item("YTD1") = PrevRow.Item("YTD1")
                    nr.Item("TransDate") = GetMondayDateFromYW(PrevYW).AddDays(6)
                    nr.Item("Hours") = weekHoursTotal
                    nr.Item("Absent") = False
                    nr.Item("Description") = "Weekly Total Hours"
                    ' The running total restarts with the current row's hours, because this row
                    ' belongs to the new week or child.
                    If Not IsDBNull(dr.Item("Hours")) Then
                        weekHoursTotal = dr.Item("Hours")
                    Else
                        weekHoursTotal = 0
                    End If


                    dtTrans.Rows.Add(nr)

                Else
                    ' Adding totals to existing total
                    If Not IsDBNull(dr.Item("Hours")) Then
                        weekHoursTotal = weekHoursTotal + dr.Item("Hours")
                    End If
                End If
                PrevRow = dr
                PrevYW = curYw
                Prevchildid = chid
                ' Each original row is imported after any total for the preceding group, so totals
                ' sit between groups.
                dtTrans.ImportRow(dr)
            Next

            ' Add the totals for the last child 
            If weekHoursTotal > 0 AndAlso Not PrevRow Is Nothing Then
                Dim nr3 As DataRow = dtTrans.NewRow
                nr3.Item("GuardiansSurname") = PrevRow.Item("GuardiansSurname")
                nr3.Item("GuardiansFirstName") = PrevRow.Item("GuardiansFirstName")
                nr3.Item("BPayReferenceNumber") = PrevRow.Item("BPayReferenceNumber")
                nr3.Item("FamilyID") = PrevRow.Item("FamilyID")
                nr3.Item("ChildID") = PrevRow.Item("ChildID")
                nr3.Item("TransDate") = GetMondayDateFromYW(PrevYW).AddDays(6)
                nr3.Item("Hours") = weekHoursTotal
                nr3.Item("Absent") = False
                nr3.Item("Description") = "Weekly Total Hours"
                nr3.Item("YTD1") = PrevRow.Item("YTD1")
                dtTrans.Rows.Add(nr3)
            End If

            '*******************************************************
            'End of insertion of totals code
            '*******************************************************

        Catch dt As Exception
            ' Any failure shows a generic message. dtTrans keeps whatever rows were cleared or
            ' re-added before the exception.
            MsgBox("You Failed - Adding a new Row for OBs")

        Finally
            conn.Close()
            conn.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' The per-family version used by the file modes. The query selects one family ID instead of
    ''' joining ReportSelection, and the balance runs to the day before FromDate. YTD is set as well
    ''' as YTD1, and the rows are re-sorted by family, child and date without weekly totals.
    ''' </summary>
    Private Sub Add_OB_To_Dataset_By_FamilyID(dtTrans As dsReports.dtFamilyStatementLargeDataTable, FromDate As Date, FamilyID As Long)
        Dim conn As MySqlConnection = New MySqlConnection(gblConnectionString)
        Dim cmd As New MySqlCommand
        Dim strSQL As String
        strSQL = String.Format(" SELECT Families.ID, Families.GuardiansTitle, Families.GuardiansFirstName, Families.GuardiansSurname, Families.GuardiansStreet, " & _
               " Families.GuardiansTitle & ' ' & Families.GuardiansFirstName & ' ' & Families.GuardiansSurname AS InvoiceTo, " & _
               " Classifications.Name & ' ' & Classifications.Text1 & ' ' & Classifications.Text2 AS Address2, Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2  as PostCode, " & _
               " Children.Surname & ' ' & Children.FirstName AS ChildsName, Children.ID AS CHILDID, Children.FamilyID, Children.YTDAbsences, Families.BPayReferenceNumber " & _
               " FROM            ((Families LEFT OUTER JOIN " & _
               "  Classifications ON Families.GuardiansSuburbID = Classifications.ID) INNER JOIN " & _
               "  Children ON Children.FamilyID = Families.ID) where Families.ID = {0}", FamilyID)

        Dim objReader As MySqlDataReader
        Dim atdecOB As Decimal
        Dim datEndDate As Date
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            datEndDate = GetMondayDateFromYW(clsCentreDetails.CCMSStartWeek)
        Else
            datEndDate = #12:00:00 AM#
        End If

        Try

            cmd.Connection = conn
            cmd.CommandText = strSQL

            conn.Open()

            objReader = cmd.ExecuteReader()
            Dim ct As Integer
            Dim r As dsReports.dtFamilyStatementLargeRow

            While objReader.Read
                ct = 0
                ' The per-child balance runs up to the day before FromDate. The opening-balance
                ' row below carries that same date.
                atdecOB = Calc_OB(CLng(objReader.Item("ChildID")), datEndDate, DateAdd(DateInterval.Day, -1, FromDate))

                r = DirectCast(dtTrans.NewRow, dsReports.dtFamilyStatementLargeRow)
                With r
                    .TransDate = FromDate.AddDays(-1)
                    .FamilyID = objReader.Item("FamilyID")
                    .CHILDID = objReader.Item("CHILDID")
                    .Address2 = objReader.Item("Address2").ToString
                    .ChildsName = objReader.Item("ChildsName").ToString
                    .GuardiansFirstName = objReader.Item("GuardiansFirstName").ToString
                    .GuardiansStreet = objReader.Item("GuardiansStreet").ToString
                    .GuardiansSurname = objReader.Item("GuardiansSurname").ToString
                    .GuardiansTitle = objReader.Item("GuardiansTitle").ToString
                    .InvoiceTo = objReader.Item("InvoiceTo").ToString
                    .State = objReader.Item("State").ToString
                    .Suburb = objReader.Item("Suburb").ToString
                    .YTD = NumCheck(objReader.Item("YTDAbsences"))
                    .YTD1 = NumCheck(objReader.Item("YTDAbsences"))
                    .BPayReferenceNumber = objReader.Item("BPayReferenceNumber").ToString

                    .Skip = False
                    ' DoEvents repaints the label during the loop. It also processes any other
                    ' queued UI input before the next child.
                    Me.lblProgressText.Text = .GuardiansSurname & " " & .GuardiansFirstName
                    Application.DoEvents()

                    If atdecOB > 0 Then
                        .EntryType = 2
                        .Amount = atdecOB
                        .ExcursionCost = 0
                    ElseIf atdecOB < 0 Then
                        .EntryType = 1
                        .Amount = atdecOB * -1
                        .ExcursionCost = 0
                    Else
                        .Skip = True
                    End If
                    .Description = "Opening Balance "

                End With
                ' If we want the statements to open ballances to be held on the transactiosn table then we need to add it
                If ct = 0 Then
                    dtTrans.Rows.Add(r)
                End If

            End While

            Dim DtTemp As dsReports.dtFamilyStatementLargeDataTable = dtTrans.Copy

            dtTrans.Rows.Clear()
            ' The sort key is family, child and date only, so each child's opening balance, dated
            ' before the period, precedes that child's transactions.
            DtTemp.DefaultView.Sort = "[FamilyID],[ChildID],[TransDate]"

            For i As Integer = 0 To DtTemp.Rows.Count - 1
                ' should be in correct sequence by now
                Dim dr As DataRow
                dr = DtTemp.DefaultView.Item(i).Row

                dtTrans.ImportRow(dr)
            Next


        Catch dt As Exception
            MsgBox("You Failed - Adding a new Row for OBs")

        Finally
            conn.Close()
            conn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the column names, then each row's values, tab-separated, to the console.
    ''' </summary>
    Private Sub PrintTable(ByVal tbl As DataTable)
        Dim strLine As String = ""
        For Each col As DataColumn In tbl.Columns
            strLine &= col.ColumnName & vbTab
        Next
        Console.WriteLine(strLine)
        For Each row As DataRow In tbl.Rows
            strLine = ""

            For Each col As DataColumn In tbl.Columns
                strLine &= row(col.Ordinal) & vbTab
            Next
            Console.WriteLine(strLine)
        Next
    End Sub
    ''' <summary>
    ''' Reads the image file into the named column as bytes. A missing file or any read error falls
    ''' back to the embedded resource "EVNEFEN.nosig.jpg". If that also fails, the column is left
    ''' unchanged and nothing is reported.
    ''' </summary>
    Private Sub LoadImage(ByVal objDataRow As DataRow, ByVal strImageField As String, ByVal FilePath As String)
        Try

            If IO.File.Exists(FilePath) = False Then
                Throw New Exception("Image file not found:" & strImageField)
            End If
            Dim objFileStream As New IO.FileStream(FilePath, IO.FileMode.Open, IO.FileAccess.Read)

            Dim objBytes() As Byte = Nothing
            ReDim objBytes(objFileStream.Length)
            objFileStream.Read(objBytes, 0, Convert.ToInt32(objFileStream.Length))
            objFileStream.Close()
            objDataRow(strImageField) = objBytes

        Catch ex As Exception

            Try

                Dim objFileStreamx As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")

                Dim objBytes() As Byte = Nothing
                ReDim objBytes(objFileStreamx.Length)
                objFileStreamx.Read(objBytes, 0, Convert.ToInt32(objFileStreamx.Length))
                objFileStreamx.Close()
                objDataRow(strImageField) = objBytes
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Writes one LogFile row per sent email, with type 1 and the timestamp as text in "yyyy/MM/dd
    ''' HH:mm:ss" form. Any failure is ignored, so logging never interrupts sending.
    ''' </summary>
    Private Sub LogEmail(ByVal FamName As String, ByVal email As String)
        Dim conn As MySqlConnection = New MySqlConnection(gblConnectionString)
        Dim cmd As MySqlCommand = New MySqlCommand
        Dim strSQL As String
        strSQL = "Insert into LogFile (LOGTYPE,LOGNAME,EMAILADDRESS,LOGDATE) " & _
            "values(1,@LogName,@EmailAddress,@LogDate)"

        Try
            cmd.Connection = conn
            cmd.CommandText = strSQL
            cmd.Parameters.AddWithValue("@LogName", FamName)
            cmd.Parameters.AddWithValue("@EmailAddress", email)
            cmd.Parameters.AddWithValue("@LogDate", Now.ToString("yyyy\/MM\/dd HH:mm:ss"))
            conn.Open()
            cmd.ExecuteNonQuery()
        Catch ex2 As Exception
            'Never mind if not error logging what do you expect to happen
        Finally
            conn.Close()
            conn.Dispose()
        End Try
    End Sub

#Region " Floating list box code"
    ''' <summary>
    ''' Three fixed entries, IDs 0, -1 and -2, come before the real lists. AcceptChanges marks them
    ''' unchanged. Lists of Type 1 are then appended, and ListFamily is loaded for ListChanged and
    ''' butSetasDefault_Click.
    ''' </summary>
    Private Sub LoadList()
        Dim ListAdapter As New MySqlDataAdapter
        Dim tr As dsReports.ListRow
        tr = Me.DsReports.List.NewListRow
        tr.Name = "None"
        tr.ID = 0
        Me.DsReports.List.AddListRow(tr)
        tr = Me.DsReports.List.NewListRow
        tr.Name = "[Attended]"
        tr.ID = -1
        Me.DsReports.List.AddListRow(tr)
        tr = Me.DsReports.List.NewListRow
        tr.Name = "[Activity]"
        tr.ID = -2
        Me.DsReports.List.AddListRow(tr)
        Me.DsReports.List.AcceptChanges()


        ListAdapter.SelectCommand = New MySqlCommand("select * from List where Type = 1 ", New MySqlConnection(gblConnectionString))
        ListAdapter.Fill(DsReports.List)
        Dim tas As New EVNEFEN.dsReportsTableAdapters.ListFamilyTableAdapter
        tas.Connection = New MySqlConnection(gblConnectionString)
        tas.Fill(DsReports.ListFamily)

        Me.cmbList.DataSource = DsReports.List
        Me.cmbList.DisplayMember = "Name"
        Me.cmbList.ValueMember = "ID"
    End Sub
    ''' <summary>
    ''' Every tick is cleared first, so "None" (ID 0) leaves nothing selected. A positive ID ticks
    ''' that list's members. -1 ticks families with EntryType 2 transactions in the week range, and
    ''' -2 ticks families with any transaction in it.
    ''' </summary>
    Private Sub ListChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.butRetryEmails.Visible = False
        For Each r As dsReports.FamiliesRow In Me.DsReports.Families.Rows
            r.PrintStatement = False
        Next

        If cmbList.SelectedItem IsNot Nothing Then
            Dim rv As DataRowView = cmbList.SelectedItem
            If rv("ID") > 0 Then
                ' we have a list that we are changing  
                For Each r As dsReports.ListFamilyRow In DsReports.ListFamily.Select("ListID = " & rv("ID"))
                    ' The related FamiliesRow is Nothing when a list member is not among the
                    ' loaded Families, so that member is skipped.
                    If Not r.FamiliesRow Is Nothing Then
                        r.FamiliesRow.PrintStatement = True
                    End If

                Next
            ElseIf rv("ID") = -1 Then
                'this option is for all children who attended this week based on the acsuala data
                Dim dt As DataTable = GetWeekRangeTable("select distinct familyid from transactions where EntryType = 2 and yearweek >= @FromYW and yearweek <= @ToYW")

                For Each r As DataRow In dt.Rows
                    For Each r1 As dsReports.FamiliesRow In DsReports.Families.Select("ID = " & r(0))
                        r1.PrintStatement = True
                    Next
                Next

            ElseIf rv("ID") = -2 Then
                'this option is for all children who attended this week or next week based on the acsuala data or enrolment
                Dim dt As DataTable = GetWeekRangeTable("select distinct familyid from transactions where yearweek >= @FromYW and yearweek <= @ToYW")


                For Each r As DataRow In dt.Rows
                    For Each r1 As dsReports.FamiliesRow In DsReports.Families.Select("ID = " & NumCheck(r(0)))
                        r1.PrintStatement = True
                    Next
                Next


            End If
        End If
        Me.DgvFamilies.Refresh()

    End Sub

    ''' <summary>
    ''' The week bounds are the raw text box contents, not the parsed labels. On error a message is
    ''' shown and the empty or partly filled table is returned, so the caller may tick fewer
    ''' families.
    ''' </summary>
    Private Function GetWeekRangeTable(ByVal strSQL As String) As DataTable
        Dim dt As New DataTable
        Try
            Using da As New MySqlDataAdapter(strSQL, New MySqlConnection(gblConnectionString))
                da.SelectCommand.Parameters.AddWithValue("@FromYW", Me.txtFromWeekNo.Text)
                da.SelectCommand.Parameters.AddWithValue("@ToYW", Me.txtToWeekNo.Text)
                da.Fill(dt)
            End Using
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Only a real list (ID above 0) is saved. Each grid row's tick is compared with list
    ''' membership: ticked and absent adds a member, unticked and present deletes it. If the list
    ''' holds families 3 and 5 and the grid ticks 5 and 7, then 3 is removed and 7 added.
    ''' </summary>
    Private Sub butSetasDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSetasDefault.Click

        ' work out if to add to the listfamilyrecord

        Me.progbarUpdate.Visible = True
        progbarUpdate.Value = 0
        progbarUpdate.Maximum = Me.DgvFamilies.Rows.Count
        Try
            If cmbList.SelectedItem IsNot Nothing Then

                Dim rv As DataRowView = cmbList.SelectedItem
                Dim listid As Integer = rv("ID")
                If listid > 0 Then
                    Dim dg As DataGridView = Me.DgvFamilies
                    For Each dgvr As DataGridViewRow In dg.Rows
                        ' A row with no bound item is skipped but still advances the progress bar,
                        ' whose maximum is the grid's row count.
                        rv = dgvr.DataBoundItem
                        If Not rv Is Nothing Then
                            Dim rowFamily As DataRow() = DsReports.ListFamily.Select("FamilyID = " & rv("ID") & " and ListID = " & listid)
                            If rowFamily.Length > 0 Then
                                If Not CBool(dgvr.Cells("PrintStatement").Value) Then
                                    For Each r As DataRow In rowFamily
                                        r.Delete()
                                    Next
                                End If

                            Else
                                If CBool(dgvr.Cells("PrintStatement").Value) Then
                                    ' we need to add new record to the default list
                                    Dim MyListFamily As dsReports.ListFamilyRow = DsReports.ListFamily.NewListFamilyRow
                                    MyListFamily.FamilyID = dgvr.Cells("ID").Value
                                    MyListFamily.ListID = listid
                                    DsReports.ListFamily.AddListFamilyRow(MyListFamily)
                                End If
                            End If
                        End If
                        progbarUpdate.Value += 1
                    Next
                    ' Update writes the added and deleted ListFamily rows to the database.
                    ' AcceptChanges then clears their pending state so a later save does not
                    ' repeat them.
                    Dim tas As New EVNEFEN.dsReportsTableAdapters.ListFamilyTableAdapter
                    tas.Connection = New MySqlConnection(gblConnectionString)
                    tas.Update(DsReports.ListFamily)
                    DsReports.ListFamily.AcceptChanges()
                End If
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message)
        End Try

        Me.progbarUpdate.Visible = False

    End Sub

    Private Sub frmFamilyStatements_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The list combo and save button are hidden, and a hint is shown, when the combo holds a
        ' single item.
        If Me.cmbList.Items.Count = 1 Then  ' there are no lists to select from
            Me.butSetasDefault.Visible = False
            Me.cmbList.Visible = False
            MsgBox("You can select individuals each time or Create a list" & vbCrLf & "To Create a new List to go Setting - Manage Lists", , "Save Time - Try Using a Set List")
        End If
    End Sub

    ''' <summary>
    ''' The RowFilter is set on Families.DefaultView and stays in effect after this call. ToTable
    ''' copies only the ticked rows for the report.
    ''' </summary>
    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click

        ' Print the selected Customers
        Dim rpt As New crtSelectedList
        Dim tbl As DataTable
        Dim sel As System.Data.DataView = Me.DsReports.Families.DefaultView
        sel.RowFilter = "PrintStatement = True"
        tbl = sel.ToTable

        rpt.SetDataSource(tbl)
        rpt.DataDefinition.FormulaFields("ReportHeading").Text = "'Families Selected for Statements '"
        Dim frm As New frmReportsViewer(rpt, "Selected List")
        frm.Show()
    End Sub

#End Region

    ''' <summary>
    ''' Rows whose Message is non-blank and not "Sent" are ticked, and all others unticked, using
    ''' the cell at index 4. Every Message is then blanked, so a second click would untick
    ''' everything.
    ''' </summary>
    Private Sub butRetryEmails_Click(sender As Object, e As EventArgs) Handles butRetryEmails.Click

        For Each dgr As DataGridViewRow In Me.DgvFamilies.Rows
            If Not IsNothing(dgr.Cells("Message").Value) Then
                ' IS THE DESCRIPTION BLANK
                If dbNullCheck(dgr.Cells("Message").Value.ToString) > "" AndAlso dgr.Cells("Message").Value <> "Sent" Then
                    dgr.Cells(4).Value = True
                Else
                    dgr.Cells(4).Value = False
                End If
            Else
                dgr.Cells(4).Value = False
            End If
            dgr.Cells("Message").Value = ""
        Next
        Me.butRetryEmails.Visible = False
    End Sub

    Private Sub chkBpay_CheckedChanged(sender As Object, e As EventArgs) Handles chkBpay.CheckedChanged
        ' Each payment checkbox hides the other while ticked, so the user cannot tick both at once
        ' from the form.
        If chkBpay.Checked Then
            chkEasyPay.Visible = False
        Else
            chkEasyPay.Visible = True
        End If
    End Sub

    Private Sub chkEasyPay_CheckedChanged(sender As Object, e As EventArgs) Handles chkEasyPay.CheckedChanged
        If chkEasyPay.Checked Then
            chkBpay.Visible = False
        Else
            chkBpay.Visible = True
        End If
    End Sub

    Private Sub butReportHeading_Click(sender As Object, e As EventArgs) Handles butReportHeading.Click
        ' Blank input, including Cancel, which returns an empty string from InputBox, changes
        ' nothing. Otherwise the heading is trimmed and cut to 30 characters.
        Dim ReportHeading As String = dbNullCheck(InputBox("Enter Heading to appear on Family Statement", "Statement Heading"))
        ReportHeading = Trim(ReportHeading)
        If ReportHeading > "" Then
            ReportHeading = Mid(ReportHeading, 1, 30)
            Try
                Using conn As New MySqlConnection(gblConnectionString)
                    Using cmd As New MySqlCommand("Update CustomReports Set Heading1 = @Heading  Where Name = 'Family Statements'", conn)
                        cmd.Parameters.AddWithValue("@Heading", ReportHeading)
                        conn.Open()
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch ex As Exception
                MsgBox("Error: " & ex.Message)
            End Try
            ' The caption updates even when the database update failed, so it can differ from the
            ' stored heading until the form reloads.
            butReportHeading.Text = ReportHeading
        End If

    End Sub

End Class
