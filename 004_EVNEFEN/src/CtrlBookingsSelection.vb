' Builds and shows a weekly bookings report for a chosen year/week and set of classes. On load the
' class list is filled from Classifications, and typing a year/week fills the date label and
' SelectedWeek once the entry passes validation. Print refuses entries that are not four
' characters long, then calls CreateReportDataAccount to query that week's booked sessions and
' fold them into one row per child per class. It then picks a layout, sets formula fields and
' suppression from the check boxes, and shows the report in a modal viewer.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports EVNEFEN.KMCCWS
Imports MySql.Data.MySqlClient
Imports Serilog

Public Class CtrlBookingsSelection
    Implements IPrint

    ''' <summary>
    ''' Owns the class table added on load; the list box is bound to that same table.
    ''' </summary>
    Dim dsReportDataSet As New DataSet
    ''' <summary>
    ''' Rebuilt by CreateReportDataAccount on every print and then handed to the report as its data
    ''' source.
    ''' </summary>
    Dim dtReportDataTable As System.Data.DataTable
    ''' <summary>
    ''' Year/week used in the query; it is cleared on every edit of the week box and set again only
    ''' when the entry validates, so an invalid entry leaves it empty.
    ''' </summary>
    Dim SelectedWeek As String
    Dim MondaysDate As Date

    ''' <summary>
    ''' AutoYearWeek seeds SelectedWeek, but any later edit of the week box replaces it.
    ''' </summary>
    Public Sub New(Optional ByVal RunInAutoMode As Boolean = False, Optional AutoYearWeek As String = "")
        InitializeComponent()
        SelectedWeek = AutoYearWeek
    End Sub

    Private Sub CtrlBookingsSelection_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only visible classifications of the class type are listed, sorted by name, so each
        ' selected item is a DataRowView carrying ClassificationsGUID.
        Dim dt = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.ClassType & " and Visible = True  order by Name")
        dt.TableName = "Class"
        dsReportDataSet.Tables.Add(dt)
        lbClasses.DataSource = dt
        lbClasses.DisplayMember = "Name"
    End Sub
    ''' <summary>
    ''' Data must be built before SetDataSource, because the report binds to the table
    ''' CreateReportDataAccount has just filled.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print

        'Check or the week number
        If Len(txtWeekNo.Text) <> 4 Then
            MsgBox("Hey - Dont forget to enter a valid week number.", vbOKOnly, "Week Number 1st")
            Exit Sub
        End If
        'Get Render day into tables
        Call CreateReportDataAccount()
        Dim rptBookingsReport As ReportDocument
        If chkStandardFormat.Checked = True Then
            rptBookingsReport = New crtBookings()
        Else
            rptBookingsReport = New crtBookingsWithGuardian()
        End If
        ' The centre name is wrapped in single quotes as a formula string literal, with embedded
        ' quotes doubled, so "St Mary's" becomes 'St Mary''s'.
        rptBookingsReport.SetDataSource(dtReportDataTable)

        'check aesthetic options and adjust if selected
        rptBookingsReport.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"
        rptBookingsReport.DataDefinition.FormulaFields("SubSubHeading").Text = "'For Year/Week " & txtWeekNo.Text & "      " & Me.lblWeekEndingDate.Text & "'"

        ' Comments1 is only toggled for the plain standard layout without guardian details or
        ' summary; in every other combination the layout's own setting stands.
        If chkIncludeGuardianDetails.Checked = False And chkStandardFormat.Checked = True And chkSummary.Checked = False Then
            If chkIncludedNotes.Checked = True Then
                rptBookingsReport.ReportDefinition.ReportObjects("Comments1").ObjectFormat.EnableSuppress = False
            Else
                rptBookingsReport.ReportDefinition.ReportObjects("Comments1").ObjectFormat.EnableSuppress = True
            End If
        End If
        '───────────────from─summary──option────────────────────────────────────────
        If chkSummary.Checked = True Then
            ' Summary mode hides Section3, shows the class name object and drops the page break
            ' before each group, so classes run on without new pages.
            rptBookingsReport.ReportDefinition.Sections("Section3").SectionFormat.EnableSuppress = True
            rptBookingsReport.ReportDefinition.ReportObjects("ClassName1").ObjectFormat.EnableSuppress = False
            rptBookingsReport.ReportDefinition.Sections("GroupHeaderSection1").SectionFormat.EnableNewPageBefore = False
        Else
            rptBookingsReport.ReportDefinition.ReportObjects("ClassName1").ObjectFormat.EnableSuppress = True
        End If
        '───────────────from─summary──option────────────────────────────────────────

        Try
            ' The viewer is modal and disposed after it closes; any exception raised while
            ' building or showing it is reported in a message box instead of propagating.
            Dim fWeeklyLedger As New frmReportsViewer(rptBookingsReport, "Bookings Report")
            fWeeklyLedger.ShowDialog()
            fWeeklyLedger.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
        'Year week dates check 

        SelectedWeek = ""
        ' Nothing happens until four characters are typed; shorter text leaves the label unchanged
        ' and SelectedWeek empty.
        If txtWeekNo.Text.Length > 3 Then
            If clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) = False Then
                MsgBox("Not a Valid Week Number", vbOKOnly, "Year Week Number")
                lblWeekEndingDate.Text = ""
                Exit Sub
            End If
            MondaysDate = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
            ' The label shows the Monday and the date six days later, so a Monday on the 3rd gives
            ' the 3rd to the 9th.
            lblWeekEndingDate.Text = MondaysDate & " - " & DateAdd(DateInterval.Day, 6, MondaysDate)
            SelectedWeek = txtWeekNo.Text
        End If
    End Sub
    ''' <summary>
    ''' Turns one database row per booked session into one report row per child per class, with a
    ''' column for each weekday.
    ''' </summary>
    Private Sub CreateReportDataAccount()
        Dim iRowCount As Integer = 0
        Dim sClasses, sChildGUID, sClassGUID As String
        Dim dtbReportData As DataTable
        'Build up choose classes 
        sClasses = ""
        For Each drClass As DataRowView In lbClasses.SelectedItems
            ' Each selected GUID is quoted and followed by a comma, so two selections give
            ' 'a','b', and the trailing comma is trimmed to form " and ClassGUID in ('a','b')"; no
            ' selection adds no filter, so all classes are read.
            sClasses &= "'" & drClass("ClassificationsGUID") & "',"
        Next
        If sClasses <> "" Then sClasses = " and ClassGUID in (" & sClasses.TrimEnd(",") & ")"
        ' Empty GUIDs mean no group has started yet, so the first data row always opens a group
        ' and nothing is added before it.
        sClassGUID = Guid.Empty.ToString
        sChildGUID = Guid.Empty.ToString

        dtReportDataTable = New dsReportsRolls.WeeklyRollDataTable 'dtReportDataTable Contains days attended by each child and dtbReportData has the data read from DB
        ' Only entries of type 2 joined to a session are read. The ORDER BY keeps each child's
        ' rows within a class consecutive, which the change-of-group test below relies on.
        Dim WeekSQL As String = " Select AccountTransactions.YearWeek, AccountTransactions.Absent, AccountTransactions.EntryType, AccountTransactions.EntryGuid, " &
            " AccountTransactions.TransDate,  AccountTransactions.FeeGenerated, AccountTransactions.SessionType, Weekday(AccountTransactions.TransDate) as DayOfWeekNo , " &
            " Classifications.Name As ClassName, Classifications.ClassificationsGUID as ClassGUID, Classifications.Comments As ClassMessage, Classifications.Name, " &
            " Children.Surname, Children.FirstName, concat_ws(' ',Surname, Firstname) AS ChildsFullName, Children.ChildrenGuid  as ChildGuid,  Children.Allergies, Children.Medication, Children.DOB, Children.Notes, " &
            " Families.GuardiansFirstName, Families.GuardiansSurname, Families.EMail, Families.GuardiansHomePhone, Families.GuardiansMobilePhone," &
            "Families.PartnersFirstName, Families.PartnersSurname " &
            " FROM(Children INNER JOIN ((AccountTransactions INNER JOIN Sessions On AccountTransactions.EntryGuid = Sessions.SessionsGuid) INNER JOIN Classifications" &
            " On Sessions.ClassGuid = Classifications.ClassificationsGuid) On Children.ChildrenGuid = AccountTransactions.ChildGuid)" &
            " INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid " &
            " WHERE AccountTransactions.EntryType = 2 and AccountTransactions.YearWeek = '" & MySqlHelper.EscapeString(If(SelectedWeek, "")) & "'  " & sClasses & " and Children.Visible = True " &
            " ORDER BY Classifications.Name, Children.Surname, Children.FirstName, Children.ChildrenGuid "
        dtbReportData = gblDBConnector.GetDataTable(WeekSQL)


        Dim drReportData As DataRow
        Dim drwReportData As dsReportsRolls.WeeklyRollRow
        Dim drwNextReportData As dsReportsRolls.WeeklyRollRow
        ' Placeholder row; it is replaced as soon as the first group opens and is never added
        ' while the GUIDs are still empty.
        drwReportData = dtReportDataTable.NewRow
        Dim drARInputDate As Date
        drwNextReportData = dtReportDataTable.NewRow
        Dim sARInputType, sArInputFlag As String

        For Each drReportData In dtbReportData.Rows
            sArInputFlag = ""
            ' If TransDate does not parse, TryParse leaves Date.MinValue, which falls on a Monday,
            ' so that entry fills the Monday column.
            Date.TryParse(drReportData("TransDate").ToString, drARInputDate)
            ' A change of either child or class closes the current row and starts a new one, so a
            ' child booked in two classes gets two rows.
            If sChildGUID <> drReportData("ChildGuid") Or sClassGUID <> drReportData("ClassGUID") Then
                If sChildGUID <> Guid.Empty.ToString Then
                    dtReportDataTable.Rows.Add(drwReportData)
                End If
                drwReportData = dtReportDataTable.NewRow
                'Populate report details 
                If chkSummary.Checked = True Then
                    drwReportData("ClassName") = drReportData("ClassName")
                Else
                    ' Outside summary mode the class name carries the report title as a prefix.
                    drwReportData("ClassName") = "Bookings Report   " & drReportData("ClassName")
                End If
                drwReportData("ClassMessage") = drReportData("ClassMessage")
                drwReportData("ChildsFullName") = drReportData("ChildsFullName")
                drwReportData("YearWeek") = drReportData("YearWeek")
                drwReportData("ChildID") = drReportData("ChildGuid")
                ' DOB is written into the ChildAge column as dd/MM/yy, and only when DateCheck
                ' returns a date later than Date.MinValue.
                If DateCheck(drReportData("DOB")) > Date.MinValue Then drwReportData("ChildAge") = Format(drReportData("DOB"), "dd/MM/yy")
                drwReportData("Guardian1") = drReportData("GuardiansFirstname") & " " & drReportData("GuardiansSurname")
                drwReportData("Guardian2") = drReportData("PartnersFirstname") & " " & drReportData("PartnersSurname")
                drwReportData("GuardiansMobilePhone") = drReportData("GuardiansMobilePhone")
                drwReportData("Allergies") = drReportData("Allergies")
                ' The Y flag needs more than one character of text, so a single-character entry is
                ' not flagged.
                drwReportData("AllergiesYN") = If(Len(dbNullCheck(drReportData("Allergies"))) > 1, "Y", "")
                drwReportData("Medication") = drReportData("Medication")
                drwReportData("MedicationYN") = If(Len(dbNullCheck(drReportData("Medication"))) > 1, "Y", "")
                sClassGUID = drReportData("ClassGUID")
                sChildGUID = drReportData("ChildGuid")
                ' Clear undeclared attendances
                drwReportData("AttendedSun") = " "
                drwReportData("AttendedMon") = " "
                drwReportData("AttendedTue") = " "
                drwReportData("AttendedWed") = " "
                drwReportData("AttendedThu") = " "
                drwReportData("AttendedFri") = " "
                drwReportData("AttendedSat") = " "
                iRowCount += 1
            End If
            'Declare attendance and fee status
            sArInputFlag = If(BoolCheck(drReportData("FeeGenerated")) = True, "*", "")
            sARInputType = If(BoolCheck(drReportData("Absent")) = True, "A", "")
            sARInputType = If(InStr(drReportData("SessionType").ToString, "Cessation") > 0, "C", sARInputType)
            'Add attendance information to report
            Select Case drARInputDate.DayOfWeek
                Case DayOfWeek.Sunday
                    drwReportData("AttendedSun") = If(sARInputType > "", sARInputType, "S") & sArInputFlag
                Case DayOfWeek.Monday
                    drwReportData("AttendedMon") = If(sARInputType > "", sARInputType, "M") & sArInputFlag
                Case DayOfWeek.Tuesday
                    drwReportData("AttendedTue") = If(sARInputType > "", sARInputType, "T") & sArInputFlag
                Case DayOfWeek.Wednesday
                    drwReportData("AttendedWed") = If(sARInputType > "", sARInputType, "W") & sArInputFlag
                Case DayOfWeek.Thursday
                    drwReportData("AttendedThu") = If(sARInputType > "", sARInputType, "T") & sArInputFlag
                Case DayOfWeek.Friday
                    drwReportData("AttendedFri") = If(sARInputType > "", sARInputType, "F") & sArInputFlag
                Case DayOfWeek.Saturday
                    drwReportData("AttendedSat") = If(sARInputType > "", sARInputType, "S") & sArInputFlag
            End Select

            ' Notes are copied only when the option is set and the text is non-empty; later
            ' non-empty notes for the same row overwrite earlier ones.
            If chkIncludedNotes.Checked = True AndAlso dbNullCheck(drReportData("Notes")).Length > 0 Then
                drwReportData("Comments") = drReportData("Notes")
            End If
        Next
        ' Adds the last open group; an empty query result leaves the table with no rows.
        If sChildGUID <> Guid.Empty.ToString Then
            dtReportDataTable.Rows.Add(drwReportData)
        End If
    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        Dim i As Integer
        ' The button caption records the toggle state: "All" selects every class and switches to
        ' "Clear", which deselects them all.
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

    Private Sub chkStandardFormat_CheckedChanged(sender As Object, e As EventArgs) Handles chkStandardFormat.CheckedChanged
        ' Standard format and guardian details exclude each other, but unchecking one does not
        ' check the other.
        If chkStandardFormat.Checked = True Then
            chkIncludeGuardianDetails.Checked = False
        End If
    End Sub

    Private Sub chkIncludeGuardianDetails_CheckedChanged(sender As Object, e As EventArgs) Handles chkIncludeGuardianDetails.CheckedChanged
        ' Guardian details also clear summary, because the summary settings in Print are built for
        ' the standard layout.
        If chkIncludeGuardianDetails.Checked = True Then
            chkStandardFormat.Checked = False
            chkSummary.Checked = False
        End If
    End Sub

End Class
