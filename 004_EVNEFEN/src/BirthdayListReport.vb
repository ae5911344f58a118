' Builds a weekly children's list as a Crystal report document or as an Excel workbook saved to a
' fixed path. Callers set the selection properties (print mode, week, classes, ordering, as-at
' date) and call CreateReport, which loads the age groups and runs the GetSql2 query into a
' Bookings table. ProcessBookings folds those booking rows into ChildrenWorkingCopy, one row per
' child or per child and class, with weekday marks. RefreshAge then fills Age, and FilterBirthday
' can narrow the selection to children whose birthday falls in the week. Selected rows are copied
' in sorted order into Children, which the report or spreadsheet reads. AgeGroupDataTable and
' ReportData are instance state that CreateReport fills and the private helpers read, so those
' helpers depend on CreateReport having loaded them first.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

''' <summary>
''' An instance is configured through its properties and then used by calling CreateReport; each
''' call rebuilds ReportData and the age group table from the database.
''' </summary>
Public Class BirthdayListReport
    ''' <summary>
    ''' Heading text built near the end of CreateReport from the print mode and ordering, and passed
    ''' to the report's txtReportSelection formula.
    ''' </summary>
    Private ReportSelection As String
    Private mRpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
    ''' <summary>
    ''' Age groups from Classifications with an added intNumberOfMonths column; CreateReport loads
    ''' it and ProcessBookings reads it, so it is empty until CreateReport has run.
    ''' </summary>
    Private AgeGroupDataTable As DataTable

    ''' <summary>
    ''' When True, RefreshAge shifts each birth date by the gap between today and mAsAtDate; when
    ''' False no shift is applied.
    ''' </summary>
    Public Property chkAsAt As Boolean
        Get
            Return mchkAsAt
        End Get
        Set(ByVal value As Boolean)
            mchkAsAt = value
        End Set
    End Property

    ''' <summary>
    ''' Exposed as text but stored in a Date field: the setter converts the string to Date through
    ''' VB's implicit conversion, which throws for text that is not a date, and the getter turns the
    ''' date back into text.
    ''' </summary>
    Public Property AsAtDate As String
        Get
            Return mAsAtDate
        End Get
        Set(ByVal value As String)
            mAsAtDate = value
        End Set
    End Property
    ''' <summary>
    ''' Stays at the default date unless set; CalcAge treats any later value as an explicit as-at
    ''' date.
    ''' </summary>
    Private mAsAtDate As Date
    Private mchkAsAt As Boolean

    ''' <summary>
    ''' CreateReport sets this to a new crtBirthdayList bound to ReportData in report mode; it is
    ''' left unchanged when exporting to Excel.
    ''' </summary>
    Public Property Rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Set(ByVal value As CrystalDecisions.CrystalReports.Engine.ReportDocument)
            mRpt = value
        End Set
        Get
            Return mRpt
        End Get
    End Property

    ''' <summary>
    ''' Rebuilt on each CreateReport call: Bookings holds the raw query rows, ChildrenWorkingCopy
    ''' one row per child (or per child and class), and Children the selected rows in output order.
    ''' </summary>
    Protected Property ReportData As DataSet
        Get
            Return mReportData
        End Get
        Set(value As DataSet)
            mReportData = value
        End Set
    End Property

    Private mReportData As DataSet

    ''' <summary>
    ''' Only a getter exists, so callers add to the returned list. GetSql2 quotes each entry as a
    ''' class guid, while GetSql converts each entry to Integer, so a non-numeric entry throws
    ''' there.
    ''' </summary>
    Public ReadOnly Property SelectedClasses As List(Of String)
        Get
            Return mSelectedClasses
        End Get
    End Property
    Private mSelectedClasses As New List(Of String)


    Public Property ActiveOnly As Boolean
        Get
            Return mActiveOnly
        End Get
        Set(ByVal value As Boolean)
            mActiveOnly = value
        End Set
    End Property
    Private mActiveOnly As Boolean

    ''' <summary>
    ''' Takes effect only in FilterBirthday, and only together with a non-blank SelectedWeekNo.
    ''' </summary>
    Public Property ChildBirthdayWithinWeek As Boolean
        Get
            Return mChildBirthdayWithinWeek
        End Get
        Set(ByVal value As Boolean)
            mChildBirthdayWithinWeek = value
        End Set
    End Property
    Private mChildBirthdayWithinWeek As Boolean

    ''' <summary>
    ''' Blank, whitespace or Nothing all mean no week, because every check goes through Trim, which
    ''' returns an empty string for Nothing. A given week must be accepted by GetMondayDateFromYW,
    ''' or the SQL builders throw.
    ''' </summary>
    Public Property SelectedWeekNo As String
        Get
            Return mSelectedWeekNo
        End Get
        Set(ByVal value As String)
            mSelectedWeekNo = value
        End Set
    End Property
    Private mSelectedWeekNo As String

    ''' <summary>
    ''' Age sorts the working copy by DOB descending; any other value sorts by surname, first name
    ''' and DOB. Age and Name also append a suffix to the heading.
    ''' </summary>
    Public Property OrderBy As ReportOrderByEnum
        Get
            Return mOrderBy
        End Get
        Set(ByVal value As ReportOrderByEnum)
            mOrderBy = value
        End Set
    End Property
    Private mOrderBy As ReportOrderByEnum

    Public Property OrderType As ReportOrderTypeEnum
        Get
            Return mOrderType
        End Get
        Set(ByVal value As ReportOrderTypeEnum)
            mOrderType = value
        End Set
    End Property
    Private mOrderType As ReportOrderTypeEnum

    ''' <summary>
    ''' The three print modes choose the query in GetSql2 and the heading text. They are checked in
    ''' the order all, by class, by age group, and when more than one is True the later one
    ''' overwrites the query and heading of the earlier.
    ''' </summary>
    Public Property PrintAllChildren As Boolean
        Get
            Return mPrintAllChildren
        End Get
        Set(ByVal value As Boolean)
            mPrintAllChildren = value
        End Set
    End Property
    Private mPrintAllChildren As Boolean

    Public Property PrintByClass As Boolean
        Get
            Return mPrintByClass
        End Get
        Set(ByVal value As Boolean)
            mPrintByClass = value
        End Set
    End Property
    Private mPrintByClass As Boolean

    Public Property PrintByAgeGroup As Boolean
        Get
            Return mPrintByAgeGroup
        End Get
        Set(ByVal value As Boolean)
            mPrintByAgeGroup = value
        End Set
    End Property
    Private mPrintByAgeGroup As Boolean

    ''' <summary>
    ''' Copied to EnableNewPageBefore on GroupHeaderSection1, so each group starts on a new page
    ''' when True.
    ''' </summary>
    Public Property PageBreak As Boolean
        Get
            Return mPageBreak
        End Get
        Set(ByVal value As Boolean)
            mPageBreak = value
        End Set
    End Property
    Private mPageBreak As Boolean


    ''' <summary>
    ''' Runs the whole pipeline and ends with either Rpt bound to the data or the workbook saved. It
    ''' returns early with a message and no data when no age groups exist, even in modes that do not
    ''' use age groups.
    ''' </summary>
    Public Sub CreateReport(Optional ExportToExcelSpreadsheet As Boolean = False)
        ' ProcessBookings takes the row here with the smallest month limit that is at least the
        ' child's age in months. A non-numeric Code throws at the CInt below.
        AgeGroupDataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.AgeGroupType & " order by Name")
        ' Holds Code as an integer so the Select filter and sort in ProcessBookings compare
        ' numbers; compared as text, "12" would sort before "6".
        AgeGroupDataTable.Columns.Add("intNumberOfMonths", GetType(Integer))
        ' This check runs before any booking query, so every print mode needs at least one age
        ' group.
        If AgeGroupDataTable.Rows.Count = 0 Then
            MsgBox("Setup Age Groups in Setting - Classifications", MsgBoxStyle.OkOnly, "Opps - No Age Groups")
            Exit Sub
        End If
        For Each AgeGroupDataRow As DataRow In AgeGroupDataTable.Rows
            AgeGroupDataRow("intNumberOfMonths") = CInt(AgeGroupDataRow("Code"))
        Next
        ' In class or age-group mode GetSql2 throws for an invalid week, before any data is read.
        Dim sql As String = GetSql2()
        Dim sqlDa As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, gblConnectionString)
        ReportData = New DataSet
        sqlDa.Fill(ReportData, "Bookings")
        ' This adapter is used only for FillSchema, so no child rows are loaded. Children and
        ' ChildrenWorkingCopy both get the Children table's columns and any key the source
        ' reports, so rows can later move between them with ImportRow.
        Dim sqldaData As System.Data.Common.DbDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("select * from Children ", gblConnectionString)
        sqldaData.FillSchema(ReportData, SchemaType.Source, "Children")
        sqldaData.FillSchema(ReportData, SchemaType.Source, "ChildrenWorkingCopy")
        ' Both tables must get the same added columns, because ImportRow copies values by column
        ' name and a column missing from Children would lose its value.
        ReportData.Tables("Children").Columns.Add("Selected", GetType(Boolean))
        ReportData.Tables("Children").Columns.Add("Text", GetType(String))
        ReportData.Tables("Children").Columns.Add("Age", GetType(String))
        ReportData.Tables("Children").Columns.Add("Class", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrMonday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrTuesday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrWednesday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrThursday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrFriday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrSaturday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrSunday", GetType(String))
        'Hidden fields to count the number of bookings
        ReportData.Tables("Children").Columns.Add("IntMonday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntTuesday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntWednesday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntThursday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntFriday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntSaturday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntSunday", GetType(Integer))
        ' Guardian columns exist only for export; ProcessBookings writes them and the Excel loop
        ' reads them only in that mode.
        If ExportToExcelSpreadsheet = True Then
            ReportData.Tables("Children").Columns.Add("GuardiansSurname", GetType(String))
            ReportData.Tables("Children").Columns.Add("GuardiansFirstName", GetType(String))
        End If


        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Selected", GetType(Boolean))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Text", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Age", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Class", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrMonday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrTuesday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrWednesday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrThursday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrFriday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrSaturday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrSunday", GetType(String))
        'Hidden fields to count the number of bookings
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntMonday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntTuesday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntWednesday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntThursday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntFriday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntSaturday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntSunday", GetType(Integer))
        If ExportToExcelSpreadsheet = True Then
            ReportData.Tables("ChildrenWorkingCopy").Columns.Add("GuardiansSurname", GetType(String))
            ReportData.Tables("ChildrenWorkingCopy").Columns.Add("GuardiansFirstName", GetType(String))
        End If

        ' The sort is set on the view, not the table; the copy loop below reads through
        ' DefaultView, so Children receives rows in this order. DOB DESC puts the youngest first.
        If OrderBy = ReportOrderByEnum.Age Then
            ReportData.Tables("ChildrenWorkingCopy").DefaultView.Sort = "DOB DESC"
        Else
            ReportData.Tables("ChildrenWorkingCopy").DefaultView.Sort = "Surname,Firstname,DOB"
        End If

        ' The order matters: ProcessBookings creates the working rows with Selected True,
        ' RefreshAge fills Age on them, and FilterBirthday may then clear Selected, so the filter
        ' must run last, just before the copy.
        ProcessBookings(ReportData, ExportToExcelSpreadsheet)
        RefreshAge(ReportData)
        FilterBirthday()

        Dim drwa As DataRow

        ' The loop counts rows in the table but indexes the view; with no row filter on the view
        ' the two counts are equal.
        For i1 As Integer = 0 To ReportData.Tables("ChildrenWorkingCopy").Rows.Count - 1
            drwa = ReportData.Tables("ChildrenWorkingCopy").DefaultView(i1).Row
            ' Selected holds a Boolean. TriState.True is -1, the number VB gives True, so rows
            ' marked True compare equal and are copied.
            If drwa("Selected") = TriState.True Then
                ReportData.Tables("Children").ImportRow(drwa)
            End If
        Next


        ' Each mode overwrites the heading, so with several flags set the last one wins. Example:
        ' PrintAllChildren with OrderBy Name gives "All Children  - By Name ".
        If PrintAllChildren = True Then
            ReportSelection = "All Children "
        End If
        If PrintByClass = True Then
            ReportSelection = "By Selected Classes "
            If Trim(SelectedWeekNo) <> "" Then ReportSelection += " For Week " + SelectedWeekNo.ToString

        End If

        If PrintByAgeGroup = True Then
            ReportSelection = "By Age Groups "
            If Trim(SelectedWeekNo) <> "" Then ReportSelection += " For Week " + SelectedWeekNo.ToString
        End If

        If OrderBy = ReportOrderByEnum.Age Then ReportSelection += " - By Age "
        If OrderBy = ReportOrderByEnum.Name Then ReportSelection += " - By Name "


        ' Writes the Children rows to a new workbook, with headers in row 1 and one child per row
        ' from row 2, then saves it to a fixed file path.
        If ExportToExcelSpreadsheet = True Then
            Dim excel As Microsoft.Office.Interop.Excel.Application
            Dim wkBk As Microsoft.Office.Interop.Excel.Workbook
            Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

            excel = Nothing
            wkBk = Nothing
            xlSheet = Nothing


            ' Created before the Try so the Finally block can close and quit this instance
            ' whatever fails while the sheet is filled.
            excel = New Microsoft.Office.Interop.Excel.Application
            Try
            excel.AlertBeforeOverwriting = False
            excel.DisplayAlerts = False
            wkBk = excel.Workbooks.Add
            xlSheet = excel.Worksheets(1)
            With xlSheet
                ' Only the five weekday columns are exported; the Saturday and Sunday strings are
                ' left out of the sheet.
                .Cells(1, 1) = "FamilySurname"
                .Cells(1, 2) = "FamilyFirstName"
                .Cells(1, 3) = "ChildSurname"
                .Cells(1, 4) = "ChildFirstname"
                .Cells(1, 5) = "Gender"
                .Cells(1, 6) = "DOB"
                .Cells(1, 7) = "Monday"
                .Cells(1, 8) = "Tuesday"
                .Cells(1, 9) = "Wednesday"
                .Cells(1, 10) = "Thursday"
                .Cells(1, 11) = "Friday"
            End With

            Dim i As Integer = 2
            ' Reads the Children table, so rows appear in the sorted and filtered order built
            ' above.
            For Each row As DataRow In ReportData.Tables("Children").Rows
                xlSheet.Cells(i, 1) = row("GuardiansSurname").ToString
                xlSheet.Cells(i, 2) = row("GuardiansFirstname").ToString
                xlSheet.Cells(i, 3) = row("Surname").ToString
                xlSheet.Cells(i, 4) = row("FirstName").ToString
                xlSheet.Cells(i, 5) = row("Gender").ToString
                ' String.Format turns DBNull into an empty string, so a missing DOB leaves the
                ' cell blank instead of formatting a null.
                If String.Format("{0}", row("DOB")) > "" Then
                    xlSheet.Cells(i, 6) = Format(row("DOB"), "MM/dd/yyyy")
                End If
                xlSheet.Cells(i, 7) = row("strMonday").ToString
                xlSheet.Cells(i, 8) = row("strTuesday").ToString
                xlSheet.Cells(i, 9) = row("strWednesday").ToString
                xlSheet.Cells(i, 10) = row("strThursday").ToString
                xlSheet.Cells(i, 11) = row("strFriday").ToString

                i = i + 1
            Next

            xlSheet.Columns.AutoFit()

            ' Any earlier export is deleted first so SaveAs writes a fresh file at the same path.
            If System.IO.File.Exists("C:\KMData\BirthdaytoExcel.xls") = True Then
                System.IO.File.Delete("C:\KMData\BirthdaytoExcel.xls")
            End If

            wkBk.SaveAs("C:\KMData\BirthdaytoExcel.xls")

            Finally
            ' Errors while closing or quitting are ignored.
            Try

                ' wkBk is still Nothing if Workbooks.Add failed, in which case Close is skipped.
                If Not wkBk Is Nothing Then
                    wkBk.Close()
                End If


                excel.Workbooks.Close()
                excel.Quit()

            Catch ex As Exception
            End Try
            End Try

            ' Clearing the local references drops this method's hold on the Excel objects.
            xlSheet = Nothing
            wkBk = Nothing
            excel = Nothing
        Else
            ' Crystal formula text is itself a formula, so each value is wrapped in single quotes
            ' as a string literal; the centre name doubles any single quote so an apostrophe stays
            ' inside the literal.
            Rpt = New crtBirthdayList
            Rpt.SetDataSource(ReportData)
            Rpt.DataDefinition.FormulaFields("txtReportSelection").Text = "'" & ReportSelection.ToString & "'"
            Rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
            Rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableNewPageBefore = PageBreak
        End If

    End Sub

    ''' <summary>
    ''' Takes the same steps as CreateReport, except the Excel work has no Try/Finally: if filling
    ''' or saving throws, the close and quit code is never reached.
    ''' </summary>
    Public Sub CreateReport_org(Optional ExportToExcelSpreadsheet As Boolean = False)
        AgeGroupDataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.AgeGroupType & " order by Name")
        AgeGroupDataTable.Columns.Add("intNumberOfMonths", GetType(Integer))
        If AgeGroupDataTable.Rows.Count = 0 Then
            MsgBox("Setup Age Groups in Setting - Classifications", MsgBoxStyle.OkOnly, "Opps - No Age Groups")
            Exit Sub
        End If
        For Each AgeGroupDataRow As DataRow In AgeGroupDataTable.Rows
            AgeGroupDataRow("intNumberOfMonths") = CInt(AgeGroupDataRow("Code"))
        Next
        Dim sql As String = GetSql2()
        Dim sqlDa As New MySql.Data.MySqlClient.MySqlDataAdapter(sql, gblConnectionString)
        ReportData = New DataSet
        sqlDa.Fill(ReportData, "Bookings")
        Dim sqldaData As System.Data.Common.DbDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter("select * from Children ", gblConnectionString)
        sqldaData.FillSchema(ReportData, SchemaType.Source, "Children")
        sqldaData.FillSchema(ReportData, SchemaType.Source, "ChildrenWorkingCopy")
        ReportData.Tables("Children").Columns.Add("Selected", GetType(Boolean))
        ReportData.Tables("Children").Columns.Add("Text", GetType(String))
        ReportData.Tables("Children").Columns.Add("Age", GetType(String))
        ReportData.Tables("Children").Columns.Add("Class", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrMonday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrTuesday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrWednesday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrThursday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrFriday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrSaturday", GetType(String))
        ReportData.Tables("Children").Columns.Add("StrSunday", GetType(String))
        'Hidden fields to count the number of bookings
        ReportData.Tables("Children").Columns.Add("IntMonday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntTuesday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntWednesday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntThursday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntFriday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntSaturday", GetType(Integer))
        ReportData.Tables("Children").Columns.Add("IntSunday", GetType(Integer))
        If ExportToExcelSpreadsheet = True Then
            ReportData.Tables("Children").Columns.Add("GuardiansSurname", GetType(String))
            ReportData.Tables("Children").Columns.Add("GuardiansFirstName", GetType(String))
        End If


        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Selected", GetType(Boolean))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Text", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Age", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("Class", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrMonday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrTuesday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrWednesday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrThursday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrFriday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrSaturday", GetType(String))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("StrSunday", GetType(String))
        'Hidden fields to count the number of bookings
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntMonday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntTuesday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntWednesday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntThursday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntFriday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntSaturday", GetType(Integer))
        ReportData.Tables("ChildrenWorkingCopy").Columns.Add("IntSunday", GetType(Integer))
        If ExportToExcelSpreadsheet = True Then
            ReportData.Tables("ChildrenWorkingCopy").Columns.Add("GuardiansSurname", GetType(String))
            ReportData.Tables("ChildrenWorkingCopy").Columns.Add("GuardiansFirstName", GetType(String))
        End If

        If OrderBy = ReportOrderByEnum.Age Then
            ReportData.Tables("ChildrenWorkingCopy").DefaultView.Sort = "DOB DESC"
        Else
            ReportData.Tables("ChildrenWorkingCopy").DefaultView.Sort = "Surname,Firstname,DOB"
        End If

        ProcessBookings(ReportData, ExportToExcelSpreadsheet)
        RefreshAge(ReportData)
        FilterBirthday()

        Dim drwa As DataRow

        For i1 As Integer = 0 To ReportData.Tables("ChildrenWorkingCopy").Rows.Count - 1
            drwa = ReportData.Tables("ChildrenWorkingCopy").DefaultView(i1).Row
            If drwa("Selected") = TriState.True Then
                ReportData.Tables("Children").ImportRow(drwa)
            End If
        Next


        If PrintAllChildren = True Then
            ReportSelection = "All Children "
        End If
        If PrintByClass = True Then
            ReportSelection = "By Selected Classes "
            If Trim(SelectedWeekNo) <> "" Then ReportSelection += " For Week " + SelectedWeekNo.ToString

        End If

        If PrintByAgeGroup = True Then
            ReportSelection = "By Age Groups "
            If Trim(SelectedWeekNo) <> "" Then ReportSelection += " For Week " + SelectedWeekNo.ToString
        End If

        If OrderBy = ReportOrderByEnum.Age Then ReportSelection += " - By Age "
        If OrderBy = ReportOrderByEnum.Name Then ReportSelection += " - By Name "


        If ExportToExcelSpreadsheet = True Then
            Dim excel As Microsoft.Office.Interop.Excel.Application
            Dim wkBk As Microsoft.Office.Interop.Excel.Workbook
            Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

            excel = Nothing
            wkBk = Nothing
            xlSheet = Nothing


            excel = New Microsoft.Office.Interop.Excel.Application
            excel.AlertBeforeOverwriting = False
            excel.DisplayAlerts = False
            wkBk = excel.Workbooks.Add
            xlSheet = excel.Worksheets(1)
            With xlSheet
                .Cells(1, 1) = "FamilySurname"
                .Cells(1, 2) = "FamilyFirstName"
                .Cells(1, 3) = "ChildSurname"
                .Cells(1, 4) = "ChildFirstname"
                .Cells(1, 5) = "Gender"
                .Cells(1, 6) = "DOB"
                .Cells(1, 7) = "Monday"
                .Cells(1, 8) = "Tuesday"
                .Cells(1, 9) = "Wednesday"
                .Cells(1, 10) = "Thursday"
                .Cells(1, 11) = "Friday"
            End With

            Dim i As Integer = 2
            For Each row As DataRow In ReportData.Tables("Children").Rows
                xlSheet.Cells(i, 1) = row("GuardiansSurname").ToString
                xlSheet.Cells(i, 2) = row("GuardiansFirstname").ToString
                xlSheet.Cells(i, 3) = row("Surname").ToString
                xlSheet.Cells(i, 4) = row("FirstName").ToString
                xlSheet.Cells(i, 5) = row("Gender").ToString
                If String.Format("{0}", row("DOB")) > "" Then
                    xlSheet.Cells(i, 6) = Format(row("DOB"), "MM/dd/yyyy")
                End If
                xlSheet.Cells(i, 7) = row("strMonday").ToString
                xlSheet.Cells(i, 8) = row("strTuesday").ToString
                xlSheet.Cells(i, 9) = row("strWednesday").ToString
                xlSheet.Cells(i, 10) = row("strThursday").ToString
                xlSheet.Cells(i, 11) = row("strFriday").ToString

                i = i + 1
            Next

            xlSheet.Columns.AutoFit()

            If System.IO.File.Exists("C:\KMData\BirthdaytoExcel.xls") = True Then
                System.IO.File.Delete("C:\KMData\BirthdaytoExcel.xls")
            End If

            wkBk.SaveAs("C:\KMData\BirthdaytoExcel.xls")

            ' This cleanup runs only after a successful SaveAs; errors while closing or quitting
            ' are swallowed by the empty Catch.
            Try

                If Not wkBk Is Nothing Then
                    wkBk.Close()
                End If


                excel.Workbooks.Close()
                excel.Quit()

            Catch ex As Exception
            End Try

            xlSheet = Nothing
            wkBk = Nothing
            excel = Nothing
        Else
            Rpt = New crtBirthdayList
            Rpt.SetDataSource(ReportData)
            Rpt.DataDefinition.FormulaFields("txtReportSelection").Text = "'" & ReportSelection.ToString & "'"
            Rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
            Rpt.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableNewPageBefore = PageBreak
        End If

    End Sub

    ''' <summary>
    ''' Booking rows are read in query order. A new working row starts when ChildrenGuid or the
    ''' grouping key newWeekNo differs from the previous booking; the day marks collected in a() for
    ''' the previous row are written to it just before that, and once more after the loop for the
    ''' last row. AgeGroupDataTable must be loaded when PrintByAgeGroup is set.
    ''' </summary>
    Private Sub ProcessBookings(ByVal ds As DataSet, Optional ExportToExcelSpreadsheet As Boolean = False)
        ' Records which day numbers were seen. It is created only when a week is selected, and the
        ' day strings are written only when it exists, so without a week Text stays empty and the
        ' day columns stay unset.
        Dim bs As BitArray = Nothing
        ' Slots 0 to 4 hold the Monday to Friday marks, each five spaces until a booking sets " M
        ' ", " T ", " W ", " T ", " F " or " A " for absent. Slots 5 and 6 take weekend day
        ' numbers but are never written to the row.
        Dim a(7) As String
        Dim drb As DataRow = Nothing
        Dim dr As DataRow
        ' These start values differ from any real guid, so the first booking always opens a row.
        ' newWeekNo stays "1" unless class-week mode sets it, so in the other modes only the child
        ' decides.
        Dim LastChildID As String = "0"
        Dim LastWeekNo As String = "0"
        Dim newChildID As String = "1"
        Dim newWeekNo As String = "1"
        Dim Absent As Boolean = False
        For Each dr In ds.Tables("Bookings").Rows
            newChildID = (String.Format("{0}", dr("ChildrenGuid")))
            ' The Absent column is read only outside all-children mode; the all-children query
            ' does not select it.
            If PrintAllChildren = True Then
                Absent = False
            Else
                Absent = BoolCheck(dr("Absent"))
            End If

            If Trim(SelectedWeekNo) <> "" AndAlso PrintByAgeGroup = False Then
                ' In week mode outside age groups newWeekNo holds ClassRoomGuid, so one child
                ' booked in two classes that week gets one row per class.
                newWeekNo = dr("ClassRoomGuid")
            End If

            If newChildID <> LastChildID OrElse newWeekNo <> LastWeekNo Then
                If Not drb Is Nothing Then
                    If Not bs Is Nothing Then

                        ' Example: bookings on day numbers 0 and 2 leave a() as " M ", blanks, " W
                        ' ", blanks, blanks, and Text becomes those five strings joined in order.
                        drb("Text") = a(0)
                        drb("Text") &= a(1)
                        drb("Text") &= a(2)
                        drb("Text") &= a(3)
                        drb("Text") &= a(4)

                    End If
                End If

                If Not drb Is Nothing Then
                    If Not bs Is Nothing Then

                        drb("StrMonday") = a(0)
                        drb("StrTuesday") = a(1)
                        drb("StrWednesday") = a(2)
                        drb("StrThursday") = a(3)
                        drb("StrFriday") = a(4)

                        ' Each day adds 1 for a booked letter and 1 for " A ". A slot holds at
                        ' most one of these, so a day adds 0 or 1. Tuesday and Thursday both test
                        ' " T ", but each on its own slot.
                        drb("IntMonday") = NumCheck(drb("IntMonday")) + If(a(0) = " M ", 1, 0)
                        drb("IntTuesday") = NumCheck(drb("IntTuesday")) + If(a(1) = " T ", 1, 0)
                        drb("IntWednesday") = NumCheck(drb("IntWednesday")) + If(a(2) = " W ", 1, 0)
                        drb("IntThursday") = NumCheck(drb("IntThursday")) + If(a(3) = " T ", 1, 0)
                        drb("IntFriday") = NumCheck(drb("IntFriday")) + If(a(4) = " F ", 1, 0)

                        'Code to update absent days
                        drb("IntMonday") = NumCheck(drb("IntMonday")) + If(a(0) = " A ", 1, 0)
                        drb("IntTuesday") = NumCheck(drb("IntTuesday")) + If(a(1) = " A ", 1, 0)
                        drb("IntWednesday") = NumCheck(drb("IntWednesday")) + If(a(2) = " A ", 1, 0)
                        drb("IntThursday") = NumCheck(drb("IntThursday")) + If(a(3) = " A ", 1, 0)
                        drb("IntFriday") = NumCheck(drb("IntFriday")) + If(a(4) = " A ", 1, 0)
                    End If
                End If
                ' The new row is added to the table now and filled in later; the flush before the
                ' next child writes into this same row object.
                drb = ds.Tables("ChildrenWorkingCopy").NewRow
                drb("ChildrenGuid") = dr("ChildrenGuid")
                drb("FirstName") = dr("FirstName")
                drb("Surname") = dr("Surname")
                drb("DOB") = dr("DOB")
                drb("Visible") = dr("Visible")

                ' Reset to blanks so marks from the previous row do not carry over.
                a(0) = Space(5)
                a(1) = Space(5)
                a(2) = Space(5)
                a(3) = Space(5)
                a(4) = Space(5)

                ' Two lookups per child fetch guardian names by FamilyGuid, with single quotes
                ' doubled inside the literal; Gender is copied here only for the spreadsheet.
                If ExportToExcelSpreadsheet = True Then
                    drb("Gender") = dr("Gender")
                    drb("GuardiansSurname") = gblDBConnector.GetSQLValue("Select GuardiansSurname From Families Where FamilyGuid = '" & dr("FamilyGuid").ToString.Replace("'", "''") & "'")
                    drb("GuardiansFirstName") = gblDBConnector.GetSQLValue("Select GuardiansFirstname From Families Where FamilyGuid = '" & dr("FamilyGuid").ToString.Replace("'", "''") & "'")
                End If

                drb("Selected") = True
                drb("Text") = ""
                drb("Age") = ""
                If PrintByAgeGroup = True Then
                    Dim dob As Date = DateCheck(dr("DOB"))
                    Dim WeekStartDate As Date = GetMondayDateFromYW(SelectedWeekNo)
                    Dim Months As Integer
                    ' Whole months: the month boundaries crossed, less one while the week starts
                    ' before the birth day. A DOB on the last day of one month and a week starting
                    ' the next day counts as 0 months.
                    Months = DateDiff(DateInterval.Month, dob, WeekStartDate)
                    If WeekStartDate.Day < dob.Day Then Months = Months - 1
                    Dim str As String
                    str = ""
                    ' Example: with limits 24, 36 and 60 and an age of 30 months, the filter
                    ' returns 36 and 60 in ascending order, so the 36 group is used. An age of 70
                    ' months matches nothing and Class reads "DOB Blank".
                    Dim dra() As DataRow = AgeGroupDataTable.Select("intNumberOfMonths >= " & Months, "intNumberOfMonths")
                    If dra.Length > 0 Then
                        str = dra(0)("Name")
                    Else
                        str = "DOB Blank"
                    End If
                    drb("Class") = str
                Else
                    ' Outside age groups, a week gives the booked class name; without a week every
                    ' row is grouped under "All Children".
                    If Trim(SelectedWeekNo) <> "" Then
                        drb("Class") = dr("ClassName")
                    Else
                        drb("Class") = "All Children"
                    End If
                End If
                ' Rows without a ChildrenGuid are not added. An exception from Add is ignored and
                ' drb still points at the new row, so the later flush writes to it whether or not
                ' it joined the table.
                If Not IsDBNull(drb("ChildrenGuid")) Then
                    Try
                        ds.Tables("ChildrenWorkingCopy").Rows.Add(drb)
                    Catch ex As Exception

                    End Try
                End If
                ' bs is replaced only when a new row starts, and only in week mode.
                If Trim(SelectedWeekNo) <> "" Then
                    bs = New BitArray(8, False)
                End If
            End If

            ' LastChildID and LastWeekNo are set first so the grouping advances even if a later
            ' line in this block throws. The bare Catch then skips the rest of that booking,
            ' including any lookup of a column the mode's query does not return.
            Try

                LastChildID = newChildID
                LastWeekNo = newWeekNo
                If Trim(SelectedWeekNo) <> "" Then
                    bs.Set(dr("DayOfWeekNo"), True)
                End If
                If PrintAllChildren = True Then
                    Absent = False
                Else
                    Absent = BoolCheck(dr("Absent"))
                End If
                ' DayOfWeekNo comes from MySQL WEEKDAY, which gives 0 for Monday through 6 for
                ' Sunday, and it indexes a() directly. An absent booking puts " A " in that day's
                ' slot, and a later booking for the same day and row overwrites it.
                If Absent Then
                    a(dr("DayOfWeekNo")) = " A "
                Else
                    Select Case dr("DayOfWeekNo")
                        Case 0
                            a(0) = " M "
                        Case 1
                            a(1) = " T "
                        Case 2
                            a(2) = " W "
                        Case 3
                            a(3) = " T "
                        Case 4
                            a(4) = " F "
                        Case Else
                            a(dr("DayOfWeekNo")) = Space(5)
                    End Select
                End If

            Catch
            End Try
        Next
        ' The last row has no following change to trigger its flush, so it is written here; the
        ' order of these assignments does not affect the result.
        If Not drb Is Nothing Then
            If Not bs Is Nothing Then

                drb("StrMonday") = a(0)
                drb("StrTuesday") = a(1)
                drb("StrWednesday") = a(2)
                drb("StrThursday") = a(3)
                drb("StrFriday") = a(4)

                drb("IntMonday") = NumCheck(drb("IntMonday")) + If(a(0) = " M ", 1, 0)
                drb("IntTuesday") = NumCheck(drb("IntTuesday")) + If(a(1) = " T ", 1, 0)
                drb("IntWednesday") = NumCheck(drb("IntWednesday")) + If(a(2) = " W ", 1, 0)
                drb("IntThursday") = NumCheck(drb("IntThursday")) + If(a(3) = " T ", 1, 0)
                drb("IntFriday") = NumCheck(drb("IntFriday")) + If(a(4) = " F ", 1, 0)

                'Code to update absent days'
                drb("IntMonday") = NumCheck(drb("IntMonday")) + If(a(0) = " A ", 1, 0)
                drb("IntTuesday") = NumCheck(drb("IntTuesday")) + If(a(1) = " A ", 1, 0)
                drb("IntWednesday") = NumCheck(drb("IntWednesday")) + If(a(2) = " A ", 1, 0)
                drb("IntThursday") = NumCheck(drb("IntThursday")) + If(a(3) = " A ", 1, 0)
                drb("IntFriday") = NumCheck(drb("IntFriday")) + If(a(4) = " A ", 1, 0)
                drb("Text") = a(0)
                drb("Text") &= a(1)
                drb("Text") &= a(2)
                drb("Text") &= a(3)
                drb("Text") &= a(4)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets Age from DOB up to an end date: mAsAtDate when set, today in all-children mode,
    ''' otherwise the Monday of SelectedWeekNo. With age groups Age shows total months and then
    ''' years and months, so 30 months gives "(30) - 2 Y 6 M"; otherwise the text comes from GetAge.
    ''' Rows with a null DOB keep their Age.
    ''' </summary>
    Private Sub CalcAge(ByVal ds As DataSet)
        For Each dr As DataRow In ds.Tables("ChildrenWorkingCopy").Rows
            If Not IsDBNull(dr("DOB")) Then
                Dim DateDOB As Date = CDate(dr("DOB"))
                Dim TotalMonths As Integer
                Dim EndDate As Date
                If mAsAtDate > Nothing Then
                    EndDate = mAsAtDate
                ElseIf mPrintAllChildren = True Then
                    EndDate = Date.Today
                Else
                    EndDate = GetMondayDateFromYW(SelectedWeekNo)
                End If

                TotalMonths = DateDiff(DateInterval.Month, DateDOB, EndDate)
                If EndDate.Day < DateDOB.Day Then TotalMonths = TotalMonths - 1
                Dim tmpTotalMonths As Integer
                tmpTotalMonths = TotalMonths
                Dim Years As Integer
                Dim Months As Integer
                Years = Math.Floor(TotalMonths / 12)
                Months = TotalMonths Mod 12
                If PrintByAgeGroup = True Then
                    dr("Age") = "(" & tmpTotalMonths.ToString.Trim & ") - " & Years & " Y " & Months & " M"
                Else
                    dr("Age") = GetAge(DateDOB, "YearMonthDay")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes GetAge(..., "YM") into Age for every working row. When chkAsAt is set, the birth date
    ''' is first moved by the days from mAsAtDate to today: an as-at date ten days before today
    ''' moves DOB ten days later, and a future as-at date gives a negative count that moves it
    ''' earlier.
    ''' </summary>
    Private Sub RefreshAge(ByVal ds As DataSet)
        For Each dr As DataRow In ds.Tables("ChildrenWorkingCopy").Rows
            Dim startDate As Date
            Dim NoOfDays As Double
            startDate = DateCheck(dr("DOB"))

            NoOfDays = (mAsAtDate - Now()).Days
            If chkAsAt Then
                NoOfDays = (Today.Subtract(mAsAtDate).TotalDays)
            Else
                NoOfDays = 0
            End If
            Dim newDate As Date
            newDate = DateAdd(DateInterval.Day, NoOfDays, startDate)
            dr("Age") = GetAge(newDate, "YM")
        Next
    End Sub

    ''' <summary>
    ''' Runs only with ChildBirthdayWithinWeek and a week. It clears Selected on every working row,
    ''' then sets it again for children whose birthday, moved to on or after the week's Monday,
    ''' falls no later than seven days after that Monday, so the following Monday is included.
    ''' </summary>
    Private Sub FilterBirthday()
        If ChildBirthdayWithinWeek AndAlso Trim(SelectedWeekNo) <> "" Then
            Dim startDate As Date
            Dim endDate As Date
            startDate = GetMondayDateFromYW(SelectedWeekNo)
            endDate = startDate.AddDays(7)
            For Each dr As DataRow In ReportData.Tables("ChildrenWorkingCopy").Rows
                dr("Selected") = False
                ' A DOB that DateCheck returns as the default date leaves the row unselected.
                Dim DateDOB As Date = DateCheck(dr("DOB"))
                If Not DateDOB = Nothing Then
                    ' GetYears gives the number of years to add so DOB lands on the birthday in
                    ' the week's year or, when that day of the year is already past, in the next
                    ' year.
                    DateDOB = DateDOB.AddYears(GetYears(DateDOB, startDate))
                    If DateDOB >= startDate AndAlso DateDOB <= endDate Then
                        dr("Selected") = True
                    End If
                End If
                If Trim(SelectedWeekNo) = "" Then
                    dr("Class") = "All Children"
                    dr("Selected") = True
                End If

            Next
        End If
    End Sub

    ''' <summary>
    ''' Example: a child born on day 152 of year Y, compared with day 150 of year Y+5, gives 5, the
    ''' birthday on day 152 of Y+5. Born on day 148 instead, the result is 6, the following year's
    ''' birthday.
    ''' </summary>
    Private Function GetYears(ByVal dob As Date, ByVal compareDt As Date)
        If dob.DayOfYear < compareDt.DayOfYear Then
            Return compareDt.Year - dob.Year + 1
        Else
            Return compareDt.Year - dob.Year
        End If
    End Function

    ''' <summary>
    ''' Builds a query that joins children to booking details, sessions and classifications for
    ''' SelectedWeekNo, limited to visible children and optionally to SelectedClasses as integer
    ''' class IDs, and ordered by child and class. Without a week it returns all visible children.
    ''' </summary>
    Private Function GetSql() As String
        Dim sql As String

        sql = "select children.* "
        If Trim(SelectedWeekNo) <> "" Then
            sql += ", Sessions.ClassID, BookingDetails.YearWeek, BookingDetails.DayOfWeekNo,Classifications.Name As ClassName "
        End If

        sql += " from children "

        If Trim(SelectedWeekNo) <> "" Then
            sql += ",BookingDetails,sessions,Classifications "
        End If

        sql += " where children.Visible = " & gblDBConnector.GetBool(True)

        If Trim(SelectedWeekNo) <> "" Then
            Dim WeekStartDate As Date
            Try
                WeekStartDate = GetMondayDateFromYW(SelectedWeekNo)
            Catch ex As Exception
                WeekStartDate = Nothing
            End Try
            ' Any failure in GetMondayDateFromYW, or a result equal to the default date, becomes a
            ' single "Invalid weekno" exception.
            If WeekStartDate = Nothing Then Throw New Exception("Invalid weekno")
            sql += " and BookingDetails.ChildID = Children.ID and  BookingDetails.YearWeek = '{0}' and BookingDetails.SessionID = Sessions.ID and Sessions.ClassID = Classifications.ID"
            ' The week text fills the '{0}' slot before the class list is appended.
            sql = String.Format(sql, SelectedWeekNo)
            ' Example: classes 3 and 7 give "ClassID in (3,7))" after TrimEnd drops the last
            ' comma; the second parenthesis closes the SessionID subquery.
            If SelectedClasses.Count > 0 Then
                sql += " and SessionID in (select ID from sessions where ClassID in ("
                For Each ClassID As Integer In SelectedClasses
                    sql += ClassID & ","
                Next
                sql = sql.TrimEnd(",")
                sql += "))"
            End If
            sql = If(sql Is Nothing, "", sql)
            sql += " order by Children.ID, Sessions.ClassID"
        End If
        Return sql
    End Function
    ''' <summary>
    ''' Returns the booking query for the active print mode, or an empty string when no mode is set;
    ''' a later mode's text replaces an earlier one.
    ''' </summary>
    Private Function GetSql2() As String
        Dim sql As String
        sql = ""
        If PrintAllChildren = True Then
            ' No ORDER BY here; in this mode CreateReport's DefaultView sort sets the output
            ' order.
            sql = "Select Children.* From Children Where Children.Visible = True "

        End If

        If PrintByClass = True Then
            ' Selects one week's bookings with the day number, absent flag and class, joining each
            ' booking to its session, the session's class and the child.
            sql = " Select Children.ChildrenGuid, Children.Surname, Children.FirstName, Children.DOB, Children.Visible, Children.Gender, Children.FamilyGuid,  " _
                & " AccountTransactions.YearWeek, AccountTransactions.EntryGuid, AccountTransactions.EntryType, WeekDay(AccountTransactions.TransDate) as  DayOfWeekNo, AccountTransactions.Absent, " _
                & " Sessions.Name, Classifications.Name As ClassName, Classifications.ClassificationsGuid As ClassRoomGuid   " _
                & " FROM Classifications INNER JOIN (Sessions INNER JOIN (AccountTransactions INNER JOIN Children On AccountTransactions.ChildGuid = Children.ChildrenGuid) On Sessions.SessionsGuid = AccountTransactions.EntryGuid) On Classifications.ClassificationsGuid = Sessions.ClassGuid "
            Dim WeekStartDate As Date
            Try
                WeekStartDate = GetMondayDateFromYW(SelectedWeekNo)
            Catch ex As Exception
                WeekStartDate = Nothing
            End Try
            If WeekStartDate = Nothing Then Throw New Exception("Invalid weekno")
            sql += " Where AccountTransactions.YearWeek = '{0}' and EntryType = 2 "
            ' The week is escaped with MySqlHelper.EscapeString before it fills the quoted '{0}'
            ' slot; If() maps Nothing to an empty string first.
            sql = String.Format(sql, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(SelectedWeekNo, "")))
            ' Each selected class guid is escaped and quoted; with two entries the list reads
            ' ('g1','g2') once TrimEnd removes the trailing comma.
            If SelectedClasses.Count > 0 Then
                sql += " and EntryGuid in (select sessionsGuid from Sessions where ClassGuid in ("
                For Each ClassID As String In SelectedClasses
                    sql += "'" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(ClassID, "")) & "',"
                Next
                sql = sql.TrimEnd(",")
                sql += "))"
            End If
            ' ProcessBookings starts a new output row whenever the child or ClassRoomGuid changes
            ' from the previous row. Ordering by name, then child and class, keeps each child's rows
            ' for one class together.
            sql += " order by Children.Surname, Children.FirstName, Children.ChildrenGuid, Classifications.ClassificationsGuid "
        End If

        If PrintByAgeGroup = True Then
            ' Returns the same columns as the class query, but uses comma joins and
            ' EntryTypes.Fees as the entry type; the class here only feeds ClassName, since
            ' ProcessBookings keys rows on the child alone in this mode.
            sql = " Select Children.ChildrenGuid, Children.Surname, Children.FirstName, Children.DOB, Children.Visible, Children.Gender, Children.FamilyGuid,  AccountTransactions.YearWeek, AccountTransactions.EntryGuid, AccountTransactions.EntryType, WeekDay(AccountTransactions.TransDate) as  DayOfWeekNo, AccountTransactions.Absent, "
            sql += " Classifications.Name As ClassName, Classifications.ClassificationsGuid as ClassRoomGuid  " _
                & "   From Children, AccountTransactions, Sessions, Classifications "
            sql += " Where AccountTransactions.ChildGuid = Children.ChildrenGuid And  AccountTransactions.YearWeek = '{0}' and AccountTransactions.EntryGuid = Sessions.SessionsGuid and Sessions.ClassGuid = Classifications.ClassificationsGuid and AccountTransactions.EntryType = " & EntryTypes.Fees
            sql = String.Format(sql, MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(SelectedWeekNo, "")))
            ' Rows come grouped by child and then by day. The class does not start a new row in
            ' this mode, so a child whose class changes between days still gets one row.
            ' SelectedClasses is not applied in this mode.
            sql += " order by Children.ChildrenGuid, AccountTransactions.TransDate, Sessions.ClassGuid "
        End If
        Return sql
    End Function
End Class
