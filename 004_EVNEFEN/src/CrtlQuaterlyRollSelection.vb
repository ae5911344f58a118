' Lets the user pick a starting year-week and a number of weeks, list the visible children with a
' flag for fee entries in that range, tick some of them, and print a quarterly roll report. Typing
' in the week box validates the week, records the start week and then runs the week-count handler
' to work out the end week and the first Monday. Refresh and Print both read those values. Print
' builds one report row per ticked child per week and shows it in a Crystal report chosen by the
' QLD checkbox or the 10/13 radio buttons.
Imports CrystalDecisions.CrystalReports.Engine

Public Class CrtlQuaterlyRollSelection : Implements IPrint

    ''' <summary>
    ''' Empty until a valid week number is entered; the week-count handler skips its work while this
    ''' is empty.
    ''' </summary>
    Private SelectedStartWeek As String

    Private SelectedEndWeek As String
    Private strReportFormat As String
    Private dtReportDataTable As DataTable
    Private NoOfWeeks As Integer
    Private MondaysDate As Date
    Private intScreenHeight As Integer

    ''' <summary>
    ''' A centre in QLD starts with the QLD layout ticked, and the 10/13 choices are hidden because
    ''' that layout ignores them.
    ''' </summary>
    Public Sub New(ReportFormat As String)
        ' This call is required by the designer.
        InitializeComponent()
        strReportFormat = ReportFormat
        txtWeekNo.Text = clsCentreDetails.CentreYearWeek.ToString
        ' Defaults to four weeks, which also fires the week-count handler.
        txtNoOfWeeks.Text = 4

        If UCase(clsCentreDetails.State) = "QLD" Then
            chkUseQLDFormat.Checked = True
            rad10.Visible = False
            rad13.Visible = False
        Else
            chkUseQLDFormat.Checked = False
            rad10.Visible = True
            rad13.Visible = True
        End If
        Application.DoEvents()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Any child with at least one fee transaction between the start and end weeks gets HasBookings
    ''' set to True. For example, a child with three fee entries still returns one row because of
    ''' DISTINCT, and matches once.
    ''' </summary>
    Private Sub butRefresh_Click_1(sender As Object, e As EventArgs) Handles butRefresh.Click
        Dim dtChildren As DataTable
        dtChildren = Vars.gblDBConnector.GetDataTable("Select Children.ChildrenGuid as ChildGuid, Children.ID, concat_ws(' ',Children.Surname, Children.FirstName) as ChildsFullName From Children Where Visible = True Order by Children.Surname & ' ' & Children.FirstName  ")
        dtChildren.Columns.Add("HasBookings", GetType(System.Boolean))

        Dim sql As String = " SELECT DISTINCT Children.ChildrenGuid as ChildGuid, AccountTransactions.EntryType  " &
            "FROM Children LEFT JOIN AccountTransactions ON Children.ChildrenGuid = AccountTransactions.ChildGuid " &
            " WHERE AccountTransactions.EntryType = " & EntryTypes.Fees & " And Children.Visible = True And AccountTransactions.YearWeek Between '" & Replace(SelectedStartWeek, "'", "''") & "' And '" & Replace(SelectedEndWeek, "'", "''") & "' "
        Dim dtBookings As DataTable = Vars.gblDBConnector.GetDataTable(sql)


        For Each dwChildren As DataRow In dtChildren.Rows
            ' ChildGuid is compared as quoted text within the in-memory table, not through the
            ' database.
            Dim child As DataRow() = dtBookings.Select("ChildGuid = '" & dwChildren("ChildGuid") & "'")
            If child.Length > 0 Then
                dwChildren("HasBookings") = True
            Else
                dwChildren("HasBookings") = False
            End If
        Next

        DataGridView1.DataSource = dtChildren
    End Sub

    ''' <summary>
    ''' Validation waits until more than three characters are typed, so partly typed weeks don't
    ''' raise the message box.
    ''' </summary>
    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged

        SelectedStartWeek = ""
        If txtWeekNo.Text.Length > 3 Then
            If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
                MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            Else
                ' This local variable hides the MondaysDate field; the field is set by the
                ' week-count handler called below.
                Dim MondaysDate As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
                lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, 6, MondaysDate)
                SelectedStartWeek = txtWeekNo.Text
                txtNoOfWeeks_TextChanged(sender, e)
                Me.BackColor = SystemColors.Control
            End If
        End If
    End Sub

    Private Sub txtNoOfWeeks_TextChanged(sender As Object, e As EventArgs) Handles txtNoOfWeeks.TextChanged
        NoOfWeeks = NumCheck(txtNoOfWeeks.Text)
        If SelectedStartWeek > "" And NoOfWeeks > 0 Then
            MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The range ends on the Sunday of the last week. For example, with 4 weeks the end is
            ' Monday plus 3*7+6 = 27 days.
            lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, (NoOfWeeks - 1) * 7 + 6, MondaysDate)
            ' With 4 weeks the end week is the start week plus 3. If the count is zero or not a
            ' number, the previous end week is kept.
            SelectedEndWeek = clsYearWeekDates.AddToYW(SelectedStartWeek, NoOfWeeks - 1)
        End If
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The button's caption is the toggle state: "Select All" ticks every row, and any
            ' other caption clears them.
            row.Cells("colSelect").Value = (butSelectAll.Text = "Select All")
        Next
        If butSelectAll.Text = "Select All" Then
            butSelectAll.Text = "Clear"
        Else
            butSelectAll.Text = "Select All"
        End If
    End Sub

    Public Sub Print() Implements IPrint.Print
        Dim i As Integer = 0
        Dim strPrintText As String = ""
        Dim intWeekNo As String = SelectedStartWeek
        Dim WeekStartingDate As Date = MondaysDate
        dtReportDataTable = New dsReportsRolls.QuaterlyRollDataTable

        For Each row As DataGridViewRow In DataGridView1.Rows
            ' The week and date restart for each child, so every selected child gets the same run
            ' of weeks.
            intWeekNo = SelectedStartWeek
            WeekStartingDate = MondaysDate
            If row.Cells("colSelect").Value = True Then
                For i = 1 To NoOfWeeks
                    If chkUseQLDFormat.Checked Then
                        ' The QLD layout shows Monday to Friday with the year on both dates. The
                        ' other layouts show Monday to Saturday with the year only on the end
                        ' date.
                        strPrintText = WeekStartingDate.ToString("dd-MMM-yyyy") & " to "
                        strPrintText &= DateAdd(DateInterval.Day, 4, WeekStartingDate).ToString("dd-MMM-yyyy")
                    Else
                        strPrintText = WeekStartingDate.ToString("dd-MMM") & " to "
                        strPrintText &= DateAdd(DateInterval.Day, 5, WeekStartingDate).ToString("dd-MMM-yyyy")
                    End If

                    Dim dwReportDataRow As DataRow
                    dwReportDataRow = dtReportDataTable.NewRow
                    dwReportDataRow.BeginEdit()
                    dwReportDataRow.Item("ChildsFullName") = row.Cells("ChildsFullName").Value
                    dwReportDataRow.Item("WeekNo") = intWeekNo
                    dwReportDataRow.Item("M2FDateDisplay") = strPrintText
                    dwReportDataRow.EndEdit()
                    dtReportDataTable.Rows.Add(dwReportDataRow)
                    ' Each date is worked out fresh from MondaysDate as i weeks later, not added
                    ' to the previous value. After the first week (i=1) the next start is Monday
                    ' plus 7 days.
                    WeekStartingDate = DateAdd(DateInterval.Day, CDbl(i * 7), MondaysDate)
                    intWeekNo = clsYearWeekDates.AddToYW(intWeekNo, 1)
                Next
            End If
        Next
        Dim Rpt As ReportDocument

        ' The QLD checkbox wins. Otherwise the 10 layout is used only when its radio button is
        ' checked, and every other case falls back to the 13 layout.
        If chkUseQLDFormat.Checked Then
            Rpt = New crtQuarterlyRoll_QLD()
        ElseIf rad10.Checked Then
            Rpt = New crtQuarterlyRoll_10()
        Else
            Rpt = New crtQuarterlyRoll_13()
        End If
        Rpt.SetDataSource(dtReportDataTable)
        ' The centre name is passed as a quoted formula string literal, with each embedded quote
        ' doubled.
        Rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        If Not dtReportDataTable Is Nothing Then
            ' The viewer is shown modally and disposed once it closes.
            Dim frmReports As New frmReportsViewer(Rpt, strReportFormat)
            frmReports.ShowDialog()
            frmReports.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Keeps the 10/13 choices hidden whenever the QLD layout is ticked, the same rule the
    ''' constructor applies.
    ''' </summary>
    Private Sub chkUseQLDFormat_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseQLDFormat.CheckedChanged
        rad10.Visible = Not chkUseQLDFormat.Checked
        rad13.Visible = Not chkUseQLDFormat.Checked
    End Sub
End Class
