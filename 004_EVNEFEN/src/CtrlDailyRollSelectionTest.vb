' Lets the user pick a year-week and one or more classes, builds a daily roll table of the
' children booked into those classes for each day, and shows it in a Crystal report. Loading fills
' the class list and proposes next week, and typing a week shows its Monday-to-Sunday range and
' sets SelectedWeek. Print checks the week again, calls CreateReportDataAccount to fill
' dtReportDataTable from the account transactions, binds that table to the landscape or portrait
' report and opens the viewer. Each builder walks query rows sorted by date and class, and after
' every class-and-day block it appends filler rows so each block ends with up to six extra lines.
' CreateReportData and CreateReportData2 build the same kind of table from the Transactions table,
' which is keyed by numeric IDs.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

Public Class CtrlDailyRollSelectionTest
    Implements IPrint

    ''' <summary>
    ''' Holds the class list loaded at Load, under the table name "Class".
    ''' </summary>
    Private dsReportDataSet As New DataSet

    ''' <summary>
    ''' Rows handed to the report. Each builder replaces this table with a new one, and a failed
    ''' account build leaves it empty so that Print shows nothing.
    ''' </summary>
    Private dtReportDataTable As DataTable
    ''' <summary>
    ''' Year-week code that the builders paste straight into their SQL, so it must hold a validated
    ''' week before any builder runs.
    ''' </summary>
    Private SelectedWeek As String
    Private RowHeight As Integer = 0
    Private ExtraBlankLines As Integer = 5
    Private bIncludeSessionNames As Boolean

    Private MyUserSettings As clsUserDefaults
    ''' <summary>
    ''' Checks the text box itself rather than trusting SelectedWeek, because TextChanged blanks
    ''' SelectedWeek after any edit that leaves fewer than four characters.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print
        Dim MyReportDoc As ReportDocument = Nothing

        ' All three tests must pass: exactly four characters, numeric, and accepted by
        ' ValidateYearWeek. Otherwise the user is prompted and nothing is built.
        If Len(txtWeekNo.Text) <> 4 OrElse Not IsNumeric(txtWeekNo.Text) OrElse Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
            MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
            Exit Sub
        End If

        SelectedWeek = txtWeekNo.Text

        ' Empties the previous run's rows. The builder then puts a fresh table in its place.
        If Not IsNothing(dtReportDataTable) Then
            dtReportDataTable.Clear()
        End If

        ' Rebuilds dtReportDataTable from AccountTransactions for SelectedWeek and the classes
        ' currently selected in lbClasses.
        CreateReportDataAccount()
        If chkLandscape.Checked Then
            MyReportDoc = New crtDailyRollLandscape
        Else
            MyReportDoc = New crtDailyRoll
        End If

        MyReportDoc.SetDataSource(dtReportDataTable)

        ' Crystal formula text must be a quoted string literal, so any single quote in the centre
        ' name is doubled to keep the name as one literal.
        MyReportDoc.DataDefinition.FormulaFields.Item("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"

        Dim myReportObject As FieldObject = CType(MyReportDoc.ReportDefinition.Sections("Section3").ReportObjects("RTChildren1"), FieldObject)

        ' The viewer opens only when rows exist. A failed build gives an empty table and no
        ' viewer. A week with no bookings still reaches the viewer, because the builder always
        ' appends six filler rows.
        If dtReportDataTable IsNot Nothing Then
            If dtReportDataTable.Rows.Count > 0 Then
                ' The viewer is modal and is disposed as soon as it closes.
                Dim f As New frmReportsViewer(MyReportDoc, "Daily Roll")

                f.ShowDialog()
                f.Dispose()
            End If
        End If

    End Sub

    Private Sub CtrlDailyRollSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        'Classes list
        Dim dtClasses As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & "  and Visible = True " & " order by Name")

        dtClasses.TableName = "Class"
        dsReportDataSet.Tables.Add(dtClasses)

        ' The list items bind as DataRowView rows, and the builders read their ID or
        ' ClassificationsGUID columns by name.
        lbClasses.DataSource = dtClasses
        lbClasses.DisplayMember = "Name"

        ' Proposes the following week: this week's Monday plus seven days, so any day of a week
        ' maps to the next week's code. Setting Text raises TextChanged, which fills the date
        ' label and SelectedWeek.
        Dim mondaydate As DateTime = clsYearWeekDates.GetMondayDateFromDate(DateTime.Today)
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(DateAdd(DateInterval.Day, 7, mondaydate))

    End Sub

    ''' <summary>
    ''' Every edit clears SelectedWeek first. It is set again only when four or more characters form
    ''' a valid week, so shorter text leaves it empty and leaves the label unchanged.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            ' An invalid week is reported straight away and the date label is blanked, so a stale
            ' range is never shown.
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            Dim MondayDate As DateTime = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' Shows the Monday and the Monday plus six days, which covers Monday through Sunday.
            lblWeekEndingDate.Text = MondayDate & " - " & DateAdd(DateInterval.Day, 6, MondayDate)
            SelectedWeek = txtWeekNo.Text
            ' Restores the normal background once a valid week has been entered.
            Me.BackColor = System.Drawing.SystemColors.Control
        End If
    End Sub

    ''' <summary>
    ''' Builds the roll from the fee rows in Transactions. Blocks are found by comparing each row's
    ''' class and day number with the previous row's, and filler rows are appended after each block
    ''' and after the last one.
    ''' </summary>
    Private Sub CreateReportData()
        'I want to create a report data table several records per date entry
        'and a child column that I can set as the grouping column
        Dim CurrentClass As Long = 0, CurrentDayOfWeekNo As Integer = 0
        Dim CurrentDate As DateTime = DateTime.MinValue
        Dim dr As DataRow, SessionDatelong As String = ""
        Dim dtWeekDataTable As DataTable
        Dim sSQL As String, CurrentClassName As String = ""
        Dim MondayDate As Date = GetMondayDateFromYW(SelectedWeek)
        Dim nwDrDailyRoll As dsReportsRolls.DailyRollRow
        Dim NoOfBlankLines As Integer = 0
        Dim bInLoop As Boolean = False
        Dim PageSize As Integer = 33
        Dim LineCount As Integer = 0
        Dim ClassesList As String = ""
        Dim ClassOrder As String = ""
        Dim AbsenceIndicator As String

        'get the selected classes 
        Dim drv As DataRowView
        ' Each selected list row adds its numeric ID and a comma, for example "3,7,". The trailing
        ' comma is trimmed below.
        For Each drv In lbClasses.SelectedItems
            ClassesList &= drv("ID") & ","
        Next

        ClassesList = " and ClassID in (" & ClassesList.TrimEnd(",") & ")"
        ClassOrder = " Order by Transactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"

        ' When nothing is selected the IN list would be empty and the SQL invalid, so a single 0
        ' is put in its place.
        If ClassesList = " and ClassID in ()" Then
            ClassesList = " and ClassID in (0)"
        End If

        ' Takes only fee entries that have a day number, and skips sessions whose name contains
        ' ISS. Ordering by date, then class, then child is what lets the loop find the end of a
        ' block by comparing each row with the one before it.
        sSQL = " Select Transactions.DayOfWeekNo, Transactions.TransDate as BookingDate, Transactions.EntryID, Transactions.FeeGenerated, Transactions.SessionType, " & _
                " Sessions.Name  as SessionName, " & _
                " Classifications.ID as ClassID, Classifications.Name as  ClassName, Classifications.Comments as ClassMessage, " & _
                " Children.ID  as ChildID, concat(' ',Children.Surname, Children.Firstname)  as ChildsFullName " & _
                " From  Transactions, Sessions, Classifications, Children " & _
                " Where  Transactions.EntryID = Sessions.ID " & _
                " and Sessions.ClassID = Classifications.ID " & _
                " and Transactions.ChildID = Children.ID " & _
                " and Transactions.YearWeek = '" & SelectedWeek & "' " & _
                " and Transactions.DayOfWeekNo is Not Null and EntryType =  " & EntryTypes.Fees & " and Sessions.Name Not Like '%ISS%' " & ClassesList & ClassOrder


        dtWeekDataTable = gblDBConnector.GetDataTable(sSQL)

        dtReportDataTable = New dsReportsRolls.DailyRollDataTable()

        AbsenceIndicator = ""

        Dim HeaderLinesNo As Integer = 6
        For Each dr In dtWeekDataTable.Rows
            ' CurrentClass stays 0 until the first row has been written, so the first row never
            ' triggers padding.
            If CurrentClass > 0 Then
                If CurrentClass <> dr("ClassID") Or CurrentDayOfWeekNo <> dr("DayOfWeekNo") Then
                    bInLoop = True
                End If
            End If

            If bInLoop Then

                HeaderLinesNo = 6
                ' The filler count is what is left of a 33-line page, capped at six. For example,
                ' 10 lines gives 23, capped to 6. 30 lines gives 3. 33 lines gives 33 - 0 = 33,
                ' capped to 6. So a block gets six filler rows unless it ends 1 to 5 lines short
                ' of a multiple of 33.
                NoOfBlankLines = PageSize - (LineCount Mod PageSize)

                If NoOfBlankLines > HeaderLinesNo Then
                    NoOfBlankLines = HeaderLinesNo
                End If

                While NoOfBlankLines > 0
                    ' Filler rows copy the previous block's date, day number and heading so they
                    ' fall inside that block. They carry the text zzz and ChildID 0 in place of a
                    ' child.
                    nwDrDailyRoll = dtReportDataTable.NewRow

                    nwDrDailyRoll("BookingDate") = CurrentDate
                    nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
                    nwDrDailyRoll("ChildsFullName") = "zzz"
                    nwDrDailyRoll("ClassName") = CurrentClassName
                    nwDrDailyRoll("ChildID") = 0
                    dtReportDataTable.Rows.Add(nwDrDailyRoll)

                    NoOfBlankLines -= 1
                End While

                'Add as many blank lines as required to fill up the page
                LineCount = 0
                bInLoop = False
            End If

            'Line Count gives the number of rows that are currently printed on THIS dates entry.  Each time we change class/day this is reset to zero

            Try
                ' Works out the heading date from the week's Monday: day number 2 gives Monday,
                ' and 4 gives Monday plus two days, which is Wednesday. Any failure is ignored,
                ' which keeps the previous row's date text.
                SessionDatelong = Format(DateAdd(DateInterval.Day, (NumCheck(dr("DayOfWeekNo")) - 2), MondayDate), "ddd,  dd MMM  yyyy")
            Catch ex As Exception
            End Try


            ' A row is marked Absent when its session type text contains "Absence".
            If dr("SessionType").ToString.Contains("Absence") Then
                AbsenceIndicator = "Absent"
            Else
                AbsenceIndicator = ""
            End If

            'Begin to build and add the report line
            '
            ' --------------- add current line
            Dim nwDr As DataRow
            nwDr = dtReportDataTable.NewRow

            nwDr("BookingDate") = dr("BookingDate")
            nwDr("DayOfWeekNo") = dr("DayOfWeekNo")
            ' With the option ticked, the session name is added in brackets after the child's
            ' name, for example "Name (Morning)".
            If chkSessionNames.Checked Then
                nwDr("ChildsFullName") = dr("ChildsFullName") & " (" & Trim(dr("SessionName")) & ")"
            Else
                nwDr("ChildsFullName") = dr("ChildsFullName")
            End If

            nwDr("ChildID") = dr("ChildID")


            nwDr("ClassMessage") = dbNullCheck(dr("ClassMessage"))
            nwDr("AbsenceIndicator") = AbsenceIndicator

            ' These values are kept so the next row can tell whether the class or day changed, and
            ' so filler rows can copy this block's values.
            CurrentClass = dr("ClassID")
            CurrentDate = dr("BookingDate")
            CurrentDayOfWeekNo = dr("DayOfWeekNo")
            Dim CurentChildName As String = dr("ChildsFullName")
            ' The heading is a space, the class name, a dash and the formatted date. Rows from the
            ' same class and day therefore share one heading.
            nwDr("ClassName") = " " & dr("ClassName") & " - " & SessionDatelong

            CurrentClassName = " " & dr("ClassName") & " - " & SessionDatelong

            LineCount += 1
            dtReportDataTable.Rows.Add(nwDr)

        Next

        HeaderLinesNo = 6

        'Loop until no blank lines remain
        NoOfBlankLines = PageSize - (LineCount Mod PageSize)

        If NoOfBlankLines > HeaderLinesNo Then
            NoOfBlankLines = HeaderLinesNo
        End If


        While NoOfBlankLines > 0

            nwDrDailyRoll = dtReportDataTable.NewRow

            nwDrDailyRoll("BookingDate") = CurrentDate
            nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
            nwDrDailyRoll("ChildsFullName") = "zzz"
            nwDrDailyRoll("ClassName") = CurrentClassName
            nwDrDailyRoll("ChildID") = 0
            dtReportDataTable.Rows.Add(nwDrDailyRoll)

            NoOfBlankLines -= 1

        End While

        LineCount = 0

    End Sub

    ''' <summary>
    ''' Builds the roll from AccountTransactions using GUID keys. The day number is worked out from
    ''' the booking date instead of being read from a column. Any exception gives an empty table and
    ''' a message.
    ''' </summary>
    Private Sub CreateReportDataAccount()
        'I want to create a report data table several records per date entry
        'and a child column that I can set as the grouping column

        Try
            Dim MondayDate As Date = GetMondayDateFromYW(SelectedWeek)
            Dim dtWeekDataTable As DataTable
            Dim sSQL As String

            Dim SessionDatelong As String = ""

            Dim dr As DataRow

            Dim dtReportDataRow As DataRow

            ' An empty GUID string marks that no row has been seen yet, so the first row never
            ' triggers padding.
            Dim CurrentClass As String = Guid.Empty.ToString
            Dim CurrentClassName As String = ""
            Dim CurrentDate As DateTime = DateTime.MinValue
            Dim CurrentDayOfWeekNo As Integer = 1
            Dim IteratingDayOfWeekNo As Integer = 0

            Dim NoOfBlankLines As Integer = 0

            Dim bNewClass As Boolean = False

            ' Here PageSize is the six-row cap and HeaderLines is the 33-line page, the opposite
            ' of CreateReportData, but the arithmetic is the same.
            Dim PageSize As Integer = 6
            Dim HeaderLines As Integer = 33
            Dim CPLineCounter As Integer = 0

            Dim ClassesList As String = ""
            Dim ClassOrder As String = ""

            Dim nwDrDailyRoll As dsReportsRolls.DailyRollRow

            'get the selected classes 
            Dim drv As DataRowView
            For Each drv In lbClasses.SelectedItems
                ' GUIDs are quoted because they are compared as strings in the IN list.
                ClassesList &= "'" & drv("ClassificationsGUID") & "',"
            Next

            ClassesList = " and ClassGUID in (" & ClassesList.TrimEnd(",") & ")"
            ClassOrder = " Order by AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"

            ' When nothing is selected, the quoted '0' keeps the IN list valid SQL.
            If ClassesList = " and ClassGUID in ()" Then
                ClassesList = " and ClassGUID in ('0')"
            End If

            ' There is no entry-type or day-number filter here. Every account transaction for the
            ' week in the selected classes is listed, except sessions whose name contains ISS.
            sSQL = " Select AccountTransactions.Absent as Absent, AccountTransactions.TransDate as BookingDate, AccountTransactions.EntryGuid, AccountTransactions.FeeGenerated, AccountTransactions.SessionType, " & _
                    " Sessions.Name  as SessionName, " & _
                    " Classifications.ClassificationsGUID as ClassGUID, Classifications.Name as  ClassName, Classifications.Comments as ClassMessage, " & _
                    " Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName " & _
                    " From  AccountTransactions, Sessions, Classifications, Children " & _
                    " Where  AccountTransactions.EntryGuid = Sessions.SessionsGuid " & _
                    " and Sessions.ClassGuid = Classifications.ClassificationsGUID " & _
                    " and AccountTransactions.ChildGuid = Children.ChildrenGuid " & _
                    " and AccountTransactions.YearWeek = '" & SelectedWeek & "' " & _
                    " and Sessions.Name Not Like '%ISS%' " & ClassesList & ClassOrder

            dtWeekDataTable = gblDBConnector.GetDataTable(sSQL)

            dtReportDataTable = New dsReportsRolls.DailyRollDataTable()

            Dim AbsenceIndicator As String = ""

            Dim BookingDateTime As DateTime

            For Each dr In dtWeekDataTable.Rows
                ' If parsing fails, BookingDateTime becomes DateTime.MinValue, and that value is
                ' what the heading date then shows.
                DateTime.TryParse(dr("BookingDate").ToString, BookingDateTime)
                ' Counting from Monday gives Monday = 1 through Sunday = 7. In the
                ' Transactions-based builders, Monday is day 2.
                IteratingDayOfWeekNo = Weekday(dr("BookingDate"), FirstDayOfWeek.Monday)

                If CurrentClass <> Guid.Empty.ToString Then
                    ' A block ends when either the class GUID or the weekday differs from the
                    ' previous row's.
                    If CurrentClass <> dr("ClassGuid") Or CurrentDayOfWeekNo <> IteratingDayOfWeekNo Then
                        bNewClass = True
                    End If
                End If


                If bNewClass Then
                    ' For example, 12 rows in the block gives 33 - 12 = 21, capped to 6 filler
                    ' rows. 30 rows gives 3.
                    NoOfBlankLines = HeaderLines - (CPLineCounter Mod HeaderLines)

                    If NoOfBlankLines > PageSize Then
                        NoOfBlankLines = PageSize
                    End If

                    While NoOfBlankLines > 0
                        nwDrDailyRoll = dtReportDataTable.NewRow

                        nwDrDailyRoll("BookingDate") = CurrentDate
                        nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
                        nwDrDailyRoll("ChildsFullName") = "zzz"
                        nwDrDailyRoll("ClassName") = CurrentClassName
                        nwDrDailyRoll("ChildID") = 0
                        dtReportDataTable.Rows.Add(nwDrDailyRoll)

                        NoOfBlankLines -= 1
                    End While

                    'Add as many blank lines as required to fill up the page
                    CPLineCounter = 0
                    bNewClass = False

                End If

                'Line Count gives the number of rows that are currently printed on THIS dates entry.  Each time we change class/day this is reset to zero

                Try
                    ' The heading date comes from the row's own booking date, not from the week's
                    ' Monday.
                    SessionDatelong = Format(BookingDateTime, "ddd,  dd MMM  yyyy")

                Catch ex As Exception
                End Try


                ' Absence is read from the Absent flag through BoolCheck, not from the session
                ' type.
                If BoolCheck(dr("Absent")) Then
                    AbsenceIndicator = "Absent"
                Else
                    AbsenceIndicator = ""
                End If

                'Begin to build and add the report line
                '
                ' --------------- add current line

                dtReportDataRow = dtReportDataTable.NewRow

                dtReportDataRow("BookingDate") = dr("BookingDate")
                ' Stores the weekday worked out above, so filler rows and data rows use the same
                ' numbering.
                dtReportDataRow("DayOfWeekNo") = IteratingDayOfWeekNo
                If chkSessionNames.Checked Then
                    dtReportDataRow("ChildsFullName") = dr("ChildsFullName") & " (" & Trim(dr("SessionName")) & ")"
                Else
                    dtReportDataRow("ChildsFullName") = dr("ChildsFullName")
                End If


                ' The ChildID column receives the child's GUID here, while filler rows put 0 in
                ' it.
                dtReportDataRow("ChildID") = dr("ChildGuid")

                dtReportDataRow("ClassMessage") = dbNullCheck(dr("ClassMessage"))
                dtReportDataRow("AbsenceIndicator") = AbsenceIndicator

                CurrentClass = dr("ClassGuid")
                CurrentDate = dr("BookingDate")
                CurrentDayOfWeekNo = IteratingDayOfWeekNo
                Dim CurentChildName As String = dr("ChildsFullName")
                dtReportDataRow("ClassName") = " " & dr("ClassName") & " - " & SessionDatelong
                CurrentClassName = " " & dr("ClassName") & " - " & SessionDatelong

                CPLineCounter += 1
                dtReportDataTable.Rows.Add(dtReportDataRow)

            Next

            PageSize = 6
            ' Pads the last block. An empty result gives 6 filler rows, so Print still finds rows.
            NoOfBlankLines = HeaderLines - (CPLineCounter Mod HeaderLines)

            If NoOfBlankLines > PageSize Then
                NoOfBlankLines = PageSize
            End If


            While NoOfBlankLines > 0

                nwDrDailyRoll = dtReportDataTable.NewRow

                nwDrDailyRoll("BookingDate") = CurrentDate
                nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
                nwDrDailyRoll("ChildsFullName") = "zzz"
                nwDrDailyRoll("ClassName") = CurrentClassName
                nwDrDailyRoll("ChildID") = 0
                dtReportDataTable.Rows.Add(nwDrDailyRoll)

                NoOfBlankLines -= 1

            End While

            CPLineCounter = 0

        Catch ex As Exception
            ' A fresh, empty table is put in place so that Print finds zero rows and opens no
            ' viewer after the message.
            dtReportDataTable = New dsReportsRolls.DailyRollDataTable()
            MsgBox(ex.Message)

        End Try

    End Sub


    ''' <summary>
    ''' Follows CreateReportData step for step. Names are joined with concat_ws, so the surname and
    ''' first name are separated by one space, and the final padding only runs when bInLoop is set.
    ''' </summary>
    Private Sub CreateReportData2()
        'I want to create a report data table several records per date entry
        'and a child column that I can set as the grouping column
        Dim CurrentClass As Long = 0, CurrentDayOfWeekNo As Integer = 0
        Dim CurrentDate As DateTime = DateTime.MinValue
        Dim dr As DataRow, SessionDatelong As String = ""
        Dim dtWeekDataTable As DataTable
        Dim sSQL As String, CurrentClassName As String = ""
        Dim MondayDate As Date = GetMondayDateFromYW(SelectedWeek)
        Dim nwDrDailyRoll As dsReportsRolls.DailyRollRow
        Dim NoOfBlankLines As Integer = 0
        Dim bInLoop As Boolean = False
        Dim PageSize As Integer = 33
        Dim LineCount As Integer = 0
        Dim ClassesList As String = ""
        Dim ClassOrder As String = ""

        'get the selected classes 
        Dim drv As DataRowView
        For Each drv In lbClasses.SelectedItems
            ClassesList &= drv("ID") & ","
        Next

        ClassesList = " and ClassID in (" & ClassesList.TrimEnd(",") & ")"
        ClassOrder = " Order by Transactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"

        If ClassesList = " and ClassID in ()" Then
            ClassesList = " and ClassID in (0)"
        End If

        sSQL = " Select Transactions.DayOfWeekNo, Transactions.TransDate as BookingDate, Transactions.EntryID, Transactions.FeeGenerated, Transactions.SessionType, " & _
                " Sessions.Name  as SessionName, " & _
                " Classifications.ID as ClassID, Classifications.Name as  ClassName, Classifications.Comments as ClassMessage, " & _
                " Children.ID  as ChildID, concat_ws(' ',Children.Surname, Children.Firstname)  as ChildsFullName " & _
                " From  Transactions, Sessions, Classifications, Children " & _
                " Where  Transactions.EntryID = Sessions.ID " & _
                " and Sessions.ClassID = Classifications.ID " & _
                " and Transactions.ChildID = Children.ID " & _
                " and Transactions.YearWeek = '" & SelectedWeek & "' " & _
                " and Transactions.DayOfWeekNo is Not Null and EntryType =  " & EntryTypes.Fees & " and Sessions.Name Not Like '%ISS%' " & ClassesList & ClassOrder

        dtWeekDataTable = gblDBConnector.GetDataTable(sSQL)

        dtReportDataTable = New dsReportsRolls.DailyRollDataTable()

        Dim AbsenceIndicator As String = ""

        Dim HeaderLinesNo As Integer = 6
        For Each dr In dtWeekDataTable.Rows
            If CurrentClass > 0 Then
                If CurrentClass <> dr("ClassID") Or CurrentDayOfWeekNo <> dr("DayOfWeekNo") Then
                    bInLoop = True
                End If
            End If


            HeaderLinesNo = 6

            If bInLoop Then

                ' Same page arithmetic as CreateReportData: for example, 31 lines in a block gives
                ' 2 filler rows.
                NoOfBlankLines = PageSize - (LineCount Mod PageSize)

                If NoOfBlankLines > HeaderLinesNo Then
                    NoOfBlankLines = HeaderLinesNo
                End If

                While NoOfBlankLines > 0
                    nwDrDailyRoll = dtReportDataTable.NewRow

                    nwDrDailyRoll("BookingDate") = CurrentDate
                    nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
                    nwDrDailyRoll("ChildsFullName") = "zzz"
                    nwDrDailyRoll("ClassName") = CurrentClassName
                    nwDrDailyRoll("ChildID") = 0
                    dtReportDataTable.Rows.Add(nwDrDailyRoll)

                    NoOfBlankLines -= 1
                End While

                'Add as many blank lines as required to fill up the page
                LineCount = 0
                bInLoop = False
            End If

            'Line Count gives the number of rows that are currently printed on THIS dates entry.  Each time we change class/day this is reset to zero

            Try
                ' Day number 3 gives Monday plus one day, which is Tuesday. A failure keeps the
                ' previous heading date.
                SessionDatelong = Format(DateAdd(DateInterval.Day, (NumCheck(dr("DayOfWeekNo")) - 2), MondayDate), "ddd,  dd MMM  yyyy")

            Catch ex As Exception
            End Try


            If dr("SessionType").ToString.Contains("Absence") Then
                AbsenceIndicator = "Absent"
            Else
                AbsenceIndicator = ""
            End If

            'Begin to build and add the report line
            '
            ' --------------- add current line
            Dim nwDr As DataRow
            nwDr = dtReportDataTable.NewRow

            nwDr("BookingDate") = dr("BookingDate")
            nwDr("DayOfWeekNo") = dr("DayOfWeekNo")
            If chkSessionNames.Checked Then
                nwDr("ChildsFullName") = dr("ChildsFullName") & " (" & Trim(dr("SessionName")) & ")"
            Else
                nwDr("ChildsFullName") = dr("ChildsFullName")
            End If

            nwDr("ChildID") = dr("ChildID")


            nwDr("ClassMessage") = dbNullCheck(dr("ClassMessage"))
            nwDr("AbsenceIndicator") = AbsenceIndicator

            CurrentClass = dr("ClassID")
            CurrentDate = dr("BookingDate")
            CurrentDayOfWeekNo = dr("DayOfWeekNo")
            Dim CurentChildName As String = dr("ChildsFullName")
            nwDr("ClassName") = " " & dr("ClassName") & " - " & SessionDatelong

            CurrentClassName = " " & dr("ClassName") & " - " & SessionDatelong

            LineCount += 1
            dtReportDataTable.Rows.Add(nwDr)

        Next

        HeaderLinesNo = 6

        If bInLoop Then
            'Loop until no blank lines remain
            NoOfBlankLines = PageSize - (LineCount Mod PageSize)

            If NoOfBlankLines > HeaderLinesNo Then
                NoOfBlankLines = HeaderLinesNo
            End If


            While NoOfBlankLines > 0

                nwDrDailyRoll = dtReportDataTable.NewRow

                nwDrDailyRoll("BookingDate") = CurrentDate
                nwDrDailyRoll("DayOfWeekNo") = CurrentDayOfWeekNo
                nwDrDailyRoll("ChildsFullName") = "zzz"
                nwDrDailyRoll("ClassName") = CurrentClassName
                nwDrDailyRoll("ChildID") = 0
                dtReportDataTable.Rows.Add(nwDrDailyRoll)

                NoOfBlankLines -= 1

            End While

            LineCount = 0
            bInLoop = False
        End If

    End Sub

    ''' <summary>
    ''' The button's caption works as the toggle state. "All" selects every class and changes the
    ''' caption to "Clear". "Clear" deselects every class and changes it back. Selecting classes by
    ''' hand does not change the caption.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, True)
            Next

            butSelectAll.Text = "Clear"
        Else
            For i As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(i, False)
            Next

            butSelectAll.Text = "All"
        End If
    End Sub
End Class
