' Downloads CCB payment lines from the remittance web service into the CCMSPayments table, lists
' the stored payments for a year-week or a range of year-weeks, and posts them into the CCBSummary
' and Transactions tables. A download handler calls DownloadPayments or DownloadPaymentsRemitance
' once for each approval id the centre type uses, then reloads the list through LoadListView. The
' update handlers read their rows back from lvPayments, so a list must be loaded before an update
' runs. The column index fields must match the order in which LoadListView adds subitems. In auto
' mode the form loads, updates and closes itself as soon as it becomes visible.
Imports EVNEFEN.CCMSRemittanceInterface
Imports MySql.Data.MySqlClient
Imports Microsoft.Web.Services3.Design
Imports Microsoft.Web.Services3.Security.Tokens
Imports System.ComponentModel

Public Class frmQueryPaymentsCCBApprovals
    ''' <summary>
    ''' The command builder is bound to daPayments so that daPayments.Update can generate insert,
    ''' update and delete statements. DownloadPaymentsRemitance writes through this pair, and both
    ''' are created together in the Load handler.
    ''' </summary>
    Private cmdCommand As MySqlCommandBuilder
    Private daPayments As MySqlDataAdapter
    Private dsPayments As New DataSet
    Private dtPayments As New DataTable

    ''' <summary>
    ''' Given to daPayments in the Load handler. The adapter opens and closes it around each fill
    ''' and update, so it is never opened here directly.
    ''' </summary>
    Private cn As MySqlConnection
    Private SelectedTypeOfCare As String
    Private SelectedCCBApprovalID As String
    Private ServiceApprovalDate As Date


    ''' <summary>
    ''' Zero-based subitem positions in an lvPayments row. Each one must equal the position at which
    ''' LoadListView adds that value, because UpdatePayments and the selection total read cells by
    ''' these indexes. colCCBAmount points at the GSTExclusiveAmount cell, which holds
    ''' currency-formatted text.
    ''' </summary>
    Dim colWeekEnding As Integer = 0
    Dim colChildFullName As Integer = 1
    Dim colClearingNumber As Integer = 2
    Dim colProcessingDate As Integer = 3
    Dim colDatePaid As Integer = 4
    Dim colCCBAmount As Integer = 5
    Dim colCCBApprovalId As Integer = 6
    Dim colPaymentType As Integer = 7
    Dim colPaymentOrRefund As Integer = 8
    Dim colRemittanceDescription As Integer = 9
    Dim colEnrolmentId As Integer = 10
    Dim colAttendanceId As Integer = 11
    Dim colPayeeId As Integer = 12
    Dim colFinancialYear As Integer = 13
    Dim colInvoiceNumber As Integer = 14
    Dim colOrganisationInvoiceNumber As Integer = 15
    Dim colOffsetIndicator As Integer = 16
    Dim colChildID As Integer = 17
    Dim colFamilyID As Integer = 18
    ''' <summary>
    ''' Reset by the download click and raised by DownloadPayments for every payment line it
    ''' examines. When several approval ids are downloaded in one click, the count keeps growing
    ''' across all of them.
    ''' </summary>
    Dim RecordsProcessed As Integer
    ''' <summary>
    ''' StartDate and EndDate hold the inclusive date range that LoadListView last used for its
    ''' query.
    ''' </summary>
    Dim StartDate As Date
    Dim EndDate As Date
    Dim UpdateAll As Boolean
    ''' <summary>
    ''' True only when the form is built with AutoUpdate True. It makes the VisibleChanged handler
    ''' run the load-and-update sequence, and it suppresses the completion message boxes. The
    ''' Closing handler clears it again.
    ''' </summary>
    dim RunAutoUpdate as boolean

    ''' <summary>
    ''' Builds the form for auto mode and sets a default range. The second week controls are shown
    ''' and the range box is ticked. The first week comes from the centre's CCMS start week, and the
    ''' second is a fixed year-week value.
    ''' </summary>
    Public Sub New(byval AutoUpdate as boolean )


        ' This call is required by the designer.
        InitializeComponent()
        RunAutoUpdate = AutoUpdate

        ' Add any initialization after the InitializeComponent() call.
        lblWeekEndingDate2.Visible = True
        lblYearWeek2.Visible = True
        txtYearWeek2.Visible = True
        txtEndingDate2.Visible = True
        chkIncEndWeek.Checked = True
        ' Assigning the week text raises txtYearWeek_TextChanged, which already fills the ending
        ' date. The next two lines then set both ending dates directly.
        txtYearWeek.Text = clsCentreDetails.CCMSStartWeek
        txtYearWeek2.Text = "1748"
        ' The ending date is the Monday of the week plus six days, which is the following Sunday.
        ' LoadListView and the TextChanged handler use the same rule.
        txtEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)))
        txtEndingDate2.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek2.Text)))

    End Sub

    ''' <summary>
    ''' Leaves RunAutoUpdate False and the week boxes as the designer set them, so the form waits
    ''' for the user.
    ''' </summary>
    Public Sub New()


        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' In auto mode, showing the form loads the list for the first week box, or for the whole range
    ''' when the box is ticked. It then runs the update handler as if the button had been clicked,
    ''' and closes. The DoEvents calls let the status label repaint between these long synchronous
    ''' steps.
    ''' </summary>
    Private Sub frmQueryPaymentsCCBApprovals_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If RunAutoUpdate Then
            Application.DoEvents()
            lblRecordsProcessed.Text = "Loading Payments"
            Application.DoEvents()
            LoadListView(txtYearWeek.Text)
            lblRecordsProcessed.Text = "Loading Payments"
            Application.DoEvents()
            ' The update handler still applies its check for the current or a future week. If
            ' either week box is the current year-week or later, the update is refused with a
            ' message and the form still closes.
            butUpdate_Click(butUpdate, EventArgs.Empty)
            Application.DoEvents()

            ' Closing raises the Closing handler, which clears RunAutoUpdate before the form is
            ' hidden.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Releases the adapter, the command builder and the data objects. daPayments and cmdCommand
    ''' are only created in the Load handler.
    ''' </summary>
    Private Sub frmQueryPaymentsCCBApprovals_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        daPayments.Dispose()
        cmdCommand.Dispose()
        dsPayments.Dispose()
        dtPayments.Dispose()
    End Sub

    Private Sub frmQueryPaymentsCCBApprovals_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub
    ''' <summary>
    ''' Sizes the form from its parent form's client area, so the form has to be shown inside one.
    ''' The update button stays disabled until the current payments button has loaded a list for it
    ''' to read.
    ''' </summary>
    Private Sub frmQueryPaymentsCCBApprovals_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        Me.Top = 10
        Me.Height = ParentForm.ClientSize.Height - 250
        Me.Width = ParentForm.ClientSize.Width - 100
        butDownloadPayments.Visible = True
        butUpdate.Visible = True
        butUpdate.Enabled = False
        ' This shared adapter reads all of CCMSPayments. DownloadPaymentsRemitance fills and
        ' updates through it, so that method can only run after this handler.
        cn = New MySqlConnection(gblConnectionString)
        daPayments = New MySqlDataAdapter("Select * from CCMSPayments", cn)
        cmdCommand = New MySqlCommandBuilder(daPayments)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Pages through QueryPayments for one approval id, 20 lines a page. Lines whose
    ''' PaymentLineItemId is not yet stored are inserted; lines already stored get their dates,
    ''' clearing number and amount refreshed. NewRecordsCounter grows with each insert.
    ''' FirstWeekFound is lowered to the earliest attendance year-week seen, so the caller can widen
    ''' the update range. The last download date is saved only when no page failed.
    ''' </summary>
    Private Sub DownloadPayments(SelectedCCBApprovalID As String, ByRef NewRecordsCounter As Integer, ByRef FirstWeekFound As String)
        Dim DownloadFrom As Date
        Dim DownloadToDate As Date
        Dim PaymentIndex As Integer
        Dim assertion As UsernameOverTransportAssertion
        Dim UTvalue As UsernameToken
        Dim DirectDebitFinished As Boolean
        Dim PageRequested As Integer = 0
        Dim ErrorOccured As Boolean
        DirectDebitFinished = False
        ErrorOccured = False
        ' The service is asked for lines updated since the ending date of the first week box. If a
        ' last download date is recorded and is earlier, that date is used instead. For example,
        ' if the last download was recorded four days before the ending date, those four extra
        ' days are included. MinValue means no download was recorded, and the ending date stands.
        DownloadToDate = DateCheck(txtEndingDate.Text)
        DownloadFrom = DateAdd(DateInterval.Day, -7, DownloadToDate)
        Dim gblStartSystemDate = GetLastPaymentDownloadDate()
        If gblStartSystemDate <> System.DateTime.MinValue AndAlso gblStartSystemDate < DownloadToDate Then

            DownloadToDate = gblStartSystemDate
        End If

        ' An empty password stops the method before any service call. Nothing is counted and the
        ' last download date is left unchanged.
        If clsCentreDetails.CCMSPassword.Length = 0 Then
            MsgBox("No User Password", MsgBoxStyle.OkOnly, "Password Required")
            Exit Sub
        End If

        ' Create the UsernameToken.
        Dim DirectDebitPolicy As New Policy
        DirectDebitPolicy.Assertions.Add(New UsernameOverTransportAssertion())
        Dim DirectDebit As New CCMSRemittanceInterface.FaCSIARemittanceInterface
        Dim DirectDebitInput As New QueryPayments_Input
        Dim DirectDebitOutput As New QueryPayments_Output
        UTvalue = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        DirectDebit.Url = gblFaCSIA_URL

        DirectDebit.SetClientCredential(UTvalue)
        DirectDebit.SetPolicy(DirectDebitPolicy)
        DirectDebitInput.TransactionId = System.Guid.NewGuid.ToString()
        DirectDebitInput.SourceSystemCode = gblSourceSystemCode
        DirectDebitInput.CCBApprovalId = SelectedCCBApprovalID
        ' The Specified flag must be True; otherwise the generated proxy leaves UpdatedSince out
        ' of the request.
        DirectDebitInput.UpdatedSinceSpecified = True
        DirectDebitInput.UpdatedSince = DownloadToDate
        DirectDebitInput.PageSize = "20"

        ' Each pass asks for the next page number, starting at 1. The loop ends when the service
        ' marks the page as the last, when it returns anything but "OK", or when the call throws.
        Do Until DirectDebitFinished
            PageRequested = PageRequested + 1
            DirectDebitInput.PageNumber = CStr(PageRequested)
            Try
                DirectDebitOutput = DirectDebit.QueryPayments(DirectDebitInput)

                ' LastPage is compared with the text "true". Any other value means more pages
                ' follow.
                DirectDebitFinished = DirectDebitOutput.LastPage = "true"
                If DirectDebitOutput.ReturnMessage = "OK" Then

                    ' For every OK page the whole CCMSPayments table is read again into a fresh
                    ' data set. Lines inserted on earlier pages are therefore found as existing
                    ' and are not inserted twice.
                    Dim DirectDebitCN As New MySqlConnection(gblConnectionString)

                    DirectDebitCN.Open()
                    Using DirectDebitDA As New MySqlDataAdapter("Select * From CCMSPayments", DirectDebitCN)
                        Dim DirectDebitCB As New MySqlCommandBuilder(DirectDebitDA)
                        Using DirectDebitDS As New DataSet("Payments")
                            ' FillSchema brings in the key and the column types. The command
                            ' builder needs the key to produce update and delete statements, and
                            ' new rows need the types to take the right values.
                            DirectDebitDA.FillSchema(DirectDebitDS, SchemaType.Source, "Payments")
                            DirectDebitDA.Fill(DirectDebitDS, "Payments")

                            Dim DirectDebitDT As DataTable = Nothing
                            Try
                                DirectDebitDT = DirectDebitDS.Tables("Payments")
                            Catch ex As Exception
                                MsgBox(ex.Message)
                            End Try
                            Try
                                Dim PaymentDate As Date = #12:00:00 AM#
                                ' Each payment line is matched to stored rows by
                                ' PaymentLineItemId, through a DataTable filter built from the id
                                ' text.
                                For PaymentIndex = 0 To DirectDebitOutput.ListOfPayments.Length - 1
                                    If DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentLineItemId <> Nothing Then
                                        Dim DirectDebitDR() As DataRow
                                        DirectDebitDR = DirectDebitDT.Select("PaymentLineItemId = '" & DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentLineItemId & "'")
                                        Try
                                            ' A line with an attendance id is used to look for the
                                            ' earliest week: its WeekEnding is read from
                                            ' CCMSAttendance and turned into a year-week. A line
                                            ' without one is shown in the message label with its
                                            ' clearing number, its GST inclusive amount and its
                                            ' description. Errors in this block are ignored, and
                                            ' the line is still stored.
                                            If IsNothing(DirectDebitOutput.ListOfPayments(PaymentIndex).AttendanceId) = False Then

                                                Dim AttendanceYearWeek = clsYearWeekDates.GetYWFromDate(DateCheck(GetAttendanceWeekEnding(DirectDebitOutput.ListOfPayments(PaymentIndex).AttendanceId.ToString)))
                                                ' A year-week of "0100" is never taken as the
                                                ' earliest. Year-weeks are compared as text, so
                                                ' "1802" sorts before "1805". The caller starts
                                                ' FirstWeekFound at the first week box, so only
                                                ' earlier weeks replace it.
                                                If AttendanceYearWeek <> "0100" Then
                                                    If FirstWeekFound = "" OrElse AttendanceYearWeek < FirstWeekFound Then
                                                        FirstWeekFound = AttendanceYearWeek
                                                    End If
                                                End If

                                            Else
                                                If IsNothing(DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber) = False Then

                                                    lblISSPaymentMessage.Text = "Clearing No: " & DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber.ToString & "   Includes Other Payments  " & Format(DirectDebitOutput.ListOfPayments(PaymentIndex).GSTInclusiveAmount, "C2")
                                                    If IsNothing(DirectDebitOutput.ListOfPayments(PaymentIndex).RemittanceDescription) = False Then
                                                        lblISSPaymentMessage.Text = lblISSPaymentMessage.Text & "   " & DirectDebitOutput.ListOfPayments(PaymentIndex).RemittanceDescription.ToString
                                                    End If

                                                End If
                                                Application.DoEvents()

                                            End If
                                        Catch ex As Exception

                                        End Try
                                        ' A new line is written with today as ChgDate, the GST
                                        ' exclusive amount rounded to two places and PayeeId as
                                        ' text. Each insert is saved at once and its changes
                                        ' accepted, so a failure later in the page leaves the
                                        ' earlier lines stored.
                                        If DirectDebitDR.Length = 0 Then

                                            Dim ItemAdd As DataRow
                                            ItemAdd = DirectDebitDT.NewRow()
                                            ItemAdd("ChgDate") = Today
                                            ItemAdd("PaymentLineItemID") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentLineItemId)
                                            ItemAdd("PayeeId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PayeeId).ToString
                                            ItemAdd("ClearingNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber)
                                            ItemAdd("CCBApprovalId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).CCBApprovalId)
                                            ItemAdd("DatePaid") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).DatePaid)
                                            ItemAdd("FinancialYear") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).FinancialYear)
                                            ItemAdd("InvoiceNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).InvoiceNumber)
                                            ItemAdd("OrganisationInvoiceNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).OrganisationInvoiceNumber)
                                            ItemAdd("PaymentType") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentType)
                                            ItemAdd("RemittanceDescription") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).RemittanceDescription)
                                            ItemAdd("ProcessingDate") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ProcessingDate)
                                            ItemAdd("GSTExclusiveAmount") = dbNullCheck(Math.Round(DirectDebitOutput.ListOfPayments(PaymentIndex).GSTExclusiveAmount, 2))
                                            ItemAdd("PaymentOrRefund") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentOrRefund)
                                            ItemAdd("OffsetIndicator") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).OffsetIndicator)
                                            ItemAdd("EnrolmentId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).EnrolmentId)
                                            ItemAdd("AttendanceId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).AttendanceId)
                                            DirectDebitDT.Rows.Add(ItemAdd)
                                            DirectDebitDA.Update(DirectDebitDS, "Payments")
                                            DirectDebitDS.Tables("Payments").AcceptChanges()
                                            NewRecordsCounter = NewRecordsCounter + 1
                                        Else
                                            ' When two or more stored rows share the id, only the
                                            ' second row is deleted and none is refreshed on this
                                            ' pass. A later download, finding a single row,
                                            ' refreshes it.
                                            If DirectDebitDR.Length > 1 Then
                                                DirectDebitDR(1).Delete()
                                                DirectDebitDA.Update(DirectDebitDS, "Payments")
                                                DirectDebitDS.Tables("Payments").AcceptChanges()

                                            Else
                                                ' With a single stored row, the clearing number, the
                                                ' paid and processing dates and the unrounded amount
                                                ' are overwritten. GetChanges sends only this
                                                ' modified row to the database. PaymentDate keeps
                                                ' the paid date for the progress label.
                                                Dim EditItem As DataRow
                                                EditItem = DirectDebitDR(0)
                                                EditItem("ClearingNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber)
                                                EditItem("DatePaid") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).DatePaid)
                                                EditItem("ProcessingDate") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ProcessingDate)
                                                EditItem("GSTExclusiveAmount") = DirectDebitOutput.ListOfPayments(PaymentIndex).GSTExclusiveAmount
                                                PaymentDate = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).DatePaid)

                                                Dim objChanges As DataSet = DirectDebitDS.GetChanges()
                                                DirectDebitDA.Update(objChanges, "Payments")

                                                DirectDebitDS.Tables("Payments").AcceptChanges()
                                                objChanges.Dispose()
                                            End If
                                        End If
                                    Else
                                        ' A line without a PaymentLineItemId is reported and not
                                        ' stored, but it is still counted as processed.
                                        MsgBox("Payment Line = Nothing")
                                    End If

                                    RecordsProcessed = RecordsProcessed + 1
                                    ' When the uppercased centre password equals a fixed string,
                                    ' the progress label also shows the paid date of the last
                                    ' refreshed line.
                                    If UCase(clsCentreDetails.KMLoginPassword) = "<DEBUG-PASSWORD>" Then
                                        lblRecordsProcessed.Text = "Records Checked " & RecordsProcessed & "  " & PaymentDate
                                    Else
                                        lblRecordsProcessed.Text = "Records Checked " & RecordsProcessed
                                    End If
                                    Application.DoEvents()
                                Next PaymentIndex

                            Catch ex As Exception
                                ' An exception ends the rest of the current page. Cancel leaves
                                ' the whole method at once; OK records an error and goes on to the
                                ' next page. Either way, the last download date will not be saved.
                                If MsgBox(ex.Message & " " & ex.Source, MsgBoxStyle.OkCancel, "Record Locked") = MsgBoxResult.Cancel Then
                                    Exit Sub
                                Else
                                    ErrorOccured = True
                                End If
                            End Try
                            DirectDebitDT.Dispose()
                        End Using
                    End Using
                Else
                    ' "No records found" ends paging without a message. Any other text is shown
                    ' with the approval id in the title. In both cases the loop stops and, with no
                    ' error flagged, the download date is saved.
                    Select Case DirectDebitOutput.ReturnMessage
                        Case "No records found"
                        Case Else
                            MsgBox(DirectDebitOutput.ReturnMessage, MsgBoxStyle.OkOnly, "Message for " & SelectedCCBApprovalID)
                    End Select

                    DirectDebitFinished = True
                End If
            Catch ex As Exception
                ' A failed service call ends paging for this approval id and flags an error, so
                ' the download date is kept as it was.
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "CCMS System Not Available")
                DirectDebitFinished = True
                ErrorOccured = True
            End Try
        Loop

        ' Today is saved as the last download date only when every page succeeded. After a
        ' failure, the next run asks again from the older date.
        If Not ErrorOccured Then
            SetLastPaymentDownloadDate(Date.Today)
        End If

    End Sub

    ''' <summary>
    ''' Returns the WeekEnding of the attendance with this service-side id, or Nothing when no row
    ''' matches, as ExecuteScalar does. The caller passes the result through DateCheck. Each call
    ''' opens its own connection.
    ''' </summary>
    Private Function GetAttendanceWeekEnding(AttendanceId As String) As Object
        Using cnWeek As New MySqlConnection(gblConnectionString)
            Using cmdWeek As New MySqlCommand("Select WeekEnding From CCMSAttendance Where FacSIAAttendanceID = @AttendanceID", cnWeek)
                cmdWeek.Parameters.AddWithValue("@AttendanceID", AttendanceId)
                cnWeek.Open()
                Return cmdWeek.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Pages through QueryRemittance 100 lines at a time. It inserts, de-duplicates and refreshes
    ''' by PaymentLineItemId as DownloadPayments does, but through the shared daPayments adapter.
    ''' The approval id passed in appears only in message titles, because the request sets neither
    ''' an approval id nor a date. A refresh changes only the clearing number and the paid date. New
    ''' rows get no ChgDate and an unrounded amount, no earliest week is tracked, and no download
    ''' date is saved.
    ''' </summary>
    Private Sub DownloadPaymentsRemitance(SelectedCCBApprovalID As String, ByRef NewRecordsCounter As Integer)
        Dim PaymentIndex As Integer
        Dim RecordsChecked As Integer
        Dim assertion As UsernameOverTransportAssertion
        Dim UTvalue As UsernameToken
        Dim DirectDebitFinished As Boolean
        Dim PageRequested As Integer = 0

        DirectDebitFinished = False

        If clsCentreDetails.CCMSPassword.Length = 0 Then
            MsgBox("No User Password", MsgBoxStyle.OkOnly, "Password Required")
            Exit Sub
        End If

        ' Create the UsernameToken.
        Dim DirectDebitPolicy As New Policy
        DirectDebitPolicy.Assertions.Add(New UsernameOverTransportAssertion())
        Dim DirectDebit As New CCMSRemittanceInterface.FaCSIARemittanceInterface
        Dim DirectDebitInput As New CCMSRemittanceInterface.QueryRemittance_Input
        Dim DirectDebitOutput As New CCMSRemittanceInterface.QueryRemittance_Output
        UTvalue = New UsernameToken(clsCentreDetails.CCMSLoginID, clsCentreDetails.CCMSPassword, PasswordOption.SendPlainText)
        DirectDebit.Url = gblFaCSIA_URL

        DirectDebit.SetClientCredential(UTvalue)
        DirectDebit.SetPolicy(DirectDebitPolicy)
        DirectDebitInput.TransactionId = System.Guid.NewGuid.ToString()
        DirectDebitInput.SourceSystemCode = gblSourceSystemCode
        DirectDebitInput.PageSize = "100"

        Do Until DirectDebitFinished
            PageRequested = PageRequested + 1
            DirectDebitInput.PageNumber = CStr(PageRequested)
            Try
                DirectDebitOutput = DirectDebit.QueryRemittance(DirectDebitInput)
                DirectDebitFinished = DirectDebitOutput.LastPage = "true"
                If DirectDebitOutput.ReturnMessage = "OK" Then

                    Dim DirectDebitCN As New MySqlConnection(gblConnectionString)
                    DirectDebitCN.Open()

                    ' Rows are read and written through daPayments and its command builder, both
                    ' created in the Load handler.
                    Using DirectDebitDS As New DataSet("Payments")
                        daPayments.FillSchema(DirectDebitDS, SchemaType.Source, "Payments")
                        daPayments.Fill(DirectDebitDS, "Payments")
                        Dim DirectDebitDT As DataTable = DirectDebitDS.Tables("Payments")
                        Try
                            ' Every line is looked up by its PaymentLineItemId; lines without one
                            ' are not set aside here.
                            For PaymentIndex = 0 To DirectDebitOutput.ListOfPayments.Length - 1

                                Dim ItemID As CCMSRemittanceInterface.Payment = DirectDebitOutput.ListOfPayments(PaymentIndex)
                                Dim DirectDebitDR() As DataRow
                                DirectDebitDR = DirectDebitDT.Select("PaymentLineItemId = '" & DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentLineItemId & "'")
                                If DirectDebitDR.Length = 0 Then

                                    Dim ItemAdd As DataRow
                                    ItemAdd = DirectDebitDT.NewRow()
                                    ItemAdd("PaymentLineItemID") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentLineItemId)
                                    ItemAdd("PayeeId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PayeeId)
                                    ItemAdd("ClearingNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber)
                                    ItemAdd("CCBApprovalId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).CCBApprovalId)
                                    ItemAdd("DatePaid") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).DatePaid)
                                    ItemAdd("FinancialYear") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).FinancialYear)
                                    ItemAdd("InvoiceNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).InvoiceNumber)
                                    ItemAdd("OrganisationInvoiceNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).OrganisationInvoiceNumber)
                                    ItemAdd("PaymentType") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentType)
                                    ItemAdd("RemittanceDescription") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).RemittanceDescription)
                                    ItemAdd("ProcessingDate") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ProcessingDate)
                                    ItemAdd("GSTExclusiveAmount") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).GSTExclusiveAmount)
                                    ItemAdd("PaymentOrRefund") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).PaymentOrRefund)
                                    ItemAdd("OffsetIndicator") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).OffsetIndicator)
                                    ItemAdd("EnrolmentId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).EnrolmentId)
                                    ItemAdd("AttendanceId") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).AttendanceId)
                                    DirectDebitDT.Rows.Add(ItemAdd)
                                    daPayments.Update(DirectDebitDS, "Payments")
                                    DirectDebitDS.Tables("Payments").AcceptChanges()
                                    NewRecordsCounter = NewRecordsCounter + 1

                                Else
                                    ' The rule for duplicates matches DownloadPayments: only the
                                    ' second stored row is deleted and nothing is refreshed on
                                    ' this pass.
                                    If DirectDebitDR.Length > 1 Then
                                        DirectDebitDR(1).Delete()
                                        daPayments.Update(DirectDebitDS, "Payments")
                                        DirectDebitDS.Tables("Payments").AcceptChanges()

                                    Else
                                        Dim EditItem As DataRow
                                        EditItem = DirectDebitDR(0)
                                        EditItem("ClearingNumber") = dbNullCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).ClearingNumber)
                                        EditItem("DatePaid") = DateCheck(DirectDebitOutput.ListOfPayments(PaymentIndex).DatePaid)
                                        Dim objChanges As DataSet = DirectDebitDS.GetChanges()
                                        daPayments.Update(objChanges, "Payments")
                                        DirectDebitDS.Tables("Payments").AcceptChanges()
                                        objChanges.Dispose()
                                    End If
                                End If
                                ' RecordsChecked starts at zero on every call, so with several
                                ' approval ids the label count restarts for each one.
                                RecordsChecked = RecordsChecked + 1
                                lblRecordsProcessed.Text = "Records Checked " & RecordsChecked
                                Application.DoEvents()
                            Next PaymentIndex
                        Catch ex As Exception
                            ' An error abandons the rest of this page, but paging carries on.
                            ' There is no cancel choice here.
                            MsgBox(ex.Message & " " & ex.Source)
                        End Try
                        DirectDebitDT.Dispose()
                    End Using

                Else
                    Select Case DirectDebitOutput.ReturnMessage
                        Case "No records found"
                        Case Else
                            MsgBox(DirectDebitOutput.ReturnMessage, MsgBoxStyle.OkOnly, "Message for " & SelectedCCBApprovalID)
                    End Select
                    DirectDebitFinished = True
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "CCMS System Not Available")
                DirectDebitFinished = True
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Fills lvPayments with the stored payments whose attendance week ending lies in the chosen
    ''' range, and shows their total. Rows are ordered by WeekEnding, surname, first name and
    ''' approval id. With the range box ticked, the range runs from the Monday of strYearWeek to the
    ''' Sunday of the second week box. Otherwise it is the single week strYearWeek, and the first
    ''' ending date box is rewritten to match.
    ''' </summary>
    Public Sub LoadListView(strYearWeek As String)

        Dim strSql As String
        Dim PayDate As Date
        Dim DatePaid As Date
        Dim GSTExclusiveAmount As Decimal
        GSTExclusiveAmount = 0

        StartDate = GetMondayDateFromYW(strYearWeek)
        ' When no Monday can be derived, the converted date equals the default Date value. The
        ' list is then left as it was, and the range fields are not reset.
        If DateCheck(StartDate) = Nothing Then
            MsgBox("Odd looking Week Number - Want to try that again?", MsgBoxStyle.OkOnly, "Year Week Number")
            Exit Sub
        Else
            If chkIncEndWeek.Checked Then
                EndDate = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek2.Text)))
            Else
                ' Single week example: for a week whose Monday is day D, the ending date is D plus
                ' 6, and StartDate goes back six days to D again, giving a seven-day range.
                txtEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(strYearWeek)))
                EndDate = DateCheck(txtEndingDate.Text)
                StartDate = DateAdd(DateInterval.Day, -6, EndDate)
            End If
        End If

        lvPayments.Items.Clear()

        Dim dt As DataTable = Nothing

        Try

            ' The inner joins mean a payment appears only when its attendance, enrolment and child
            ' rows all exist. A payment lacking any of them is neither listed nor posted by the
            ' update. BETWEEN includes both ends of the range.
            strSql = " SELECT CCMSAttendance.WeekEnding,  concat_ws(' ',Children.Surname, Children.FirstName) as ChildFullName,  CCMSPayments.*,  Children.ID AS ChildID,  Children.FamilyID  FROM ((CCMSPayments  INNER JOIN CCMSAttendance ON CCMSPayments.AttendanceID = CCMSAttendance.FaCSIAAttendanceID)  INNER JOIN CCMSEnrolments ON CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID)  INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID  WHERE DateValue(CCMSAttendance.WeekEnding) Between " & SqlDate(StartDate) & " and " & SqlDate(EndDate) & " Order By CCMSAttendance.WeekEnding, Children.Surname, Children.FirstName, CCMSPayments.CCBApprovalID "

            Using da As New MySqlDataAdapter(strSql, New MySqlConnection(gblConnectionString))
                Using ds As New DataSet("ListOfPayments")

                    da.FillSchema(ds, SchemaType.Source, "ListOfPayment")
                    da.Fill(ds, "ListOfPayments")
                    dt = ds.Tables("ListOfPayments")
                    ' Add items in the DataTable to ListView
                    Dim i As Integer
                    ' The order of the subitems below fixes the column index fields. Inserting or
                    ' moving a cell means changing those indexes as well.
                    For i = 0 To dt.Rows.Count - 1
                        PayDate = DateCheck(dt.Rows(i).Item("WeekEnding"))
                        Dim itemX As New ListViewItem(PayDate)
                        itemX.SubItems.Add(dt.Rows(i).Item("ChildFullName").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("ClearingNumber").ToString)
                        itemX.SubItems.Add(Format(dt.Rows(i).Item("ProcessingDate"), "dd/MM/yyyy"))
                        DatePaid = DateCheck(dt.Rows(i).Item("DatePaid"))
                        ' An empty paid date is shown as a single space.
                        itemX.SubItems.Add(If(DatePaid = Nothing, " ", DatePaid))
                        itemX.SubItems.Add(Format(dt.Rows(i).Item("GSTExclusiveAmount"), "C"))
                        itemX.SubItems.Add(dt.Rows(i).Item("CCBApprovalID").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("PaymentType").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("PaymentOrRefund").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("RemittanceDescription").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("EnrolmentId").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("AttendanceId").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("PayeeId").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("FinancialYear").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("InvoiceNumber").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("OrganisationInvoiceNumber").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("OffsetIndicator").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("ChildID").ToString)
                        itemX.SubItems.Add(dt.Rows(i).Item("FamilyID").ToString)
                        ' The total adds the unformatted amount of every listed row. If the read
                        ' fails partway, the label still shows the total of the rows added so far.
                        GSTExclusiveAmount = GSTExclusiveAmount + dt.Rows(i).Item("GSTExclusiveAmount")
                        lvPayments.Items.Add(itemX)

                    Next
                End Using

            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error Reading From Payments Table")
        End Try
        lblSelectedAmount.Text = Format(GSTExclusiveAmount, "C")

    End Sub

    ''' <summary>
    ''' Refuses when either week box is the current year-week or later; the year-weeks are compared
    ''' as text. Otherwise it posts the loaded list through modAccounts.UpdatePayments, for each
    ''' week of the range or for the first week alone. The list must already hold the weeks being
    ''' posted, because the rows come from lvPayments.
    ''' </summary>
    Private Sub butUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butUpdate.Click
        If clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek.Text OrElse clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek2.Text Then
            MsgBox("Invalid year week. You cannot download payment for current or future week.", MsgBoxStyle.Exclamation, "Invalid Year Week")
            Exit Sub
        Else
            butUpdate.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Dim conversationYearWeek As Integer
            If chkIncEndWeek.Checked Then
                Dim yearWeek1 As Integer = NumCheck(txtYearWeek.Text)
                Dim yearWeek2 As Integer = NumCheck(txtYearWeek2.Text)
                'increment the year week so records update correctly
                'adjusted for sending year week values for 52 & 53 of ISS system (Updating CCBSummary)
                If yearWeek1 <= yearWeek2 Then
                    ' Year-weeks are stepped as plain integers, so at a year's end the last two
                    ' digits run past 53, and those values are skipped. For example, 1750 to 1802
                    ' posts 1750 to 1753 and 1800 to 1802, and skips 1754 to 1799. ZeroFill with a
                    ' width of 4 gives the text form that is passed on.
                    For conversationYearWeek = yearWeek1 To yearWeek2
                        If CInt(CStr(conversationYearWeek).Substring(CStr(conversationYearWeek).Length - 2, 2)) <= 53 Then
                            modAccounts.UpdatePayments(ZeroFill(conversationYearWeek, 4), lvPayments, lblRecordsProcessed)
                        End If
                    Next

                Else
                    ' When the first week is later than the second, nothing is posted.
                    MsgBox("Start Date must be less than End Date")
                End If
            Else
                modAccounts.UpdatePayments(txtYearWeek.Text, lvPayments, lblRecordsProcessed)
            End If
            ' In auto mode the completion message is suppressed so the form can close without
            ' waiting for the user.
            If RunAutoUpdate = False Then
                MsgBox("Data Entry Screen has been Updated", MsgBoxStyle.OkOnly, "Update Complete")
            End If
            butUpdate.Enabled = True
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds one year-week's CCB figures from the loaded list. It zeroes the CCB, JET, special,
    ''' amount-due and percentage columns of the week's CCBSummary rows and recomputes amount due
    ''' from fees alone. It then deletes the week's CCB, JET and special transactions. Finally it
    ''' walks the list rows for that week, inserts a transaction for each positive summed payment
    ''' type and writes the amounts into the child's summary row. The update button uses
    ''' modAccounts.UpdatePayments instead.
    ''' </summary>
    Private Sub UpdatePayments(YearWeek As String)
        ' Update all children payments into the CCBSummary table
        ' The ListView contains all payments for the child for that year week.

        Dim i As Integer
        Dim TransID As Integer
        Dim RecordsUpdated As Integer


        ' Declare objects for use
        Dim gblCCBSummaryDS As New DataSet
        Dim gblTransactionsDS As New DataSet

        ' Create DataAdapter Object
        Dim daCCBSummary As MySqlDataAdapter

        'Create Connection and Command objects
        Dim cnUpdate As MySqlConnection
        Dim cmdUpdate As MySqlCommand

        lblRecordsProcessed.Text = "Clearing Estimates "
        Application.DoEvents()

        Try
            ' The whole CCBSummary table is held in memory, so each child's row can be found and
            ' its amount due recomputed from the stored fee columns. If the table cannot be read,
            ' the week is left untouched.
            daCCBSummary = New MySqlDataAdapter("Select * from CCBSummary", gblConnectionString)
            daCCBSummary.FillSchema(gblCCBSummaryDS, SchemaType.Source, "CCBSummary")
            daCCBSummary.Fill(gblCCBSummaryDS, "CCBSummary")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Unable to open CCBSummary table from the Database ")
            Exit Sub
        End Try

        Try
            ' A failure while reading Transactions is ignored, and the update goes on.
            With New MySqlDataAdapter("Select * from Transactions", gblConnectionString)
                .FillSchema(gblTransactionsDS, SchemaType.Source, "Transactions")
                .Fill(gblTransactionsDS, "Transactions")
            End With
        Catch ex As Exception

        End Try
        Dim cmd As MySqlCommand
        Dim sql As String


        ' Reset CCB Fields in the CCBSummary to Zero
        cmd = New MySqlCommand

        ' Zeroing comes before any payment is applied. A child with no payment in the list this
        ' time therefore ends with no CCB amounts for the week, rather than stale ones.
        sql = "Update CCBSummary Set " &
        "CCBAmount  = 0," &
        " CCBAmountBefore  = 0," &
        " CCBAmountAfter  = 0," &
          " CCBAmountVac  = 0, " &
        " JetAmount  = 0," &
        " JetAmountBefore  = 0," &
        " JetAmountAfter  = 0," &
          " JetAmountVac  = 0, " &
        " CCBSpecial = 0," &
        " CCBSpecialBefore = 0," &
        " CCBSpecialAfter = 0," &
           " CCBSpecialVac = 0, " &
        " AmountDue  = 0," &
        " AmountDueBefore  = 0," &
        " AmountDueAfter  = 0," &
        " AmountDueVac  = 0, " &
        " PartTimeLoading  = 0, " &
         " SchoolAgePercent  = 0, " &
        " CCBPercent = 0," &
        " CCBPercentBefore = 0," &
        " CCBPercentAfter  = 0," &
        " CCBPercentVac = 0    " &
        " Where YearWeek = @YearWeek"
        Try
            With cmd
                .Connection = New MySqlConnection(gblConnectionString)
                .Connection.Open()
                .CommandType = CommandType.Text
                .CommandText = sql
                .Parameters.AddWithValue("@YearWeek", YearWeek)
                .ExecuteNonQuery()
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error While Updating Fields in Table")
        Finally
            cmd.Connection.Close()
        End Try

        Dim cmdSumUpdate As MySqlCommand
        Dim sqlAmountDueUpdate As String
        Dim sqlDelete As String
        cmdSumUpdate = New MySqlCommand
        ' With the CCB columns just set to zero, this makes each amount due equal to fees plus
        ' surcharges plus positive excursions minus credits. For example, a weekly fee of 100,
        ' surcharges of 5, excursions of -3 and credits of 10 give 95, because the negative
        ' excursion counts as zero.
        sqlAmountDueUpdate = " Update CCBSummary Set " &
        "AmountDue       =  WeeklyFee       +  Surcharges       + IF(Excursions       > 0 ,Excursions       ,0) - Credits        - CCBAmount       -  JetAmount       - CCBSpecial,       " &
       " AmountDueBefore =  WeeklyFeeBefore +  SurchargesBefore + IF(ExcursionsBefore > 0 ,ExcursionsBefore ,0) - CreditsBefore  - CCBAmountBefore -  JetAmountBefore - CCBSpecialBefore, " &
       " AmountDueAfter  =  WeeklyFeeAfter  +  SurchargesAfter  + IF(ExcursionsAfter  > 0 ,ExcursionsAfter  ,0) - CreditsAfter   - CCBAmountAfter  -  JetAmountAfter  - CCBSpecialAfter,  " &
       " AmountDueVac    =  WeeklyFeeVac    +  SurchargesVac    + IF(ExcursionsVac    > 0 ,ExcursionsVac    ,0) - CreditsVac     - CCBAmountVac    -  JetAmountVac    - CCBSpecialVac     " &
       " Where YearWeek = @YearWeek"
        ' Removing the week's CCB-type transactions first means rerunning the update does not
        ' duplicate them; the inserts below add them back. One command and one parameter serve
        ' both statements.
        sqlDelete = "Delete From Transactions Where YearWeek = @YearWeek  and (EntryType = " & EntryTypes.CCB & " or EntryType = " & EntryTypes.CCBJet & " or EntryType = " & EntryTypes.CCBSpecial & ")"
        Try
            With cmdSumUpdate
                .Connection = New MySqlConnection(gblConnectionString)
                .Connection.Open()
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@YearWeek", YearWeek)
                .CommandText = sqlAmountDueUpdate
                .ExecuteNonQuery()
                .CommandText = sqlDelete
                .ExecuteNonQuery()
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Error While Updating Amount Due in CCBSummary Table")
        Finally
            cmdSumUpdate.Connection.Close()
        End Try

        Dim CCBAmount As Decimal, JetAmount As Decimal, CCBSpecial As Decimal
        CCBAmount = 0
        JetAmount = 0
        CCBSpecial = 0
        Dim WeekEnding As Date
        Dim fldYearWeek As String = ""
        Dim GSTExclusiveAmount As Decimal
        Dim ClearingNumber As String
        Dim EnrolmentId As String = ""
        Dim AttendanceId As String = ""

        Dim SQLDayAmt As String
        Dim SQLUpdate As String = ""
        Dim SQLSummary As String = ""
        Dim cmdDayAmount As New MySqlCommand
        Dim CentreID As Integer = 0
        Dim PreviousChildID As Long = 0
        Dim ChildID As Long
        Dim FamilyID As Long

        Dim CCBApprovalId As String = ""
        Dim FirstPass As Boolean = False
        Dim ClearingNumberX As String = ""
        If lvPayments.Items.Count > 0 Then
            For i = 0 To lvPayments.Items.Count - 1

                ' The week-ending text is turned back into a year-week, and only rows of the week
                ' being updated are used. With a range loaded, rows of other weeks are passed over
                ' but still refresh the label.
                WeekEnding = lvPayments.Items(i).SubItems(colWeekEnding).Text
                fldYearWeek = clsYearWeekDates.GetYWFromDate(WeekEnding)

                If fldYearWeek = YearWeek Then
                    ChildID = NumCheck(lvPayments.Items(i).SubItems(colChildID).Text)
                    FamilyID = NumCheck(lvPayments.Items(i).SubItems(colFamilyID).Text)
                    EnrolmentId = dbNullCheck(lvPayments.Items(i).SubItems(colEnrolmentId).Text)
                    AttendanceId = dbNullCheck(lvPayments.Items(i).SubItems(colAttendanceId).Text)
                    ' ClearingNumber holds this row's approval id cell. CCBApprovalId holds the
                    ' previous row's approval id, and ClearingNumberX holds the previous row's
                    ' attendance id.
                    ClearingNumber = dbNullCheck(lvPayments.Items(i).SubItems(colCCBApprovalId).Text)

                    ' Sums are fetched only when the child, the approval id or the attendance id
                    ' differs from the previous row, because one query already totals every line
                    ' of that key by payment type. A key that comes back after a different row is
                    ' queried and posted again.
                    If ChildID <> PreviousChildID Or ClearingNumber <> CCBApprovalId Or AttendanceId <> ClearingNumberX Then
                        PreviousChildID = ChildID
                        CCBApprovalId = ClearingNumber
                        ClearingNumberX = AttendanceId
                        ' Grouping by payment type makes each reader row one type's total for this
                        ' child, week ending, approval id and attendance.
                        SQLDayAmt = " Select Sum(CCMSPayments.GSTExclusiveAmount) AS SumOfGSTExclusiveAmount, CCMSPayments.PaymentType " &
                            " FROM ((CCMSPayments INNER JOIN CCMSAttendance ON CCMSPayments.AttendanceID = CCMSAttendance.FaCSIAAttendanceID) INNER JOIN CCMSEnrolments ON CCMSPayments.EnrolmentID = CCMSEnrolments.FaCSIAEnrolmentID) INNER JOIN Children ON CCMSEnrolments.ChildID = Children.ID  " &
                            "WHERE (Children.ID = " & ChildID & ") AND (CCMSAttendance.WeekEnding = " & SqlDate(WeekEnding) & ") AND (CCMSPayments.CCBApprovalId= @CCBApprovalId) AND (CCMSPayments.AttendanceID = @AttendanceID) " &
                            "GROUP BY Children.ID, CCMSPayments.PaymentType, CCMSAttendance.WeekEnding, CCMSPayments.CCBApprovalId, CCMSPayments.AttendanceID  "

                        Dim ReaderDA As MySqlDataReader
                        Dim cmdCommand As New MySqlCommand
                        Dim PaymentDescription As String = ""
                        Dim PayAmount As Decimal
                        Dim PayType As Integer
                        Dim PayTypeDetail As Integer
                        PayAmount = 0
                        With cmdCommand
                            .Connection = New MySqlConnection(gblConnectionString)
                            Try
                                .Connection.Open()
                                .CommandText = SQLDayAmt
                                .Parameters.AddWithValue("@CCBApprovalId", ClearingNumber)
                                .Parameters.AddWithValue("@AttendanceID", AttendanceId)
                                ReaderDA = .ExecuteReader
                                ' The amounts are reset for each key, so a type missing from the
                                ' results leaves zero in the summary row.
                                CCBAmount = 0
                                CCBSpecial = 0
                                JetAmount = 0
                                PayAmount = 0
                                Do While ReaderDA.Read()
                                    ' "CCB Fee Reduction" maps to a CCB entry with detail 1 and
                                    ' "SCCB" to a special entry. "JETCCFA" maps to a JET entry.
                                    ' "GCCB" maps to a CCB entry with detail 4, whose amount is
                                    ' kept in CCBSpecial. Any other type shows a message.
                                    Select Case ReaderDA("PaymentType").ToString
                                        Case "CCB Fee Reduction"
                                            PayType = EntryTypes.CCB
                                            PayTypeDetail = 1
                                            CCBAmount = DecCheck(ReaderDA("SumOfGSTExclusiveAmount"))
                                            PayAmount = CCBAmount
                                            PaymentDescription = "Weekly CCB"
                                        Case "SCCB"
                                            PayType = EntryTypes.CCBSpecial
                                            PayTypeDetail = 1
                                            CCBSpecial = DecCheck(ReaderDA("SumOfGSTExclusiveAmount"))
                                            PayAmount = CCBSpecial
                                            PaymentDescription = "Special CCB"
                                        Case "JETCCFA"
                                            PayType = EntryTypes.CCBJet
                                            PayTypeDetail = 1
                                            JetAmount = DecCheck(ReaderDA("SumOfGSTExclusiveAmount"))
                                            PayAmount = JetAmount
                                            PaymentDescription = "JET "
                                        Case "GCCB"
                                            PayType = EntryTypes.CCB
                                            PayTypeDetail = 4
                                            CCBSpecial = DecCheck(ReaderDA("SumOfGSTExclusiveAmount"))
                                            PayAmount = CCBSpecial
                                            PaymentDescription = "Grandparent Allowance"
                                        Case Else
                                            MsgBox("Different Payment Type")
                                    End Select
                                    ' The care type code written as TOC is 0 for LDC, 1 for BSC, 2
                                    ' for ASC, 3 for VAC and 5 for OCC. An id that matches none of
                                    ' them keeps the last value, which starts at 0.
                                    Select Case CCBApprovalId
                                        Case clsCentreDetails.ServiceCCBApprovalIDLDC
                                            CentreID = 0
                                        Case clsCentreDetails.ServiceCCBApprovalIDBSC
                                            CentreID = 1
                                        Case clsCentreDetails.ServiceCCBApprovalIDASC
                                            CentreID = 2
                                        Case clsCentreDetails.ServiceCCBApprovalIDVAC
                                            CentreID = 3
                                        Case clsCentreDetails.ServiceCCBApprovalIDOCC
                                            CentreID = 5
                                    End Select


                                    Try
                                        ' Only positive sums create a transaction; zero or
                                        ' negative totals are still written into the summary row
                                        ' below. Each insert uses its own connection. The
                                        ' parameters are cleared first because the command object
                                        ' is reused.
                                        If PayAmount > 0 Then
                                            SQLSummary = "INSERT INTO Transactions (ChildID, FamilyID, YearWeek, EntryID, EntryType, Amount, TransDate, Description, ChgDate, CCBApprovalID, EnrolmentID, AttendanceID, TOC )  " &
                                                            "VALUES (" & ChildID & "," & FamilyID & ",@YearWeek," & PayTypeDetail & "," & PayType & ",@Amount," &
                                                            SqlDate(WeekEnding) & ",@Description,Now(), @CCBApprovalID, @EnrolmentID, @AttendanceID," & CentreID & ")"
                                            With cmdDayAmount
                                                .Connection = New MySqlConnection(gblConnectionString)
                                                .Connection.Open()
                                                .CommandType = CommandType.Text
                                                .CommandText = SQLSummary
                                                .Parameters.Clear()
                                                .Parameters.AddWithValue("@YearWeek", fldYearWeek)
                                                .Parameters.AddWithValue("@Amount", PayAmount)
                                                .Parameters.AddWithValue("@Description", PaymentDescription)
                                                .Parameters.AddWithValue("@CCBApprovalID", CCBApprovalId)
                                                .Parameters.AddWithValue("@EnrolmentID", EnrolmentId)
                                                .Parameters.AddWithValue("@AttendanceID", AttendanceId)
                                                .ExecuteNonQuery()
                                                .Connection.Close()
                                                .Connection.Dispose()
                                            End With
                                        End If

                                    Catch ex As Exception
                                        cmdDayAmount.Connection.Close()
                                        cmdDayAmount.Connection.Dispose()
                                        Dim eresult As MsgBoxResult
                                        ' On a failed insert, Cancel stops the whole week's update
                                        ' and leaves the rows not yet reached untouched. OK goes
                                        ' on with the next reader row.
                                        eresult = MsgBox(ex.Message, MsgBoxStyle.OkCancel, "Updating Transaction File")
                                        If eresult = MsgBoxResult.Cancel Then Exit Sub
                                    End Try
                                Loop
                            Catch ex As Exception

                                MsgBox(ex.Message)
                            Finally

                                .Connection.Close()
                                .Dispose()
                            End Try
                        End With

                        ' Find the row in the CCBSummary
                        Dim dr() As DataRow
                        ' The summary row is found by child and by the row's year-week. When there
                        ' is none, the transactions are still recorded and counted, but no summary
                        ' row changes.
                        dr = gblCCBSummaryDS.Tables("CCBSummary").Select("ChildID = " & ChildID & " and YearWeek = '" & fldYearWeek & "'")
                        If dr.Length > 0 Then
                            Select Case CCBApprovalId
                                ' The approval id picks which set of columns receives the amounts.
                                ' LDC and OCC share the plain columns, BSC uses the Before set,
                                ' ASC the After set and VAC the Vac set. Amount due is recomputed
                                ' within that set: a fee of 100, surcharges of 0, excursions of
                                ' 10, credits of 5 and CCB of 60 give 45.
                                Case Trim(clsCentreDetails.ServiceCCBApprovalIDLDC), Trim(clsCentreDetails.ServiceCCBApprovalIDOCC)
                                    dr(0)("CCBAmount") = CCBAmount
                                    dr(0)("CCBSpecial") = CCBSpecial
                                    dr(0)("JetAmount") = JetAmount
                                    dr(0)("AmountDue") = DecCheck(dr(0)("WeeklyFee")) + DecCheck(dr(0)("Surcharges")) + DecCheck(dr(0)("Excursions")) - DecCheck(dr(0)("Credits")) - DecCheck(dr(0)("CCBAmount")) - DecCheck(dr(0)("JetAmount")) - DecCheck(dr(0)("CCBSpecial"))
                                    SQLUpdate = " Update CCBSummary Set " &
                                                            " CCBAmount = " & dr(0)("CCBAmount") & ", JetAmount = " & dr(0)("JetAmount") & ", CCBSpecial = " & dr(0)("CCBSpecial") & ", AmountDue =  " & dr(0)("AmountDue") &
                                                            ", PartTimeLoading =  0 " &
                                                            ", SchoolAgePercent =  0 " &
                                                            ", CCBPercent = 0" &
                                                            " Where ID = " & dr(0)("ID")
                                Case clsCentreDetails.ServiceCCBApprovalIDBSC
                                    dr(0)("CCBAmountBefore") = CCBAmount
                                    dr(0)("CCBSpecialBefore") = CCBSpecial
                                    dr(0)("JetAmountBefore") = JetAmount
                                    dr(0)("AmountDueBefore") = DecCheck(dr(0)("WeeklyFeeBefore")) + DecCheck(dr(0)("SurchargesBefore")) + DecCheck(dr(0)("ExcursionsBefore")) - DecCheck(dr(0)("CreditsBefore")) - DecCheck(dr(0)("CCBAmountBefore")) - DecCheck(dr(0)("JetAmountBefore")) - DecCheck(dr(0)("CCBSpecialBefore"))
                                    SQLUpdate = " Update CCBSummary Set " &
                                                            " CCBAmountBefore = " & dr(0)("CCBAmountBefore") & ", JetAmountBefore = " & dr(0)("JetAmountBefore") & ", CCBSpecialBefore = " & dr(0)("CCBSpecialBefore") & ", AmountDueBefore =  " & dr(0)("AmountDueBefore") &
                                                            ", PartTimeLoading =  0 " &
                                                            ", SchoolAgePercent =  0 " &
                                                            ", CCBPercent = 0" &
                                                            " Where ID = " & dr(0)("ID")
                                Case clsCentreDetails.ServiceCCBApprovalIDASC.ToString
                                    dr(0)("CCBAmountAfter") = CCBAmount
                                    dr(0)("CCBSpecialAfter") = CCBSpecial
                                    dr(0)("JetAmountAfter") = JetAmount
                                    dr(0)("AmountDueAfter") = DecCheck(dr(0)("WeeklyFeeAfter")) + DecCheck(dr(0)("SurchargesAfter")) + DecCheck(dr(0)("ExcursionsAfter")) - DecCheck(dr(0)("CreditsAfter")) - DecCheck(dr(0)("CCBAmountAfter")) - DecCheck(dr(0)("JetAmountAfter")) - DecCheck(dr(0)("CCBSpecialAfter"))
                                    SQLUpdate = " Update CCBSummary Set " &
                                                            " CCBAmountAfter = " & dr(0)("CCBAmountAfter") & ", JetAmountAfter = " & dr(0)("JetAmountAfter") & ", CCBSpecialAfter = " & dr(0)("CCBSpecialAfter") & ", AmountDueAfter =  " & dr(0)("AmountDueAfter") &
                                                            ", PartTimeLoading =  0 " &
                                                            ", SchoolAgePercent =  0 " &
                                                            ", CCBPercent = 0" &
                                                            " Where ID = " & dr(0)("ID")
                                Case clsCentreDetails.ServiceCCBApprovalIDVAC
                                    dr(0)("CCBAmountVac") = CCBAmount
                                    dr(0)("CCBSpecialVac") = CCBSpecial
                                    dr(0)("JetAmountVac") = JetAmount
                                    dr(0)("AmountDueVac") = DecCheck(dr(0)("WeeklyFeeVac")) + DecCheck(dr(0)("SurchargesVac")) + DecCheck(dr(0)("ExcursionsVac")) - DecCheck(dr(0)("CreditsVac")) - DecCheck(dr(0)("CCBAmountVac")) - DecCheck(dr(0)("JetAmountVac")) - DecCheck(dr(0)("CCBSpecialVac"))
                                    SQLUpdate = " Update CCBSummary Set " &
                                                            " CCBAmountVac = " & dr(0)("CCBAmountVac") & ", JetAmountVac = " & dr(0)("JetAmountVac") & ", CCBSpecialVac = " & dr(0)("CCBSpecialVac") & ", AmountDueVac =  " & dr(0)("AmountDueVac") &
                                                            ", PartTimeLoading =  0 " &
                                                            ", SchoolAgePercent =  0 " &
                                                            ", CCBPercent = 0" &
                                                            " Where ID = " & dr(0)("ID")
                            End Select

                            ' The statement built above becomes the adapter's update command, and
                            ' Update runs it for the row just modified. The change is then
                            ' accepted so the next Update does not send it again. Errors here do
                            ' not stop the loop.
                            cmdUpdate = New MySqlCommand
                            cmdUpdate.CommandText = SQLUpdate
                            cmdUpdate.CommandType = CommandType.Text
                            cmdUpdate.Connection = New MySqlConnection(gblConnectionString)
                            Try
                                With daCCBSummary
                                    .UpdateCommand = cmdUpdate
                                    .Update(gblCCBSummaryDS, "CCBSummary")
                                    gblCCBSummaryDS.Tables("CCBSummary").AcceptChanges()
                                End With
                            Catch ex As Exception
                            Finally
                                cmdUpdate.Connection.Close()
                                cmdUpdate.Connection.Dispose()
                                cmdUpdate.Dispose()
                            End Try
                        End If
                        ' Each posted key is counted, whether or not a summary row was found.
                        RecordsUpdated = RecordsUpdated + 1
                    End If
                End If
                lblRecordsProcessed.Text = "Week No: " & YearWeek & " Records Updated " & RecordsUpdated
                Application.DoEvents()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the list for the first week box, or for the ticked range, and only then enables the
    ''' update button, because updating reads the list.
    ''' </summary>
    Private Sub butCurrentPayments_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles butCurrentPayments.Click

        LoadListView(txtYearWeek.Text)
        butUpdate.Enabled = True
    End Sub

    ''' <summary>
    ''' Serves both download buttons and tells them apart by the sender's control name. The same
    ''' guard against the current or a future week applies. The query runs once for each approval id
    ''' the centre type uses: LDC or OCC alone, or each non-empty BSC, ASC and VAC id for OSHC. The
    ''' list is reloaded afterwards.
    ''' </summary>
    Private Sub butDownloadPayments_Click(sender As System.Object, e As System.EventArgs) Handles butDownloadPayments.Click, butRemitanceQuery.Click
        If clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek.Text OrElse clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek2.Text Then
            MsgBox("Invalid year week. You cannot download payment for current or future week.", MsgBoxStyle.Exclamation, "Invalid Year Week")
            Exit Sub
        End If
        Dim FirstWeekFound As String
        UpdateAll = False
        Dim EndInclude As String

        butDownloadPayments.Enabled = False
        Dim NewRecordsCounter As Integer = 0
        RecordsProcessed = 0
        Select Case sender.Name.ToString
            Case "butDownloadPayments"
                ' FirstWeekFound starts as the first week box, so it changes only when
                ' DownloadPayments sees an attendance in an earlier week.
                FirstWeekFound = txtYearWeek.Text
                Select Case clsCentreDetails.CentreType
                    Case TypeOfCentre.LongDayCare
                        DownloadPayments(clsCentreDetails.ServiceCCBApprovalIDLDC, NewRecordsCounter, FirstWeekFound)
                    Case TypeOfCentre.Occasional
                        DownloadPayments(clsCentreDetails.ServiceCCBApprovalIDOCC, NewRecordsCounter, FirstWeekFound)
                    Case TypeOfCentre.OSHC
                        If clsCentreDetails.ServiceCCBApprovalIDBSC > "" Then DownloadPayments(clsCentreDetails.ServiceCCBApprovalIDBSC, NewRecordsCounter, FirstWeekFound)
                        If clsCentreDetails.ServiceCCBApprovalIDASC > "" Then DownloadPayments(clsCentreDetails.ServiceCCBApprovalIDASC, NewRecordsCounter, FirstWeekFound)
                        If clsCentreDetails.ServiceCCBApprovalIDVAC > "" Then DownloadPayments(clsCentreDetails.ServiceCCBApprovalIDVAC, NewRecordsCounter, FirstWeekFound)
                    Case Else
                        MsgBox("Centre Type", MsgBoxStyle.OkOnly, "Centre Type Not Selected ")
                End Select
                ' When an earlier week was found, the range is widened. The end becomes the second
                ' week box if ticked, otherwise the first week, and the start becomes the earliest
                ' week found. For example, a single week 1805 with a payment for 1802 leaves the
                ' range 1802 to 1805, ticked. Setting the boxes also refreshes their ending dates
                ' through the TextChanged handler.
                If FirstWeekFound <> txtYearWeek.Text Then
                    MsgBox("Records downloaded include some payments relating from week " & FirstWeekFound & " onwards. Please update payments from " & FirstWeekFound)
                End If
                If chkIncEndWeek.Checked Then
                    EndInclude = txtYearWeek2.Text
                Else
                    EndInclude = txtYearWeek.Text
                End If
                If FirstWeekFound <> txtYearWeek.Text Then

                    txtYearWeek2.Text = EndInclude
                    txtYearWeek.Text = FirstWeekFound
                    chkIncEndWeek.Checked = True
                End If
            Case "butRemitanceQuery"
                Select Case clsCentreDetails.CentreType
                    Case TypeOfCentre.LongDayCare
                        DownloadPaymentsRemitance(clsCentreDetails.ServiceCCBApprovalIDLDC, NewRecordsCounter)
                    Case TypeOfCentre.Occasional
                        DownloadPaymentsRemitance(clsCentreDetails.ServiceCCBApprovalIDOCC, NewRecordsCounter)
                    Case TypeOfCentre.OSHC
                        If clsCentreDetails.ServiceCCBApprovalIDBSC > "" Then DownloadPaymentsRemitance(clsCentreDetails.ServiceCCBApprovalIDBSC, NewRecordsCounter)
                        If clsCentreDetails.ServiceCCBApprovalIDASC > "" Then DownloadPaymentsRemitance(clsCentreDetails.ServiceCCBApprovalIDASC, NewRecordsCounter)
                        If clsCentreDetails.ServiceCCBApprovalIDVAC > "" Then DownloadPaymentsRemitance(clsCentreDetails.ServiceCCBApprovalIDVAC, NewRecordsCounter)
                    Case Else
                        MsgBox("Centre Type", MsgBoxStyle.OkOnly, "Centre Type Not Selected ")
                End Select
        End Select


        ' In auto mode the count message is suppressed; the list is reloaded in either mode.
        If RunAutoUpdate = False Then
            MsgBox(NewRecordsCounter & " New Records Retrieved", MsgBoxStyle.OkOnly, "Download Complete")
        End If
        LoadListView(txtYearWeek.Text)

    End Sub

    ''' <summary>
    ''' This runs on every change to the text, so a partly typed week clears the ending date; the
    ''' message shows only once four characters are typed.
    ''' </summary>
    Private Sub txtYearWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtYearWeek.TextChanged, txtYearWeek2.TextChanged
        Select Case sender.name.ToString
            Case "txtYearWeek"
                If clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) = False Then
                    If txtYearWeek.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                    txtEndingDate.Clear()
                    Exit Sub
                Else
                    ' A valid week sets its ending date to its Monday plus six days.
                    txtEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek.Text)))
                End If
            Case "txtYearWeek2"
                If clsYearWeekDates.ValidateYearWeek(txtYearWeek2.Text) = False Then
                    If txtYearWeek2.Text.Length > 3 Then MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                    txtEndingDate2.Clear()
                    Exit Sub
                Else
                    txtEndingDate2.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtYearWeek2.Text)))
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Totals the amount cell of the selected rows. The cell holds the currency text written by
    ''' LoadListView, which implicit conversion turns back into a number. With nothing selected, the
    ''' label shows zero.
    ''' </summary>
    Private Sub lvPayments_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvPayments.SelectedIndexChanged
        Dim lvi As ListViewItem, GSTExclusiveAmount As Decimal
        For Each lvi In lvPayments.SelectedItems

            GSTExclusiveAmount = GSTExclusiveAmount + lvi.SubItems(colCCBAmount).Text

        Next

        ' Display the amounts in the labels.
        lblSelectedAmount.Text = Format(GSTExclusiveAmount, "C")
    End Sub

    ''' <summary>
    ''' Reposts every year-week from the centre's CCMS start week up to its current year-week,
    ''' inclusive. For each week it loads the list and runs this form's UpdatePayments. If the range
    ''' box is ticked, each load spans up to the second week box, but UpdatePayments uses only rows
    ''' of the week in hand. Weeks are compared as text and stepped with AddToYearWeek.
    ''' </summary>
    Private Sub butUpdateAllPayment_Click(sender As System.Object, e As System.EventArgs) Handles butUpdateAllPayment.Click
        Dim CurrentWeek As String

        butUpdateAllPayment.Enabled = False
        UpdateAll = True
        CurrentWeek = clsCentreDetails.CCMSStartWeek
        Do While CurrentWeek <= clsCentreDetails.CentreYearWeek
            LoadListView(CurrentWeek)
            UpdatePayments(CurrentWeek)
            CurrentWeek = clsYearWeekDates.AddToYearWeek(CurrentWeek, 1)
        Loop
        lblRecordsProcessed.Text = "Completed"

    End Sub

    ''' <summary>
    ''' Only shows or hides the second week controls. LoadListView and the update and synchronize
    ''' handlers read the Checked state themselves.
    ''' </summary>
    Private Sub chkIncEndWeek_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncEndWeek.CheckedChanged
        If chkIncEndWeek.Checked Then
            lblWeekEndingDate2.Visible = True
            lblYearWeek2.Visible = True
            txtYearWeek2.Visible = True
            txtEndingDate2.Visible = True
        Else
            lblWeekEndingDate2.Visible = False
            lblYearWeek2.Visible = False
            txtYearWeek2.Visible = False
            txtEndingDate2.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' After the same week guard, runs SyncronizeCCMS from the first week box to the second, or
    ''' over the first alone. Progress events step the bar. Afterwards the current payments handler
    ''' reloads the list and enables the update button. An error only shows a message, and the
    ''' button is re-enabled either way.
    ''' </summary>
    Private Sub btnSynchronizeAccounts_Click(sender As Object, e As EventArgs) Handles btnSynchronizeAccounts.Click
        Dim StartSyn As String
        Dim EndSyn As String

        If clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek.Text OrElse clsYearWeekDates.GetYWFromDate(Today) <= txtYearWeek2.Text Then
            MsgBox("Invalid year week. You cannot download payment for current or future week.", MsgBoxStyle.Exclamation, "Invalid Year Week")
            Exit Sub
        End If
        Dim cm As New SyncronizeCCMS()
        AddHandler cm.Progress, AddressOf Me.ProgressHnd

        Try
            btnSynchronizeAccounts.Enabled = False

            StartSyn = txtYearWeek.Text
            If chkIncEndWeek.Checked Then
                EndSyn = txtYearWeek2.Text
            Else
                EndSyn = StartSyn
            End If
            progSyns.Visible = True
            progSyns.Value = 0
            cm.Syncronize(StartSyn, EndSyn)
            MsgBox("Syncronization completed")

            butCurrentPayments_Click(sender, e)

        Catch ex As Exception
            MsgBox("Error:" & ex.Message)
        End Try

        btnSynchronizeAccounts.Enabled = True
        progSyns.Visible = False
    End Sub
     ''' <summary>
     ''' Each progress event moves the bar on by one, wrapping from 99 back to 0, so the bar shows
     ''' activity rather than the fraction done.
     ''' </summary>
     Private sub ProgressHnd( ByVal sender As Object,  ByVal e As EventArgs)
        progSyns.Value = (progSyns.Value +1) mod 100
    End Sub

    ''' <summary>
    ''' Clears auto mode as the form closes, so a VisibleChanged raised while it is being hidden
    ''' does not start the load-and-update sequence again.
    ''' </summary>
    Private Sub frmQueryPaymentsCCBApprovals_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        RunAutoUpdate = false
    End Sub
End Class
