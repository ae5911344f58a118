' Builds a weekly roll of absent children and shows it as a Crystal report. Loading fills the
' class list from the classifications table, and the week box checks the year-week as the user
' types. Print checks the week, copies the weekday check boxes into fields and calls
' CreateReportDataAccount. That method queries absent transactions for the chosen week, days and
' classes, and maps each row into a typed roll table. Print binds that table to the report and
' shows it in a viewer dialog. dtReportDataTable is shared state: a failed selection check sets it
' to Nothing, and Print then stops.
Imports CrystalDecisions.CrystalReports.Engine
Imports KM.Common
Imports KM.Common.Classes
Imports KM.Common.DataTypes
Imports KM.Common.Reports
Imports KM.Common.Utilities
Imports MySql.Data.MySqlClient


Public Class CtrlAbsencesRollSelection
    Implements IPrint
    Dim dsReportDataSet As DataSet = New DataSet
    Dim dtReportDataTable As DataTable
    Dim SelectedWeek As String

    Dim bMondaySelected As Boolean
    Dim bTuesdaySelected As Boolean
    Dim bWednesdaySelected As Boolean
    Dim bThursdaySelected As Boolean
    Dim bFridaySelected As Boolean
    Dim bSaturdaySelected As Boolean
    Dim bSundaySelected As Boolean
    Dim strReportFormat As String

    Sub New(ReportFormat As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        strReportFormat = ReportFormat
    End Sub
    Private Sub CtrlAbsencesRollSelection_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim rsClassifications As DataTable
        ' Only visible classifications of the class type are listed, sorted by name; the table is
        ' named "Class" and added to the report dataset.
        rsClassifications = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  and Visible = True order by Name")
        rsClassifications.TableName = "Class"

        dsReportDataSet.Tables.Add(rsClassifications)

        ' Binding the DataTable makes each list item a DataRowView, which CreateReportDataAccount
        ' reads ClassificationsGUID from.
        lbClasses.DataSource = rsClassifications
        lbClasses.DisplayMember = "Name"

    End Sub

    Public Sub Print() Implements IPrint.Print

        ' Length and week validity are checked here, as well as while the user types in
        ' txtWeekNo_TextChanged.
        If Len(txtWeekNo.Text) <> 4 OrElse clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
            Exit Sub
        End If

        ' These flags, not the check boxes, decide which dates go into the query's IN list.
        bMondaySelected = chkMonday.Checked
        bTuesdaySelected = chkTuesday.Checked
        bWednesdaySelected = chkWednesday.Checked
        bThursdaySelected = chkThursday.Checked
        bFridaySelected = chkFriday.Checked

        SelectedWeek = txtWeekNo.Text
        CreateReportDataAccount()
        ' Nothing here means CreateReportDataAccount rejected the selection and has already shown
        ' its own message.
        If dtReportDataTable Is Nothing Then Exit Sub
        Dim rptABS As CrystalDecisions.CrystalReports.Engine.ReportDocument = New crtAbsencedRoll

        rptABS.SetDataSource(dtReportDataTable)
        ' The formula text must be a quoted Crystal string literal, so embedded quotes are
        ' doubled; a centre name of O'Neill becomes 'O''Neill'.
        rptABS.DataDefinition.FormulaFields.Item("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        If Not dtReportDataTable Is Nothing Then
            Dim frmReportsViewer As frmReportsViewer
            Try
                ' The viewer is disposed after its modal dialog closes; any error while creating
                ' or showing it is reported in a message box.
                frmReportsViewer = New frmReportsViewer(rptABS, strReportFormat)
                frmReportsViewer.ShowDialog()
                frmReportsViewer.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If

    End Sub
    Private Sub CreateReportDataAccount()

        Dim rs As DataTable
        Dim sqlSt As String

        ' *** START OF CODE BLOCK FOR BUILDING WEEK DAY CLAUSE FOR MONDAY'S DATE ***
        Dim dWeekMonday As Date = modDateRoutines.GetMondayDateFromYW(SelectedWeek)
        Dim strWeekDayClause As String

        ' Builds a SQL IN list of quoted yyyy-MM-dd dates; with Monday and Wednesday selected it
        ' holds the Monday date and Monday plus two days, each followed by a comma.
        strWeekDayClause = "("
        If bMondaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.ToString("yyyy-MM-dd") & "',"
        End If
        If bTuesdaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
        End If
        If bWednesdaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
        End If
        If bThursdaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
        End If
        If bFridaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
        End If
        If bSaturdaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
        End If
        If bSundaySelected Then
            strWeekDayClause = strWeekDayClause & "'" & dWeekMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
        End If

        ' Removes the trailing comma left by the last selected day.
        strWeekDayClause = strWeekDayClause.TrimEnd(",")

        ' With no day selected the list ends up as "()", which the next check rejects before any
        ' query is run.
        strWeekDayClause = strWeekDayClause & ")"
        ' *** END OF CODE BLOCK FOR BUILDING WEEK DAY CLAUSE ***

        If strWeekDayClause = "()" Then
            MsgBox("Please select at least one weekday")
            dtReportDataTable = Nothing
            Exit Sub
        End If

        Dim strBookingDate As String = ""
        Dim strClass As String
        Dim lDayOfWeekNo As Int32 = 0
        Dim FirstDateOfWeek As Date
        Dim lRowCount As Int32

        Dim strChildAge As String = ""

        Dim strChildsFullName As String
        Dim strAndClassGuidClause As String = ""
        Dim strOrderByClause As String = ""
        lRowCount = 0
        Dim rowss As DataRowView
        Dim strSQLSelectFields As String

        Dim NewReportDataRow As DataRow

        strAndClassGuidClause = ""
        strOrderByClause = ""

        ' Classes filter only when By Class is ticked, and then at least one must be selected;
        ' each selected GUID is quoted into an IN list on ClassGUID.
        If chkByClass.Checked Then
            If Me.lbClasses.SelectedItems.Count = 0 Then
                MsgBox("Please select at least one class")
                dtReportDataTable = Nothing
                Exit Sub
            End If
            For Each rowss In Me.lbClasses.SelectedItems
                strAndClassGuidClause = strAndClassGuidClause & "'" & rowss.Item("ClassificationsGUID") & "',"
            Next
            strAndClassGuidClause = strAndClassGuidClause.TrimEnd(",")
            strAndClassGuidClause = " and ClassGUID in (" & strAndClassGuidClause & ")"

            ' Rows sort by date, then class, then child name; By Day puts DOB descending first
            ' within each group, so the youngest children come first.
            strOrderByClause = " Order by AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"
            If chkByDay.Checked Then
                strOrderByClause = " Order by AccountTransactions.TransDate, Classifications.Name, Children.DOB Desc, Children.Surname, Children.Firstname"
            End If
        Else
            strOrderByClause = " Order by AccountTransactions.TransDate, Children.Surname, Children.Firstname"
            If chkByDay.Checked Then
                strOrderByClause = " Order by AccountTransactions.TransDate, Children.DOB Desc, Children.Surname, Children.Firstname"
            End If
        End If
        ' Tables are joined in the where clause. Only rows that are absent, in the selected week,
        ' on the chosen dates and in sessions whose names do not contain ISS are returned. The
        ' week text has backslashes and quotes escaped before it is embedded.
        sqlSt = " Select AccountTransactions.TransDate as BookingDate, AccountTransactions.EntryGuid, AccountTransactions.SessionType, " &
                " Sessions.Name  as SessionName, Classifications.ClassificationsGUID as ClassGUID, Classifications.Name as  ClassName, Children.ChildrenGuid  as ChildGuid, " &
                "concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName, Children.DOB  " &
                "from  AccountTransactions, Sessions, Classifications, Children " &
                " where  AccountTransactions.EntryGuid = Sessions.SessionsGuid  and Sessions.ClassGuid = Classifications.ClassificationsGUID " &
                " and AccountTransactions.ChildGuid = Children.ChildrenGuid  and AccountTransactions.Absent =" & True & " and AccountTransactions.YearWeek = '" & SelectedWeek.Replace("\", "\\").Replace("'", "''") & "' " &
                " and AccountTransactions.TransDate In " & strWeekDayClause & "  and Sessions.Name Not Like '%ISS%' " & strAndClassGuidClause & strOrderByClause

        rs = gblDBConnector.GetDataTable(sqlSt)

        ' A new typed table on each call, so rows from an earlier print never carry over.
        dtReportDataTable = New dsReportsRolls.DailyRollDataTable

        strSQLSelectFields = ""

        For Each drData As DataRow In rs.Rows
            ' Get the week day Monday = 1, Tuesday = 2, etc.
            lDayOfWeekNo = Microsoft.VisualBasic.Weekday(CType(drData.Item("BookingDate"), Date), FirstDayOfWeek.Monday)

            Dim dTransDate As Date

            Try
                ' If parsing fails, dTransDate keeps its default value, and the heading date is
                ' formatted from that default.
                Date.TryParse(drData.Item("BookingDate").ToString, dTransDate)
                strBookingDate = Format(dTransDate, "ddd,  dd MMM  yyyy")
            Catch ex As Exception

            End Try
            NewReportDataRow = dtReportDataTable.NewRow

            ' The booking date is stored as dd/MM/yyyy text, not as a date.
            NewReportDataRow.Item("BookingDate") = Format(drData.Item("BookingDate"), "dd/MM/yyyy")
            NewReportDataRow.Item("DayOfWeekNo") = lDayOfWeekNo

            If chkByDay.Checked Then
                ' In By Day mode the name is prefixed with the age text GetAge returns for the
                ' child's DOB.
                strChildAge = modDateRoutines.GetAge(DateCheck(drData.Item("DOB")), "YM", #1/1/1980#)
                NewReportDataRow.Item("ChildsFullName") = strChildAge & "  " & drData.Item("ChildsFullName")
            Else
                NewReportDataRow.Item("ChildsFullName") = drData.Item("ChildsFullName")
            End If

            strClass = CType(drData.Item("ClassGuid"), String)
            FirstDateOfWeek = CType(drData.Item("BookingDate"), Date)
            strChildsFullName = CType(drData.Item("ChildsFullName"), String)

            ' ClassName holds heading text such as "Absences for <class> - <date>"; without By
            ' Class the class is left out, giving "Absences for  - <date>".
            If chkByClass.Checked Then
                NewReportDataRow.Item("ClassName") = "Absences for " & drData.Item("ClassName") & " - " & strBookingDate
                strSQLSelectFields = drData.Item("ClassName") & " - " & strBookingDate
            Else
                NewReportDataRow.Item("ClassName") = "Absences for " & " - " & strBookingDate
                strSQLSelectFields = drData.Item("ClassName") & " - " & strBookingDate
            End If

            lRowCount = lRowCount + 1

            dtReportDataTable.Rows.Add(NewReportDataRow)

        Next

    End Sub

    ''' <summary>
    ''' SelectedWeek is cleared on every keystroke and set again only when the text has four or more
    ''' characters and is a valid year-week. The label then shows the Monday and the date six days
    ''' later.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            Else
                Dim sdate As Date = DateCheck(GetMondayDateFromYW(Me.txtWeekNo.Text))

                lblWeekEndingDate.Text = sdate & " - " & DateAdd(DateInterval.Day, 6, sdate)

                SelectedWeek = txtWeekNo.Text
                Me.BackColor = System.Drawing.SystemColors.Control
            End If
        End If
    End Sub

    ''' <summary>
    ''' The button caption is the only toggle state: "All" selects every class and switches to
    ''' "Clear", and "Clear" deselects every class and switches back.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For ind = 0 To Me.lbClasses.Items.Count - 1
                Me.lbClasses.SetSelected(ind, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For ind = 0 To Me.lbClasses.Items.Count - 1
                Me.lbClasses.SetSelected(ind, False)
            Next
            butSelectAll.Text = "All"
        End If

    End Sub
End Class
