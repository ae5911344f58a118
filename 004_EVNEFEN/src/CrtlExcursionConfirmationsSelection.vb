' A user control lets the user pick a start year-week and a number of weeks, lists the families
' with fee entries in that range, and prints booking confirmation letters for the families ticked
' in the grid. The two text-box handlers keep SelectedStartWeek, SelectedEndWeek and MondaysDate
' in step and show the date span, and Refresh reads those fields to fill the grid. Print rebuilds
' the week range from the text boxes, gathers each ticked family's bookings into a typed report
' table, fills the centre formula fields and shows a Crystal Reports document in a modal viewer.
' The grid must be refreshed and rows ticked before Print, because only ticked rows feed the
' letters.
Imports CrystalDecisions.CrystalReports.Engine
Imports VALLANOR.CCS.Client
Imports DordaNia.Services
Imports MySql.Data.MySqlClient

Public Class CrtlExcursionConfirmationsSelection : Implements IPrint
    ''' <summary>
    ''' An empty value means no valid start week has been entered; only txtWeekNo_TextChanged sets
    ''' it, and RefreshGridAccount clears the grid while it is empty.
    ''' </summary>
    Dim SelectedStartWeek As String
    Dim SelectedEndWeek As String
    Dim strReportFormat As String

    Dim dtReportDataTable As DataTable
    ''' <summary>
    ''' Parsed from txtNoOfWeeks; while it is zero or less, the previous SelectedEndWeek and
    ''' MondaysDate are kept.
    ''' </summary>
    Dim NoOfWeeks As Integer
    ''' <summary>
    ''' Monday of the start week, used for the span shown in lblWeekEndingDate.
    ''' </summary>
    Dim MondaysDate As Date
    Dim intScreenHeight As Integer


    ''' <summary>
    ''' ReportFormat is kept only to be handed to the report viewer in Print.
    ''' </summary>
    Public Sub New(ByVal ReportFormat As String)

        ' This call is required by the designer.
        InitializeComponent()
        strReportFormat = ReportFormat
        ' Setting the text fires txtWeekNo_TextChanged while NoOfWeeks is still zero, so
        ' SelectedEndWeek is not set yet; the next line fires txtNoOfWeeks_TextChanged, which sets
        ' the week count, the end week and the label.
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek.ToString
        ' The integer is converted implicitly to the text "4", giving a default range of four
        ' weeks.
        txtNoOfWeeks.Text = 4
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' The caption is reset because the refreshed rows replace the old ticks, so the button's next
    ''' click ticks every row.
    ''' </summary>
    Private Sub butRefresh_Click(sender As Object, e As EventArgs) Handles butRefresh.Click
        RefreshGridAccount()
        butSelectAll.Text = "Select All"

    End Sub
    Private Sub RefreshGridAccount()
        Dim SQL As String
        Dim dtTemp As DataTable


        ' With no valid start week the grid is emptied rather than queried.
        If SelectedStartWeek = "" Then
            DataGridView1.DataSource = Nothing
            Exit Sub
        End If
        ' The query returns each family once that has at least one fee entry whose YearWeek falls
        ' in the range; BETWEEN includes both ends and compares the week strings as text.
        SQL = " Select DISTINCT concat_ws(' ', Families.GuardiansSurname, Families.GuardiansFirstName) as FamilyName," &
              "Families.ID, Families.FamilyGUID, Families.GuardiansSurname, Families.GuardiansFirstName " &
              "  From AccountTransactions INNER Join Families On AccountTransactions.FamilyGUID = Families.FamilyGUID  " &
              "WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " And AccountTransactions.YearWeek Between '" & SelectedStartWeek & "' And '" & SelectedEndWeek & "' " &
              " Order By Families.GuardiansSurname, Families.GuardiansFirstName "

        dtTemp = Vars.gblDBConnector.GetDataTable(SQL)
        ' Only the designer's columns are shown; the hidden ID and FamilyGuid cells are read back
        ' by the report builders.
        DataGridView1.AutoGenerateColumns = False
        DataGridView1.DataSource = dtTemp
        dtTemp.Dispose()
    End Sub


    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        ' The start week is cleared first, so text that is too short or invalid leaves the form
        ' with no selected week.
        SelectedStartWeek = ""


        ' Checking only once more than three characters are present keeps the message box from
        ' appearing while a week number is still being typed.
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If

            Dim theDate As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The span ends (NoOfWeeks - 1) * 7 + 6 days after Monday; with 4 weeks that is 27
            ' days, the Sunday of the fourth week.
            lblWeekEndingDate.Text = theDate & " - " & DateAdd(DateInterval.Day, (NoOfWeeks - 1) * 7 + 6, theDate)
            SelectedStartWeek = txtWeekNo.Text
            ' A week count of zero or less keeps the earlier end week instead of computing a range
            ' that ends before it starts.
            If NoOfWeeks > 0 Then
                MondaysDate = theDate
                ' Adding NoOfWeeks - 1 makes the range inclusive: a start week plus 4 weeks ends
                ' three weeks later.
                SelectedEndWeek = clsYearWeekDates.AddToYW(SelectedStartWeek, NoOfWeeks - 1)
            End If
            Me.BackColor = SystemColors.Control
        End If
    End Sub


    Private Sub txtNoOfWeeks_TextChanged(sender As Object, e As EventArgs) Handles txtNoOfWeeks.TextChanged
        ' NumCheck turns the text into a number, so text that is not a number gives zero and skips
        ' the update below.
        NoOfWeeks = NumCheck(txtNoOfWeeks.Text)
        ' String comparison with "" is true for any non-empty start week, meaning a valid week was
        ' accepted earlier.
        If SelectedStartWeek > "" And NoOfWeeks > 0 Then
            MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))

            lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, (NoOfWeeks - 1) * 7 + 6, MondaysDate)

            SelectedEndWeek = clsYearWeekDates.AddToYW(SelectedStartWeek, NoOfWeeks - 1)
        End If

    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click

        For Each Row As DataGridViewRow In DataGridView1.Rows
            ' The comparison is evaluated for each row, so every checkbox is set to True when the
            ' caption reads "Select All" and to False when it reads "Clear".
            Row.Cells("colSelect").Value = butSelectAll.Text = "Select All"
        Next
        ' The caption then toggles, so the next click does the opposite.
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Clear"
        Else
            butSelectAll.Text = "Select All"
        End If

    End Sub

    ''' <summary>
    ''' The report table is built from integer keys (Transactions, Children.ID, Families.ID) and the
    ''' grid's ID column, while CreateDataReportAccount uses GUID keys; an invalid start week gives
    ''' an empty typed table so the report still has a data source.
    ''' </summary>
    Private Sub CreateDataReport()

        Dim strStartWeek As String = txtWeekNo.Text
        If Not clsYearWeekDates.ValidateYearWeek(strStartWeek) Then
            dtReportDataTable = New dsExcursions.dtConfirmationsDataTable
            Exit Sub
        End If
        ' The end week is worked out again from the text boxes with AddToYearWeek rather than
        ' taken from SelectedEndWeek. It must give the same week as AddToYW, or the letters cover
        ' a different range from the grid. Text that is not a number counts as zero weeks.
        Dim strEndWeek As String = clsYearWeekDates.AddToYearWeek(strStartWeek, CInt(NumCheck(txtNoOfWeeks.Text)) - 1)

        Dim SQL As String
        ' Each row is one fee transaction in the range, carrying the child, guardian, suburb,
        ' class and session, and excursion name; the LEFT JOINs keep bookings that have no
        ' excursion or suburb.
        SQL = " Select Transactions.ID, Children.ID As ChildID, concat_ws(' ',Children.Surname, Children.FirstName) AS ChildsFullName, Transactions.EntryType, Transactions.TransDate, Transactions.BookingAllocation, " & _
              "Transactions.BookingAllocationMax, Transactions.ExcursionAllocationMax, Transactions.ExcursionAllocation, Transactions.ExcursionID, Families.GuardiansTitle & ' ' & Families.GuardiansSurname & '  ' & Families.GuardiansFirstName AS GuardiansFullName, " &
              "Families.GuardiansStreet, Families.ID, Classifications_2.Name & '  ' & Classifications_2.Text1 & '  ' & Classifications_2.Text2 AS GuardiansSuburb, " &
              "concat_ws(' ',Classifications.Code, Sessions.Name) AS ClassAndSession, Classifications_1.Name AS Excursion  " & _
              "FROM(((Transactions INNER JOIN Sessions ON Transactions.EntryID = Sessions.ID) INNER JOIN Classifications On Sessions.ClassID = Classifications.ID) LEFT JOIN Classifications As Classifications_1 On Transactions.ExcursionID = Classifications_1.ID) INNER JOIN ((Children INNER JOIN Families On Children.FamilyID = Families.ID) LEFT JOIN Classifications As Classifications_2 On Families.GuardiansSuburbID = Classifications_2.ID) On Transactions.ChildID = Children.ID  " & _
              "WHERE Transactions.EntryType = " & EntryTypes.Fees & " and Transactions.YearWeek Between  '" & strStartWeek & "'  and '" & strEndWeek & "' " & _
              "ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Surname, Children.FirstName, Transactions.TransDate "

        ' All bookings for the range are loaded in one query and then filtered per child in
        ' memory, rather than queried once for each child.
        Dim dtTemp As DataTable = Vars.gblDBConnector.GetDataTable(SQL)
        Dim intPointer As Integer = 0
        Dim strSWeek, strEWeek As String
        Dim mdate As Date
        strSWeek = SelectedStartWeek
        mdate = MondaysDate
        Dim gridID As Long
        Dim strBookingStatus As String = ""
        Dim strExcursionStatus As String = ""


        ' A new table on each call keeps letters from an earlier print from carrying over.
        dtReportDataTable = New dsExcursions.dtConfirmationsDataTable


        For Each Row As DataGridViewRow In DataGridView1.Rows
            strSWeek = SelectedStartWeek
            mdate = MondaysDate

            ' Only ticked grid rows produce letters; a family's letter lists every booking of each
            ' of its children.
            If Row.Cells("colSelect").Value = True Then
                gridID = Row.Cells("ID").Value
                Dim dtFamilyChildren As DataTable = Vars.gblDBConnector.GetDataTable("Select ID From Children Where FamilyID = " & gridID)
                For Each result As DataRow In dtFamilyChildren.Rows
                    ' DataTable.Select filters the already loaded bookings by child ID.
                    Dim dtBookings As DataRow() = dtTemp.Select("ChildID = " & result.Item("ID"))

                    For intPointer = 0 To dtBookings.Length - 1
                        ' A booking is Standby only when its allocation exceeds the maximum:
                        ' allocation 21 with maximum 20 gives Standby, while 20 with 20 gives
                        ' Booked.
                        If NumCheck(dtBookings(intPointer).Item("BookingAllocation")) > NumCheck(dtBookings(intPointer).Item("BookingAllocationMax")) Then
                            strBookingStatus = "Standby"
                        Else
                            strBookingStatus = "Booked"
                        End If

                        ' An excursion status is given only when the booking has an excursion ID
                        ' above zero; otherwise it stays blank.
                        If NumCheck(dtBookings(intPointer).Item("ExcursionID")) > 0 Then
                            If NumCheck(dtBookings(intPointer).Item("ExcursionAllocation")) > NumCheck(dtBookings(intPointer).Item("ExcursionAllocationMax")) Then
                                strExcursionStatus = "Standby"
                            Else
                                strExcursionStatus = "Booked"
                            End If
                        Else
                            strExcursionStatus = ""
                        End If


                        Dim dt2Row As DataRow
                        dt2Row = dtReportDataTable.NewRow()
                        dt2Row.BeginEdit()
                        dt2Row("GuardiansFullName") = dtBookings(intPointer).Item("GuardiansFullName")
                        dt2Row("GuardiansStreet") = dtBookings(intPointer).Item("GuardiansStreet")
                        dt2Row("GuardiansSuburb") = dtBookings(intPointer).Item("GuardiansSuburb")
                        dt2Row("ChildsFullName") = dtBookings(intPointer).Item("ChildsFullName")

                        ' The date is stored as text with abbreviated weekday, two-digit day and
                        ' abbreviated month, in the current culture.
                        dt2Row("BookingDate") = Format(dtBookings(intPointer).Item("TransDate"), "ddd dd MMM")

                        dt2Row("ClassAndSession") = dtBookings(intPointer).Item("ClassAndSession")
                        dt2Row("BookingStatus") = strBookingStatus
                        dt2Row("Excursion") = dtBookings(intPointer).Item("Excursion")
                        dt2Row("ExcursionStatus") = strExcursionStatus

                        dt2Row.EndEdit()
                        dtReportDataTable.Rows.Add(dt2Row)


                    Next

                Next
            End If

        Next

    End Sub
    ''' <summary>
    ''' Same steps as CreateDataReport, but transactions, children, families and classifications are
    ''' joined on their GUID columns, and families are matched on the grid's FamilyGuid cell.
    ''' </summary>
    Private Sub CreateDataReportAccount()

        Dim strStartWeek As String = txtWeekNo.Text
        If Not clsYearWeekDates.ValidateYearWeek(strStartWeek) Then
            dtReportDataTable = New dsExcursions.dtConfirmationsDataTable
            Exit Sub
        End If
        ' Like SelectedEndWeek, the end week is the start week plus one less than the week count,
        ' so both ends are included.
        Dim strEndWeek As String = clsYearWeekDates.AddToYearWeek(strStartWeek, CInt(NumCheck(txtNoOfWeeks.Text)) - 1)

        Dim SQL As String

        ' The names are joined with concat_ws, which puts single spaces between the parts.
        SQL = " Select AccountTransactions.AccountTransactionsGuid, Children.ChildrenGuid As ChildGuid, concat_ws(' ', Children.Surname, Children.FirstName) AS ChildsFullName, " &
              "AccountTransactions.EntryType, AccountTransactions.TransDate, AccountTransactions.BookingAllocation, AccountTransactions.BookingAllocationMax, AccountTransactions.ExcursionAllocationMax, " &
              "AccountTransactions.ExcursionAllocation, AccountTransactions.ExcursionGuid, concat_ws(' ',Families.GuardiansTitle, Families.GuardiansSurname, Families.GuardiansFirstName) AS GuardiansFullName, Families.GuardiansStreet, Families.FamilyGuid as FamilyGuid, Families.ID, " &
              "concat_ws(' ', Classifications_2.Name, Classifications_2.Text1, Classifications_2.Text2) AS GuardiansSuburb, concat_ws(' ',Classifications.Code, Sessions.Name) AS ClassAndSession, Classifications_1.Name AS Excursion  " &
              "FROM(((AccountTransactions INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications On Sessions.ClassGuid = Classifications.ClassificationsGuid) " &
              "LEFT JOIN Classifications As Classifications_1 On AccountTransactions.ExcursionGuid = Classifications_1.ClassificationsGuid) INNER JOIN ((Children INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid) LEFT JOIN Classifications As Classifications_2 On Families.GuardiansSuburbGuid = Classifications_2.ClassificationsGuid) " &
              "On AccountTransactions.ChildGuid = Children.ChildrenGuid  " &
              "WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " and AccountTransactions.YearWeek Between  '" & strStartWeek & "'  and '" & strEndWeek & "' " &
              "ORDER BY Families.GuardiansSurname, Families.GuardiansFirstName, Children.Surname, Children.FirstName, AccountTransactions.TransDate "


        Dim dtTemp As DataTable = Vars.gblDBConnector.GetDataTable(SQL)
        Dim intPointer As Integer = 0
        Dim strSWeek, strEWeek As String
        Dim mdate As Date
        strSWeek = SelectedStartWeek
        mdate = MondaysDate
        Dim gridID As String
        Dim strBookingStatus As String = ""
        Dim strExcursionStatus As String = ""

        dtReportDataTable = New dsExcursions.dtConfirmationsDataTable


        For Each Row As DataGridViewRow In DataGridView1.Rows
            strSWeek = SelectedStartWeek
            mdate = MondaysDate

            If Row.Cells("colSelect").Value = True Then
                gridID = Row.Cells("FamilyGuid").Value
                ' The family's children are read by FamilyGuid, and each child's GUID is aliased
                ' to ChildGuid to match the column name in dtTemp.
                Dim dtFamilyChildren As DataTable = Vars.gblDBConnector.GetDataTable("Select ChildrenGuid as ChildGuid From Children Where FamilyGuid = '" & gridID & "'")
                For Each result As DataRow In dtFamilyChildren.Rows
                    ' The GUID is quoted because the filter compares it as a string.
                    Dim dtBookings As DataRow() = dtTemp.Select("ChildGuid = '" & result.Item("ChildGuid") & "'")

                    For intPointer = 0 To dtBookings.Length - 1
                        If NumCheck(dtBookings(intPointer).Item("BookingAllocation")) > NumCheck(dtBookings(intPointer).Item("BookingAllocationMax")) Then
                            strBookingStatus = "Standby"
                        Else
                            strBookingStatus = "Booked"
                        End If


                        ' ToString turns a null ExcursionGuid into an empty string, so a null
                        ' reference and Guid.Empty both lead to a blank excursion status below.
                        Dim comparisonString As String = dtBookings(intPointer).Item("ExcursionGuid").ToString()

                        If Not (String.IsNullOrEmpty(comparisonString)) Then
                            If comparisonString <> Guid.Empty.ToString Then
                                ' The same rule as for bookings applies here: Standby only when
                                ' the excursion allocation exceeds its maximum.
                                If NumCheck(dtBookings(intPointer).Item("ExcursionAllocation")) > NumCheck(dtBookings(intPointer).Item("ExcursionAllocationMax")) Then
                                    strExcursionStatus = "Standby"
                                Else
                                    strExcursionStatus = "Booked"
                                End If
                            Else
                                strExcursionStatus = ""
                            End If
                        Else
                            strExcursionStatus = ""
                        End If

                        Dim dt2Row As DataRow
                        dt2Row = dtReportDataTable.NewRow()
                        dt2Row.BeginEdit()
                        dt2Row("GuardiansFullName") = dtBookings(intPointer).Item("GuardiansFullName")
                        dt2Row("GuardiansStreet") = dtBookings(intPointer).Item("GuardiansStreet")
                        dt2Row("GuardiansSuburb") = dtBookings(intPointer).Item("GuardiansSuburb")
                        dt2Row("ChildsFullName") = dtBookings(intPointer).Item("ChildsFullName")
                        dt2Row("BookingDate") = Format(dtBookings(intPointer).Item("TransDate"), "ddd dd MMM")
                        dt2Row("ClassAndSession") = dtBookings(intPointer).Item("ClassAndSession")
                        dt2Row("BookingStatus") = strBookingStatus
                        dt2Row("Excursion") = dtBookings(intPointer).Item("Excursion")
                        dt2Row("ExcursionStatus") = strExcursionStatus

                        dt2Row.EndEdit()
                        dtReportDataTable.Rows.Add(dt2Row)


                    Next

                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Print always uses the GUID-keyed builder, so the letters cover the weeks read from the text
    ''' boxes and the families ticked in the grid.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print
        CreateDataReportAccount()
        Dim rptReportDocument As ReportDocument = New crtExcursionConfirmation

        rptReportDocument.SetDataSource(dtReportDataTable)
        ' Crystal formula fields take a formula, so each value is wrapped in single quotes as a
        ' string literal with any inner quote doubled; Kid's Place becomes 'Kid''s Place'.
        rptReportDocument.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptReportDocument.DataDefinition.FormulaFields("CentreAddress").Text = "'" & clsCentreDetails.Street.Replace("'", "''") & "'"

        ' Suburb, state and postcode are joined by single spaces into one address line before
        ' quoting.
        Dim CentreSuburb As String = clsCentreDetails.Suburb & " " & clsCentreDetails.State & " " & clsCentreDetails.PostCode

        rptReportDocument.DataDefinition.FormulaFields("CentreSuburb").Text = "'" & CentreSuburb.Replace("'", "''") & "'"

        ' The "Phone:" prefix sits inside the literal, so the report prints it as part of the
        ' value.
        rptReportDocument.DataDefinition.FormulaFields("CentrePhone").Text = "' Phone: " & clsCentreDetails.Phone.Replace("'", "''") & "'"

        If Not dtReportDataTable Is Nothing Then

            ' The viewer is modal and gets the format given to the constructor; it is disposed
            ' once the user closes it.
            Dim HistoryReportForm = New frmReportsViewer(rptReportDocument, strReportFormat)
            HistoryReportForm.ShowDialog()
            HistoryReportForm.Dispose()

        End If
        dtReportDataTable.Dispose()
    End Sub
End Class
