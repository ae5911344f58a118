' Produces a Queensland census for a care service from its child and transaction records. The
' Year-Week text sets the census Monday and the enrolment and attendance date windows. Calculate
' fills the enrolled and attended age grids in a typed dataset, and Print hands that dataset and
' the combo selections to a report. A separate path builds one details row per child from
' preschool-hour transactions; the CSV and Excel buttons recode those rows to numeric codes once
' and write them to a fixed folder. The week text, compared as a string with "1826", chooses
' whether the queries read Transactions by ID or AccountTransactions by ChildrenGuid.
Imports Microsoft.Office.Interop

Public Class frmQLDCensus


    ''' <summary>
    ''' Holds the contact names bound to cmbContactPerson; Load clears it and puts a blank row at
    ''' index 0 so that no contact is selected at first.
    ''' </summary>
    Dim dtPersonals As New DataTable
    Dim arrayAllQLDCensusEnrolledChildren(5, 11) As String
    Dim arrayAllAttendedChildren(5, 11) As String
    ''' <summary>
    ''' Row indexes into the census grids and into the counts array in FillCensusCounts. They follow
    ''' the order in which Load adds the four header rows, so changing either one without the other
    ''' puts counts on the wrong row.
    ''' </summary>
    Private colTotalNumber As Integer = 0
    Private colATS As Integer = 1
    Private colDDMed As Integer = 2
    Private colNESB As Integer = 3

    ''' <summary>
    ''' Monday of the chosen week, set only by txtYearWeek_TextChanged; FillCensusCounts works out
    ''' each child's age as at this date.
    ''' </summary>
    Dim CensusDate As DateTime = Nothing
    ''' <summary>
    ''' For a week whose Monday is M, enrolment runs from one month before M and attendance from M,
    ''' and both end at M plus six days. Until a valid week is typed, these fields hold their
    ''' default Date values.
    ''' </summary>
    Dim EnrollStartDate As Date
    Dim AttendStartDate As Date
    Dim EndDate As Date
    ''' <summary>
    ''' Typed dataset shared by the three grids and the printed report; Load adds its header rows,
    ''' and FillCensusCounts writes into them.
    ''' </summary>
    Dim QLDCensusDS As DataSet
    Dim QLDCensusEnrolledDataTable As DataTable
    Dim QLDCensusAttendedDataTable As DataTable
    Dim QLDCensusVacanciesDataTable As DataTable
    Dim QLDCensusEnrolledCB As MySql.Data.MySqlClient.MySqlCommandBuilder
    Dim QLDCensusAttendedCB As MySql.Data.MySqlClient.MySqlCommandBuilder
    Dim QLDCensusVacanciesCB As MySql.Data.MySqlClient.MySqlCommandBuilder
    ''' <summary>
    ''' Per-child rows built by the Display details button. ConvertToQLDCensusFormat recodes these
    ''' rows in place, so after an export the grid shows codes instead of words.
    ''' </summary>
    Dim dtChildDetails As DataTable
    ''' <summary>
    ''' Every preschool-hours transaction up to EndDate; the details loop queries it in memory with
    ''' Compute for each child.
    ''' </summary>
    Dim dtPreSchoolHours As DataTable
    ''' <summary>
    ''' Set once the details rows have been recoded, which stops a second pass from recoding codes;
    ''' it goes back to False each time the details are rebuilt.
    ''' </summary>
    Dim bDataConverted As Boolean = False
    Private Sub frmQLDCensus_Load(sender As Object, e As EventArgs) Handles Me.Load


        dtPersonals.Rows.Clear()
        'Load combo with centre contacts ====

        Dim SQL As String

        ' DISTINCT on first name and surname drops users who share a name, and concat_ws joins the
        ' two parts with a space while skipping NULL parts.
        SQL = "Select DISTINCT Firstname,Surname, concat_ws(' ',Firstname,Surname) as FullName from UserDetails Where Visible = " & gblDBConnector.GetBool(True)
        gblDBConnector.FillDataTable(dtPersonals, SQL)
        cmbContactPerson.DisplayMember = "FullName"

        butCreateCSVFile.Enabled = False
        butCreateExcellFile.Enabled = False
        lblAttachMessage2.Visible = False
        Dim personRow As DataRow
        ' The blank entry is added before DataSource is set, so index 0 is the empty choice
        ' selected just below.
        personRow = dtPersonals.NewRow()

        personRow("FullName") = " "
        dtPersonals.Rows.InsertAt(personRow, 0)
        cmbContactPerson.DataSource = dtPersonals
        cmbContactPerson.SelectedIndex = 0

        ' These fixed texts are read back in butPrint_Click and placed as they are into report
        ' formula fields.
        cmbPrimaryServiceType.Items.Add("Long Day Care")
        cmbPrimaryServiceType.Items.Add("Occasional Care")
        cmbPrimaryServiceType.Items.Add("Outside School Hours Care")
        cmbPrimaryServiceType.Items.Add("Vacation Care")
        cmbPrimaryServiceType.Items.Add("Family Day Care")
        cmbPrimaryServiceType.Items.Add("Kindergarten")


        cmbPhysicalSetting.Items.Add("Centre-Based – School")
        cmbPhysicalSetting.Items.Add("Centre-Based – Stand Alone")
        cmbPhysicalSetting.Items.Add("Centre-Based – Other")
        cmbPhysicalSetting.Items.Add("Home-Based")
        cmbPhysicalSetting.Items.Add("General Community Building or Facility")


        cmbManagementType.Items.Add("Private not for Profit - Community Managed")
        cmbManagementType.Items.Add("Private not for Profit – Other Organisations")
        cmbManagementType.Items.Add("State or Local Government Managed")
        cmbManagementType.Items.Add("Private not for Profit – Other Organisations")
        cmbManagementType.Items.Add("State or Local Government Managed")
        cmbManagementType.Items.Add("Private for Profit")
        cmbManagementType.Items.Add("State Government School")
        cmbManagementType.Items.Add("Independent School")
        cmbManagementType.Items.Add("Catholic School")


        ' The blank first entry and "None of the Above" clear chkNonStandardHours in the
        ' SelectedIndexChanged handler; every other entry sets it.
        cmbNonStandardHours.Items.Add(" ")
        cmbNonStandardHours.Items.Add("Long Day Care - Operates before 7am or after 6.30pm or on Weekends")

        cmbNonStandardHours.Items.Add("Kindergarten - Operates before 7am or after 6.30pm Mon to Fri or on Weekends")
        cmbNonStandardHours.Items.Add("Family Day Care - Operates before 7am or after 6.30pm or Overnight or on Weekends")
        cmbNonStandardHours.Items.Add("OSHC -  Operates before 7am (BSC) or after 6.30pm (ASC) Mon to Fri")
        cmbNonStandardHours.Items.Add("OSHC–VAC - Operates before 7am or after 6.30pm Mon to Fri")
        cmbNonStandardHours.Items.Add("None of the Above")

        QLDCensusDS = New dsQLDCensus

        QLDCensusEnrolledDataTable = New dsQLDCensus.QLDCensusEnrolledDataTable
        QLDCensusAttendedDataTable = New dsQLDCensus.QLDCensusAttendedDataTable
        QLDCensusVacanciesDataTable = New dsQLDCensus.QLDCensusVacanciesDataTable

        ' The four rows must stay in this order, because FillCensusCounts writes to Rows(0) to
        ' Rows(3) by index through the col* fields.
        If QLDCensusDS.Tables("QLDCensusEnrolled").Rows.Count = 0 Then
            Dim row As DataRow = QLDCensusDS.Tables("QLDCensusEnrolled").NewRow
            row("RowHeaderTxt") = "Total Number of Children Enrolled"
            QLDCensusDS.Tables("QLDCensusEnrolled").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusEnrolled").NewRow
            row("RowHeaderTxt") = "Aboriginal and/or Torres Strait Islander"
            QLDCensusDS.Tables("QLDCensusEnrolled").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusEnrolled").NewRow
            row("RowHeaderTxt") = "Diagnosed Disability or Medical Condition Requiring Assistance"
            QLDCensusDS.Tables("QLDCensusEnrolled").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusEnrolled").NewRow
            row("RowHeaderTxt") = "Non-English Speaking Background"
            QLDCensusDS.Tables("QLDCensusEnrolled").Rows.Add(row)
        End If

        gdxEnrolled.DataSource = QLDCensusDS.Tables("QLDCensusEnrolled")

        If QLDCensusDS.Tables("QLDCensusAttended").Rows.Count = 0 Then
            Dim row As DataRow = QLDCensusDS.Tables("QLDCensusAttended").NewRow
            row("RowHeaderTxt") = "Total Number of Children Attending"
            QLDCensusDS.Tables("QLDCensusAttended").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusAttended").NewRow
            row("RowHeaderTxt") = "Aboriginal and/or Torres Strait Islander"
            QLDCensusDS.Tables("QLDCensusAttended").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusAttended").NewRow
            row("RowHeaderTxt") = "Diagnosed Disability or Medical Condition Requiring Assistance"
            QLDCensusDS.Tables("QLDCensusAttended").Rows.Add(row)
            row = QLDCensusDS.Tables("QLDCensusAttended").NewRow
            row("RowHeaderTxt") = "Non-English Speaking Background"
            QLDCensusDS.Tables("QLDCensusAttended").Rows.Add(row)
        End If
        gdxAttendance.DataSource = QLDCensusDS.Tables("QLDCensusAttended")

        ' This single row is bound to its grid, but Calculate never writes to this table.
        If QLDCensusDS.Tables("QLDCensusVacancies").Rows.Count = 0 Then
            Dim row As DataRow = QLDCensusDS.Tables("QLDCensusVacancies").NewRow
            row("RowHeaderTxt") = "Vacancies Per Day"
            QLDCensusDS.Tables("QLDCensusVacancies").Rows.Add(row)
        End If
        gdxVacancies.DataSource = QLDCensusDS.Tables("QLDCensusVacancies")

    End Sub

    Private Sub cmbNonStandardHours_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNonStandardHours.SelectedIndexChanged
        ' Matches on the shown text, so it must equal the blank item or "None of the Above"
        ' exactly for the box to be cleared.
        If cmbNonStandardHours.Text = " " Or cmbNonStandardHours.Text = "None of the Above" Then
            chkNonStandardHours.Checked = False
            Exit Sub
        End If
        chkNonStandardHours.Checked = True
    End Sub

    Private Sub txtYearWeek_TextChanged(sender As Object, e As EventArgs) Handles txtYearWeek.TextChanged
        lblVacDateComment.Visible = False
        ' Validation waits until more than three characters have been typed, so partial input
        ' raises no message. When the text is invalid, the earlier dates stay as they were.
        If txtYearWeek.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
                MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
                lblDateRange.Text = ""

                Exit Sub
            End If

            Dim MondayDate As Date
            ' Every date window below comes from this Monday.
            MondayDate = DateCheck(GetMondayDateFromYW(txtYearWeek.Text))
            lblDateRange.Text = MondayDate & " - " & DateAdd(DateInterval.Day, 6, MondayDate)
            CensusDate = MondayDate
            lblDateRange.ForeColor = Color.Green
            EndDate = DateAdd(DateInterval.Day, 6, MondayDate)
            ' DateAdd by months clamps the day to the length of the target month: a Monday on the
            ' 31st gives the 30th when the month before has 30 days.
            EnrollStartDate = DateAdd(DateInterval.Month, -1, MondayDate)
            AttendStartDate = MondayDate
            lblDateRange.ForeColor = Color.Red
            lblDateRange.ForeColor = Color.Green
            EndDate = DateAdd(DateInterval.Day, 6, MondayDate)
            EnrollStartDate = DateAdd(DateInterval.Month, -1, MondayDate)
            AttendStartDate = MondayDate
        End If


    End Sub

    Private Sub butCalculate_Click(sender As Object, e As EventArgs) Handles butCalculate.Click
        ' Validates again because text of three characters or fewer never reached the check in
        ' TextChanged; the date fields themselves come from TextChanged.
        If Not clsYearWeekDates.ValidateYearWeek(txtYearWeek.Text) Then
            MsgBox("Not a Valid Week Number", vbOKOnly, "Really!")
            lblDateRange.Text = ""

            Exit Sub
        End If
        ' The two grids are filled separately, each with its own start date and filter; both end
        ' at EndDate.
        CalculateQLDCensusEnrolledNumbers()
        CalculateAttendanceNumbers()

    End Sub

    Private Sub butPrint_Click(sender As Object, e As EventArgs) Handles butPrint.Click
        Dim report As New crtQLDCensus
        report.SetDataSource(QLDCensusDS)
        ' A formula field's text is a quoted formula string, so single quotes in the contact and
        ' centre names are doubled to keep the literal closed.
        report.DataDefinition.FormulaFields("ffContactPerson").Text = "'" & cmbContactPerson.Text.Replace("'", "''") & "'"
        report.DataDefinition.FormulaFields("ffCentrename").Text = "'" & clsCentreDetails.CentreName.ToString.Replace("'", "''") & "'"
        report.DataDefinition.FormulaFields("ffPrimaryServiceType").Text = "'" & cmbPrimaryServiceType.Text & "'"
        report.DataDefinition.FormulaFields("ffManagementType").Text = "'" & cmbManagementType.Text & "'"
        report.DataDefinition.FormulaFields("ffPhysicalSetting").Text = "'" & cmbPhysicalSetting.Text & "'"

        ' When the box is unchecked, the field keeps whatever text the report itself defines.
        If chkNonStandardHours.Checked Then
            report.DataDefinition.FormulaFields("ffNonStandardHours").Text = "'" & "a" & "'"
        End If

        Dim RptViewer As New frmReportsViewer(report, "Queensland Census")
        RptViewer.Show()
    End Sub

    Private Sub butDisplayChildrenDetails_Click(sender As Object, e As EventArgs) Handles butDisplayChildrenDetails.Click


        Dim sessDuration As Decimal = 0.0
        Dim sessFeeGenerated As Decimal = 0.0
        Dim DRChildDetails As DataRow
        Dim SQL As String
        Dim Str2 As String
        Dim dtChildren As DataTable
        ' This is a string comparison, not a numeric one: "1827" and "1901" take the
        ' AccountTransactions branch and "1825" takes Transactions. The same test is repeated
        ' below and in FillCensusCounts, so all of them must change together.
        If txtYearWeek.Text > "1826" Then
            SQL = " " &
                "SELECT AccountTransactions.PreSchoolHours, AccountTransactions.SessionType, AccountTransactions.TransDate, AccountTransactions.FeeGenerated, Children.ChildrenGuid  " &
                 " FROM Children INNER JOIN AccountTransactions ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                 " WHERE AccountTransactions.PreSchoolHours > 0  AND AccountTransactions.TransDate <= " & SqlDate(EndDate)
        Else
            SQL = "SELECT Transactions.PreSchoolHours, Transactions.SessionType, Transactions.TransDate, Children.ID " &
                " FROM Children INNER JOIN Transactions ON Children.ID = Transactions.ChildID" &
                " WHERE Transactions.PreSchoolHours > 0  AND Transactions.TransDate <= " & SqlDate(EndDate)
        End If


        ' No lower date bound here, because the repeat-indicator test below needs transactions
        ' from more than a year before the week.
        dtPreSchoolHours = gblDBConnector.GetDataTable(SQL)


        ' A new typed table each time throws away earlier rows and any recoding, which is why
        ' bDataConverted is reset at the end.
        dtChildDetails = New dsQLDCensus.QLDCensusChildDetailsDataTable

        ' Children with an EntryType 2 transaction in the attendance week; only the Transactions
        ' branch also requires SessionType 'Hrs'.
        If txtYearWeek.Text > "1826" Then
            Str2 = " " &
                "SELECT DISTINCT Children.ID, Children.Surname, Children.FirstName, Gender, IndigenousStatus, Disabilities, NonEnglishBackground, Children.DOB, Children.ChildrenGuid, " &
                " Families.GuardiansStreet as StreetAddress, Families.HealthCareNo, " &
                " Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2 as PostCode, " &
                " AccountTransactions.EntryType" &
                " FROM ((Families INNER JOIN Children ON Families.FamilyGuid = Children.FamilyGuid)" &
                " INNER JOIN Classifications ON Families.GuardiansSuburbGuid = Classifications.ClassificationsGuid)" &
                " INNER JOIN AccountTransactions ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                " WHERE AccountTransactions.TransDate between " & SqlDate(AttendStartDate) & " and " & SqlDate(EndDate) _
                & "  AND AccountTransactions.EntryType = 2 " &
                " Order by Children.Surname, Children.FirstName "
        Else
            Str2 = "SELECT DISTINCT Children.ID, Children.Surname, Children.FirstName, DOB, Gender, IndigenousStatus, Disabilities, NonEnglishBackground, " &
                " Families.GuardiansStreet as StreetAddress, Families.HealthCareNo, " &
                " Classifications.Name as Suburb, Classifications.Text1 as State, Classifications.Text2 as PostCode, " &
                " Transactions.EntryType, Children.DOB, Children.Active, IndigenousStatus, NonEnglishBackground, Disabilities " &
                " FROM ((Families INNER JOIN Children ON Families.ID = Children.FamilyID)" &
                " INNER JOIN Classifications ON Families.GuardiansSuburbID = Classifications.ID)" &
                " INNER JOIN Transactions ON Children.ID = Transactions.ChildID " &
                " WHERE Transactions.TransDate between " & SqlDate(AttendStartDate) & " and " & SqlDate(EndDate) _
                & "  AND Transactions.EntryType = 2 and SessionType = 'Hrs' " &
                " Order by Children.Surname, Children.FirstName "
        End If
        dtChildren = gblDBConnector.GetDataTable(Str2)

        For Each dtChildRow As DataRow In dtChildren.Rows
            DRChildDetails = dtChildDetails.NewRow()
            DRChildDetails("Firstname") = dtChildRow("Firstname")
            DRChildDetails("FamilyName") = dtChildRow("Surname")
            DRChildDetails("DateOfBirth") = Format(DateCheck(dtChildRow("DOB")), "dd/MM/yyyy")
            DRChildDetails("Sex") = dtChildRow("Gender")
            ' The labels set here are the exact strings that ConvertToQLDCensusFormat matches, so
            ' the two must stay in step. A null or unrecognised status becomes "Neither".
            Select Case dbNullCheck(dtChildRow("IndigenousStatus"))
                Case "Aboriginal not TS Islander"
                    DRChildDetails("IndigenousStatus") = "Aboriginal"
                Case "TS Islander not Aboriginal"
                    DRChildDetails("IndigenousStatus") = "Torres Striat Inlander"
                Case "Aboriginal and/or Torres Strait Islander"
                    DRChildDetails("IndigenousStatus") = "Aboriginal and TS Islander"
                Case "Not Aboriginal nor TS Islander"
                    DRChildDetails("IndigenousStatus") = "Neither"
                Case Else
                    DRChildDetails("IndigenousStatus") = "Neither"
            End Select

            ' OrElse stops at DBNull before any string comparison. Null, "No" or empty means "No";
            ' any other text means "Yes".
            If IsDBNull(dtChildRow("Disabilities")) OrElse dtChildRow("Disabilities") = "No" OrElse dtChildRow("Disabilities") = "" Then
                DRChildDetails("Disability") = "No"
            Else
                DRChildDetails("Disability") = "Yes"
            End If

            If IsDBNull(dtChildRow("NonEnglishBackground")) OrElse dtChildRow("NonEnglishBackground") = "No" _
            OrElse dtChildRow("NonEnglishBackground") = "" Then
                DRChildDetails("NESB") = "No"
            Else
                DRChildDetails("NESB") = "Yes"
            End If
            DRChildDetails("StreetAddress") = dtChildRow("StreetAddress")
            DRChildDetails("Suburb") = dtChildRow("Suburb")
            DRChildDetails("PostCode") = dtChildRow("PostCode")
            DRChildDetails("State") = dtChildRow("State")
            If txtYearWeek.Text > "1826" Then
                ' Sums this child's preschool hours from AttendStartDate inclusive to EndDate
                ' exclusive. DecCheck handles the result when the child has no matching rows.
                sessDuration = DecCheck(dtPreSchoolHours.Compute("Sum(PreSchoolHours)", "ChildrenGuid = '" & dtChildRow("ChildrenGuid") & "' AND TransDate  >=  " &
                                                        SqlDate(AttendStartDate) & " and TransDate < " & SqlDate(EndDate)))
                ' The same sum limited to rows with FeeGenerated = True, which is stored as hours
                ' attended.
                sessFeeGenerated = DecCheck(dtPreSchoolHours.Compute("Sum(PreSchoolHours)", "  ChildrenGuid = '" & dtChildRow("ChildrenGuid") & "' AND TransDate  >=  " &
                                                                     SqlDate(AttendStartDate) & " and TransDate < " & SqlDate(EndDate) & " and FeeGenerated = True "))
                ' "Yes" when the child has any preschool-hours transaction dated more than a year
                ' before AttendStartDate.
                If dtPreSchoolHours.Compute("Count(ChildrenGuid)", "ChildrenGuid = '" & dtChildRow("ChildrenGuid") & "' AND TransDate < " &
                                                    SqlDate(DateAdd(DateInterval.Year, -1, AttendStartDate))) > 0 Then
                    DRChildDetails("PreschoolProgramRepeatIndicator") = "Yes"
                Else
                    DRChildDetails("PreschoolProgramRepeatIndicator") = "No"
                End If

            Else
                ' Older branch, matched by numeric ID; the attended sum is limited to SessionType
                ' 'Hrs' instead of FeeGenerated.
                sessDuration = DecCheck(dtPreSchoolHours.Compute("Sum(PreSchoolHours)", "ID = " & dtChildRow("ID") & " AND TransDate  >=  " &
                                                        SqlDate(AttendStartDate) & " and TransDate < " & SqlDate(EndDate)))
                sessFeeGenerated = DecCheck(dtPreSchoolHours.Compute("Sum(PreSchoolHours)", "ID = " & dtChildRow("ID") & " AND TransDate  >=  " &
                                                        SqlDate(AttendStartDate) & " and TransDate < " & SqlDate(EndDate) & " and SessionType = 'Hrs'"))

                If dtPreSchoolHours.Compute("Count(ID)", "ID = " & dtChildRow("ID") & " AND TransDate < " &
                                                    SqlDate(DateAdd(DateInterval.Year, -1, AttendStartDate))) > 0 Then
                    DRChildDetails("PreschoolProgramRepeatIndicator") = "Yes"
                Else
                    DRChildDetails("PreschoolProgramRepeatIndicator") = "No"
                End If

            End If
            DRChildDetails("HoursEnrolledPreSchool") = sessDuration
            DRChildDetails("HoursAttendedPreSchool") = sessFeeGenerated
            ' Left blank in the grid; both exports write "0" in this column whatever it holds.
            DRChildDetails("PreSchoolProgramFeePerWeek") = " "
            If IsDBNull(dtChildRow("HealthCareNo")) OrElse dtChildRow("HealthCareNo") = "" Then
                DRChildDetails("HealthCareCard") = "No"
            Else
                DRChildDetails("HealthCareCard") = "Yes"
            End If
            ' Children with no preschool hours in the window are dropped, even though they had an
            ' EntryType 2 transaction that week.
            If sessDuration > 0 Then
                dtChildDetails.Rows.Add(DRChildDetails)
            End If
        Next
        gdxChildrensDetails.DataSource = dtChildDetails
        ' The exports can be used only after the details have been built, and bDataConverted is
        ' reset so that the new rows get recoded.
        butCreateCSVFile.Enabled = True
        butCreateExcellFile.Enabled = True
        bDataConverted = False
    End Sub

    Private Sub butCreateExcellFile_Click(sender As Object, e As EventArgs) Handles butCreateExcellFile.Click

        ' Once the rows are recoded, this button does nothing until the details are rebuilt,
        ' because the Excel path is tied to bDataConverted.
        If Not bDataConverted Then

            ' Keeps the first two characters of the database path, for example "C:" from
            ' "C:\Data\db.xml", so the folder is created at the root of that drive.
            Dim XMLDBLocation As String = Mid(gblXMLDB.DatabaseLocation, 1, 2)
            Dim sDirectory As String = "\KM_QLDCensus"
            Dim sFilename As String = "\QLDCensus_UploadFile.xls"
            ConvertToQLDCensusFormat()
            Try
                Dim objExcel As Excel.Application = Nothing
                Dim objWorkBook As Excel.Workbook = Nothing
                Dim objWorkSheet As Excel.Worksheet = Nothing
                ' The inner Finally closes Excel and releases the COM references even when writing
                ' fails; the exception then still reaches the outer Catch and its message box.
                Try
                    objExcel = New Excel.Application
                    objExcel.AlertBeforeOverwriting = False
                    objExcel.DisplayAlerts = False
                    objWorkBook = objExcel.Workbooks.Add
                    objWorkSheet = objExcel.Worksheets(1)
                    objWorkSheet.Cells(1, 1) = "Firstname"
                    objWorkSheet.Cells(1, 2) = "FamilyName"
                    objWorkSheet.Cells(1, 3) = "DateOfBirth"
                    objWorkSheet.Cells(1, 4) = "Sex"
                    objWorkSheet.Cells(1, 5) = "IndigenousStatus"
                    objWorkSheet.Cells(1, 6) = "Disability"
                    objWorkSheet.Cells(1, 7) = "NESB"
                    objWorkSheet.Cells(1, 8) = "StreetAddress"
                    objWorkSheet.Cells(1, 9) = "Suburb"
                    objWorkSheet.Cells(1, 10) = "Postcode"
                    objWorkSheet.Cells(1, 11) = "State"
                    objWorkSheet.Cells(1, 12) = "HoursEnrolledPreSchool"
                    objWorkSheet.Cells(1, 13) = "HoursAttendedPreSchool"
                    objWorkSheet.Cells(1, 14) = "PreSchoolProgramFeePerWeek"
                    objWorkSheet.Cells(1, 15) = "PreschoolProgramRepeatIndicator"
                    objWorkSheet.Cells(1, 16) = "HealthCareCard"

                    ' Row 1 holds the headers, so data starts at row 2 in dtChildDetails order,
                    ' with column 14 fixed at "0".
                    Dim j As Integer = 2
                    For Each row As DataRow In dtChildDetails.Rows
                        objWorkSheet.Cells(j, 1) = row("Firstname").ToString
                        objWorkSheet.Cells(j, 2) = row("FamilyName").ToString
                        objWorkSheet.Cells(j, 3) = row("DateOfBirth").ToString
                        objWorkSheet.Cells(j, 4) = row("Sex").ToString
                        objWorkSheet.Cells(j, 5) = row("IndigenousStatus").ToString
                        objWorkSheet.Cells(j, 6) = row("Disability").ToString
                        objWorkSheet.Cells(j, 7) = row("NESB").ToString
                        objWorkSheet.Cells(j, 8) = row("StreetAddress").ToString
                        objWorkSheet.Cells(j, 9) = row("Suburb").ToString
                        objWorkSheet.Cells(j, 10) = row("Postcode").ToString
                        objWorkSheet.Cells(j, 11) = row("State").ToString
                        objWorkSheet.Cells(j, 12) = row("HoursEnrolledPreSchool").ToString
                        objWorkSheet.Cells(j, 13) = row("HoursAttendedPreSchool").ToString
                        objWorkSheet.Cells(j, 14) = "0"
                        objWorkSheet.Cells(j, 15) = row("PreschoolProgramRepeatIndicator").ToString
                        objWorkSheet.Cells(j, 16) = row("HealthCareCard").ToString
                        j += 1
                    Next
                    objWorkSheet.Columns.AutoFit()
                    If Not System.IO.Directory.Exists(XMLDBLocation & sDirectory) Then
                        System.IO.Directory.CreateDirectory(XMLDBLocation & sDirectory)
                    End If
                    ' An existing file is deleted before SaveAs; with DisplayAlerts off as well,
                    ' Excel shows no overwrite prompt.
                    If System.IO.File.Exists(XMLDBLocation & sDirectory & sFilename) Then
                        System.IO.File.Delete(XMLDBLocation & sDirectory & sFilename)
                    End If
                    objWorkBook.SaveAs(XMLDBLocation & sDirectory & sFilename)
                Finally
                    ' Errors raised while closing are swallowed so that cleanup never raises its
                    ' own exception from inside Finally.
                    Try
                        If Not objWorkBook Is Nothing Then
                            objWorkBook.Close()
                        End If
                        objExcel.Workbooks.Close()
                        objExcel.Quit()
                    Catch nex As Exception
                    End Try
                    objWorkSheet = Nothing
                    objWorkBook = Nothing
                    objExcel = Nothing
                    ' Clearing the references, then collecting and waiting for finalizers, lets
                    ' the runtime wrappers release Excel so that its process can exit.
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                End Try
                lblAttachMessage2.Text = "Name of file is " & XMLDBLocation & sDirectory & sFilename
                lblAttachMessage2.Visible = True
                ' After a successful file both export buttons are disabled until the details are
                ' rebuilt.
                butCreateCSVFile.Enabled = False
                butCreateExcellFile.Enabled = False
                MsgBox("File Created Successfully", vbOKOnly, "Process Complete")

            Catch exp As Exception
                MsgBox(exp.Message, vbOKOnly, "Error While Trying to Create File")
            End Try

        End If
    End Sub

    Private Sub butCreateCSVFile_Click(sender As Object, e As EventArgs) Handles butCreateCSVFile.Click

        ' No bDataConverted check is needed here, because ConvertToQLDCensusFormat skips the work
        ' itself when the rows are already recoded.
        ConvertToQLDCensusFormat()
        Dim XMLDBLocation As String = Mid(gblXMLDB.DatabaseLocation, 1, 2)
        Dim sDirectory As String = "\KM_QLDCensus"
        Dim sFilename As String = "\QLDCensus_UploadFile.csv"
        Dim objStreamWriter As System.IO.StreamWriter
        If Not System.IO.Directory.Exists(XMLDBLocation & sDirectory) Then
            System.IO.Directory.CreateDirectory(XMLDBLocation & sDirectory)
        End If
        If System.IO.File.Exists(XMLDBLocation & sDirectory & sFilename) Then
            System.IO.File.Delete(XMLDBLocation & sDirectory & sFilename)
        End If
        Try
            ' The old file was deleted just above, so AppendText creates a new file and the header
            ' is written once.
            objStreamWriter = System.IO.File.AppendText(XMLDBLocation & sDirectory & sFilename)
            If System.IO.File.Exists(XMLDBLocation & sDirectory & sFilename) Then
                objStreamWriter.Write("Firstname,")
                objStreamWriter.Write("FamilyName,")
                objStreamWriter.Write("DateOfBirth,")
                objStreamWriter.Write("Sex,")
                objStreamWriter.Write("IndigenousStatus,")
                objStreamWriter.Write("Disability,")
                objStreamWriter.Write("NESB,")
                objStreamWriter.Write("StreetAddress,")
                objStreamWriter.Write("Suburb,")
                objStreamWriter.Write("Postcode,")
                objStreamWriter.Write("State,")
                objStreamWriter.Write("HoursEnrolledPreSchool,")
                objStreamWriter.Write("HoursAttendedPreSchool,")
                objStreamWriter.Write("PreSchoolProgramFeePerWeek,")
                objStreamWriter.Write("PreschoolProgramRepeatIndicator,")
                objStreamWriter.Write("HealthCareCard")
                objStreamWriter.Write(Environment.NewLine)

                ' Each row writes sixteen comma-separated fields in the header's order, without
                ' quoting; the fee column is always "0".
                For Each row As DataRow In dtChildDetails.Rows
                    objStreamWriter.Write(row("Firstname").ToString & ",")
                    objStreamWriter.Write(row("FamilyName").ToString & ",")
                    objStreamWriter.Write(row("DateOfBirth").ToString & ",")
                    objStreamWriter.Write(row("Sex").ToString & ",")
                    objStreamWriter.Write(row("IndigenousStatus").ToString & ",")
                    objStreamWriter.Write(row("Disability").ToString & ",")
                    objStreamWriter.Write(row("NESB").ToString & ",")
                    objStreamWriter.Write(row("StreetAddress").ToString & ",")
                    objStreamWriter.Write(row("Suburb").ToString & ",")
                    objStreamWriter.Write(row("Postcode").ToString & ",")
                    objStreamWriter.Write(row("State").ToString & ",")
                    objStreamWriter.Write(row("HoursEnrolledPreSchool").ToString & ",")
                    objStreamWriter.Write(row("HoursAttendedPreSchool").ToString & ",")
                    objStreamWriter.Write("0" & ",")
                    objStreamWriter.Write(row("PreschoolProgramRepeatIndicator").ToString & ",")
                    objStreamWriter.Write(row("HealthCareCard").ToString)
                    objStreamWriter.Write(Environment.NewLine)
                Next
            End If
            ' Closing the writer flushes the buffered text to disk before the success message
            ' appears.
            objStreamWriter.Close()
            lblAttachMessage2.Text = "Name of file is " & XMLDBLocation & sDirectory & sFilename
            lblAttachMessage2.Visible = True
            butCreateCSVFile.Enabled = False
            butCreateExcellFile.Enabled = False

            MsgBox("File Created Successfully", vbOKOnly, "Process Complete")
        Catch ex As Exception
            MsgBox(ex.Message, vbOKOnly, "Error While Trying to Create File")
        End Try

    End Sub
    ''' <summary>
    ''' Recodes dtChildDetails in place to the census codes, for example Sex "M" to "1", "F" to "2"
    ''' and anything else to "9". A second pass would turn "1" into "9", so the bDataConverted guard
    ''' is required.
    ''' </summary>
    Private Sub ConvertToQLDCensusFormat()
        If Not bDataConverted Then
            For Each row As DataRow In dtChildDetails.Rows

                ' change sex

                Select Case row("Sex")
                    Case "M"
                        row("Sex") = "1"
                    Case "F"
                        row("Sex") = "2"
                    Case Else
                        row("Sex") = "9"
                End Select

                ' change IndigenousStatus

                Select Case row("IndigenousStatus")
                    ' The cases match the labels set in the details loop; anything else, including
                    ' an empty value, becomes "9".
                    Case "Aboriginal"
                        row("IndigenousStatus") = "1"
                    Case "Torres Striat Inlander"
                        row("IndigenousStatus") = "2"
                    Case "Aboriginal and TS Islander"
                        row("IndigenousStatus") = "3"
                    Case "Neither"
                        row("IndigenousStatus") = "4"
                    Case Else
                        row("IndigenousStatus") = "9"
                End Select

                ' change Disability
                Select Case row("Disability")
                    ' In this field and the Yes/No fields below, "Yes" becomes "1" and every other
                    ' value becomes "2".
                    Case "Yes"
                        row("Disability") = "1"
                    Case "No"
                        row("Disability") = "2"
                    Case Else
                        row("Disability") = "2"
                End Select

                ' change NESB
                Select Case row("NESB")
                    Case "Yes"
                        row("NESB") = "1"
                    Case "No"
                        row("NESB") = "2"
                    Case Else
                        row("NESB") = "2"
                End Select
                ' The hours are passed through NumCheck before export.
                row("HoursEnrolledPreSchool") = NumCheck(row("HoursEnrolledPreSchool"))
                row("HoursAttendedPreSchool") = NumCheck(row("HoursAttendedPreSchool"))

                ' change PreschoolProgramRepeatIndicator
                Select Case row("PreschoolProgramRepeatIndicator")
                    Case "Yes"
                        row("PreschoolProgramRepeatIndicator") = "1"
                    Case "No"
                        row("PreschoolProgramRepeatIndicator") = "2"
                    Case Else
                        row("PreschoolProgramRepeatIndicator") = "2"
                End Select

                ' change HealthCarecard
                Select Case row("HealthCarecard")
                    Case "Yes"
                        row("HealthCarecard") = "1"
                    Case "No"
                        row("HealthCarecard") = "2"
                    Case Else
                        row("HealthCarecard") = "2"
                End Select


            Next

            bDataConverted = True
        End If


    End Sub

    Private Sub CalculateQLDCensusEnrolledNumbers()
        ' Enrolled counts accept any EntryType 2 transaction from one month before the Monday.
        FillCensusCounts(QLDCensusDS.Tables("QLDCensusEnrolled"), EnrollStartDate, False)
    End Sub

    Private Sub CalculateAttendanceNumbers()
        ' Attended counts start at the Monday and add the fee-generated or 'Hrs' filter.
        FillCensusCounts(QLDCensusDS.Tables("QLDCensusAttended"), AttendStartDate, True)
    End Sub

    ''' <summary>
    ''' Counts the children with a session from startDate to EndDate (attended: fee generated only)
    ''' by age at the census date, Age1 under one year up to Age10 nine or over, into the four rows
    ''' Load seeds: all children, Aboriginal and/or Torres Strait Islander, disability, NESB. Weeks
    ''' up to 1826 read Transactions, later weeks AccountTransactions, as the children's details do.
    ''' </summary>
    Private Sub FillCensusCounts(table As DataTable, startDate As Date, attendedOnly As Boolean)
        Dim sql As String
        If txtYearWeek.Text > "1826" Then
            sql = "Select Distinct Children.ChildrenGuid, Children.DOB, Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground " &
                  " From Children Inner Join AccountTransactions On Children.ChildrenGuid = AccountTransactions.ChildGuid " &
                  " Where AccountTransactions.EntryType = 2 And AccountTransactions.TransDate Between @From And @To" &
                  If(attendedOnly, " And AccountTransactions.FeeGenerated = True", "")
        Else
            sql = "Select Distinct Children.ID, Children.DOB, Children.IndigenousStatus, Children.Disabilities, Children.NonEnglishBackground " &
                  " From Children Inner Join Transactions On Children.ID = Transactions.ChildID " &
                  " Where Transactions.EntryType = 2 And Transactions.TransDate Between @From And @To" &
                  If(attendedOnly, " And Transactions.SessionType = 'Hrs'", "")
        End If
        Dim children As New DataTable
        ' The dates are bound as parameters, and this adapter opens its own connection from
        ' gblConnectionString instead of using gblDBConnector.
        Using adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, gblConnectionString)
            adapter.SelectCommand.Parameters.AddWithValue("@From", startDate)
            adapter.SelectCommand.Parameters.AddWithValue("@To", EndDate)
            adapter.Fill(children)
        End Using

        ' Indexed by [row, age column]: rows 0 to 3 follow the col* fields, and columns 1 to 10
        ' map to Age1 to Age10, so column 0 stays unused.
        Dim counts(3, 10) As Integer
        For Each child As DataRow In children.Rows
            Dim dob As Date = DateCheck(child("DOB"))
            ' Full years as at CensusDate: a child born in June, counted on a census date in March
            ' five calendar years later, gets 5 - 1 = 4 and so lands in Age5.
            Dim age As Integer = CensusDate.Year - dob.Year
            If dob.AddYears(age) > CensusDate Then age -= 1
            ' Clamped so that a birth date after the census date goes to Age1 and ages of ten or
            ' more go to Age10.
            Dim ageColumn As Integer = Math.Min(Math.Max(age, 0), 9) + 1
            Dim indigenous As String = dbNullCheck(child("IndigenousStatus"))
            counts(colTotalNumber, ageColumn) += 1
            ' Every status counts except empty, "Leave Blank" and "Not Aboriginal nor TS
            ' Islander".
            If indigenous <> "" AndAlso indigenous <> "Leave Blank" AndAlso indigenous <> "Not Aboriginal nor TS Islander" Then counts(colATS, ageColumn) += 1
            If Not {"", "No"}.Contains(dbNullCheck(child("Disabilities"))) Then counts(colDDMed, ageColumn) += 1
            If Not {"", "No"}.Contains(dbNullCheck(child("NonEnglishBackground"))) Then counts(colNESB, ageColumn) += 1
        Next
        ' Writes every cell, zeros included, into the rows Load added; without those four rows,
        ' Rows(row) would fail.
        For row As Integer = 0 To 3
            For ageColumn As Integer = 1 To 10
                table.Rows(row)("Age" & ageColumn) = counts(row, ageColumn).ToString()
            Next
        Next
    End Sub

End Class
