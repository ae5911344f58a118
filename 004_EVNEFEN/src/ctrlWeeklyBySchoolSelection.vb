''' <summary>
''' Lets the user pick one or more schools and a year/week, then builds rows of a typed
''' WeeklyRollBySchool table and shows them through a Crystal report in a modal viewer. The Load
''' handler fills the school list from the database. The two week text boxes validate input and
''' record SelectedWeek, SelectedWeek2 and the date label, and Print picks a builder based on the
''' check-list box. CreateReportDataAccount makes one row per child for a single week, with AM and
''' PM marks for each weekday, and PrintCheckListOnly does the same across a range of weeks. The
''' builders write the shared dtReportDataTable field, which Print then binds to the report, and
''' when page breaks are on they pad each school's rows to a multiple of 12.
''' </summary>
Public Class ctrlWeeklyBySchoolSelection
  Implements IPrint
    ''' <summary>
    ''' Holds the Schools table loaded in the Load handler. The list box is bound to that same
    ''' table, so each selected item is a DataRowView over one of its rows.
    ''' </summary>
    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Output of the last report build. CreateReportDataAccount, PrintCheckListOnly and
    ''' CreateReportData each replace it with a fresh WeeklyRollBySchool table, and Print binds
    ''' whichever one ran last to the report.
    ''' </summary>
    Dim dtReportDataTable As DataTable
    ''' <summary>
    ''' Year/week text accepted by txtWeekNo_TextChanged. It is an empty string while the box holds
    ''' anything not yet validated. The queries use it as the single week, or as the start of the
    ''' check-list range.
    ''' </summary>
    Dim SelectedWeek As String
    ''' <summary>
    ''' Accepted text of txtWeekNo2, cleared on every edit in the same way as SelectedWeek. It is
    ''' the end of the check-list range, and Print demands it only in check-list mode.
    ''' </summary>
    Dim SelectedWeek2 As String
    Dim strReportFormat As String
    ''' <summary>
    ''' Monday of the first week after DateCheck. It is used only to build the date label.
    ''' </summary>
    Dim DisplayStartDate As Date
    ''' <summary>
    ''' Monday of the end week. Both week handlers use it for the end of the label when check-list
    ''' mode has a valid end week.
    ''' </summary>
    Dim DisplayEndDate As Date
    Dim isNewTransactionsTable As Boolean
    ''' <summary>
    ''' Creates the designer controls first, because the Load handler and every other handler below
    ''' read them. Then it stores the format text passed by the caller.
    ''' </summary>
    Public Sub New(ByVal ReportFormat As String)

        InitializeComponent()

        strReportFormat = ReportFormat
    End Sub

    ''' <summary>
    ''' Runs once when the control loads. The query keeps only visible classifications of the
    ''' schools type, sorted by name, so the list shows schools alphabetically.
    ''' </summary>
    Private Sub CtrlWeeklyRollSelection_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim dtSchools As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.SchoolsType & " and Visible = True  order by Name")
    ' The name Schools identifies this table inside dsReportDataSet, where it stays as the list's
    ' data source.
    dtSchools.TableName = "Schools"
        dsReportDataSet.Tables.Add(dtSchools)

    ' With DisplayMember set to Name, the list shows school names while each item stays a row
    ' view. The builders read each item's ClassificationsGUID column by name.
    lbClasses.DataSource = dtSchools
    lbClasses.DisplayMember = "Name"

  End Sub

    ''' <summary>
    ''' Validates the week input, fills dtReportDataTable with the builder for the current mode,
    ''' creates the matching report, sets its section and formula options, and shows it. The builder
    ''' must run before SetDataSource, since the report is bound to whatever table the field holds
    ''' at that moment.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print
        Dim rptDoc As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' The queries use SelectedWeek, and the check list SelectedWeek2, which are set only once
        ' ValidateYearWeek accepts the text, so they are checked as well as the length.
        If Len(txtWeekNo.Text) <> 4 OrElse SelectedWeek = "" OrElse (chkCheckListOnly.Checked AndAlso SelectedWeek2 = "") Then
            ' Returning here means no query runs, and dtReportDataTable keeps the rows of any
            ' earlier build.
            MsgBox("Hey - Dont forget to enter a valid week number.", , "Week Number 1st")
            Exit Sub
        End If

        ' Check-list mode covers the range from SelectedWeek to SelectedWeek2 and uses the
        ' check-list report. Otherwise a single week is built for the weekly roll report.
        If chkCheckListOnly.Checked = True Then
            PrintCheckListOnly()
            rptDoc = New crtWeeklyRollBySchoolCheckList
        Else

            CreateReportDataAccount()
            rptDoc = New crtWeeklyRollBySchool

        End If

        ' Binds the table that was just built. Its rows must already be complete, because nothing
        ' adds to it after this point.
        rptDoc.SetDataSource(dtReportDataTable)

        ' A new page before each instance of the first group header follows the page-break box.
        ' The builders pad rows to a multiple of 12 under the same box, so both settings change
        ' together.
        rptDoc.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableNewPageBefore = chkPageBreak.Checked
        ' The formula text is a quoted literal, so each apostrophe in the centre name is doubled
        ' to keep the literal closed. For example, Kid's Corner becomes 'Kid''s Corner'.
        rptDoc.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        If chkCheckListOnly.Checked = True Then
            ' In check-list mode the selection text is taken from the date label, which the week
            ' handlers set to the start Monday through the end Monday plus 6 days.
            rptDoc.DataDefinition.FormulaFields("ReportSelection").Text = String.Format("' Report Selection  {0}'", lblWeekEndingDate.Text)
        Else
            ' The single-week report shows the raw four-character year/week text that passed the
            ' check above.
            rptDoc.DataDefinition.FormulaFields("ReportSelection").Text = "' Year/Week " & txtWeekNo.Text & "'"
        End If

        Try
            ' ShowDialog blocks until the viewer closes, so Dispose runs only after the user is
            ' done. An exception from creating or showing the viewer is shown in a message box
            ' instead of leaving Print.
            Dim frmReport As New frmReportsViewer(rptDoc, "Weekly Roll")
            frmReport.ShowDialog()
            frmReport.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Runs on every change to the text. Clearing SelectedWeek first means any edit cancels the
    ''' previous week until the text again reaches four or more characters and passes
    ''' ValidateYearWeek. Print relies on that empty value to refuse input that is stale or half
    ''' typed.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        SelectedWeek = ""

        ' Text of three characters or fewer is treated as still being typed: no message is shown,
        ' the label is unchanged and SelectedWeek stays empty.
        If txtWeekNo.Text.Length > 3 Then

            ' When validation fails, the label is cleared and SelectedWeek stays empty because it
            ' was reset above, so Print will refuse the week.
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            ' GetMondayDateFromYW turns the year/week text into that week's Monday, and DateCheck
            ' is applied before the value is stored and shown.
            DisplayStartDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' Shows the start date to the end Monday plus 6 days; e.g. a start on the 3rd shows the
            ' 3rd to the 9th. In check-list mode with a valid end week the end Monday is its own.
            lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, If(chkCheckListOnly.Checked AndAlso SelectedWeek2 <> "", DisplayEndDate, DisplayStartDate))
            ' Set only after validation and the label update, so SelectedWeek is non-empty only
            ' when the current text passed ValidateYearWeek.
            SelectedWeek = txtWeekNo.Text
        End If

    End Sub
    ''' <summary>
    ''' Works like txtWeekNo_TextChanged for the end week. The label pairs the stored
    ''' DisplayStartDate with this week's Monday plus 6 days. If the start week has not been entered
    ''' yet, DisplayStartDate still holds the default Date value.
    ''' </summary>
    Private Sub txtWeekNo2_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo2.TextChanged
        SelectedWeek2 = ""

        If txtWeekNo2.Text.Length > 3 Then

            If clsYearWeekDates.ValidateYearWeek(txtWeekNo2.Text) = False Then
                MsgBox("Not a Valid Week Number", , "Year Week Number")
                ' A failed end week clears the shared label even when the start week is valid.
                ' SelectedWeek2 stays empty, so Print refuses check-list mode until this box is
                ' fixed.
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            DisplayEndDate = DateCheck(GetMondayDateFromYW(txtWeekNo2.Text))
            ' For example, a start Monday on the 3rd and an end Monday on the 17th show the 3rd to
            ' the 23rd.
            lblWeekEndingDate.Text = DisplayStartDate & " - " & DateAdd(DateInterval.Day, 6, DisplayEndDate)
            SelectedWeek2 = txtWeekNo2.Text
        End If

    End Sub
    ''' <summary>
    ''' Builds one sign-on row per child for SelectedWeek from AccountTransactions, grouped by
    ''' school. The query rows arrive sorted by school and then by name. The loop holds one pending
    ''' child row, which is added to the table only when the next child or school starts, or after
    ''' the loop. Each fee transaction marks the AM slot, the PM slot or both for its weekday with
    ''' True, or with (A) when absent. Every slot starts as False.
    ''' </summary>
    Private Sub CreateReportDataAccount()

        ' Page size in rows for the padding arithmetic below.
        Dim iMaxItemsPerPage As Integer = 12
        ' Children counted in the current school. It is reset at each school change and drives the
        ' padding.
        Dim iItemCount As Integer = 0
        Dim iItemsLeftToPrint As Integer = 0

        Dim QueryClasses As String = ""
        Dim QueryStr As String = ""
        Dim ClassName As String = ""
        Dim dtWeeklyChildList As DataTable
        Dim strStatement As String

        'Build the class collection
        For Each grItem As DataRowView In lbClasses.SelectedItems()
            ' Each selected school adds its GUID in quotes followed by a comma. For example, two
            ' schools give 'g1','g2', before the trailing comma is trimmed.
            QueryClasses &= "'" & grItem("ClassificationsGUID").ToString & "',"
        Next

        'Remove the trailing comma
        QueryClasses = QueryClasses.TrimEnd(",")
        'The user may click print with out a list of classes. Prevent sql errors
        If QueryClasses = "" Then
            MsgBox("No Selected School", , "No School have been selected")
            ' A quoted '0' keeps the IN list non-empty so the statement still parses. The message
            ' is only a notice, and the build carries on with this filter.
            QueryClasses = "'0'"
        End If

        ' The filter applies to the child's school GUID, which the join ties to the
        ' classification's GUID.
        QueryStr &= " SchoolGuid in (" & QueryClasses & ")"

        'Unique guid to compare against child id
    Dim lngChildGuid As String = Guid.Empty.ToString
        ' The Guid.Empty text in lngChildGuid means no child row is pending, and "New" in
        ' ClassName means no school has started yet. These two markers steer the first pass and
        ' the school-change branch below.
        ClassName = "New"

        ' A new typed table on every build, so rows from an earlier print never carry over.
        dtReportDataTable = New dsReportsRolls.WeeklyRollBySchoolDataTable 'Table to store data for this report

        ' Selects one week's fee transactions, joined to the child, the session and the child's
        ' school. Sorting by school name, surname and first name puts each child's rows next to
        ' each other, unless two children at one school share both names. The loop's change
        ' detection depends on that order.
        strStatement = " Select DISTINCT Children.ChildrenGuid as ChildGuid, Children.Surname, Children.FirstName, " _
             & " AccountTransactions.EntryType, AccountTransactions.YearWeek, AccountTransactions.TransDate, " _
             & " AccountTransactions.TypeOfCare, AccountTransactions.Absent, AccountTransactions.EntryGuid, " _
             & "  Classifications.TypeID, Classifications.Name as NameOfSchool, " _
             & " Classifications.ClassificationsGUID as SchoolGuid " _
             & " FROM((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Children.SchoolGuid = Classifications.ClassificationsGuid " _
             & " WHERE AccountTransactions.EntryType  = " & EntryTypes.Fees _
             & " And AccountTransactions.YearWeek = '" & SelectedWeek & "'"
        strStatement &= "  And Classifications.TypeID  = " & TypeOfClassification.SchoolsType _
          & "  and " & QueryStr & " Order By Classifications.Name, Children.Surname, Children.Firstname "

        dtWeeklyChildList = gblDBConnector.GetDataTable(strStatement)

        ' This first NewRow is only a placeholder. On the first child, ClassName is New and
        ' lngChildGuid is empty, so it is replaced before it could be added.
        Dim dtWeeklyChildRow As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
    Dim SeparatorRowPartOne As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
    For Each drEntry As DataRow In dtWeeklyChildList.Rows
      Dim TransDate As Date
      ' TryParse leaves TransDate at Date.MinValue when the text does not parse. That date falls
      ' on a Monday, so such a row goes to the Monday case below.
      Dim parsedOK As Boolean = Date.TryParse(drEntry("TransDate").ToString, TransDate)
      'Create a new schooll row for each child in that has data
      'First Create School Change Of Class. This is a seperator row
      If lngChildGuid <> drEntry("ChildGuid") Then 'Compare with Child Guid
                ' A school change is detected only when the child also changes. The comparison
                ' adds the sheet suffix so it matches the text stored in ClassName.
                If ClassName <> drEntry("NameOfSchool") & " Weekly Sign On Sheet" Then 'Added School Name to compare Sept 2019
          'String previous page if less than set print then pad out. Add in next title page, again pad if required by page
          'Create Seperator Row
          If ClassName <> "New" Then
            ' Closes the finished school by adding its pending child row. lngChildGuid is then
            ' reset so the check further down does not add the same row again, which the DataTable
            ' would reject because the row already belongs to it.
            dtReportDataTable.Rows.Add(dtWeeklyChildRow)

            'Create new unique child guid
            lngChildGuid = Guid.Empty.ToString

            'Pad ouy pages if required
            If chkPageBreak.Checked = True Then
              ' Fills the school out to whole pages. For example, 14 children give 12 - (14 Mod
              ' 12) = 10 blank rows, for 24 in all. Exactly 12 children give 12 - 0 = 12, a full
              ' extra page.
              iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
            Else
              iItemsLeftToPrint = 0
            End If
            'Print Blank Lines if required
            While iItemsLeftToPrint > 0
              'Create new WeeklyChildRow
              SeparatorRowPartOne = dtReportDataTable.NewRow
              ' Padding rows carry the finished school's name, so they sit with that school's
              ' rows. They have no child fields, and every one of the ten slots is set to True.
              SeparatorRowPartOne("NameOfSchool") = ClassName
              SeparatorRowPartOne("MondayAM") = "True"
              SeparatorRowPartOne("TuesdayAM") = "True"
              SeparatorRowPartOne("WednesdayAM") = "True"
              SeparatorRowPartOne("ThursdayAM") = "True"
              SeparatorRowPartOne("FridayAM") = "True"
              SeparatorRowPartOne("MondayPM") = "True"
              SeparatorRowPartOne("TuesdayPM") = "True"
              SeparatorRowPartOne("WednesdayPM") = "True"
              SeparatorRowPartOne("ThursdayPM") = "True"
              SeparatorRowPartOne("FridayPM") = "True"

              'Add the record to the dataset
              dtReportDataTable.Rows.Add(SeparatorRowPartOne)
              iItemsLeftToPrint -= 1
            End While

            'Reset Items Count to zero
            iItemCount = 0


            ' When a blank page is requested, one more set of 12 rows follows the padding under
            ' the old school's name, so the row count stays a multiple of 12.
            If chkBlankPage.Checked = True Then
              iItemsLeftToPrint = iMaxItemsPerPage
              While iItemsLeftToPrint > 0
                'Create new WeeklyChildRow
                SeparatorRowPartOne = dtReportDataTable.NewRow
                SeparatorRowPartOne("NameOfSchool") = ClassName
                SeparatorRowPartOne("MondayAM") = "True"
                SeparatorRowPartOne("TuesdayAM") = "True"
                SeparatorRowPartOne("WednesdayAM") = "True"
                SeparatorRowPartOne("ThursdayAM") = "True"
                SeparatorRowPartOne("FridayAM") = "True"
                SeparatorRowPartOne("MondayPM") = "True"
                SeparatorRowPartOne("TuesdayPM") = "True"
                SeparatorRowPartOne("WednesdayPM") = "True"
                SeparatorRowPartOne("ThursdayPM") = "True"
                SeparatorRowPartOne("FridayPM") = "True"

                'Add the record to the dataset
                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                iItemsLeftToPrint -= 1
              End While

            End If


          End If

          'Add the next school name into the clasName field
          ClassName = drEntry("NameOfSchool") & " Weekly Sign On Sheet"

        End If

        'This checks to see if lngchildguid has been assigned a value. If it has not, then it will be created
        'Else it will be added to the table before a new one is created.
        If lngChildGuid <> Guid.Empty.ToString Then
          ' Same school, new child. The previous child's row is complete, so it is added before
          ' the variable is reused for the next row.
          dtReportDataTable.Rows.Add(dtWeeklyChildRow)
        End If

        'Create new WeeklyChildRow
        dtWeeklyChildRow = dtReportDataTable.NewRow
        ' Each child row gets its school name with the sheet suffix, the same text that ClassName
        ' holds. All ten slots start as False until transactions mark them.
        dtWeeklyChildRow("NameOfSchool") = drEntry("NameOfSchool") & " Weekly Sign On Sheet"
        dtWeeklyChildRow("Surname") = drEntry("Surname")
        dtWeeklyChildRow("FirstName") = drEntry("FirstName")
        dtWeeklyChildRow("ChildID") = drEntry("ChildGuid")
        ' This child is now the pending one. Later rows with the same GUID only add marks to this
        ' row.
        lngChildGuid = drEntry("ChildGuid")

        dtWeeklyChildRow("MondayAM") = "False"
        dtWeeklyChildRow("MondayPM") = "False"
        dtWeeklyChildRow("TuesdayAM") = "False"
        dtWeeklyChildRow("TuesdayPM") = "False"
        dtWeeklyChildRow("WednesdayAM") = "False"
        dtWeeklyChildRow("WednesdayPM") = "False"
        dtWeeklyChildRow("ThursdayAM") = "False"
        dtWeeklyChildRow("ThursdayPM") = "False"
        dtWeeklyChildRow("FridayAM") = "False"
        dtWeeklyChildRow("FridayPM") = "False"

        'Increment the item count
        iItemCount += 1

      End If

      'Get type of care. If database has not been updated, then retrieve transofcare based on entryguid
      Dim strTypeOfCare As String
      ' A row with no stored TypeOfCare takes it from the classification of the transaction's
      ' session, which costs one extra query for each such row.
      If IsDBNull(drEntry("TypeOfCare")) Then
        Dim lgnEntryGuid = drEntry("EntryGuid")
        strTypeOfCare = gblDBConnector.GetSQLValue(String.Format("Select TypeOfCare From Classifications inner join Sessions on Classifications.ClassificationsGuid = Sessions.ClassGuid Where Sessions.SessionsGuid = '{0}'", lgnEntryGuid))
      Else
        strTypeOfCare = drEntry("TypeOfCare")
      End If

      'All drEntry are childguid sessions for this week
      dtWeeklyChildRow("TypeOfCare") = strTypeOfCare
      ' Before-school care marks the AM slot and after-school care marks the PM slot. Vacation,
      ' long-day, occasional and preschool care mark both slots, and any other care type marks
      ' nothing. When two transactions hit the same slot, the later one overwrites the earlier,
      ' for example (A) over True.
      Select Case TransDate.DayOfWeek
        Case DayOfWeek.Monday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("MondayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                        dtWeeklyChildRow("MondayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If


        Case DayOfWeek.Tuesday
                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("TuesdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                        dtWeeklyChildRow("TuesdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                Case DayOfWeek.Wednesday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("WednesdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                        dtWeeklyChildRow("WednesdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                Case DayOfWeek.Thursday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("ThursdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                        dtWeeklyChildRow("ThursdayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                Case DayOfWeek.Friday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("FridayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                        dtWeeklyChildRow("FridayPM") = IIf(BoolCheck(drEntry("Absent")), "(A)", "True")
                    End If

                ' Weekend transactions fall into these empty cases and mark no slot.
                Case DayOfWeek.Sunday
                Case DayOfWeek.Saturday
            End Select


    Next
        'Make sure the last recourds of the last school are added
    If lngChildGuid <> Guid.Empty.ToString Then
      ' The last child is still pending after the loop, so it is added here. With no transactions,
      ' lngChildGuid is still empty and nothing is added.
      dtReportDataTable.Rows.Add(dtWeeklyChildRow)
    End If

        'Pad ouy pages if required
        If chkPageBreak.Checked = True Then
      ' The last school gets the same padding as the others. With no transactions at all,
      ' iItemCount is 0 and ClassName is still New, so a ticked page-break box gives 12 rows under
      ' that name.
      iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
    Else
      iItemsLeftToPrint = 0
    End If
        'Print Blank Lines if required
        While iItemsLeftToPrint > 0
      'Create new WeeklyChildRow
      dtWeeklyChildRow = dtReportDataTable.NewRow
      ' The padding here reuses dtWeeklyChildRow. That is possible because the pending child row
      ' was already added above.
      dtWeeklyChildRow("NameOfSchool") = ClassName
      dtWeeklyChildRow("MondayAM") = "True"
      dtWeeklyChildRow("MondayPM") = "True"
      dtWeeklyChildRow("TuesdayAM") = "True"
      dtWeeklyChildRow("TuesdayPM") = "True"
      dtWeeklyChildRow("WednesdayAM") = "True"
      dtWeeklyChildRow("WednesdayPM") = "True"
      dtWeeklyChildRow("ThursdayAM") = "True"
      dtWeeklyChildRow("ThursdayPM") = "True"
      dtWeeklyChildRow("FridayAM") = "True"
      dtWeeklyChildRow("FridayPM") = "True"

      'Add the record to the dataset
      dtReportDataTable.Rows.Add(dtWeeklyChildRow)
      iItemsLeftToPrint -= 1
    End While

        ' The blank page after the last school follows the same rule as the blank pages between
        ' schools.
        If chkBlankPage.Checked = True Then
            iItemsLeftToPrint = iMaxItemsPerPage
            While iItemsLeftToPrint > 0
                'Create new WeeklyChildRow
                SeparatorRowPartOne = dtReportDataTable.NewRow
                SeparatorRowPartOne("NameOfSchool") = ClassName
                SeparatorRowPartOne("MondayAM") = "True"
                SeparatorRowPartOne("TuesdayAM") = "True"
                SeparatorRowPartOne("WednesdayAM") = "True"
                SeparatorRowPartOne("ThursdayAM") = "True"
                SeparatorRowPartOne("FridayAM") = "True"
                SeparatorRowPartOne("MondayPM") = "True"
                SeparatorRowPartOne("TuesdayPM") = "True"
                SeparatorRowPartOne("WednesdayPM") = "True"
                SeparatorRowPartOne("ThursdayPM") = "True"
                SeparatorRowPartOne("FridayPM") = "True"

                'Add the record to the dataset
                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                iItemsLeftToPrint -= 1
            End While

        End If


    End Sub


    ''' <summary>
    ''' Builds the check-list data in the same way as CreateReportDataAccount, but for every week
    ''' from SelectedWeek to SelectedWeek2. Each child's single row therefore collects marks from
    ''' all weeks in the range. For example, an after-school session on a Monday in any of those
    ''' weeks sets MondayPM to True.
    ''' </summary>
    Private Sub PrintCheckListOnly()

        Dim iMaxItemsPerPage As Integer = 12
        Dim iItemCount As Integer = 0
        Dim iItemsLeftToPrint As Integer = 0

        Dim QueryClasses As String = ""
        Dim QueryStr As String = ""
        Dim ClassName As String = ""
        Dim dtWeeklyChildList As DataTable
        Dim strStatement As String

        'Build the class collection
        For Each grItem As DataRowView In lbClasses.SelectedItems()
            ' Selected school GUIDs are quoted and joined as in the weekly build.
            QueryClasses &= "'" & grItem("ClassificationsGUID").ToString & "',"
        Next

        'Remove the trailing comma
        QueryClasses = QueryClasses.TrimEnd(",")
        'The user may click print with out a list of classes. Prevent sql errors
        If QueryClasses = "" Then
            MsgBox("No Selected School", , "No School have been selected")
            ' As in the weekly build, this keeps the IN list valid when no school is selected.
            QueryClasses = "'0'"
        End If

        QueryStr &= " SchoolGuid in (" & QueryClasses & ")"

        'Unique guid to compare against child id
    Dim lngChildGuid As String = Guid.Empty.ToString
        ' The same two markers as the weekly build: an empty GUID for no pending child, and New
        ' for no school yet.
        ClassName = "New"

        ' Replaces the shared table, so the check-list report sees only this range.
        dtReportDataTable = New dsReportsRolls.WeeklyRollBySchoolDataTable 'Table to store data for this report

        ' YearWeek is compared as text with BETWEEN, so both ends of the range are included. The
        ' extra sort on TransDate puts each child's transactions in date order within the name
        ' order.
        strStatement = " Select DISTINCT Children.ChildrenGuid as ChildGuid, Children.Surname, Children.FirstName, " _
             & " AccountTransactions.EntryType, AccountTransactions.YearWeek, AccountTransactions.TransDate, " _
             & " AccountTransactions.TypeOfCare, AccountTransactions.Absent, AccountTransactions.EntryGuid, " _
             & " Classifications.TypeID, Classifications.Name as NameOfSchool, " _
             & " Classifications.ClassificationsGUID as SchoolGuid " _
             & " FROM((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGuid = Children.ChildrenGuid) INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Children.SchoolGuid = Classifications.ClassificationsGuid " _
             & String.Format(" WHERE AccountTransactions.EntryType  = 2  And AccountTransactions.YearWeek Between '{0}' and '{1}' And Classifications.TypeID  = ", SelectedWeek, SelectedWeek2) & TypeOfClassification.SchoolsType _
          & "  and " & QueryStr & " Order By Classifications.Name, Children.Surname, Children.Firstname, AccountTransactions.TransDate "

        dtWeeklyChildList = gblDBConnector.GetDataTable(strStatement)

        Dim dtWeeklyChildRow As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
    Dim SeparatorRowPartOne As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
    For Each drEntry As DataRow In dtWeeklyChildList.Rows
      Dim TransDate As Date
      ' A TransDate that fails to parse lands on Monday here too, because it leaves Date.MinValue.
      Dim parsedOK As Boolean = Date.TryParse(drEntry("TransDate").ToString, TransDate)
      'Create a new schooll row for each child in that has data
      'First Create School Change Of Class. This is a seperator row
      If lngChildGuid <> drEntry("ChildGuid") Then 'Compare with Child Guid
                If ClassName <> drEntry("NameOfSchool") & " Weekly Sign On Sheet" Then 'Added School Name to compare Sept 2019
          'String previous page if less than set print then pad out. Add in next title page, again pad if required by page
          'Create Seperator Row
          If ClassName <> "New" Then
            ' Closing a school works as in the weekly build: the pending row is added, the child
            ' marker is cleared, and padding follows.
            dtReportDataTable.Rows.Add(dtWeeklyChildRow)

            'Create new unique child guid
            lngChildGuid = Guid.Empty.ToString

            'Pad ouy pages if required
            If chkPageBreak.Checked = True Then
              ' Pads each school to a multiple of 12 rows when page breaks are on. For example, 5
              ' children give 7 blank rows.
              iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
            Else
              iItemsLeftToPrint = 0
            End If
            'Print Blank Lines if required
            While iItemsLeftToPrint > 0
              'Create new WeeklyChildRow
              SeparatorRowPartOne = dtReportDataTable.NewRow
              SeparatorRowPartOne("NameOfSchool") = ClassName
              SeparatorRowPartOne("MondayAM") = "True"
              SeparatorRowPartOne("TuesdayAM") = "True"
              SeparatorRowPartOne("WednesdayAM") = "True"
              SeparatorRowPartOne("ThursdayAM") = "True"
              SeparatorRowPartOne("FridayAM") = "True"
              SeparatorRowPartOne("MondayPM") = "True"
              SeparatorRowPartOne("TuesdayPM") = "True"
              SeparatorRowPartOne("WednesdayPM") = "True"
              SeparatorRowPartOne("ThursdayPM") = "True"
              SeparatorRowPartOne("FridayPM") = "True"

              'Add the record to the dataset
              dtReportDataTable.Rows.Add(SeparatorRowPartOne)
              iItemsLeftToPrint -= 1
            End While

            'Reset Items Count to zero
            iItemCount = 0


            ' chkBlankPage is hidden in check-list mode but keeps its state, so a tick made before
            ' switching still adds this page.
            If chkBlankPage.Checked = True Then
              iItemsLeftToPrint = iMaxItemsPerPage
              While iItemsLeftToPrint > 0
                'Create new WeeklyChildRow
                SeparatorRowPartOne = dtReportDataTable.NewRow
                SeparatorRowPartOne("NameOfSchool") = ClassName
                SeparatorRowPartOne("MondayAM") = "True"
                SeparatorRowPartOne("TuesdayAM") = "True"
                SeparatorRowPartOne("WednesdayAM") = "True"
                SeparatorRowPartOne("ThursdayAM") = "True"
                SeparatorRowPartOne("FridayAM") = "True"
                SeparatorRowPartOne("MondayPM") = "True"
                SeparatorRowPartOne("TuesdayPM") = "True"
                SeparatorRowPartOne("WednesdayPM") = "True"
                SeparatorRowPartOne("ThursdayPM") = "True"
                SeparatorRowPartOne("FridayPM") = "True"

                'Add the record to the dataset
                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                iItemsLeftToPrint -= 1
              End While

            End If


          End If

          'Add the next school name into the clasName field
          ClassName = drEntry("NameOfSchool") & " Weekly Sign On Sheet"

        End If

        'This checks to see if lngchildguid has been assigned a value. If it has not, then it will be created
        'Else it will be added to the table before a new one is created.
        If lngChildGuid <> Guid.Empty.ToString Then
          ' The previous child in the same school is complete and is added before a new row
          ' replaces it.
          dtReportDataTable.Rows.Add(dtWeeklyChildRow)
        End If

        'Create new WeeklyChildRow
        dtWeeklyChildRow = dtReportDataTable.NewRow
        ' Same row layout as the weekly build, with every slot False until marked.
        dtWeeklyChildRow("NameOfSchool") = drEntry("NameOfSchool") & " Weekly Sign On Sheet"
        dtWeeklyChildRow("Surname") = drEntry("Surname")
        dtWeeklyChildRow("FirstName") = drEntry("FirstName")
        dtWeeklyChildRow("ChildID") = drEntry("ChildGuid")
        lngChildGuid = drEntry("ChildGuid")

        dtWeeklyChildRow("MondayAM") = "False"
        dtWeeklyChildRow("MondayPM") = "False"
        dtWeeklyChildRow("TuesdayAM") = "False"
        dtWeeklyChildRow("TuesdayPM") = "False"
        dtWeeklyChildRow("WednesdayAM") = "False"
        dtWeeklyChildRow("WednesdayPM") = "False"
        dtWeeklyChildRow("ThursdayAM") = "False"
        dtWeeklyChildRow("ThursdayPM") = "False"
        dtWeeklyChildRow("FridayAM") = "False"
        dtWeeklyChildRow("FridayPM") = "False"

        'Increment the item count
        iItemCount += 1

      End If

            'All drEntry are childguid sessions for this week
            ' A null TypeOfCare (older data) is looked up from the session's classification through
            ' EntryGuid, as in CreateReportDataAccount. Absent entries also print "True", since the
            ' Absent column is not read.
            If IsDBNull(drEntry("TypeOfCare")) Then
                ' The EntryGuid is passed as a parameter instead of being spliced into the SQL
                ' text.
                dtWeeklyChildRow("TypeOfCare") = ParamSql.Value("Select TypeOfCare From Classifications inner join Sessions on Classifications.ClassificationsGuid = Sessions.ClassGuid Where Sessions.SessionsGuid = @EntryGuid", "@EntryGuid", drEntry("EntryGuid"))
            Else
                dtWeeklyChildRow("TypeOfCare") = drEntry("TypeOfCare")
            End If
            ' The slot rules follow the weekly build. Because True is the only value written,
            ' sessions on the same weekday in different weeks all leave the same single mark.
            Select Case TransDate.DayOfWeek
        Case DayOfWeek.Monday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("MondayPM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = "True"
                        dtWeeklyChildRow("MondayPM") = "True"
                    End If


        Case DayOfWeek.Tuesday
                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("TuesdayPM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = "True"
                        dtWeeklyChildRow("TuesdayPM") = "True"
                    End If

                Case DayOfWeek.Wednesday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("WednesdayPM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = "True"
                        dtWeeklyChildRow("WednesdayPM") = "True"
                    End If

                Case DayOfWeek.Thursday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("ThursdayPM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = "True"
                        dtWeeklyChildRow("ThursdayPM") = "True"
                    End If

                Case DayOfWeek.Friday

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("FridayPM") = "True"
                    End If

                    If dtWeeklyChildRow("TypeOfCare") = TypeOfCare.VacationalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.LongDayCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.OccasionalCare _
                  Or dtWeeklyChildRow("TypeOfCare") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = "True"
                        dtWeeklyChildRow("FridayPM") = "True"
                    End If

                ' Weekend sessions mark nothing.
                Case DayOfWeek.Sunday
                Case DayOfWeek.Saturday
            End Select


    Next
        'Make sure the last recourds of the last school are added
    If lngChildGuid <> Guid.Empty.ToString Then
      ' Adds the last pending child once the loop ends, unless no transaction was found.
      dtReportDataTable.Rows.Add(dtWeeklyChildRow)
    End If

        'Pad ouy pages if required
        If chkPageBreak.Checked = True Then
      ' Final padding for the last school, or 12 rows named New when the range returned nothing
      ' and page breaks are on.
      iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
    Else
      iItemsLeftToPrint = 0
    End If
        'Print Blank Lines if required
        While iItemsLeftToPrint > 0
      'Create new WeeklyChildRow
      dtWeeklyChildRow = dtReportDataTable.NewRow
      dtWeeklyChildRow("NameOfSchool") = ClassName
      dtWeeklyChildRow("MondayAM") = "True"
      dtWeeklyChildRow("MondayPM") = "True"
      dtWeeklyChildRow("TuesdayAM") = "True"
      dtWeeklyChildRow("TuesdayPM") = "True"
      dtWeeklyChildRow("WednesdayAM") = "True"
      dtWeeklyChildRow("WednesdayPM") = "True"
      dtWeeklyChildRow("ThursdayAM") = "True"
      dtWeeklyChildRow("ThursdayPM") = "True"
      dtWeeklyChildRow("FridayAM") = "True"
      dtWeeklyChildRow("FridayPM") = "True"

      'Add the record to the dataset
      dtReportDataTable.Rows.Add(dtWeeklyChildRow)
      iItemsLeftToPrint -= 1
    End While

        ' Extra blank page after the last school, subject to the same hidden-state rule as above.
        If chkBlankPage.Checked = True Then
            iItemsLeftToPrint = iMaxItemsPerPage
            While iItemsLeftToPrint > 0
                'Create new WeeklyChildRow
                SeparatorRowPartOne = dtReportDataTable.NewRow
                SeparatorRowPartOne("NameOfSchool") = ClassName
                SeparatorRowPartOne("MondayAM") = "True"
                SeparatorRowPartOne("TuesdayAM") = "True"
                SeparatorRowPartOne("WednesdayAM") = "True"
                SeparatorRowPartOne("ThursdayAM") = "True"
                SeparatorRowPartOne("FridayAM") = "True"
                SeparatorRowPartOne("MondayPM") = "True"
                SeparatorRowPartOne("TuesdayPM") = "True"
                SeparatorRowPartOne("WednesdayPM") = "True"
                SeparatorRowPartOne("ThursdayPM") = "True"
                SeparatorRowPartOne("FridayPM") = "True"

                'Add the record to the dataset
                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                iItemsLeftToPrint -= 1
            End While

        End If


    End Sub

    ''' <summary>
    ''' Builds the weekly roll from the Transactions table, keyed by integer IDs rather than GUIDs,
    ''' with the same grouping and padding as CreateReportDataAccount. The weekday comes from the
    ''' stored DayOfWeekNo, which the case labels number from 2 for Monday to 6 for Friday. The care
    ''' type comes from the TOC column, and no absent mark is written.
    ''' </summary>
    Private Sub CreateReportData()
        Dim iMaxItemsPerPage As Integer = 12
        Dim iItemCount As Integer = 0
        Dim iItemsLeftToPrint As Integer = 0

        Dim QueryClasses As String = ""
        Dim QueryStr As String = ""
        Dim lngChildID As Int64
        Dim ClassName As String = ""
        Dim dtWeeklyChildList As DataTable
        Dim strStatement As String

        'Build the class collection
        For Each grItem As DataRowView In lbClasses.SelectedItems()
            ' The interpolated string gives the GUID as text, which is then quoted and followed by
            ' a comma as in the other builders.
            QueryClasses &= "'" & $"{grItem("ClassificationsGuid")}" & "',"

        Next
        'Remove the trailing comma
        QueryClasses = QueryClasses.TrimEnd(",")
        'The user may click print with out a list of classes. Prevent sql errors
        If QueryClasses = "" Then
            MsgBox("No Selected School", , "No School have been selected")
            ' Keeps the IN list valid when no school is selected.
            QueryClasses = "'0'"
        End If

        QueryStr &= " SchoolGuid in (" & QueryClasses & ")"

        'Unique guid to compare against child id
        lngChildID = 0
        ' With lngChildID at 0 no child is pending, so the > 0 checks below count only positive
        ' IDs as real children.
        ClassName = "New"

        dtReportDataTable = New dsReportsRolls.WeeklyRollBySchoolDataTable 'Table to store data for this report

        ' The child's integer ID drives change detection here, while the school filter still uses
        ' the child's school GUID.
        strStatement = " Select DISTINCT Children.ID as ChildID, Children.Surname, Children.FirstName, " _
             & " Transactions.EntryType, Transactions.YearWeek, Transactions.TransDate, Transactions.DayOfWeekNo, Transactions.TOC,  " _
             & " Classifications.TypeID, Classifications.Name as NameOfSchool, " _
             & " Classifications.ID as SchoolID " _
             & " FROM((Transactions INNER JOIN Children ON Transactions.ChildID = Children.ID) INNER JOIN Sessions On Transactions.EntryID = Sessions.ID) INNER JOIN Classifications On Children.SchoolGuid = Classifications.ClassificationsGuid " _
             & " WHERE Transactions.EntryType  = " & EntryTypes.Fees _
             & " And Transactions.YearWeek = '" & SelectedWeek & "'"
        strStatement &= "  And Classifications.TypeID  = " & TypeOfClassification.SchoolsType _
          & "  and " & QueryStr & " Order By Classifications.Name, Children.Surname, Children.Firstname "

        dtWeeklyChildList = gblDBConnector.GetDataTable(strStatement)

        ' This placeholder row is replaced on the first child before it could be added, as in the
        ' other builders.
        Dim dtWeeklyChildRow As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
        Dim SeparatorRowPartOne As dsReportsRolls.WeeklyRollBySchoolRow = dtReportDataTable.NewRow
        For Each drEntry As DataRow In dtWeeklyChildList.Rows

            'Create a new schooll row for each child in that has data
            'First Create School Change Of Class. This is a seperator row
            If lngChildID <> drEntry("ChildID") Then 'Compare with Child ID
                If ClassName <> drEntry("NameOfSchool") & " Weekly Sign On Sheet" Then 'Added School Name to compare Sept 2019
                    'String previous page if less than set print then pad out. Add in next title page, again pad if required by page
                    'Create Seperator Row
                    If ClassName <> "New" Then
                        ' The finished school's last child is added, and the ID is reset so it is
                        ' not added a second time below.
                        dtReportDataTable.Rows.Add(dtWeeklyChildRow)

                        'Create new unique child guid
                        lngChildID = 0

                        'Pad ouy pages if required
                        If chkPageBreak.Checked = True Then
                            ' Pads the school to a multiple of 12 rows when page breaks are on.
                            iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
                        Else
                            iItemsLeftToPrint = 0
                        End If
                        'Print Blank Lines if required
                        While iItemsLeftToPrint > 0
                            'Create new WeeklyChildRow
                            SeparatorRowPartOne = dtReportDataTable.NewRow
                            SeparatorRowPartOne("NameOfSchool") = ClassName
                            SeparatorRowPartOne("MondayAM") = "True"
                            SeparatorRowPartOne("TuesdayAM") = "True"
                            SeparatorRowPartOne("WednesdayAM") = "True"
                            SeparatorRowPartOne("ThursdayAM") = "True"
                            SeparatorRowPartOne("FridayAM") = "True"
                            SeparatorRowPartOne("MondayPM") = "True"
                            SeparatorRowPartOne("TuesdayPM") = "True"
                            SeparatorRowPartOne("WednesdayPM") = "True"
                            SeparatorRowPartOne("ThursdayPM") = "True"
                            SeparatorRowPartOne("FridayPM") = "True"

                            'Add the record to the dataset
                            dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                            iItemsLeftToPrint -= 1
                        End While

                        'Reset Items Count to zero
                        iItemCount = 0


                        ' Adds an optional blank page of 12 rows under the finished school's name.
                        If chkBlankPage.Checked = True Then
                            iItemsLeftToPrint = iMaxItemsPerPage
                            While iItemsLeftToPrint > 0
                                'Create new WeeklyChildRow
                                SeparatorRowPartOne = dtReportDataTable.NewRow
                                SeparatorRowPartOne("NameOfSchool") = ClassName
                                SeparatorRowPartOne("MondayAM") = "True"
                                SeparatorRowPartOne("TuesdayAM") = "True"
                                SeparatorRowPartOne("WednesdayAM") = "True"
                                SeparatorRowPartOne("ThursdayAM") = "True"
                                SeparatorRowPartOne("FridayAM") = "True"
                                SeparatorRowPartOne("MondayPM") = "True"
                                SeparatorRowPartOne("TuesdayPM") = "True"
                                SeparatorRowPartOne("WednesdayPM") = "True"
                                SeparatorRowPartOne("ThursdayPM") = "True"
                                SeparatorRowPartOne("FridayPM") = "True"

                                'Add the record to the dataset
                                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                                iItemsLeftToPrint -= 1
                            End While

                        End If


                    End If

                    'Add the next school name into the clasName field
                    ClassName = drEntry("NameOfSchool") & " Weekly Sign On Sheet"

                End If

                'This checks to see if lngchildid has been assigned a value. If it has not, then it will be created
                'Else it will be added to the table before a new one is created.
                If lngChildID > 0 Then
                    ' The previous child in the same school is added before its row is replaced.
                    dtReportDataTable.Rows.Add(dtWeeklyChildRow)
                End If

                'Create new WeeklyChildRow
                dtWeeklyChildRow = dtReportDataTable.NewRow
                dtWeeklyChildRow("NameOfSchool") = drEntry("NameOfSchool") & " Weekly Sign On Sheet"
                dtWeeklyChildRow("Surname") = drEntry("Surname")
                dtWeeklyChildRow("FirstName") = drEntry("FirstName")
                dtWeeklyChildRow("ChildID") = drEntry("ChildID")
                ' The current child's ID becomes the pending marker for the rows that follow.
                lngChildID = drEntry("ChildID")

                dtWeeklyChildRow("MondayAM") = "False"
                dtWeeklyChildRow("MondayPM") = "False"
                dtWeeklyChildRow("TuesdayAM") = "False"
                dtWeeklyChildRow("TuesdayPM") = "False"
                dtWeeklyChildRow("WednesdayAM") = "False"
                dtWeeklyChildRow("WednesdayPM") = "False"
                dtWeeklyChildRow("ThursdayAM") = "False"
                dtWeeklyChildRow("ThursdayPM") = "False"
                dtWeeklyChildRow("FridayAM") = "False"
                dtWeeklyChildRow("FridayPM") = "False"

                'Increment the item count
                iItemCount += 1

            End If

            ' NumCheck turns DayOfWeekNo into a number before matching. Values outside 2 to 6 mark
            ' nothing.
            Select Case NumCheck(drEntry("DayOfWeekNo"))
                Case 2 'Monday
                    If drEntry("TOC") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("MondayPM") = "True"
                    End If

                    ' This list adds family day care and nanny to the care types that fill both
                    ' slots of the day.
                    If drEntry("TOC") = TypeOfCare.VacationalCare _
                    Or drEntry("TOC") = TypeOfCare.FamilyDayCare _
                    Or drEntry("TOC") = TypeOfCare.LongDayCare _
                    Or drEntry("TOC") = TypeOfCare.Nanny _
                    Or drEntry("TOC") = TypeOfCare.OccasionalCare _
                    Or drEntry("TOC") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("MondayAM") = "True"
                        dtWeeklyChildRow("MondayPM") = "True"
                    End If


                Case 3 'Tuesday
                    If drEntry("TOC") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("TuesdayPM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.VacationalCare _
                    Or drEntry("TOC") = TypeOfCare.FamilyDayCare _
                    Or drEntry("TOC") = TypeOfCare.LongDayCare _
                    Or drEntry("TOC") = TypeOfCare.Nanny _
                    Or drEntry("TOC") = TypeOfCare.OccasionalCare _
                    Or drEntry("TOC") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("TuesdayAM") = "True"
                        dtWeeklyChildRow("TuesdayPM") = "True"
                    End If

                Case 4 'Wednesday
                    If drEntry("TOC") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("WednesdayPM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.VacationalCare _
                    Or drEntry("TOC") = TypeOfCare.FamilyDayCare _
                    Or drEntry("TOC") = TypeOfCare.LongDayCare _
                    Or drEntry("TOC") = TypeOfCare.Nanny _
                    Or drEntry("TOC") = TypeOfCare.OccasionalCare _
                    Or drEntry("TOC") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("WednesdayAM") = "True"
                        dtWeeklyChildRow("WednesdayPM") = "True"
                    End If

                Case 5 'Thursday
                    If drEntry("TOC") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("ThursdayPM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.VacationalCare _
                    Or drEntry("TOC") = TypeOfCare.FamilyDayCare _
                    Or drEntry("TOC") = TypeOfCare.LongDayCare _
                    Or drEntry("TOC") = TypeOfCare.Nanny _
                    Or drEntry("TOC") = TypeOfCare.OccasionalCare _
                    Or drEntry("TOC") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("ThursdayAM") = "True"
                        dtWeeklyChildRow("ThursdayPM") = "True"
                    End If

                Case 6 'Friday
                    If drEntry("TOC") = TypeOfCare.BeforeSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.AfterSchoolCare Then
                        dtWeeklyChildRow("FridayPM") = "True"
                    End If

                    If drEntry("TOC") = TypeOfCare.VacationalCare _
                    Or drEntry("TOC") = TypeOfCare.FamilyDayCare _
                    Or drEntry("TOC") = TypeOfCare.LongDayCare _
                    Or drEntry("TOC") = TypeOfCare.Nanny _
                    Or drEntry("TOC") = TypeOfCare.OccasionalCare _
                    Or drEntry("TOC") = TypeOfCare.PreSchoolCare Then
                        dtWeeklyChildRow("FridayAM") = "True"
                        dtWeeklyChildRow("FridayPM") = "True"
                    End If

                ' The Sunday and Saturday numbers mark no slot.
                Case 1 'Sunday
                Case 7 'Saturday
            End Select
        Next
        'Make sure the last recourds of the last school are added
        If lngChildID > 0 Then
            ' Adds the last pending child once the loop ends.
            dtReportDataTable.Rows.Add(dtWeeklyChildRow)
        End If

        'Pad ouy pages if required
        If chkPageBreak.Checked = True Then
            ' Final padding for the last school.
            iItemsLeftToPrint = iMaxItemsPerPage - (iItemCount Mod iMaxItemsPerPage)
        Else
            iItemsLeftToPrint = 0
        End If
        'Print Blank Lines if required
        While iItemsLeftToPrint > 0
            'Create new WeeklyChildRow
            dtWeeklyChildRow = dtReportDataTable.NewRow
            dtWeeklyChildRow("NameOfSchool") = ClassName
            dtWeeklyChildRow("MondayAM") = "True"
            dtWeeklyChildRow("MondayPM") = "True"
            dtWeeklyChildRow("TuesdayAM") = "True"
            dtWeeklyChildRow("TuesdayPM") = "True"
            dtWeeklyChildRow("WednesdayAM") = "True"
            dtWeeklyChildRow("WednesdayPM") = "True"
            dtWeeklyChildRow("ThursdayAM") = "True"
            dtWeeklyChildRow("ThursdayPM") = "True"
            dtWeeklyChildRow("FridayAM") = "True"
            dtWeeklyChildRow("FridayPM") = "True"

            'Add the record to the dataset
            dtReportDataTable.Rows.Add(dtWeeklyChildRow)
            iItemsLeftToPrint -= 1
        End While

        ' Blank page after the last school.
        If chkBlankPage.Checked = True Then
            iItemsLeftToPrint = iMaxItemsPerPage
            While iItemsLeftToPrint > 0
                'Create new WeeklyChildRow
                SeparatorRowPartOne = dtReportDataTable.NewRow
                SeparatorRowPartOne("NameOfSchool") = ClassName
                SeparatorRowPartOne("MondayAM") = "True"
                SeparatorRowPartOne("TuesdayAM") = "True"
                SeparatorRowPartOne("WednesdayAM") = "True"
                SeparatorRowPartOne("ThursdayAM") = "True"
                SeparatorRowPartOne("FridayAM") = "True"
                SeparatorRowPartOne("MondayPM") = "True"
                SeparatorRowPartOne("TuesdayPM") = "True"
                SeparatorRowPartOne("WednesdayPM") = "True"
                SeparatorRowPartOne("ThursdayPM") = "True"
                SeparatorRowPartOne("FridayPM") = "True"

                'Add the record to the dataset
                dtReportDataTable.Rows.Add(SeparatorRowPartOne)
                iItemsLeftToPrint -= 1
            End While

        End If

    End Sub

    ''' <summary>
    ''' The button caption serves as the toggle state. All selects every school and switches the
    ''' caption to Clear, and Clear deselects every school and switches it back. Selecting schools
    ''' by hand does not change the caption.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click

        If butSelectAll.Text = "All" Then
            For iItem As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(iItem, True)
            Next
            butSelectAll.Text = "Clear"
        Else
            For iItem As Integer = 0 To lbClasses.Items.Count - 1
                lbClasses.SetSelected(iItem, False)
            Next
            butSelectAll.Text = "All"
        End If

    End Sub

  Private Sub chkPageBreak_CheckedChanged(sender As Object, e As EventArgs) Handles chkPageBreak.CheckedChanged
    ' The blank-page option is shown only while page breaks are on.
    lblIncludeBlankPage.Visible = chkPageBreak.Checked
    chkBlankPage.Visible = chkPageBreak.Checked

    'If unchecked - then uncheck blank page check box
    If Not chkPageBreak.Checked Then
      chkBlankPage.Checked = False
    End If

  End Sub

  ''' <summary>
  ''' Check-list mode hides the blank-page option, shows the end-week box and relabels the first box
  ''' as the start of the range. It does not recompute the date label or SelectedWeek2, so both keep
  ''' their values from the last edit of a week box.
  ''' </summary>
  Private Sub chkCheckListOnly_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheckListOnly.CheckedChanged

    chkBlankPage.Visible = Not chkCheckListOnly.Checked
    lblIncludeBlankPage.Visible = Not chkCheckListOnly.Checked

    chkBlankPage.Visible = Not chkCheckListOnly.Checked
    lblIncludeBlankPage.Visible = Not chkCheckListOnly.Checked

    lblWeekNo2.Visible = chkCheckListOnly.Checked
    txtWeekNo2.Visible = chkCheckListOnly.Checked

    If chkCheckListOnly.Checked Then
      ' The label change marks txtWeekNo as the start of the range in check-list mode.
      lblWeekNo1.Text = "Week No From:"
    Else
      lblWeekNo1.Text = "Week No"
    End If

  End Sub


    End Class
