' Lets a user pick a year-week, weekdays and optionally classes, then builds and previews a roll
' or food chart from that week's session transactions. Load fills the class list, and the week box
' keeps SelectedWeek in step with a valid week while showing its date range. Print checks the
' week, copies the weekday boxes, and calls CreateReportDataAccount to query bookings into a
' DailyRoll table. It then picks a layout and shows the result in a modal viewer.
' CreateReportDataAccount signals rejected input by leaving dtReportDataTable as Nothing, which
' Print checks before building the report.
Option Explicit On

Imports VALLANOR.CCS.Client.Code
Imports DordaNia.KMData
Imports DordaNia.Reports
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Implements IPrint, whose Print method is the entry point that produces the report.
''' </summary>
Public Class CtrlTeachersRollSelection
    Implements IPrint

    Public CalledFrom As String = ""
    ''' <summary>
    ''' Holds the class table loaded on Load; the report itself is fed from dtReportDataTable
    ''' instead.
    ''' </summary>
    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Filled by CreateReportDataAccount; stays Nothing when the input is rejected, which tells
    ''' Print to stop.
    ''' </summary>
    Dim dtReportDataTable As DataTable
    ''' <summary>
    ''' Year-week text. The constructor sets it for automatic runs, the week box handler clears and
    ''' resets it, and Print overwrites it from the box.
    ''' </summary>
    Dim SelectedWeek As String
    ''' <summary>
    ''' Weekday choices copied from the check boxes by Print, so the data builder works from one
    ''' snapshot.
    ''' </summary>
    Dim bMondaySelected As Boolean
    Dim bTuesdaySelected As Boolean
    Dim bWednesdaySelected As Boolean
    Dim bThursdaySelected As Boolean
    Dim bFridaySelected As Boolean
    Dim bSaturdaySelected As Boolean
    Dim bSundaySelected As Boolean
    ''' <summary>
    ''' "Teachers Roll" selects the roll layouts and headings; any other value gives the food chart.
    ''' The viewer also receives it.
    ''' </summary>
    Dim strReportFormat As String
    Dim AutoRun As Boolean = False
    ''' <summary>
    ''' For automatic runs, the week passed here is put into the week box on Load and all classes
    ''' are selected.
    ''' </summary>
    Public Sub New(Optional ReportFormat As String = "", Optional RunInAutoMode As Boolean = False, Optional AutoYearWeek As String = "")

        ' This call is required by the designer.
        InitializeComponent()
        SelectedWeek = AutoYearWeek
        AutoRun = RunInAutoMode
        strReportFormat = ReportFormat
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ReportFormat As String)

        ' This call is required by the designer.
        InitializeComponent()
        strReportFormat = ReportFormat
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub Print() Implements IPrint.Print
        ' Only the length is checked here; the text handler does the calendar validation.
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
            Exit Sub
        End If
        bMondaySelected = chkMonday.Checked
        bTuesdaySelected = chkTuesday.Checked
        bWednesdaySelected = chkWednesday.Checked
        bThursdaySelected = chkThursday.Checked
        bFridaySelected = chkFriday.Checked
        bSaturdaySelected = chkSaturday.Checked
        bSundaySelected = chkSunday.Checked
        SelectedWeek = txtWeekNo.Text
        ' Reset so that a table from an earlier run cannot be printed when the builder exits
        ' early.
        dtReportDataTable = Nothing
        CreateReportDataAccount()
        If dtReportDataTable Is Nothing Then Exit Sub

        Dim TheReportToRun As ReportDocument

        ' The roll has portrait and landscape report classes; CreateReportDataAccount sizes page
        ' groups to match the chosen orientation.
        If strReportFormat = "Teachers Roll" Then
            If rdoPortrait.Checked = True Then
                TheReportToRun = New crtTeachersRoll()
            ElseIf rdoLandscape.Checked = True Then
                TheReportToRun = New crtTeachersRollLandscape()
            End If
        Else
            TheReportToRun = New crtTeachersFoodChart()
        End If

        TheReportToRun.SetDataSource(dtReportDataTable)
        ' Passed as a Crystal string literal, so single quotes in the centre name are doubled to
        ' keep the formula valid.
        TheReportToRun.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        If Not dtReportDataTable Is Nothing Then
            Try
                Dim TheReportView As New frmReportsViewer(TheReportToRun, strReportFormat)
                ' Modal, so the viewer is disposed only after the user closes it.
                TheReportView.ShowDialog()
                TheReportView.Dispose()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub CtrlTeachersRollSelection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads only visible classifications of the class type, sorted by name; each row carries
        ' ClassificationsGUID, which the class filter uses later.
        Dim dt As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  and Visible = True order by Name")
        dt.TableName = "Class"
        Me.dsReportDataSet.Tables.Add(dt)

        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"

        ' Setting the text fires the week handler, which validates it and sets SelectedWeek; the
        ' select-all call also flips the button caption to Clear.
        If AutoRun = True Then
            txtWeekNo.Text = SelectedWeek
            butSelectAll_Click(butSelectAll, EventArgs.Empty)
        End If

    End Sub

    ''' <summary>
    ''' Queries the chosen week's bookings and adds one DailyRoll row per booking, then pads each
    ''' group with filler rows so that groups fill whole pages.
    ''' </summary>
    Private Sub CreateReportDataAccount()
        Dim dtChildren As DataTable
        Dim strSql As String

        Dim WeeksMonday As Date = GetMondayDateFromYW(SelectedWeek)

        ' Builds an SQL IN list of yyyy-MM-dd dates offset from the week's Monday; for example,
        ' ticking Monday and Wednesday gives the dates of Monday and Monday plus two days.
        Dim strAnd_Dates As String = "("
        If bMondaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.ToString("yyyy-MM-dd") & "',"
        If bTuesdaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(1).ToString("yyyy-MM-dd") & "',"
        If bWednesdaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(2).ToString("yyyy-MM-dd") & "',"
        If bThursdaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(3).ToString("yyyy-MM-dd") & "',"
        If bFridaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(4).ToString("yyyy-MM-dd") & "',"
        If bSaturdaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(5).ToString("yyyy-MM-dd") & "',"
        If bSundaySelected = True Then strAnd_Dates &= "'" & WeeksMonday.AddDays(6).ToString("yyyy-MM-dd") & "',"
        ' Drops the trailing comma; with no day ticked the list is just "()".
        strAnd_Dates = strAnd_Dates.TrimEnd(","c)
        strAnd_Dates &= ")"

        ' Exiting here leaves dtReportDataTable as Nothing, so Print shows nothing.
        If strAnd_Dates = "()" Then
            MsgBox("Please select at least one weekday")
            Exit Sub
        End If

        If strAnd_Dates = "()" Then strAnd_Dates = "('" & WeeksMonday.ToString("yyyy-MM-dd") & "'),"

        Dim DateShown As String = ""

        Dim drNew As dsReportsRolls.DailyRollRow
        Dim drCurrentRecord As DataRow

        ' The previous row's class, day number, date and heading are kept so a change can be
        ' detected and filler rows can copy the last group's values; Guid.Empty means no row has
        ' been seen yet.
        Dim ClassGuidCheck As String = Guid.Empty.ToString
        Dim ClassNameShown As String = ""
        Dim BookingDateRead As Date = Nothing
        Dim BookingDateParsed As Date
        Dim RowNo As Integer = 1
        Dim DayOfWeekNo As Integer = 0
        Dim ChildsAge As String = ""
        Dim RowsShown As Integer = 0
        ' Rows per printed page: 33 in portrait, lowered to 22 below for landscape.
        Dim RowsMax As Integer = 33
        Dim RowsForThisDay As Integer = 0

        Dim If_aryClasses As String = ""
        Dim OrderBy_str As String = ""
        Dim ChildsSnapshot_Str As String = ""
        If chkByClass.Checked = True Then
            For Each selected As DataRowView In lbClasses.SelectedItems
                If_aryClasses &= "'" & selected("ClassificationsGUID") & "',"
            Next
            If If_aryClasses = "" Then
                MsgBox("Please select at least one class")
                Exit Sub
            End If
            ' The list becomes a clause such as " and ClassGUID in ('g1','g2')"; with no class
            ' selected the method has already exited.
            If_aryClasses = " and ClassGUID in (" & If_aryClasses.TrimEnd(","c) & ")"
            ' Sorting by date and then class keeps each date-and-class group contiguous, which the
            ' change test in the loop relies on.
            OrderBy_str = " Order by AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"
            If chkByAge.Checked Then
                OrderBy_str = " Order by AccountTransactions.TransDate, Classifications.Name, Children.DOB Desc, Children.Surname, Children.Firstname"
            End If
        Else
            OrderBy_str = " Order by AccountTransactions.TransDate, Children.Surname, Children.Firstname"
            If chkByAge.Checked Then
                OrderBy_str = " Order by AccountTransactions.TransDate, Children.DOB Desc, Children.Surname, Children.Firstname"
            End If
        End If
        If rdoLandscape.Checked = True Then RowsMax = 22

        ' Joins transactions to sessions, classes and children for the week and the chosen dates,
        ' and leaves out sessions whose name contains ISS.
        strSql = " select  AccountTransactions.TransDate as BookingDate, AccountTransactions.Absent, AccountTransactions.EntryGuid, 
                Sessions.Name  as SessionName, Classifications.ClassificationsGuid as ClassGuid, Classifications.Name as  ClassName,
                Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname,Children.Firstname) as ChildsFullName, Children.DOB, Children.Notes " &
                " From  AccountTransactions, Sessions, Classifications, Children " &
                " Where  AccountTransactions.EntryGuid = Sessions.SessionsGuid " &
                " and Sessions.ClassGuid = Classifications.ClassificationsGUID " &
                " and AccountTransactions.ChildGuid = Children.ChildrenGuid " &
                " and AccountTransactions.YearWeek = '" & SelectedWeek.Replace("'", "''") & "' " &
                " and AccountTransactions.TransDate In " & strAnd_Dates & " " &
                " and Sessions.Name Not Like '%ISS%' " & If_aryClasses & OrderBy_str

        dtChildren = gblDBConnector.GetDataTable(strSql)
        dtReportDataTable = New dsReportsRolls.DailyRollDataTable
        For Each dr As DataRow In dtChildren.Rows
            Date.TryParse(dr("BookingDate").ToString, BookingDateParsed)
            ' Day number runs from Monday = 1 to Sunday = 7.
            DayOfWeekNo = Weekday(CDate(dr("BookingDate")), vbMonday)
            ' And binds tighter than Or, so this holds only in by-class mode when the class or the
            ' day number differs from the previous row.
            If chkByClass.Checked And (ClassGuidCheck <> dr("ClassGuid")) Or
               chkByClass.Checked And Not (RowNo = DayOfWeekNo) Then
                ' Skips padding before the very first row, when no group has ended yet.
                If ClassGuidCheck <> Guid.Empty.ToString Then
                    ' Pads the finished group to a page multiple: with 40 rows and RowsMax 33, 40
                    ' Mod 33 = 7 and 33 - 7 = 26 fillers, for 66 rows or two pages; with exactly
                    ' 33 rows, (33 - 0) Mod 33 = 0, so none are added.
                    RowsForThisDay = (RowsMax - (RowsShown Mod RowsMax)) Mod RowsMax
                    While RowsForThisDay > 0
                        drNew = CType(dtReportDataTable.NewRow, dsReportsRolls.DailyRollRow)

                        drNew.Item("BookingDate") = BookingDateRead
                        drNew.Item("DayOfWeekNo") = RowNo
                        ' Filler rows reuse the previous row's date, day number and heading, with
                        ' "zzz" as the name and "." as the comment.
                        drNew.Item("ChildsFullName") = "zzz"
                        drNew.Item("ClassName") = ClassNameShown
                        drNew.Item("Comments") = "."
                        dtReportDataTable.Rows.Add(drNew)
                        RowsForThisDay -= 1
                    End While
                    ' Restarts the count for the new group.
                    RowsShown = 0
                End If

            End If

            Try
                ' Uses the TryParse result, so the heading date follows each row's booking date.
                DateShown = Format(BookingDateParsed, "ddd,  dd MMM  yyyy")
            Catch ex As Exception
            End Try

            drCurrentRecord = dtReportDataTable.NewRow
            drCurrentRecord.Item("BookingDate") = dr("BookingDate")
            drCurrentRecord.Item("DayOfWeekNo") = DayOfWeekNo
            ' Absent bookings get an "(A) " prefix on the child's name.
            ChildsSnapshot_Str = If(BoolCheck(dr("Absent")), "(A) ", "")
            If chkByAge.Checked Then
                ' When sorting by age, the age text from GetAge is placed before the name.
                ChildsAge = GetAge(DateCheck(dr("DOB")), "YM", #12/31/1979#)
                drCurrentRecord.Item("ChildsFullName") = ChildsAge & "  " & ChildsSnapshot_Str & dr("ChildsFullName")
            Else
                drCurrentRecord.Item("ChildsFullName") = ChildsSnapshot_Str & dr("ChildsFullName")
            End If
            ' Remembered for the next row's change test and for any filler rows.
            ClassGuidCheck = CType(dr("ClassGuid"), String)
            BookingDateRead = CType(dr("BookingDate"), Date)
            RowNo = DayOfWeekNo
            ChildsAge = CType(dr("ChildsFullName"), String)

            ' A "." comment stands in when notes are off or empty.
            If chkIncludedNotes.Checked = True Then
                If dbNullCheck(dr("Notes")).Length > 0 Then
                    drCurrentRecord.Item("Comments") = dr("Notes")
                Else
                    drCurrentRecord.Item("Comments") = "."
                End If
            Else
                drCurrentRecord.Item("Comments") = "."
            End If
            ' In by-class mode the heading is class plus date; otherwise it is the report title
            ' plus date.
            If chkByClass.Checked = True Then
                drCurrentRecord.Item("ClassName") = dr("ClassName") & " - " & DateShown
                ClassNameShown = CType(dr("ClassName") & " - " & DateShown, String)
            Else
                If strReportFormat = "Teachers Roll" Then
                    drCurrentRecord.Item("ClassName") = "Teachers Roll - " & DateShown
                    ClassNameShown = CType("Teachers Roll - " & DateShown, String)
                Else
                    drCurrentRecord.Item("ClassName") = "Teachers Food Chart - " & DateShown
                    ClassNameShown = CType("Teachers Food Chart - " & DateShown, String)
                End If
            End If
            RowsShown += 1
            dtReportDataTable.Rows.Add(drCurrentRecord)
        Next

        ' Final padding for the last group. Outside by-class mode this is the only padding, so the
        ' whole roll is filled to a page multiple; with no rows, RowsShown is 0 and nothing is
        ' added.
        RowsForThisDay = (RowsMax - (RowsShown Mod RowsMax)) Mod RowsMax
        While RowsForThisDay > 0
            drNew = CType(dtReportDataTable.NewRow, dsReportsRolls.DailyRollRow)

            drNew.Item("BookingDate") = BookingDateRead
            drNew.Item("DayOfWeekNo") = RowNo
            drNew.Item("ChildsFullName") = "zzz"
            drNew.Item("ClassName") = ClassNameShown
            drNew.Item("Comments") = "."
            dtReportDataTable.Rows.Add(drNew)
            RowsForThisDay -= 1
        End While

    End Sub
   
    ''' <summary>
    ''' Toggles between selecting and clearing every class, using the caption to track the current
    ''' state.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next

            butSelectAll.Text = "Clear"
        Else
            For i = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next

            butSelectAll.Text = "All"
        End If

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        ' Cleared first, so it holds a week only while the box contains a valid one.
        SelectedWeek = ""
        ' Validation waits until at least four characters have been typed.
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                Dim WeekStart As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                ' Shows the range from the week's Monday to six days later.
                lblWeekEndingDate.Text = WeekStart & " - " & CStr(DateAdd(DateInterval.Day, 6, WeekStart))
                SelectedWeek = txtWeekNo.Text
                Me.BackColor = SystemColors.Control
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the custom roll setup form without blocking this control.
    ''' </summary>
    Private Sub ll_Settings_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Dim frmCustomReportSetup As New frmCustomRollSetup("Print Rolls Screen")
        frmCustomReportSetup.Show()
    End Sub

End Class
