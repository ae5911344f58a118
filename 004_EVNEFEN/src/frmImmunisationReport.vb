' Lets the user pick a year-week and one or more classes, then builds an immunisation report for
' the children booked into those classes that week, either as a full grid or as only the children
' due a reminder. OnLoad fills the class list and primes the week box. The box's TextChanged
' handler validates each entry and is the only place SelectedWeek is filled, so both print paths
' rely on it having seen a valid week. The print button hands the selected class GUIDs, the week
' and the reminder choice to ImmunisationReport for preview. Org_report builds a comparable report
' here: it turns each child's immunisation statuses into one column per age group, fills a typed
' table, labels up to twelve heading formulas and shows a Crystal report, using the month helpers
' to compare ages.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmImmunisationReport
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Holds the validated year-week text. It is reset on every edit and refilled only when the
    ''' entry passes ValidateYearWeek, so it stays empty while the box holds a short or invalid
    ''' value.
    ''' </summary>
    Private SelectedWeek As String
    ''' <summary>
    ''' Form-level DataSet that keeps the class table as the list box's data source; Org_report
    ''' builds its own local DataSet instead of using this one.
    ''' </summary>
    Private ds As New DataSet
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' MyBase.OnLoad raises the Load event, so the empty Load handler at the end of the class
        ' runs here, before the class list is filled.
        MyBase.OnLoad(e)

        ' Only classifications of the class type are listed, alphabetically. The bound rows keep
        ' their ID and ClassificationsGuid columns, which the two print paths read back from the
        ' selected items.
        Dim dtClasses = gblDBConnector.GetDataTable("Select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " order by Name")
        dtClasses.TableName = "Class"
        ds.Tables.Add(dtClasses)
        lbClasses.DataSource = dtClasses
        lbClasses.DisplayMember = "Name"

        Dim NowDate As Date = Today()

        ' Assigning a new text raises TextChanged, which validates the current week and fills
        ' SelectedWeek, so the form opens ready to print the current week.
        txtWeekNo.Text = clsYearWeekDates.GetYWFromDate(NowDate)
        ' The week-ending date is the Monday of the year-week plus six days.
        lblWeekEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtWeekNo.Text)))
        txtWeekNo.Focus()

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged

        SelectedWeek = ""
        ' An entry of three characters or fewer is treated as still being typed: it gets no
        ' validation or message, and SelectedWeek stays empty.
        If txtWeekNo.Text.Length > 3 Then

            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                ' While the entry is longer than three characters and invalid, this message
                ' appears again on each further keystroke.
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
            Else
                lblWeekEndingDate.Text = DateAdd(DateInterval.Day, 6, DateCheck(GetMondayDateFromYW(txtWeekNo.Text)))
                SelectedWeek = txtWeekNo.Text
            End If


        End If

    End Sub

    Private Sub btnPrintSelected_Click(sender As Object, e As EventArgs) Handles btnPrintSelected.Click

        Dim SelectedClasses As String = ""

        ' Builds a quoted, comma-separated GUID list. Two selected classes give 'g1','g2' once the
        ' trailing comma is trimmed; with nothing selected the string is empty and is passed on as
        ' it is.
        For Each dv As System.Data.DataRowView In lbClasses.SelectedItems
            SelectedClasses = SelectedClasses & "'" & dv("ClassificationsGuid") & "',"
        Next
        SelectedClasses = SelectedClasses.TrimEnd(",")

        Dim isReminderReport As Boolean

        isReminderReport = radReminders.Checked

        Dim i = New ImmunisationReport
        ' SelectedWeek is passed as it stands, so it is empty unless the last edit of the week box
        ' produced a valid week.
        i.PrintImmReport(SelectedClasses, "All", 0, SelectedWeek, isReminderReport, "Preview")

    End Sub
    ''' <summary>
    ''' Validates the week, collects the schedule and the selected classes, turns each child's
    ''' records into age columns, keeps all rows or only reminder rows according to radReminders,
    ''' and shows the result in the report viewer.
    ''' </summary>
    Private Sub Org_report()

        ' The check runs on the box text, while the queries and titles below use SelectedWeek,
        ' which TextChanged keeps in step with it.
        If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = True Then

            'Get Diseases and Immunisation Ages
            Dim dtDiseaseAges As New DataTable

            Dim SelDiseasesAl As New ArrayList
            Dim SelImmAgeAl As New ArrayList

            Dim dtImmData As New DataTable
            Dim dtChildData As New DataTable
            Dim dtChildImmData As New DataTable

            ' Each row pairs a disease with one age group at which it is given. Ordering by Code
            ' fixes the order of the age columns and therefore which heading lands in HD1, HD2 and
            ' so on.
            gblDBConnector.FillDataTable(dtDiseaseAges, "SELECT Name as Disease, Text1 as AgeGroup FROM Classifications WHERE TypeID = " & TypeOfClassification.ImmunisationType & " ORDER BY Code")

            ' Reduces the pairs to distinct disease names and distinct age groups, each list
            ' keeping first-seen order.
            For Each dr As DataRow In dtDiseaseAges.Rows
                If SelDiseasesAl.Contains(dr("Disease")) = False Then
                    SelDiseasesAl.Add(dr("Disease"))
                End If

                If SelImmAgeAl.Contains(dr("AgeGroup")) = False Then
                    SelImmAgeAl.Add(dr("AgeGroup"))
                End If
            Next

            'Set Up Immunisation Report Table Structure

            dtImmData.Columns.Add("ClassName", GetType(String))
            dtImmData.Columns.Add("ChildName", GetType(String))
            dtImmData.Columns.Add("Disease", GetType(String))
            dtImmData.Columns.Add("DisplayNoOfMonths", GetType(String))
            dtImmData.Columns.Add("CalculatedNoOfMonths", GetType(Integer))
            dtImmData.Columns.Add("NeedsToBeReminded", GetType(String))
            dtImmData.Columns.Add("ImmNotes", GetType(String))

            Dim x As Integer

            'Add Immunisation age headings
            For Each ImmAge As String In SelImmAgeAl
                ' Adds one string column per distinct age group, named by the age-group text
                ' itself; x advances in step with the loop, so it indexes the same item as ImmAge.
                dtImmData.Columns.Add(SelImmAgeAl(x), GetType(String))
                x += 1
            Next

            'Get Children In selected classes
            Dim SelectedClasses As String = ""

            ' Unlike the print button, this path collects the numeric ID without quotes, because
            ' the query below filters on Classifications.ID in (...).
            For Each dv As System.Data.DataRowView In lbClasses.SelectedItems
                SelectedClasses = SelectedClasses & dv("ID") & ","
            Next
            SelectedClasses = SelectedClasses.TrimEnd(",")

            ' An empty selection stops here with a message, before any report query runs.
            If Trim(SelectedClasses) = "" Then
                MsgBox("No Classes Selected", MsgBoxStyle.Exclamation, "Missing Something ?")
                Exit Sub
            End If


            ' Fetches children booked into a session of a selected class during SelectedWeek.
            ' DISTINCT removes repeat bookings, but a child booked into two selected classes still
            ' yields one row per class.
            Dim sql As String = " SELECT DISTINCT concat_ws(' ',Surname, Firstname) AS ChildName, Children.DOB, " & _
                " Children.Visible, Children.ImmNotes, " & _
                " BookingDetails.YearWeek, " & _
                " Classifications.Name AS ClassName, Classifications.TypeID  " & _
                " FROM ((BookingDetails INNER JOIN Sessions ON BookingDetails.SessionID = Sessions.ID) INNER JOIN Classifications ON Sessions.ClassID = Classifications.ID) INNER JOIN Children ON BookingDetails.ChildID = Children.ID " & _
                " WHERE BookingDetails.YearWeek = '" & SelectedWeek & "' And Classifications.TypeID = " & TypeOfClassification.ClassType & " " & _
                " And Children.Visible = True and Classifications.ID in (" & SelectedClasses & ") ORDER BY Surname, Firstname "
            gblDBConnector.FillDataTable(dtChildData, sql)


            ' Fetches the immunisation records of every visible child, not only those in the
            ' selected classes; they are matched to the booked children later by name and disease.
            sql = " SELECT DISTINCT concat_ws(' ',Surname, Firstname) AS ChildName, Children.Visible, Children.ID as ChildID,  " & _
                " Child_Immunisations.ImmunisationStatus, " & _
                " Classifications.Name AS Disease, Classifications.Text1 AS ImmAge " & _
                " FROM (Child_Immunisations INNER JOIN Children ON Child_Immunisations.ChildID = Children.ID) INNER JOIN Classifications ON Child_Immunisations.ClassificationID = Classifications.ID " & _
                " WHERE Children.Visible = True " & _
                " ORDER BY Surname, Firstname, Classifications.Name, Classifications.Text1 "
            gblDBConnector.FillDataTable(dtChildImmData, sql)


            ' Produces one grid row for each child and each disease, so three children and five
            ' diseases give fifteen rows.
            For Each ChildRow As DataRow In dtChildData.Rows

                ' Age in whole months is worked out once per child and reused for every disease
                ' row.
                Dim ChildAgeInMonths = CalculatedNoOfMonths(ChildRow("DOB"))

                For Each Disease As String In SelDiseasesAl

                    Dim ImmRow = dtImmData.NewRow
                    ImmRow("ClassName") = ChildRow("ClassName").ToString.Replace("'", "")
                    ImmRow("ChildName") = ChildRow("ChildName").ToString.Replace("'", "")
                    ImmRow("Disease") = Disease

                    'Get Status for this disease and child
                    ImmRow("DisplayNoOfMonths") = DisplayNoOfMonths(ChildRow("DOB"))
                    ImmRow("CalculatedNoOfMonths") = ChildAgeInMonths

                    ImmRow("ImmNotes") = ChildRow("ImmNotes").ToString.Replace("'", "")

                    ' Apostrophes are removed from the name so the quoted literal in the filter
                    ' expression stays well-formed.
                    Dim ChildImmRows = dtChildImmData.Select("ChildName = '" & ChildRow("ChildName").ToString.Replace("'", "") & "' and Disease = '" & Disease & "'")

                    If ChildImmRows.Length > 0 Then

                        Dim ColNameAsAge As String
                        ' For each record every age column is visited. A column where the disease
                        ' is scheduled takes the record's status only if the record's age matches;
                        ' a column with no schedule entry gets " X ". Example: a disease scheduled
                        ' at 2M and 4M with a record at 4M leaves 2M untouched, fills 4M and marks
                        ' every other column " X ".
                        For Each CImmRow In ChildImmRows
                            For Each ImmAge As String In SelImmAgeAl
                                ColNameAsAge = ImmAge

                                Dim ChildDiseaseImmHeading = dtDiseaseAges.Select("Disease = '" & Disease & "' and AgeGroup = '" & ImmAge & "'")

                                'find Immunisation Data for this child here

                                If ChildDiseaseImmHeading.Length > 0 Then
                                    If ColNameAsAge = CImmRow("ImmAge").ToString Then
                                        ImmRow(ColNameAsAge) = CImmRow("ImmunisationStatus")
                                    End If
                                Else
                                    ImmRow(ColNameAsAge) = " X "
                                End If
                            Next
                        Next
                    Else
                        ' With no records, the scheduled age columns stay DBNull and only
                        ' unscheduled ones get " X ". These empty cells are what the reminder test
                        ' looks for.
                        For Each ImmAge As String In SelImmAgeAl
                            Dim ColNameAsAge As String
                            ColNameAsAge = ImmAge

                            Dim ChildDiseaseImmHeading = dtDiseaseAges.Select("Disease = '" & Disease & "' and AgeGroup = '" & ImmAge & "'")

                            'find Immunisation Data for this child here

                            If ChildDiseaseImmHeading.Length <= 0 Then
                                ImmRow(ColNameAsAge) = " X "
                            End If
                        Next
                    End If

                    dtImmData.Rows.Add(ImmRow)
                Next
            Next

            ' This local DataSet hides the form-level ds, so the report gets a fresh set
            ' containing only the report table.
            Dim ds As New DataSet

            Dim dt As dsReportListings.ImmunisationReportDataTable
            Dim nr As DataRow


            Dim i As Integer = 1

            dt = New dsReportListings.ImmunisationReportDataTable

            ' Copies each grid row into the typed report table, whose age columns are fixed as
            ' Age1 to Age12.
            For Each dtr As DataRow In dtImmData.Rows
                nr = dt.NewRow
                nr("ClassName") = dtr("ClassName").ToString.Replace("'", "")
                ' Appends the age in months to the name, for example "  (28 Months)" for a child
                ' of 28 months.
                nr("ChildName") = dtr("ChildName").ToString.Replace("'", "") & "  (" & dtr("CalculatedNoOfMonths") & " Months)"
                nr("Disease") = dtr("Disease")
                nr("DisplayNoOfMonths") = dtr("DisplayNoOfMonths")
                nr("CalculatedNoOfMonths") = dtr("CalculatedNoOfMonths")
                If dtr("Immnotes").ToString.Length > 0 Then
                    nr("Immnotes") = "NOTES: " & dtr("Immnotes")
                End If

                ' i maps the n-th age group to column Agen. Age groups after the twelfth match no
                ' Case and are left out of the report.
                i = 1
                For Each ImmAge As String In SelImmAgeAl
                    Select Case i
                        Case 1
                            nr("Age1") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                ' A row is flagged when a cell is DBNull, Nothing or blank and the
                                ' heading's age in months is at most the child's age. A blank 4M
                                ' cell for a 28-month child gives 4 <= 28 and sets "Y", while a
                                ' blank 1Y cell (12 months) for a 10-month child does not. " X "
                                ' trims to "X", so unscheduled cells never flag.
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 2
                            nr("Age2") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 3
                            nr("Age3") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 4
                            nr("Age4") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 5
                            nr("Age5") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 6
                            nr("Age6") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 7
                            nr("Age7") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 8
                            nr("Age8") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 9
                            nr("Age9") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 10
                            nr("Age10") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 11
                            nr("Age11") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                        Case 12
                            nr("Age12") = dtr(ImmAge)
                            If radReminders.Checked = True Then
                                If IsDBNull(dtr(ImmAge)) OrElse IsNothing(dtr(ImmAge)) OrElse dtr(ImmAge).ToString.Trim = "" Then
                                    If CalcHeadingAgeInMonths(ImmAge) <= dtr("CalculatedNoOfMonths") Then
                                        nr("NeedsToBeReminded") = "Y"
                                    End If
                                End If
                            End If
                    End Select
                    i += 1
                Next

                ' In reminder mode only rows set to "Y" are added. Rows that were never flagged
                ' still hold DBNull, which is tested first so that only real values reach the "Y"
                ' comparison.
                If radReminders.Checked = True Then
                    If IsDBNull(nr("NeedsToBeReminded")) = False Then
                        If nr("NeedsToBeReminded") = "Y" Then
                            dt.Rows.Add(nr)
                        End If
                    End If
                Else
                    dt.Rows.Add(nr)
                End If

            Next


            ' The headings, data source and formula texts are all set on this report instance
            ' before it is handed to the viewer.
            Dim rpt As ReportDocument = New crtImmunisationReportbyClass()

            i = 1

            ' Gives HD1 to HD12 the age-group texts in the same order as Age1 to Age12, each
            ' wrapped in single quotes to form a Crystal string literal; headings after the
            ' twelfth are skipped.
            For Each Head As String In SelImmAgeAl
                Select Case i
                    Case 1
                        rpt.DataDefinition.FormulaFields("HD1").Text = "'" + Head + "'"
                    Case 2
                        rpt.DataDefinition.FormulaFields("HD2").Text = "'" + Head + "'"
                    Case 3
                        rpt.DataDefinition.FormulaFields("HD3").Text = "'" + Head + "'"
                    Case 4
                        rpt.DataDefinition.FormulaFields("HD4").Text = "'" + Head + "'"
                    Case 5
                        rpt.DataDefinition.FormulaFields("HD5").Text = "'" + Head + "'"
                    Case 6
                        rpt.DataDefinition.FormulaFields("HD6").Text = "'" + Head + "'"
                    Case 7
                        rpt.DataDefinition.FormulaFields("HD7").Text = "'" + Head + "'"
                    Case 8
                        rpt.DataDefinition.FormulaFields("HD8").Text = "'" + Head + "'"
                    Case 9
                        rpt.DataDefinition.FormulaFields("HD9").Text = "'" + Head + "'"
                    Case 10
                        rpt.DataDefinition.FormulaFields("HD10").Text = "'" + Head + "'"
                    Case 11
                        rpt.DataDefinition.FormulaFields("HD11").Text = "'" + Head + "'"
                    Case 12
                        rpt.DataDefinition.FormulaFields("HD12").Text = "'" + Head + "'"
                End Select
                i += 1
            Next

            ds.Tables.Add(dt)
            rpt.SetDataSource(ds)

            ' Apostrophes in the centre name are doubled so the name stays a valid single-quoted
            ' Crystal string literal.
            rpt.DataDefinition.FormulaFields("CentreName").Text = "'" + clsCentreDetails.CentreName.Replace("'", "''") + "'"

            ' The title follows radDetailed, while the row filtering above follows radReminders.
            If radDetailed.Checked = True Then
                rpt.DataDefinition.FormulaFields("ReportTitle").Text = "'Immunisation Report for Week No: " & SelectedWeek & "'"
            Else
                rpt.DataDefinition.FormulaFields("ReportTitle").Text = "'Immunisation Reminders for Week No: " & SelectedWeek & "'"
            End If

            ' ShowDialog blocks until the viewer is closed.
            Dim Viewer As New frmReportsViewer(rpt, "Immunisation Report")
            Viewer.ShowDialog()

        Else
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
        End If

    End Sub
    ''' <summary>
    ''' Gives a child's age as years and months from whole calendar months, ignoring the day.
    ''' Example: born in month 11, today three years later in month 3: 3*12 + (3 - 11) = 28 months,
    ''' which is 2 years and 4 months.
    ''' </summary>
    Private Function DisplayNoOfMonths(ByVal inDate As Date) As String

        Dim CDOB As New Date(inDate.Year, inDate.Month, inDate.Day)
        Dim TDOB As New Date(Today.Year, Today.Month, Today.Day)
        Dim NoOfMonths As Integer
        Dim NoOfYears As Integer
        Dim r As Integer

        NoOfYears = Math.Abs(TDOB.Year - CDOB.Year)           'No of Years
        NoOfMonths = (NoOfYears * 12) + (TDOB.Month - CDOB.Month) 'No of Months
        NoOfYears = NoOfMonths \ 12

        r = NoOfMonths Mod 12
        ' Str puts a leading space before non-negative numbers, so 28 months comes out as "( 2Yrs
        ' 4M)".
        Return "(" & Str(NoOfYears) & "Yrs " & Str(r) & "M)"

    End Function
    ''' <summary>
    ''' Gives the same whole-month count as DisplayNoOfMonths without splitting it into years.
    ''' Because days are ignored, a child born late in a month counts as a month older from the
    ''' first of the next month.
    ''' </summary>
    Private Function CalculatedNoOfMonths(ByVal inDate As Date) As Integer

        Dim CDOB As New Date(inDate.Year, inDate.Month, inDate.Day)
        Dim TDOB As New Date(Today.Year, Today.Month, Today.Day)
        Dim NoOfMonths As Integer
        Dim NoOfYears As Integer

        NoOfYears = Math.Abs(TDOB.Year - CDOB.Year)           'No of Years
        NoOfMonths = (NoOfYears * 12) + (TDOB.Month - CDOB.Month) 'No of Months

        Return NoOfMonths

    End Function
    ''' <summary>
    ''' Turns an age-group heading into months. A leading number is read as months, unless the text
    ''' after it begins with Y, in which case it is read as years.
    ''' </summary>
    Private Function CalcHeadingAgeInMonths(ByVal inHeading As String) As Integer

        'parse 3,4 etc
        'parse 3Y,4Y, 1M 2M etc
        Dim HeadingYear As String = Trim(inHeading)
        Dim s2 As String
        Dim CalculatedAgeInMonths As Integer

        ' The first two characters are tried first. "12M" parses as 12; "4Y" fails on two
        ' characters, then parses as 4 from its first character, and the following "Y" turns it
        ' into 48.
        If Integer.TryParse(Mid(HeadingYear, 1, 2), CalculatedAgeInMonths) = False Then
            If Integer.TryParse(Mid(HeadingYear, 1, 1), CalculatedAgeInMonths) = True Then
                s2 = Trim(Mid(HeadingYear, 2))
                If Mid(s2, 1, 1) = "Y" Then
                    CalculatedAgeInMonths = CalculatedAgeInMonths * 12
                End If
            Else
                ' A heading with no leading digit gives 0, which is at most any child's age, so a
                ' blank cell under such a heading always flags a reminder.
                CalculatedAgeInMonths = 0
            End If
        Else
            s2 = Trim(Mid(HeadingYear, 3))
            ' Mid(s2, 1, 3) equals "Y" only when s2 is exactly "Y", so "15Y" becomes 180 while
            ' "12M" stays 12.
            If Mid(s2, 1, 3) = "Y" Then
                CalculatedAgeInMonths = CalculatedAgeInMonths * 12
            End If
        End If


        Return CalculatedAgeInMonths

    End Function

    ''' <summary>
    ''' Runs inside the MyBase.OnLoad call made by the OnLoad override.
    ''' </summary>
    Private Sub frmImmunisationReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
