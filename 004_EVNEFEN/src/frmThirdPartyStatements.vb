' Produces account statements for the third parties ticked in the grid, covering a chosen from/to
' year-week range, and sends them to a report viewer, to PDF files, or to PDF files that are then
' emailed. Load fills the grid from ThirdParties and sets a default range. The shared button
' handler builds a dsThirdPartyStatements dataset: centre header details, then, for each third
' party and child, an opening balance row followed by that pair's charges and payments with a
' running balance. The one report object Rpt is bound to that dataset and reused by PrintToPDF,
' which reports each export's outcome through mExportSucceeded. Send failures are written back
' into the grid's Message column.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Reflection
Imports EVNEFEN.dsThirdPartyStatements

Public Class frmThirdPartyStatements
    ''' <summary>
    ''' Parsed from the date labels, which txtFromWeekNo_TextChanged fills from the week boxes.
    ''' </summary>
    Dim dFromDate As Date
    Dim dToDate As Date
    Dim conn As MySqlConnection
    Private MyUserSettings As clsUserDefaults
    Dim PrintCCMSStatement As Boolean
    ' The centre's own output folder (FileManager), where the family statements go too; a fixed
    ' "c:\KMReportOutput\" is no folder under Mono.
    Dim EmailFolder = FileManager.Instance.GetRootFolder & IO.Path.DirectorySeparatorChar
    ''' <summary>
    ''' Grid data source, so editing its Message column shows send errors against the matching third
    ''' party.
    ''' </summary>
    Dim dtThirdParties As DataTable = Nothing
    ''' <summary>
    ''' Set only when a send failure carries an inner exception.
    ''' </summary>
    Dim mEmailErrors As Boolean
    ''' <summary>
    ''' Reset and set by PrintToPDF, and read straight after each call, so it reflects only the most
    ''' recent export.
    ''' </summary>
    Dim mExportSucceeded As Boolean
    ''' <summary>
    ''' Created afresh on each button click, and shared with PrintToPDF, which sets its export
    ''' options.
    ''' </summary>
    Dim Rpt As crtThirdPartyStatements


    Private Sub frmThirdPartyStatements_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Top = 0
        Me.Left = 0

        progbarUpdate.Visible = False
        lblProgressText.Text = ""

        ' The grid columns ThirdPartiesGuid, Surname, FirstName and Email are read by name later,
        ' so these aliases must stay.
        Dim strQuery As String = "Select ThirdPartiesGuid, Surname, FirstName, Email From ThirdParties Order By Surname, FirstName "
        dtThirdParties = Vars.gblDBConnector.GetDataTable(strQuery)
        ' Not a database column. It holds the per-party email error text shown in the grid.
        dtThirdParties.Columns.Add("Message", GetType(String))
        DgvThirdParties.DataSource = dtThirdParties
        DgvThirdParties.AutoGenerateColumns = False

        ' PrintStatement is the tick column read by the click handler, GetSelectedThirdParties and
        ' FillReportSelectionTable, and every row starts unticked.
        For Each row As DataGridViewRow In DgvThirdParties.Rows
            row.Cells("PrintStatement").Value = False
        Next

        Dim sToWeekNo As String
        ' Year-week strings are compared as text, so any centre week below "1831" is raised to it:
        ' "1720" becomes "1831", while "1905" is kept.
        sToWeekNo = If(clsCentreDetails.CentreYearWeek > "1831", clsCentreDetails.CentreYearWeek, "1831")
        ' Setting the box text fires txtFromWeekNo_TextChanged, which fills the date labels.
        txtFromWeekNo.Text = clsYearWeekDates.AddToYW(sToWeekNo, -4)
        txtToWeekNo.Text = sToWeekNo
        txtSubject.Text = clsCentreDetails.CentreName & " - Invoice / Statements"


    End Sub


    ''' <summary>
    ''' One handler serves all three buttons, and the output destination is chosen later from the
    ''' clicked button's caption.
    ''' </summary>
    Private Sub btnNewPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click, butPDFs.Click, butEmail.Click

        lblProgressText.Text = ""
        Dim strWhereClause As String = ""
        Dim sSQL As String = ""

        Dim thirdPartyStatements = New dsThirdPartyStatements()

        '///////// Add Statement Details from Centre Details
        sSQL = "SELECT   CentreDetails.Name, concat('ABN: ',CentreDetails.ABN) AS CentreABN, " _
            & "concat_ws(' ',CentreDetails.Street, Classifications.Name, Classifications.Text1, Classifications.Text2) as CentreAddress, " _
            & " concat('Phone: ', CentreDetails.Phone, '   Fax: ', CentreDetails.Fax) AS CentrePhoneFaxDetails, " _
            & "concat('Service ID: ', CentreDetails.ServiceID) as ServiceID " _
            & " FROM    CentreDetails LEFT OUTER JOIN Classifications ON CentreDetails.SuburbGuid = Classifications.ClassificationsGuid  "

        ' The LEFT JOIN keeps the centre row even without a suburb, and LoadImage later needs
        ' Rows(0) of this table to exist.
        Dim centreDetailsAdapter = New MySqlDataAdapter(sSQL, gblConnectionString)
        centreDetailsAdapter.Fill(thirdPartyStatements.dtCentreDetails)

        Dim strMessage As String = txtMessage.Text
        Dim strSubject As String = txtSubject.Text

        dFromDate = DateCheck(lblFromDate.Text())
        dToDate = DateCheck(lblToDate.Text())

        For Each gvrDetail As DataGridViewRow In DgvThirdParties.Rows
            If gvrDetail.Cells("PrintStatement").Value = True Then
                ' Builds a quoted, comma-separated GUID list for the IN clause.
                strWhereClause = strWhereClause & "'" & gvrDetail.Cells("ThirdPartiesGuid").Value & "',"
            End If
        Next


        strWhereClause = "  ThirdPartyGUID in (" & strWhereClause.TrimEnd(",") & ")"
        ' With nothing ticked, the clause is "  ThirdPartyGUID in ()", only 22 characters, so it
        ' is cleared and the run stops. One quoted 36-character GUID always passes.
        If strWhereClause.Length < 36 Then
            strWhereClause = ""
        End If
        If strWhereClause = "" Then
            MsgBox("No Selection Made")
            Exit Sub
        End If

        ' Fill table
        sSQL = " SELECT ThirdParties.thirdPartiesGuid as ThirdPartyGuid, " _
         & "concat_ws(' ',ThirdParties.Title, ThirdParties.Surname, ThirdParties.FirstName) as ThirdPartyContact, " _
         & "ThirdParties.Organisation, ThirdParties.Email,  ThirdParties.Street as ThirdPartyStreet,  " _
         & "concat_ws(' ' ,Classifications.Name, Classifications.Text1, Classifications.Text2) as ThirdPartyAddress,  " _
         & "concat_ws(' ',Children.Surname, Children.FirstName) as ChildsName, Children.ChildrenGUID,  " _
         & "AccountTransactions.TransDate, AccountTransactions.ThirdPartyAmount, AccountTransactions.SessionName, " _
         & "AccountTransactions.Amount as ThirdPartyPayment, AccountTransactions.EntryType, PaymentTypes.Name as PaymentDesc, " _
          & "0 as RunningBalance  " _
      & "FROM (((ThirdParties INNER JOIN AccountTransactions ON ThirdParties.thirdPartiesGuid = AccountTransactions.ThirdPartyGUID) " _
      & "INNER JOIN Children ON AccountTransactions.ChildGUID = Children.ChildrenGUID) " _
      & "Left JOIN Classifications ON ThirdParties.SuburbGuid = Classifications.ClassificationsGUID)  " _
      & "LEFT JOIN Classifications AS PaymentTypes ON AccountTransactions.EntryGuid = PaymentTypes.ClassificationsGUID  " _
      & "WHERE (" _
                & "( " & strWhereClause & " and AccountTransactions.ThirdPartyAmount > 0 ) " _
                & " OR (" & strWhereClause & " and AccountTransactions.EntryType = " & EntryTypes.ThirdPartyPayment & ")) " _
                & String.Format(" And (yearweek between '{0}' and '{1}' ) ", MySqlHelper.EscapeString(txtFromWeekNo.Text), MySqlHelper.EscapeString(txtToWeekNo.Text)) _
                 & " ORDER BY ThirdParties.Organisation, Children.Surname, Children.FirstName, AccountTransactions.TransDate "

        ' Rows are charges with a positive ThirdPartyAmount or third-party payments, limited to
        ' the selected parties and week range. The ordering keeps each party/child pair's rows
        ' together, which the opening-balance check below relies on.
        Dim dtTransactions As DataTable = Vars.gblDBConnector.GetDataTable(sSQL)

        '' Fill statement data
        Dim statementData = thirdPartyStatements.dtThirdParties
        ' Reset to the opening balance at the start of each party/child group.
        Dim runningBalance As Decimal = 0D

        Dim dDate As Date = clsYearWeekDates.GetMondayDateFromYW(txtFromWeekNo.Text)
        ' The round trip through the short date string drops any time part. The opening balance is
        ' taken as at the day before this Monday.
        Dim dTransDate As Date = CDate(dDate.ToShortDateString())
        Dim sLastChild As String = ""

        For Each row As DataRow In dtTransactions.Rows

            ' Add an opening balance transaction for each third party and child
            If row("ThirdPartyGuid") & row("ChildrenGuid") <> sLastChild Then
                ' sLastChild holds the concatenated party and child GUIDs, so a new pair gets one
                ' opening row, dated the Sunday before the range, before its first transaction.
                Dim obAmount As Decimal = Calc_OB_ThirdParty(Guid.Parse(row("ChildrenGUID")), dTransDate.AddDays(-1))

                Dim dr As DataRow = statementData.NewRow()
                dr("ThirdPartiesGuid") = row("ThirdPartyGuid")
                dr("TransDate") = dTransDate.AddDays(-1)
                dr("Organisation") = row("Organisation")
                dr("ThirdPartyContact") = row("ThirdPartyContact")
                dr("ChildrenGUID") = row("ChildrenGUID")
                dr("ChildsName") = row("ChildsName")
                dr("Email") = row("Email")
                sLastChild = row("ThirdPartyGuid") & row("ChildrenGuid")
                dr("ThirdPartyAmount") = obAmount
                dr("ThirdPartyPayment") = 0
                dr("SessionName") = "Opening Balance"
                ' Seeds the group's balance. For example, an opening balance of 50, then a charge
                ' of 30, gives 80, and a payment of 20 then leaves 60.
                runningBalance = obAmount
                statementData.Rows.Add(dr)
            End If


            Dim myRow As DataRow = statementData.NewRow
            myRow("ThirdPartiesGuid") = row("ThirdPartyGuid")
            myRow("TransDate") = row("TransDate")
            myRow("Organisation") = row("Organisation")
            myRow("ThirdPartyContact") = row("ThirdPartyContact")
            myRow("ChildrenGUID") = row("ChildrenGUID")
            myRow("ChildsName") = row("ChildsName")
            myRow("Email") = row("Email")

            ' Entry type 16 rows are payments and reduce the balance. All other rows are charges
            ' and add their ThirdPartyAmount.
            If row("EntryType") = 16 Then
                myRow("ThirdPartyPayment") = row("ThirdPartyPayment")
                myRow("ThirdPartyAmount") = 0
                ' The payment description is indented by three spaces so it sits under the session
                ' names on the statement.
                myRow("SessionName") = "   " & row("PaymentDesc")
                runningBalance = runningBalance - row("ThirdPartyPayment")
            Else
                myRow("ThirdPartyPayment") = 0
                myRow("ThirdPartyAmount") = row("ThirdPartyAmount")
                myRow("SessionName") = row("SessionName")

                runningBalance = runningBalance + row("ThirdPartyAmount")
            End If


            myRow("RunningBalance") = runningBalance
            statementData.Rows.Add(myRow)
        Next
        statementData.AcceptChanges()
        ' The sorted view also drives the distinct third-party list used for the PDF and email
        ' loop.
        statementData.DefaultView.Sort = " Organisation, ChildsName, TransDate"


        Dim Destination = "Printer"
        ' Late-bound on the button caption: "PDF" and "Email" select those outputs, and any other
        ' caption prints.
        If sender.text = "PDF" Then
            Destination = "PDF"
        End If
        If sender.text = "Email" Then
            Destination = "Email"
        End If

        dFromDate = DateCheck(lblFromDate.Text())
        dToDate = DateCheck(lblToDate.Text())

        ' Used here only to size the progress bar.
        Dim thirdParties = GetSelectedThirdParties()

        progbarUpdate.Visible = True
        progbarUpdate.Maximum = thirdParties.Count
        progbarUpdate.Value = 0

        ' Lets the progress bar repaint before the long export begins.
        Application.DoEvents()

        Dim strOutputFolder = EmailFolder
        Dim newFileName As String


        ' Load image from file
        LoadImage(thirdPartyStatements.dtCentreDetails.Rows(0), "DigitalLogo", clsCentreDetails.StatementLogoPath)
        ' The logo bytes must already be in the centre row before the dataset is bound to the new
        ' report.
        Rpt = New crtThirdPartyStatements()
        Rpt.SetDataSource(thirdPartyStatements)
        ' The formula text must be a quoted string literal, so single quotes are doubled: Don't
        ' becomes 'Don''t'.
        Rpt.DataDefinition.FormulaFields("StatementMessage").Text = "'" & txtStatementMessage.Text.Replace("'", "''") & "'"

        ' Collects send failures across the loop so one summary message is shown at the end.
        Dim gotError = False

        ' Export to PDF
        If Destination = "PDF" Or Destination = "Email" Then
            ' One file and one mail for each third party, named by its organisation.
            For Each dr As DataRow In statementData.DefaultView.ToTable(True, "ThirdPartiesGuid", "Organisation", "Email").Rows

                ' ToTable(True, ...) gives one row per distinct GUID, organisation and email
                ' combination, and the file is named after the organisation.
                newFileName = strOutputFolder & dr("Organisation") & ".pdf"
                PrintToPDF(newFileName)
                If Destination = "Email" AndAlso mExportSucceeded Then
                    ' Formatting turns a DBNull email into an empty string, so a party without an
                    ' address gets a PDF but no send.
                    Dim emailAddress As String = String.Format("{0}", dr("Email"))
                    emailAddress = Trim(emailAddress).ToLower


                    Try
                        ' Clears any earlier error for this party before the new send attempt.
                        Dim rows = dtThirdParties.Select("ThirdPartiesGUID = '" & dr("ThirdPartiesGuid") & "'")
                        If rows.Length = 1 Then
                            rows(0)("Message") = ""
                        End If
                        If emailAddress.Length > 0 Then
                            ' Sends from the centre's address with this party's PDF as the only
                            ' attachment.
                            ModEmail.SendMail(clsCentreDetails.EmailAddress, emailAddress, strSubject, strMessage, New String() {newFileName}, New String() {})
                        End If

                    Catch ex As Exception

                        gotError = True
                        Dim rows = dtThirdParties.Select("ThirdPartiesGUID = '" & dr("ThirdPartiesGuid") & "'")
                        If rows.Length = 1 Then
                            ' The inner exception message is preferred when present, and only in
                            ' that case is mEmailErrors set.
                            If ex.InnerException IsNot Nothing Then
                                rows(0)("Message") = ex.InnerException.Message
                                mEmailErrors = True
                            Else
                                rows(0)("Message") = ex.Message
                            End If
                        End If

                    End Try


                End If
            Next

        Else

            ' The printer path only shows the bound report in a viewer, with no export.
            Dim printView As New frmReportsViewer(Rpt, "Third Party Statements")
            printView.Show()
        End If

        If gotError Then
            MsgBox("There were errors sending emails please check the message column", MsgBoxStyle.OkOnly, "Email errors")
        End If
    End Sub

    ''' <summary>
    ''' Sets the bar to an absolute value rather than adding to it, so the value must stay within 0
    ''' and Maximum.
    ''' </summary>
    Public Sub ProgressUpdateHandler(message As String, incrementValue As Integer)
        lblProgressText.Text = message
        progbarUpdate.Value = incrementValue
        Application.DoEvents()
    End Sub

    Public Sub OnSendEmailErrorHandler(errorDetails As CCSFamilyStatementBase.EmailSendError)

        ' Get matching datarow and update error details
        Dim dr As DataRow = DirectCast(DgvThirdParties.DataSource, DataTable).Select($"FamilyGuid = '{errorDetails.FamilyId}'").FirstOrDefault
        If dr IsNot Nothing Then
            ' When there is no inner exception, the null-conditional chain yields Nothing, leaving
            ' just a trailing space.
            dr("Message") = errorDetails.ErrorMessage & $" {errorDetails.Exception?.InnerException?.Message}"
            Application.DoEvents()
        End If


    End Sub

    Private Sub butSelect_Click(sender As Object, e As EventArgs) Handles butSelect.Click
        ' Check box in DataGridview
        Dim FV As Boolean


        ' The caption doubles as the toggle state, so renaming the button text would break the
        ' toggle.
        If butSelect.Text = "Select All" Then
            butSelect.Text = "Deselect All"
            FV = True
        Else
            butSelect.Text = "Select All"
            FV = False
        End If
        For Each gvrDetail As DataGridViewRow In DgvThirdParties.Rows
            gvrDetail.Cells("PrintStatement").Value = FV
        Next

    End Sub

    Private Sub FillReportSelectionTable()
        ' Empties the selection table before inserting one row per ticked grid row, dated today.
        FamiliesTableAdapter.DeleteReportSelection()
        For Each gvrDetail As DataGridViewRow In DgvThirdParties.Rows
            If gvrDetail.Cells("PrintStatement").Value = True Then
                ' Insert record in Report Selection table
                FamiliesTableAdapter.InsertIntoReportSelection(Now.Date, New Nullable(Of Integer)(0), DirectCast(gvrDetail.Cells("ID").Value, Integer?))
            End If
        Next

    End Sub

    Private Function GetSelectedThirdParties() As Dictionary(Of Guid, String)

        Dim results As New Dictionary(Of Guid, String)

        For Each gvrDetail As DataGridViewRow In DgvThirdParties.Rows
            If gvrDetail.Cells("PrintStatement").Value = True Then
                ' Assigning through the indexer means a repeated GUID overwrites its entry instead
                ' of throwing.
                results.Item(Guid.Parse(gvrDetail.Cells("ThirdPartiesGuid").Value)) = $"{gvrDetail.Cells("Surname").Value}, {gvrDetail.Cells("Firstname").Value}"
            End If
        Next

        Return results

    End Function



    Private Sub ProgressBarStart(ByVal sender As Object, ByVal max As Integer)
        progbarUpdate.Visible = True
        progbarUpdate.Value = 0
        progbarUpdate.Maximum = max
    End Sub

    Private Sub ProgressBarUpdate(ByVal sender As Object, ByVal count As Integer, ByVal name As String)
        ' Zero, negative and above-Maximum counts are ignored, so the bar never receives an
        ' out-of-range value.
        If count <= 0 Then
            Return
        End If

        If count <= progbarUpdate.Maximum Then
            progbarUpdate.Value = count
            lblProgressText.Text = name
        End If
    End Sub

    Private Sub txtFromWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtFromWeekNo.TextChanged, txtToWeekNo.TextChanged
        Dim sYearWeek As String = sender.Text.ToString
        ' Only a four-character entry is handled; any other length blanks the matching date label.
        If sYearWeek.Trim.Length = 4 Then
            If sender.name = "txtFromWeekNo" Then
                ' A from week below "1827" only warns and leaves the label unchanged.
                If sYearWeek < "1827" Then
                    MsgBox("CCS Statements not available prior to 1827")
                    Exit Sub
                End If
            End If
            ' Text comparison keeps the week strictly between "0801" and "3152". The to label is
            ' that week's Monday plus six days.
            If sYearWeek > "0801" And sYearWeek < "3152" Then
                If sender.name = "txtFromWeekNo" Then
                    lblFromDate.Text = modDateRoutines.GetMondayDateFromYW(sYearWeek)
                ElseIf sender.name = "txtToWeekNo" Then
                    lblToDate.Text = DateAdd(DateInterval.Day, 6, modDateRoutines.GetMondayDateFromYW(sYearWeek))
                End If
            End If
        Else
            If sender.name = "txtFromWeekNo" Then
                lblFromDate.Text = ""
            ElseIf sender.name = "txtToWeekNo" Then
                lblToDate.Text = ""
            End If
        End If
    End Sub


    Private Sub LoadList()
        ' The fixed rows are added first so they head the list, ahead of the database rows.
        Dim da As MySqlDataAdapter = New MySqlDataAdapter()
        Dim ListRow As dsReports.ListRow = DsReports.List.NewListRow()

        ' "None" is a valid choice, which means 0.
        ListRow.Name = "None"
        ListRow.ID = 0
        DsReports.List.AddListRow(ListRow)

        ' Two other choices that are not in the database.
        ListRow = DsReports.List.NewListRow()
        ListRow.Name = "[Attended]"
        ' Negative IDs keep these two choices apart from the database rows and from "None" (0).
        ListRow.ID = (-1)
        DsReports.List.AddListRow(ListRow)
        ListRow = DsReports.List.NewListRow()
        ListRow.Name = "[Activity]"
        ListRow.ID = (-2)
        DsReports.List.AddListRow(ListRow)
        ' Marks the fixed rows unchanged so they are not treated as pending inserts.
        DsReports.List.AcceptChanges()

        ' Now the real choices, from the database.
        da.SelectCommand = New MySqlCommand("select * from List where Type = 1 ", New MySqlConnection(gblConnectionString))
        ' Load the database-driven lists: Families and Children.
        da.Fill(DsReports.List)

        ' The ListFamily here is only for Families, not Children.
        Dim taListFamily As New dsReportsTableAdapters.ListFamilyTableAdapter
        taListFamily.Connection = New MySqlConnection(gblConnectionString)
        ' The table adapter opens and closes its own new connection during Fill.
        taListFamily.Fill(DsReports.ListFamily)
    End Sub

    ''' <summary>
    ''' Creates the output folder if needed. An export error is shown and not rethrown, and the
    ''' caller then skips the send step.
    ''' </summary>
    Private Sub PrintToPDF(strPDFPath As String)
        Dim dskOptions As New CrystalDecisions.Shared.DiskFileDestinationOptions
        Dim rtfWrdFrmtFrmt As New CrystalDecisions.Shared.PdfRtfWordFormatOptions

        ' Checked on every call, so the folder is recreated if it is removed between exports.
        If Not System.IO.Directory.Exists(EmailFolder) Then
            System.IO.Directory.CreateDirectory(EmailFolder)
        End If
        dskOptions.DiskFileName = strPDFPath

        With Rpt.ExportOptions
            .ExportDestinationType = CrystalDecisions.Shared.ExportDestinationType.DiskFile
            .ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat
            .DestinationOptions = dskOptions
            .FormatOptions = rtfWrdFrmtFrmt
        End With

        ' Cleared before the export so a failed export leaves it False for the caller.
        mExportSucceeded = False
        Try
            Rpt.Export()
            mExportSucceeded = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    ''' <summary>
    ''' Stores a file's bytes in a row field. On any failure it falls back to an embedded stock
    ''' image, and if that also fails the field is left as it was.
    ''' </summary>
    Protected Overloads Sub LoadImage(objDataRow As DataRow, strImageField As String, FilePath As String)
        Try

            If (Not (IO.File.Exists(FilePath))) Then
                ' Throwing routes a missing file into the same fallback path as a read error.
                Throw New Exception("Image file not found:" + strImageField)

            End If
            Dim fs As FileStream = New FileStream(FilePath, FileMode.Open, FileAccess.Read)
            Dim data() As Byte = Nothing
            ReDim data(fs.Length)
            fs.Read(data, 0, Convert.ToInt32(fs.Length))
            fs.Close()

            objDataRow(strImageField) = data
        Catch ex As Exception

            Try
                'Load stock file.
                Dim s As System.IO.Stream = Me.GetType().Assembly.GetManifestResourceStream("EVNEFEN.nosig.jpg")
                Dim data() As Byte = Nothing
                ReDim data(s.Length)
                s.Read(data, 0, Convert.ToInt32(s.Length))
                s.Close()

                objDataRow(strImageField) = data
            Catch ex2 As Exception
            End Try
        End Try

    End Sub

End Class
