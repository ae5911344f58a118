' A form that lets staff pick a range of year-weeks for one family and either preview a Crystal
' excursion confirmation report or export it to PDF and email it to the guardian and, optionally,
' the partner. Load fills the email addresses, subject and default week range from the family
' record and centre details. Typing week numbers updates the date labels that IsFormValid later
' checks. The shared print/email handler queries fee transactions in the range, keeps only this
' family's children, and derives a booking and excursion status for each row into
' dtReportDataTable. That table feeds the report, which is then shown or exported and sent.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine


Public Class frmExcursionPrintOptions

    ''' <summary>
    ''' Caller-set selection values; SelectedFamilyGuid must be assigned before the form loads,
    ''' because Load and the print/email handler both query by it.
    ''' </summary>
    Public SelectedStartWeek As String
    Public SelectedEndWeek As String
    Public SelectedChildGuid As String
    Public SelectedFamilyGuid As String


    Dim MondaysDate As Date 'The Monday date for the week being processed

    ''' <summary>
    ''' Rebuilt on every report run; the report document is bound to it, and it is disposed at the
    ''' end of each run or early exit.
    ''' </summary>
    Dim dtReportDataTable As DataTable

    Dim NoOfWeeks As Integer
    Dim GuardianName As String

    Public Event GiveProgress(ByVal UpToStage As Single, ByVal pbMessage As String)
    Dim strPDFfilePath As String

    ''' <summary>
    ''' Escapes text for embedding in a quoted SQL literal: backslashes are doubled first, then
    ''' single quotes, and Nothing becomes an empty string. For example O'Neil becomes O''Neil and
    ''' a\b becomes a\\b.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return If(value, "").Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub frmExcursionPrintOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Offsets the form 200 pixels right of and below the MDI parent's corner.
        Me.Left = frmMDIParent.Left + 200
        Me.Top = frmMDIParent.Top + 200

        lblEmailSent.Visible = False
        txtFromWeekNo.Text = clsCentreDetails.CentreYearWeek
        ' The default range runs from the centre's current year-week to four weeks after it, as
        ' computed by AddToYW.
        txtToWeekNo.Text = clsYearWeekDates.AddToYW(clsCentreDetails.CentreYearWeek, 4)

        Dim strSQL As String = "Select Email, Email2,IncludeEmail1, IncludeEmail2, concat_ws(' ',GuardiansFirstName, GuardiansSurname) as GuardiansName From Families Where FamilyGUID = '" & SqlText(SelectedFamilyGuid) & "'"
        Dim dtFamilyEmails As DataTable = Vars.gblDBConnector.GetDataTable(strSQL)
        ' Takes the first matching family row; if the GUID matches none, drEmailRow is Nothing and
        ' the reads below raise an exception.
        Dim drEmailRow = dtFamilyEmails.Select().FirstOrDefault

        ' Interpolation turns a DBNull column into an empty string instead of raising an exception
        ' on the text box assignment.
        txtGuardianEmail.Text = $"{drEmailRow("EMail")}"
        txtPartnerEmail.Text = $"{drEmailRow("EMail2")}"
        chkIncludeEmail2.Checked = BoolCheck(drEmailRow("IncludeEmail2"))
        GuardianName = $"{drEmailRow("GuardiansName")}"

        ' Apostrophes are removed from the centre name here, and again from the whole subject just
        ' before sending.
        txtSubject.Text = GuardianName & " - " & "Vacation Confirmation - " & clsCentreDetails.CentreName.Replace("'", "")

        ' Shows whatever attachment path was last chosen with butAttachment, so the selection
        ' carries over between openings of this form.
        lblAttachmentLocation.Text = ExcursionAttachmentLocation
    End Sub

    ''' <summary>
    ''' destination is the caption of the clicked button. Address checks run only for "Email"; the
    ''' date checks run for both actions.
    ''' </summary>
    Private Function IsFormValid(destination As String) As Boolean

        If destination = "Email" Then
            Dim gGuardianEmail As String = $"{txtGuardianEmail.Text}"
            Dim gPartnerEmail As String = If(chkIncludeEmail2.Checked, txtPartnerEmail.Text, Nothing)
            If Not gGuardianEmail.Contains("@") OrElse Not gGuardianEmail.Contains(".") Then
                MsgBox("Please check the Guardian Email Address", MsgBoxStyle.OkOnly, "Email Format Error")
                Return False
            Else
                If chkIncludeEmail2.Checked Then
                    ' Reached only when the checkbox is ticked, so gPartnerEmail holds the text
                    ' box value here rather than Nothing.
                    If Not gPartnerEmail.Contains("@") OrElse Not gPartnerEmail.Contains(".") Then
                        MsgBox("Please check the Partner Email Address", MsgBoxStyle.OkOnly, "Email Format Error")
                        Return False
                    End If
                End If
            End If
        End If

        ' The labels are filled by the week-number handlers. An unparseable or blank label comes
        ' back as the default Date, which is exactly CDate(Nothing), and is rejected below.
        Dim StartDate As Date = DateCheck(lblFromDate.Text)
        Dim EndDate As Date = DateCheck(lblToDate.Text)
        If StartDate = CDate(Nothing) Then
            MsgBox("Not a valid start date", MsgBoxStyle.OkOnly, "Start Date")
            Return False
        End If
        If EndDate = CDate(Nothing) Then
            MsgBox("Not a valid end date", MsgBoxStyle.OkOnly, "End Date")
            Return False
        End If
        ' Equal dates pass, so a range where both dates fall on the same day is valid.
        If StartDate > EndDate Then
            MsgBox("Not a valid start-end date", MsgBoxStyle.OkOnly, "End Date")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' One handler serves both week boxes; sender is late-bound, so .Text and .name are resolved at
    ''' run time, and the control names must match the Case strings.
    ''' </summary>
    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtToWeekNo.TextChanged,
        txtFromWeekNo.TextChanged

        Dim yw As String = sender.Text.ToString
        ' Anything other than four characters after trimming clears the matching date label, which
        ' makes IsFormValid reject the range until a full week number is entered.
        If yw.Trim.Length <> 4 Then
            Select Case sender.name
                Case "txtFromWeekNo"
                    lblFromDate.Text = ""
                Case "txtToWeekNo"
                    lblToDate.Text = ""
            End Select

        Else
            ' Plain string comparison with strict bounds: "0801" and "3152" themselves are
            ' rejected, "2410" is accepted. Out-of-range values leave the label as it was.
            If yw > "0801" And yw < "3152" Then
                Select Case sender.name
                    Case "txtFromWeekNo"
                        lblFromDate.Text = GetMondayDateFromYW(yw)
                    Case "txtToWeekNo"
                        ' The end label shows the date six days after the Monday returned for that
                        ' week, so the range covers the whole final week.
                        lblToDate.Text = DateAdd(DateInterval.Day, 6, GetMondayDateFromYW(yw))

                End Select
            End If
        End If


    End Sub


    ''' <summary>
    ''' Builds report rows from the Transactions table using integer IDs instead of GUIDs, with the
    ''' same status rules as the print/email handler.
    ''' </summary>
    Private Sub CreateDataForExcursionReport()

        Dim yw As String = txtFromWeekNo.Text
        ' The upper bound comes from AddToYearWeek applied to the From week and the To box text.
        Dim nw As String = clsYearWeekDates.AddToYearWeek(yw, txtToWeekNo.Text)

        Dim strSQL1 As String = " Select " & "Transactions.ID, " &
                                "Children.ID As ChildID, " &
                                "Children.Surname & ' ' & Children.FirstName AS ChildsFullName, " &
                                "Transactions.EntryType, Transactions.TransDate, Transactions.BookingAllocation, Transactions.BookingAllocationMax, Transactions.ExcursionAllocationMax, Transactions.ExcursionAllocation, Transactions.ExcursionID," &
                                " Families.GuardiansTitle & ' ' & Families.GuardiansSurname & '  ' & Families.GuardiansFirstName AS GuardiansFullName," &
                                " Families.GuardiansStreet," &
                                " Families.ID," &
                                " Classifications_2.Name & '  ' & Classifications_2.Text1 & '  ' & Classifications_2.Text2 AS GuardiansSuburb," &
                                " Classifications.Code & ' ' & Sessions.Name AS ClassAndSession," &
                                " Classifications_1.Name AS Excursion " &
                                " FROM(((Transactions INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID) INNER JOIN Classifications On Sessions.ClassID = Classifications.ID) " &
                                "LEFT JOIN Classifications As Classifications_1 On Transactions.ExcursionID = Classifications_1.ID) " &
                                "INNER JOIN ((Children INNER JOIN Families On Children.FamilyID = Families.ID) " &
                                "LEFT JOIN Classifications As Classifications_2 On Families.GuardiansSuburbID = Classifications_2.ID) On Transactions.ChildID = Children.ID " _
                             & " WHERE Transactions.EntryType = " & EntryTypes.Fees & " and Transactions.YearWeek Between  '" & SqlText(yw) & "'  and '" & SqlText(nw) & "'" _
                             & " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Surname, Children.FirstName, Transactions.TransDate "

        Dim dtWeeksTransactions As DataTable = Vars.gblDBConnector.GetDataTable(strSQL1)

        Dim i As Integer = 0

        Dim chStartYearWeek = SelectedStartWeek
        Dim chWeekDate As Date = MondaysDate


        Dim BookingStatus As String = ""
        Dim ExcursionStatus As String = ""


        dtReportDataTable = New dsExcursions.dtConfirmationsDataTable

        Dim workingYearWeek = SelectedStartWeek

        Dim currentWeeksDate = MondaysDate
        Dim SelectedGuardianIDVal As Long = 1
        ' Children are looked up by FamilyID equal to SelectedGuardianIDVal, so only that family's
        ' transactions reach the report.
        Dim dtChildren As DataTable = Vars.gblDBConnector.GetDataTable("Select ID From Children Where FamilyID = " & SelectedGuardianIDVal)

        For Each dr As DataRow In dtChildren.Rows
            ' Rows arrive in the query's ORDER BY order, so each child's bookings stay sorted by
            ' transaction date.
            Dim DayBookingDrs() As DataRow = dtWeeksTransactions.Select("ChildID = " & dr("ID"))
            For i = 0 To DayBookingDrs.Length - 1

                'Work out if child is Over BookingMax
                If NumCheck(DayBookingDrs(i)("BookingAllocation")) > NumCheck(DayBookingDrs(i)("BookingAllocationMax")) Then
                    BookingStatus = "Standby"
                Else
                    BookingStatus = "Booked"
                End If

                ' An ExcursionID of zero or less, which NumCheck gives for a missing value, leaves
                ' the excursion status blank.
                If NumCheck(DayBookingDrs(i)("ExcursionID")) > 0 Then
                    If NumCheck(DayBookingDrs(i)("ExcursionAllocation")) > NumCheck(DayBookingDrs(i)("ExcursionAllocationMax")) Then
                        ExcursionStatus = "Standby"
                    Else
                        ExcursionStatus = "Booked"
                    End If
                Else
                    ExcursionStatus = ""
                End If

                Dim drNew As DataRow = dtReportDataTable.NewRow
                drNew.BeginEdit()
                drNew("GuardiansFullName") = DayBookingDrs(i)("GuardiansFullName")
                drNew("GuardiansStreet") = DayBookingDrs(i)("GuardiansStreet")
                drNew("GuardiansSuburb") = DayBookingDrs(i)("GuardiansSuburb")

                drNew("ChildsFullName") = DayBookingDrs(i)("ChildsFullName")
                ' Only the formatted day name, day and short month are stored, so the year is not
                ' shown in the report.
                drNew("BookingDate") = Format(DayBookingDrs(i)("TransDate"), "ddd dd MMM")
                drNew("ClassAndSession") = DayBookingDrs(i)("ClassAndSession")
                drNew("BookingStatus") = BookingStatus
                drNew("Excursion") = DayBookingDrs(i)("Excursion")
                drNew("ExcursionStatus") = ExcursionStatus
                drNew.EndEdit()
                dtReportDataTable.Rows.Add(drNew)
            Next

        Next
    End Sub
    Private Sub butAttachment_Click(sender As Object, e As EventArgs) Handles butAttachment.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Pdf Files (*.pdf)|*.pdf"
        ofd.CheckFileExists = True

        If ofd.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Stored in ExcursionAttachmentLocation as well as the label, so the next Load shows
            ' the same file; the guardian email later reads the label.
            ExcursionAttachmentLocation = ofd.FileName
            lblAttachmentLocation.Text = ExcursionAttachmentLocation
        End If
        ofd.Dispose()
    End Sub
    ''' <summary>
    ''' Handles both buttons; strAction is the clicked button's caption, so only a caption of
    ''' exactly "Email" takes the export-and-send path and any other caption opens the preview.
    ''' </summary>
    Private Async Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click, butEmail.Click

        Dim gGuardianEmail As String = ""
        Dim gPartnerEmail As String = ""
        Dim gSubject As String = ""
        Dim gMessage As String = ""
        ' Both buttons are disabled and the UI repainted before the slow work; every exit path
        ' below must re-enable them.
        butPrint.Enabled = False
        butEmail.Enabled = False
        Application.DoEvents()

        Dim strAction As String = sender.text
        If IsFormValid(strAction) = False Then
            butPrint.Enabled = True
            butEmail.Enabled = True
            Exit Sub
        End If

        Dim sGuardianEmail As String = Trim($"{txtGuardianEmail.Text}")
        Dim sPartnerEmail As String = If(chkIncludeEmail2.Checked, Trim(txtPartnerEmail.Text), Nothing)

        Dim StartDate As Date = DateCheck(lblFromDate.Text)
        Dim EndDate As Date = DateCheck(lblToDate.Text)


        ' Selects this centre's fee transactions for every family in the week range, with names
        ' joined by concat_ws. The family filter is applied afterwards per child, in memory.
        Dim strSQL1 As String = " Select " & "AccountTransactions.AccountTransactionsGuid, " &
                                "Children.ChildrenGuid As ChildGuid, " &
                                "concat_ws(' ',Children.Surname, Children.FirstName) AS ChildsFullName, " &
                                "AccountTransactions.EntryType, AccountTransactions.TransDate, AccountTransactions.BookingAllocation, AccountTransactions.BookingAllocationMax, AccountTransactions.ExcursionAllocationMax," &
                                " AccountTransactions.ExcursionAllocation, AccountTransactions.ExcursionGuid," &
                                " concat_ws(' ',Families.GuardiansTitle, Families.GuardiansSurname,Families.GuardiansFirstName) AS GuardiansFullName," &
                                " Families.GuardiansStreet," &
                                " Families.FamilyGuid as FamilyGuid," &
                                " Families.ID," &
                                " concat_ws(' ',Classifications_2.Name, Classifications_2.Text1, Classifications_2.Text2) AS GuardiansSuburb," &
                                " concat_ws(' ',Classifications.Code,  Sessions.Name) AS ClassAndSession," &
                                " Classifications_1.Name AS Excursion " &
                                " FROM(((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) " &
                                "LEFT JOIN Classifications As Classifications_1 On AccountTransactions.ExcursionGuid = Classifications_1.ClassificationsGuid) " &
                                "INNER JOIN ((Children INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid) " &
                                "LEFT JOIN Classifications As Classifications_2 On Families.GuardiansSuburbGuid = Classifications_2.ClassificationsGuid) On AccountTransactions.ChildGuid = Children.ChildrenGuid " _
                             & " WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " and AccountTransactions.YearWeek Between  '" & SqlText(txtFromWeekNo.Text) & "'  and '" & SqlText(txtToWeekNo.Text) & "'" _
                             & " ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Surname, Children.FirstName, AccountTransactions.TransDate "

        Dim dtWeeksTransactions As DataTable = Vars.gblDBConnector.GetDataTable(strSQL1)
        Dim BookingStatus As String = ""
        Dim ExcursionStatus As String = ""
        Dim pdfFileName As String = ""


        dtReportDataTable = New dsExcursions.dtConfirmationsDataTable

        Dim SelectedGuardianIDVal As String = SelectedFamilyGuid
        ' The children list sets the output order: children in the order returned here, each
        ' child's bookings in the query's date order.
        Dim dtChildren As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildrenGuid as ChildGuid From Children Where FamilyGuid = '" & SqlText(SelectedFamilyGuid) & "'")

        For Each dr As DataRow In dtChildren.Rows
            ' DataTable.Select filter expression; the GUID is quoted as a string literal to match
            ' the aliased ChildGuid column.
            Dim DayBookingDrs() As DataRow = dtWeeksTransactions.Select("ChildGuid = '" & dr("ChildGuid") & "'")
            For i As Integer = 0 To DayBookingDrs.Length - 1
                'Work out if child is Over BookingMax
                If NumCheck(DayBookingDrs(i)("BookingAllocation")) > NumCheck(DayBookingDrs(i)("BookingAllocationMax")) Then
                    BookingStatus = "Standby"
                Else
                    BookingStatus = "Booked"
                End If

                ' A missing ExcursionGuid and the all-zero Guid.Empty text both mean no excursion,
                ' so the status is blank. Only a real GUID gets Booked or Standby by the same
                ' strict over-maximum test.
                If Not String.IsNullOrEmpty(DayBookingDrs(i)("ExcursionGuid").ToString()) Then
                    Select Case DayBookingDrs(i)("ExcursionGuid").ToString()
                        Case Is = Guid.Empty.ToString()
                            ExcursionStatus = ""
                        Case Else
                            If NumCheck(DayBookingDrs(i)("ExcursionAllocation")) > NumCheck(DayBookingDrs(i)("ExcursionAllocationMax")) Then
                                ExcursionStatus = "Standby"
                            Else
                                ExcursionStatus = "Booked"
                            End If
                    End Select
                Else
                    ExcursionStatus = ""
                End If

                Dim drNew As DataRow = dtReportDataTable.NewRow
                drNew.BeginEdit()
                drNew("GuardiansFullName") = DayBookingDrs(i)("GuardiansFullName")
                drNew("GuardiansStreet") = DayBookingDrs(i)("GuardiansStreet")
                drNew("GuardiansSuburb") = DayBookingDrs(i)("GuardiansSuburb")

                drNew("ChildsFullName") = DayBookingDrs(i)("ChildsFullName")
                drNew("BookingDate") = Format(DayBookingDrs(i)("TransDate"), "ddd dd MMM")
                drNew("ClassAndSession") = DayBookingDrs(i)("ClassAndSession")
                drNew("BookingStatus") = BookingStatus
                drNew("Excursion") = DayBookingDrs(i)("Excursion")
                drNew("ExcursionStatus") = ExcursionStatus
                drNew.EndEdit()
                dtReportDataTable.Rows.Add(drNew)
                'Create TheFile name
                If strAction = "Email" Then
                    ' The name is the child's full name with apostrophes removed, then "_",
                    ' today's date as yyyyMMdd and ".PDF"; a child named O'Neil becomes ONeil.
                    pdfFileName = String.Format("{0}_", drNew("ChildsFullName").ToString.Replace("'", ""))
                    pdfFileName &= String.Format("{0:yyyyMMdd}.PDF", Date.Today)
                    gGuardianEmail = $"{txtGuardianEmail.Text}"
                    gPartnerEmail = $"{txtPartnerEmail.Text}"
                    gSubject = $"{txtSubject.Text}"
                    gMessage = $"{txtMessage.Text}"
                End If

            Next

        Next


        ' Only the email path stops on an empty result; the print path still opens the viewer with
        ' an empty report.
        If strAction = "Email" AndAlso dtReportDataTable.Rows.Count = 0 Then
            MsgBox("No bookings found for the selected weeks", MsgBoxStyle.OkOnly, "No Bookings")
            dtReportDataTable.Dispose()
            butPrint.Enabled = True
            butEmail.Enabled = True
            Exit Sub
        End If

        Dim rptConfirmationNoties As ReportDocument = New crtExcursionConfirmation
        rptConfirmationNoties.SetDataSource(dtReportDataTable)


        ' Crystal formula text must be a quoted string literal, so each value is wrapped in single
        ' quotes with embedded quotes doubled; an unescaped apostrophe would break the formula.
        rptConfirmationNoties.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptConfirmationNoties.DataDefinition.FormulaFields("CentreAddress").Text =
                    "'" & clsCentreDetails.Street.Replace("'", "''") & "'"


        Dim strCentreSuburb As String = clsCentreDetails.Suburb & " " & clsCentreDetails.State & " " & clsCentreDetails.PostCode
        rptConfirmationNoties.DataDefinition.FormulaFields("CentreSuburb").Text = "'" & strCentreSuburb.Replace("'", "''") & "'"
        ' The phone formula gets a " Phone: " prefix inside the same literal.
        rptConfirmationNoties.DataDefinition.FormulaFields("CentrePhone").Text = "' Phone: " & clsCentreDetails.Phone.Replace("'", "''") & "'"


        If dtReportDataTable IsNot Nothing Then
            If strAction = "Email" Then

                Dim destination As CrystalDecisions.Shared.DiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions()
                Dim objPdfRtfWordOptions As New CrystalDecisions.Shared.PdfRtfWordFormatOptions()


                rptConfirmationNoties.ExportOptions.ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                ' FileManager provides the target file, and its FullName is used both as the
                ' export path and as the first mail attachment.
                Dim newPDFFile = FileManager.Instance.CreateExcursionConfirmationFile(pdfFileName)
                destination.DiskFileName = newPDFFile.FullName

                ' Sends the export to that disk file in PDF format; Export writes the file before
                ' the mail calls below attach it.
                With rptConfirmationNoties.ExportOptions
                    .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
                    .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
                    .DestinationOptions = destination
                    .FormatOptions = objPdfRtfWordOptions
                End With
                rptConfirmationNoties.Export()

                Dim AttachmentName As String = Trim(lblAttachmentLocation.Text)
                Try
                    ' The guardian gets the exported report plus the file shown in the attachment
                    ' label. Apostrophes are stripped from the subject and body.
                    SendMail(clsCentreDetails.EmailAddress, gGuardianEmail, gSubject.Replace("'", ""), gMessage.Replace("'", ""), {newPDFFile.FullName, AttachmentName})
                    lblEmailSent.Visible = True
                    My.Application.DoEvents()

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Gaurdian Email Failed")
                End Try
                ' gPartnerEmail comes from the text box whatever the checkbox state, so the
                ' checkbox is tested here as well. The partner receives only the exported report,
                ' without the extra attachment.
                If gPartnerEmail.Trim.Length > 0 And chkIncludeEmail2.Checked Then
                    Try
                        SendMail(clsCentreDetails.EmailAddress, gPartnerEmail, gSubject.Replace("'", ""), gMessage.Replace("'", ""), {newPDFFile.FullName})
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, "Partner Email Failed")
                    End Try
                End If
                rptConfirmationNoties.Close()
                rptConfirmationNoties.Dispose()
            Else
                ' Preview path: the viewer gets the report document and is shown modally, and the
                ' table is disposed only after it closes.
                Dim frmReportsView As New frmReportsViewer(rptConfirmationNoties, "")
                frmReportsView.ShowDialog()
                frmReportsView.Dispose()
            End If
        End If
        ' Common exit for both actions: the table is released and both buttons are enabled again.
        dtReportDataTable.Dispose()
        butPrint.Enabled = True
        butEmail.Enabled = True

    End Sub
 
End Class
