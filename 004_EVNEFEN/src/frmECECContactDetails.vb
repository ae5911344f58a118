''' <summary>
''' Builds a weekly contact and attendance list of children for a chosen year-week and chosen
''' weekdays, and writes it to an Excel workbook. Entering a week number fills SelectedWeek and the
''' Monday to Friday date labels. Refresh then queries the database, folds each child's transactions
''' into one row of dtReportDataTable with a time-in/time-out cell per weekday, and shows the result
''' in the grid. Choosing a .xlsx file enables the output button, which writes those rows into the
''' first sheet of that file. The export reads dtReportDataTable as the last Refresh left it, so
''' Refresh must run first; Refresh is also what enables the file-choosing button.
''' </summary>
Public Class frmECECContactDetails
    Private dsReportDataSet As New DataSet
    ''' <summary>
    ''' Holds one row per child, built by butRefresh_Click. Both Excel writers read it, so it is
    ''' Nothing until the first refresh.
    ''' </summary>
    Private dtReportDataTable As DataTable
    ''' <summary>
    ''' Year-week text accepted by txtWeekNo_TextChanged, or empty when the box holds an invalid or
    ''' too-short entry; butRefresh_Click puts it, escaped, into the query.
    ''' </summary>
    Private SelectedWeek As String
    Private RowHeight As Integer = 0
    Private ExtraBlankLines As Integer = 5
    Private isNewTransactionsTable As Boolean
    Private bMondaySelected, bTuesdaySelected, bWednesdaySelected, bThursdaySelected, bFridaySelected As Boolean
    Private bSaturdaySelected, bSundaySelected As Boolean
    Private bIncludeSessionNames As Boolean
    Private MyUserSettings As clsUserDefaults
    Private Sub txtWeekNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtWeekNo.TextChanged
        Dim dDateCheck As Date

        ' Cleared first so that any entry failing the checks below leaves no earlier week in
        ' place.
        SelectedWeek = ""
        ' Validation waits until more than three characters are typed, so partial input neither
        ' fails nor shows the message.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                dDateCheck = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                ' lblMon gets the checked date, and the next four labels add one to four days to
                ' it, giving the following four dates of the same week.
                lblMon.Text = CStr(dDateCheck)
                lblTue.Text = DateAdd(DateInterval.Day, 1, dDateCheck)
                lblWed.Text = DateAdd(DateInterval.Day, 2, dDateCheck)
                lblThu.Text = DateAdd(DateInterval.Day, 3, dDateCheck)
                lblFri.Text = DateAdd(DateInterval.Day, 4, dDateCheck)
                SelectedWeek = txtWeekNo.Text
            End If
        End If
    End Sub

    Private Sub frmECECContactDetails_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Setting the text raises TextChanged, so the labels and SelectedWeek are filled for the
        ' centre's current week as soon as the form opens.
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek.ToString
    End Sub
    ''' <summary>
    ''' Replaces the table on every refresh, dropping rows from any earlier run. Column names must
    ''' match the keys used in butRefresh_Click and in both Excel writers. Spacer is never filled,
    ''' so its cell stays null and exports as an empty value.
    ''' </summary>
    Private Sub CreateReportDataTable()
        dtReportDataTable = New DataTable
        dtReportDataTable.Columns.Add("Firstname", GetType(String))
        dtReportDataTable.Columns.Add("Surname", GetType(String))
        dtReportDataTable.Columns.Add("Sex", GetType(String))
        dtReportDataTable.Columns.Add("DateOfBirth", GetType(String))
        dtReportDataTable.Columns.Add("GuardiansFirstName", GetType(String))
        dtReportDataTable.Columns.Add("GuardiansSurname", GetType(String))
        dtReportDataTable.Columns.Add("Phone", GetType(String))
        dtReportDataTable.Columns.Add("EmailAddress", GetType(String))
        dtReportDataTable.Columns.Add("Spacer", GetType(String))
        dtReportDataTable.Columns.Add("Mon", GetType(String))
        dtReportDataTable.Columns.Add("Tue", GetType(String))
        dtReportDataTable.Columns.Add("Wed", GetType(String))
        dtReportDataTable.Columns.Add("Thu", GetType(String))
        dtReportDataTable.Columns.Add("Fri", GetType(String))
    End Sub
    Private Sub butLocateSpreadsheet_Click(sender As System.Object, e As System.EventArgs) Handles butLocateSpreadsheet.Click
        Dim dlgResult As DialogResult
        Dim sFilePath As String

        OpenFileDialog1.InitialDirectory = "C:\"
        OpenFileDialog1.Filter = "MS SS|*.xlsx"
        OpenFileDialog1.DefaultExt = "*.xlsx"
        OpenFileDialog1.FileName = ""
        dlgResult = OpenFileDialog1.ShowDialog()
        If dlgResult = System.Windows.Forms.DialogResult.OK Then
            ' Only the path's text in lblDisplayFilePath is kept; both Excel writers read the file
            ' name from that label.
            sFilePath = OpenFileDialog1.FileName
            lblDisplayFilePath.Text = sFilePath
            ' Enabling output here means a file has been chosen before TempWriteToExcel tries to
            ' open it.
            butOutputToSS.Enabled = True
        End If
    End Sub

    Private Sub butRefresh_Click(sender As System.Object, e As System.EventArgs) Handles butRefresh.Click
        Dim ConditionText, sSQL As String
        Dim ReportTable As DataTable
        Dim oDR As DataRow
        Dim sCurrentGuide As String

        ConditionText = ""

        ' Each checked day adds a test on MySQL's %w weekday digit (0 for Sunday to 6 for
        ' Saturday), followed by "or". The digit is a single character, so LIKE '%1%' matches only
        ' 1. With Monday and Wednesday checked, the fragments join as LIKE '%1%' or ... LIKE
        ' '%3%', which the query wraps in brackets.
        If chkMonday.Checked Then
            ConditionText &= " DATE_FORMAT(TransDate,'%w') LIKE '%1%' or"
        End If
        If chkTuesday.Checked Then
            ConditionText &= " DATE_FORMAT(TransDate,'%w') LIKE '%2%' or"
        End If
        If chkWednesday.Checked Then
            ConditionText &= " DATE_FORMAT(TransDate,'%w') LIKE '%3%' or"
        End If
        If chkThursday.Checked Then
            ConditionText &= " DATE_FORMAT(TransDate,'%w') LIKE '%4%' or"
        End If
        If chkFriday.Checked Then
            ConditionText &= " DATE_FORMAT(TransDate,'%w') LIKE '%5%' or"
        End If

        ' Strips the trailing "or" from the last fragment, e.g. " ... LIKE '%5%' or" becomes " ...
        ' LIKE '%5%' ". At least one day must be checked: with none, the refresh stops here with a
        ' message.
        If ConditionText = "" Then
            MsgBox("Select at least one day", , "ECEC Contact Details")
            Exit Sub
        End If
        ConditionText = Mid(ConditionText, 1, Len(ConditionText) - 2)

        ReportTable = New DataTable

        ' Only SelectedWeek is escaped; ConditionText is built solely from the fixed fragments
        ' above. Ordering by ChildrenGuid after the names keeps all rows of one child together
        ' even when two children share a name, and the grouping loop below depends on that.
        sSQL = String.Format(" " _
         & " Select Firstname, Surname, Gender as Sex, DATE_FORMAT(DOB,'%d/%m/%Y') as DateOfBirth, " _
         & " YearWeek, GuardiansFirstName, GuardiansSurname, GuardiansMobilePhone as Phone, EMail as EmailAddress, TransDate, DATE_FORMAT(SignedTimeIn,'%H:%i') as TimeIn, DATE_FORMAT(SignedTimeOut,'%H:%i') as TimeOut, Children.ChildrenGuid, DATE_FORMAT(TransDate,'%w') as DOW" & vbNewLine _
         & "                        From   (Children inner join Families on Children.FamilyGuid =  Families.FamilyGuid ) inner join AccountTransactions on Children.ChildrenGuid  = AccountTransactions.ChildGuid " & vbNewLine _
         & "                        Where  EntryType = 2 and FeeGenerated = 1 and AccountTransactions.YearWeek = '{0}'  and Absent = 0  and ( {1} )" & vbNewLine _
         & "                        Order By Surname, Firstname, Children.ChildrenGuid ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(SelectedWeek), ConditionText)

        ReportTable = Vars.gblDBConnector.GetDataTable(sSQL)

        ' Holds the ChildrenGuid of the row being built; empty means no row is pending yet.
        sCurrentGuide = ""

        CreateReportDataTable()

        ' Folds consecutive transactions of one child into a single output row. Trace for input
        ' A-Mon, A-Wed, B-Tue: A's row is started and gets Mon and Wed. B's arrival adds A's row
        ' and starts B's. B's row is added after the loop, giving two rows.
        For Each oDataRow As DataRow In ReportTable.Rows

            If sCurrentGuide <> oDataRow("ChildrenGuid") Then
                ' Skipped on the first transaction, when no row exists yet to add.
                If sCurrentGuide > "" Then
                    'add line to table
                    dtReportDataTable.Rows.Add(oDR)
                End If
                ' Personal and guardian fields are copied once per child, from that child's first
                ' transaction.
                oDR = dtReportDataTable.NewRow
                oDR("Firstname") = oDataRow("Firstname")
                oDR("Surname") = oDataRow("Surname")
                oDR("Sex") = oDataRow("Sex")
                oDR("DateOfBirth") = oDataRow("DateOfBirth")
                oDR("GuardiansFirstName") = oDataRow("GuardiansFirstName")
                oDR("GuardiansSurname") = oDataRow("GuardiansSurname")
                oDR("Phone") = oDataRow("Phone")
                oDR("EmailAddress") = oDataRow("EmailAddress")
            End If

            ' WeekdayAbbreviation gives the English names whatever the culture. A second
            ' transaction for the same child and day overwrites the first.
            Select Case WeekdayAbbreviation(oDataRow("TransDate"))
                Case "Mon"
                    ' The cell text is the two HH:mm times joined by a dash, for example 08:30 -
                    ' 17:00.
                    oDR("Mon") = oDataRow("TimeIn") & " - " & oDataRow("TimeOut")
                Case "Tue"
                    oDR("Tue") = oDataRow("TimeIn") & " - " & oDataRow("TimeOut")
                Case "Wed"
                    oDR("Wed") = oDataRow("TimeIn") & " - " & oDataRow("TimeOut")
                Case "Thu"
                    oDR("Thu") = oDataRow("TimeIn") & " - " & oDataRow("TimeOut")
                Case "Fri"
                    oDR("Fri") = oDataRow("TimeIn") & " - " & oDataRow("TimeOut")
            End Select

            sCurrentGuide = oDataRow("ChildrenGuid")
        Next
        ' With no matching transactions no row is added, and the grid shows an empty table.
        If sCurrentGuide > "" Then
            'add last line to table
            dtReportDataTable.Rows.Add(oDR)
        End If

        DataGridView1.DataSource = dtReportDataTable
        lblDisplayFilePath.Visible = True
        ' Choosing the output file becomes possible only once a report exists.
        butLocateSpreadsheet.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the report into a new workbook with a header row and saves it under a fixed folder on
    ''' the drive of the database. RootPath is the first two characters of DatabaseLocation. For
    ''' D:\Data\db it is D:, so the file goes to D:\KM_QLDCensus\ plus the chosen file's name.
    ''' </summary>
    Private Sub butCreateExcellFile_Click(sender As System.Object, e As System.EventArgs)
        Dim RootPath As String = Mid(Vars.gblXMLDB.DatabaseLocation, 1, 2)
        Dim FilePath As String = "\KM_QLDCensus"
        Dim FileName As String = "\QLDCensus_UploadFile.xls"

        ' The fixed default name is replaced by the name part of the path in lblDisplayFilePath,
        ' with a leading backslash so it joins onto FilePath.
        FileName = "\" & System.IO.Path.GetFileName(lblDisplayFilePath.Text)

        Try
            Dim oXL As Microsoft.Office.Interop.Excel.Application
            Dim oWB As Microsoft.Office.Interop.Excel.Workbook
            Dim oSheet As Microsoft.Office.Interop.Excel.Worksheet
            Dim ExcelRow As Integer

            oXL = Nothing
            oWB = Nothing
            oSheet = Nothing

            Try
                oXL = New Microsoft.Office.Interop.Excel.Application
                'get a new workbook

                oXL.AlertBeforeOverwriting = False
                ' With alerts off, Excel does not stop to ask for confirmation while the workbook
                ' is saved.
                oXL.DisplayAlerts = False

                oWB = oXL.Workbooks.Add
                oSheet = oXL.Worksheets(1)

                oSheet.Cells(1, 1) = "Firstname"
                oSheet.Cells(1, 2) = "Surname"
                oSheet.Cells(1, 3) = "Sex"
                oSheet.Cells(1, 4) = "DateOfBirth"
                oSheet.Cells(1, 5) = "GuardianFirstName"
                oSheet.Cells(1, 6) = "GuardianSurname"
                oSheet.Cells(1, 7) = "Phone"
                oSheet.Cells(1, 8) = "EmailAddress"
                oSheet.Cells(1, 9) = " "
                oSheet.Cells(1, 10) = "Mon"
                oSheet.Cells(1, 11) = "Tue"
                oSheet.Cells(1, 12) = "Wed"
                oSheet.Cells(1, 13) = "Thu"
                oSheet.Cells(1, 14) = "Fri"

                ' Row 1 holds the headers, so data starts at row 2, in the same column order as
                ' dtReportDataTable.
                ExcelRow = 2
                For Each oDR As DataRow In dtReportDataTable.Rows
                    oSheet.Cells(ExcelRow, 1) = oDR("Firstname").ToString
                    oSheet.Cells(ExcelRow, 2) = oDR("Surname").ToString
                    oSheet.Cells(ExcelRow, 3) = oDR("Sex").ToString
                    oSheet.Cells(ExcelRow, 4) = oDR("DateOfBirth").ToString
                    oSheet.Cells(ExcelRow, 5) = oDR("GuardiansFirstName").ToString
                    oSheet.Cells(ExcelRow, 6) = oDR("GuardiansSurname").ToString
                    oSheet.Cells(ExcelRow, 7) = oDR("Phone").ToString
                    oSheet.Cells(ExcelRow, 8) = oDR("EmailAddress").ToString
                    oSheet.Cells(ExcelRow, 9) = oDR("Spacer").ToString
                    oSheet.Cells(ExcelRow, 10) = oDR("Mon").ToString
                    oSheet.Cells(ExcelRow, 11) = oDR("Tue").ToString
                    oSheet.Cells(ExcelRow, 12) = oDR("Wed").ToString
                    oSheet.Cells(ExcelRow, 13) = oDR("Thu").ToString
                    oSheet.Cells(ExcelRow, 14) = oDR("Fri").ToString
                    ExcelRow += 1

                Next

                oSheet.Columns.AutoFit()
                ' Save As
                If Not System.IO.Directory.Exists(RootPath & FilePath) Then
                    System.IO.Directory.CreateDirectory(RootPath & FilePath)
                End If
                ' Any file of that name is deleted before SaveAs, so the save writes a new file
                ' rather than meeting the old one.
                If System.IO.File.Exists(RootPath & FilePath & FileName) Then
                    System.IO.File.Delete(RootPath & FilePath & FileName)
                End If

                oWB.SaveAs(RootPath & FilePath & FileName)
            Finally
                ' Cleanup errors are swallowed so they cannot replace an error raised during the
                ' save. Dropping the references and forcing a collection lets the COM wrappers
                ' release Excel so its process can exit.
                Try
                    If Not oWB Is Nothing Then oWB.Close(Nothing, Nothing, Nothing)
                    oXL.Workbooks.Close()
                    oXL.Quit()
                Catch
                End Try
                oSheet = Nothing
                oWB = Nothing
                oXL = Nothing
                System.GC.Collect()
                System.GC.WaitForPendingFinalizers()
            End Try
            ' Reached only when no exception left the inner block; any error goes to the message
            ' below instead.
            MsgBox("File Created Successfully", MsgBoxStyle.OkOnly, "Process Complete")
        Catch ex As Exception
            MsgBox(ex.Message, , "Error While Trying to Create File")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the chosen workbook in a visible Excel window and writes the report into its first
    ''' sheet, leaving the workbook open for the user.
    ''' </summary>
    Private Sub TempWriteToExcel()
        Dim oXL As New Microsoft.Office.Interop.Excel.Application
        Dim Worksheet As Microsoft.Office.Interop.Excel.Worksheet


        oXL.Visible = True
        Worksheet = oXL.Workbooks.Open(lblDisplayFilePath.Text).Worksheets(1)


        Dim FirstNameColumn As Integer = 1
        Dim SurnameColumn As Integer = 2
        Dim SexColumn As Integer = 3
        Dim DateOfBirthColumn As Integer = 4
        Dim GuardianFirstNameColumn As Integer = 5
        Dim GuardianSurnameColumn As Integer = 6
        Dim PhoneColumn As Integer = 7
        Dim EmailAddressColumn As Integer = 8
        Dim MonColumn As Integer = 10
        Dim TueColumn As Integer = 11
        Dim WedColumn As Integer = 12
        Dim ThuColumn As Integer = 13
        Dim FriColumn As Integer = 14
        Dim ExcelRow As Integer

        oXL.AlertBeforeOverwriting = False

        ' Data starts at row 3, so the first two rows of the sheet keep whatever the file already
        ' holds. Column 9 is skipped, matching the spacer column of the layout used in
        ' butCreateExcellFile_Click.
        ExcelRow = 3
        For Each oDR As DataRow In dtReportDataTable.Rows
            Worksheet.Cells(ExcelRow, FirstNameColumn).value = oDR("Firstname")
            Worksheet.Cells(ExcelRow, SurnameColumn).value = oDR("Surname")
            Worksheet.Cells(ExcelRow, SexColumn).value = oDR("Sex")
            ' CDate parses the dd/mm/yyyy text with the current culture, so the culture must be
            ' day-first. An empty DateOfBirth makes CDate raise an error; a null one leaves the cell blank.
            Worksheet.Cells(ExcelRow, DateOfBirthColumn).value = If(IsDBNull(oDR("DateOfBirth")), CObj(""), CObj(CDate(oDR("DateOfBirth"))))
            Worksheet.Cells(ExcelRow, GuardianFirstNameColumn).value = oDR("GuardiansFirstName")
            Worksheet.Cells(ExcelRow, GuardianSurnameColumn).value = oDR("GuardiansSurname")
            Worksheet.Cells(ExcelRow, PhoneColumn).value = oDR("Phone")
            Worksheet.Cells(ExcelRow, EmailAddressColumn).value = oDR("EmailAddress")
            Worksheet.Cells(ExcelRow, MonColumn).value = oDR("Mon")
            Worksheet.Cells(ExcelRow, TueColumn).value = oDR("Tue")
            Worksheet.Cells(ExcelRow, WedColumn).value = oDR("Wed")
            Worksheet.Cells(ExcelRow, ThuColumn).value = oDR("Thu")
            Worksheet.Cells(ExcelRow, FriColumn).value = oDR("Fri")
            ExcelRow += 1
        Next

    End Sub
    Private Sub butCreateCSVFile_Click(sender As System.Object, e As System.EventArgs) Handles butOutputToSS.Click

        ' Needs dtReportDataTable from butRefresh_Click and the path chosen with
        ' butLocateSpreadsheet.
        TempWriteToExcel()
    End Sub
End Class
