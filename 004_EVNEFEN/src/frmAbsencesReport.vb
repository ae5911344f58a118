' Builds three absence reports (a detailed register, a per-child summary and an absence alert) for
' children picked in a grid, over a date range chosen on the form. On load, the grid is filled
' with visible children and their guardians, and the dates default to a July-to-June year. Each
' print button queries AccountTransactions for absences in that range and filters by the grid's
' selected rows. It also filters by the minimum count typed in txtAbsCount. Each then hands its
' data set to a Crystal report shown in a non-modal frmReportsViewer. The pre-school centre type
' uses queries without CCSEnrolments, and it hides the report fields that depend on enrolment
' absence counts.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.Shared

Public Class frmAbsencesReport
    ''' <summary>
    ''' Data set for the pre-school register and for ranges that fail the cutoff test in the
    ''' register handler. It lives with the form, so its Absences table is cleared before each
    ''' refill.
    ''' </summary>
    Dim ds As New dsAbsenceReport
    ''' <summary>
    ''' Holds ChildrenParent, which backs the grid for the form's lifetime, and the Absences table
    ''' for the enrolment-based register. Because both tables persist between clicks, the register
    ''' handler resets the Selected column and clears Absences first.
    ''' </summary>
    Dim ds_CCS As New dsAbsenceReportCCS

    ''' <summary>
    ''' Both branches alias their columns to the same names (ChildID, FamilyID, YTDAbsences), so one
    ''' ChildrenParent table and one set of grid columns serve either centre type. Non-pre-school
    ''' centres put FamilyGuid into FamilyID and take the year-to-date count from
    ''' CCSEnrolments.AbsenceCount.
    ''' </summary>
    Private Sub frmAbsencesReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim conn As New MySqlConnection(gblConnectionString)
        Dim comm As New MySqlCommand
        Dim adapt As New MySqlDataAdapter
        Dim sSQL As String


        ' Only the non-pre-school query inner-joins CCSEnrolments, so children without an
        ' enrolment row are left out of the grid for those centres.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            sSQL = "Select Children.ID as ChildID, Children.ChildrenGUID, Children.Surname, Children.FirstName, Families.GuardiansSurname, Families.GuardiansFirstName, Children.Visible, Children.FamilyID, Children.YTDAbsences " _
         & "FROM Children INNER JOIN Families ON Children.FamilyID = Families.ID " _
         & "WHERE Children.Visible = True Order By  GuardiansSurname,GuardiansFirstName, Surname, Firstname "
        Else
            sSQL = "Select Children.ID as ChildID, Children.ChildrenGuid, Children.Surname, Children.FirstName, Families.GuardiansSurname, Families.GuardiansFirstName, Children.Visible, Children.FamilyGuid as FamilyID, CCSEnrolments.AbsenceCount as YTDAbsences " _
      & "FROM CCSEnrolments INNER Join (Children INNER Join Families On Children.FamilyGuid = Families.FamilyGuid) ON CCSEnrolments.childGuid = Children.ChildrenGUID " _
      & "WHERE Children.Visible = True Order By  GuardiansSurname,GuardiansFirstName, Surname, Firstname "
        End If
        adapt.SelectCommand = comm
        comm.CommandText = sSQL
        comm.Connection = conn
        ' Fill opens and closes the connection itself, so no explicit Open is needed here.
        adapt.Fill(ds_CCS.ChildrenParent)

        ' Columns are defined in the designer, so their bound property names must match the SQL
        ' aliases above.
        dgvChildGuardian.AutoGenerateColumns = False
        dgvChildGuardian.DataSource = ds_CCS.ChildrenParent

        ' Defaults to a July-to-June year, starting in the current year from July onwards and in
        ' the previous year otherwise. For example, a load on 15 March 2024 gives year 2023, so
        ' the range is 2 July 2023 to 30 June 2024.
        Dim year As Integer
        If Today.Month > 6 Then
            year = Today.Year
        Else
            year = Today.Year - 1
        End If
        dtpStart.Value = New Date(year, 7, 2)
        dtpEnd.Value = New Date(year + 1, 6, 30)

    End Sub

    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        dgvChildGuardian.SelectAll()
    End Sub

    ''' <summary>
    ''' Produces the detailed register, with one line per absent transaction for each qualifying
    ''' selected child.
    ''' </summary>
    Private Sub butPrintRegister_Click(sender As Object, e As EventArgs) Handles butPrintRegister.Click
        Dim SQL_Where As String = ""

        ' Clears any marks from a previous print, so only rows chosen in this click carry Selected
        ' = True.
        For Each r As DataRow In ds_CCS.ChildrenParent.Rows
            r("Selected") = False
        Next

        With dgvChildGuardian
            For Each dRow As DataGridViewRow In .SelectedRows
                If dRow.DataBoundItem IsNot Nothing Then
                    ' A blank or non-numeric threshold gives Val = 0 and disables the filter.
                    ' Otherwise a child qualifies when YTDAbsences is at least the threshold; with
                    ' a threshold of 5, counts of 5 and 7 pass and 4 does not.
                    If Val(txtAbsCount.Text) = 0 OrElse NumCheck(dRow.DataBoundItem.item("YTDAbsences")) >= Val(txtAbsCount.Text) Then
                        dRow.DataBoundItem.item("Selected") = True
                        SQL_Where &= "'" & dRow.DataBoundItem.item("ChildrenGUID") & "',"
                    End If
                End If
            Next dRow
        End With
        ' When nothing qualifies, this keeps the IN list syntactically valid, so the query still
        ' runs and the report opens.
        If SQL_Where = "" Then SQL_Where = "'',"
        ' The trailing comma from the loop is trimmed, so "'a','b'," becomes "'a','b'".
        SQL_Where = " and Children.ChildrenGUID in (" & SQL_Where.TrimEnd(",") & ")"

        Dim rpt As crtAbsenceReport
        ' Ranges starting on or after the cutoff literal use the enrolment-joined query and
        ' ds_CCS, but only for non-pre-school centres. Every other case falls to the plain query
        ' and ds.
        If dtpStart.Value >= "07/02/2018" And clsCentreDetails.CentreType <> TypeOfCentre.PreSchool Then
            ds_CCS.Absences.Clear()
            Dim dStartDate As Date = dtpStart.Value
            Dim dEndDate As Date = dtpEnd.Value
            Dim sSQL As String = " Select Families.ID as FamilyID, Children.ID as ChildID, Children.ChildrenGUID, Children.Surname, Children.FirstName, Families.GuardiansSurname, Families.GuardiansFirstName,         AccountTransactions.TransDate, AccountTransactions.Description, AccountTransactions.SessionHours as Hours, AccountTransactions.Absent, Children.FamilyGuid, " _
                            & "        IF(CCSEnrolments.AbsenceCount > 0, CCSEnrolments.AbsenceCount,0) as YTDAbsences, CCSEnrolments.enrolmentID, CCSEnrolments.latestStatus, CCSEnrolments.arrangementType " _
                            & " FROM  ((AccountTransactions INNER JOIN Children On AccountTransactions.ChildGUID = Children.ChildrenGUID) INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid) INNER JOIN CCSEnrolments On Children.ChildrenGUID = CCSEnrolments.childGuid " _
                            & " WHERE AccountTransactions.Absent <> False And AccountTransactions.TransDate >= " & SqlDate(dStartDate) & "  And  AccountTransactions.TransDate <=  " & SqlDate(dEndDate) & SQL_Where & " Order by Families.GuardiansSurname, Children.Surname, Children.FirstName, Children.ChildrenGUID, AccountTransactions.TransDate "
            Dim da As New MySqlDataAdapter(sSQL, gblConnectionString)
            ' The same crtAbsenceReport class is bound to either data set, so both Absences tables
            ' must expose the columns the report reads.
            da.Fill(ds_CCS.Absences)
            rpt = New crtAbsenceReport
            rpt.SetDataSource(ds_CCS)
        Else
            ds.Absences.Clear()
            Dim sSQL As String = " Select Families.ID as FamilyID, Children.ID as ChildID, Children.ChildrenGUID, Children.Surname, Children.FirstName, Families.GuardiansSurname, Families.GuardiansFirstName,         AccountTransactions.TransDate, AccountTransactions.Description, AccountTransactions.SessionHours as Hours,  AccountTransactions.Absent, Children.FamilyGuid " _
                            & " FROM (AccountTransactions INNER JOIN Children On AccountTransactions.ChildGUID = Children.ChildrenGUID) INNER JOIN Families On Children.FamilyGuid = Families.FamilyGuid " _
                            & " WHERE AccountTransactions.Absent <> False And AccountTransactions.TransDate >= " & SqlDate(dtpStart.Value) & "  And  AccountTransactions.TransDate <=  " & SqlDate(dtpEnd.Value) & SQL_Where & " Order by Children.Surname, Children.FirstName, Children.ChildrenGUID, AccountTransactions.TransDate "
            Dim da As New MySqlDataAdapter(sSQL, gblConnectionString)
            da.Fill(ds.Absences)
            rpt = New crtAbsenceReport
            rpt.SetDataSource(ds)
        End If

        ' Crystal formula text must be a quoted string literal, so the value is wrapped in single
        ' quotes and apostrophes are stripped from the centre name so they cannot end the literal
        ' early.
        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        rpt.DataDefinition.FormulaFields("FromDate").Text = "'" & dtpStart.Value.ToString("dd\/MM\/yyyy") & "'"
        rpt.DataDefinition.FormulaFields("ToDate").Text = "'" & dtpEnd.Value.ToString("dd\/MM\/yyyy") & "'"
        ' Pre-school data carries no enrolment absence count, so the enrolment-absence label and
        ' the YTD field are hidden for that centre type.
        rpt.ReportDefinition.ReportObjects("txtAbsencesOnEnrolment").ObjectFormat.EnableSuppress = (clsCentreDetails.CentreType = TypeOfCentre.PreSchool)
        rpt.ReportDefinition.ReportObjects("YTDAbsences1").ObjectFormat.EnableSuppress = (clsCentreDetails.CentreType = TypeOfCentre.PreSchool)

        Dim frm As New frmReportsViewer(rpt, "Absence Reports")
        frm.WindowState = FormWindowState.Normal
        frm.Show()

    End Sub

    ''' <summary>
    ''' Produces one summary row per selected child: the number of distinct absent dates in the
    ''' range, plus the year-to-date count.
    ''' </summary>
    Private Sub butPrintSummary_Click(sender As Object, e As EventArgs) Handles butPrintSummary.Click

        'create the sql date range
        Dim sSQL As String

        ' Pre-school rows return a constant 0 as YTDAbsences, so their AbsencesYTD is always 0.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            sSQL = " SELECT Children.ChildrenGuid , Children.Surname, Children.FirstName, AccountTransactions.SessionName, AccountTransactions.TransDate, AccountTransactions.SessionType, 0 as YTDAbsences " _
                 & " FROM AccountTransactions, Children"
            sSQL = sSQL & " WHERE AccountTransactions.ChildGuid = Children.ChildrenGuid AND " _
                      & "  AccountTransactions.Absent <> False And  (AccountTransactions.TransDate >= '" & dtpStart.Value.ToString("yyyy-MM-dd") & "' And  AccountTransactions.TransDate <= '" & dtpEnd.Value.ToString("yyyy-MM-dd") & "') "
        Else
            sSQL = " SELECT Children.ChildrenGuid , Children.Surname, Children.FirstName, AccountTransactions.SessionName, AccountTransactions.TransDate, AccountTransactions.SessionType, CCSEnrolments.AbsenceCount as YTDAbsences  " _
              & " FROM AccountTransactions, Children, CCSEnrolments "
            sSQL = sSQL & " WHERE AccountTransactions.ChildGuid = Children.ChildrenGuid AND  " _
                      & " AccountTransactions.Absent <> False  And  CCSEnrolments.childGuid = Children.ChildrenGuid and " _
                      & " (AccountTransactions.TransDate >= '" & dtpStart.Value.ToString("yyyy-MM-dd") & "' And  AccountTransactions.TransDate <= '" & dtpEnd.Value.ToString("yyyy-MM-dd") & "') "
        End If

        ' This threshold is strict (greater than), unlike the register's at-least test, and it
        ' applies only when CCSEnrolments is in the query.
        If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool AndAlso NumCheck(txtAbsCount.Text) > 0 Then
            sSQL = sSQL & " and CCSEnrolments.AbsenceCount > " & NumCheck(txtAbsCount.Text)
        End If

        ' Rows must come grouped by child and dated in ascending order within each child, because
        ' the loop below detects a new child and a new date only by comparing with the previous
        ' row.
        sSQL = sSQL & " ORDER BY     Children.Surname, Children.FirstName, TransDate "

        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(sSQL)
        Dim sds As New dsAbsenceReportCCS
        Dim sdsRow As dsAbsenceReportCCS.SummaryTableRow = Nothing
        Dim sChild As String = ""
        Dim sNew As Boolean = True
        Dim selected As Boolean = False
        Dim sDate As Date

        ' Walks the rows once. A change of ChildrenGuid starts a new summary row, and later rows
        ' for the same child add one per date that differs from the previous row.
        For Each r As DataRow In dt.Rows
            If sChild <> r("ChildrenGuid") Then
                sNew = True
            Else
                sNew = False
            End If
            If sNew Then
                selected = False
                sChild = r("ChildrenGuid")
                With dgvChildGuardian
                    For Each dRow As DataGridViewRow In .SelectedRows
                        ' A child is included only if one of the grid's selected rows has the same
                        ' ChildrenGuid; this scan runs once per child, not once per row.
                        If dRow.DataBoundItem IsNot Nothing AndAlso dRow.DataBoundItem.item("ChildrenGuid") = sChild Then
                            selected = True
                            Exit For
                        End If
                    Next dRow
                End With
                sdsRow = sds.SummaryTable.NewRow
                sdsRow.Surname = r("Surname").ToString
                sdsRow.Firstname = r("FirstName").ToString
                ' The first absence row counts as one absent date. For example, rows dated 3 Jul,
                ' 3 Jul and 5 Jul give 1, then no change, then 2.
                sdsRow.AbsencesForSelectedPeriod = 1
                sdsRow.AbsencesYTD = NumCheck(r("YTDAbsences"))
            Else
                If sDate <> r("TransDate") Then
                    sdsRow.AbsencesForSelectedPeriod += 1
                End If
            End If
            ' The date is remembered after every row, so two sessions on the same day count as one
            ' absence.
            sDate = r("TransDate")
            ' The row is added on the child's first record. Later increments still show because
            ' they change the same row object; rows for unselected children are built but never
            ' added.
            If sNew And selected Then
                sds.SummaryTable.AddSummaryTableRow(sdsRow)
                sNew = False
            End If
        Next

        Dim rpt As New crtAbsencesSummary
        rpt.SetDataSource(sds)

        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        rpt.DataDefinition.FormulaFields("FromDate").Text = "'" & "From: " & dtpStart.Value.ToString("dd\/MM\/yyyy") & "'"
        rpt.DataDefinition.FormulaFields("ToDate").Text = "'" & "To:   " & dtpEnd.Value.ToString("dd\/MM\/yyyy") & "'"
        ' MinNumber is set only when a threshold was entered, so the report's default text for
        ' that field stays otherwise.
        If NumCheck(txtAbsCount.Text) > 0 Then
            rpt.DataDefinition.FormulaFields("MinNumber").Text = "'" & "Absences >   " & txtAbsCount.Text.ToString & "'"
        End If
        ' Text1 is hidden for pre-school centres, whose YTD values are all 0.
        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then rpt.ReportDefinition.ReportObjects("Text1").ObjectFormat.EnableSuppress = True

        Dim frm As New frmReportsViewer(rpt, "Absence Summary Report")
        frm.WindowState = FormWindowState.Normal
        frm.Show()

    End Sub

    ''' <summary>
    ''' Sorts the bound view by the designer column named ChildSurname; the button below does the
    ''' same with GuardianSurname.
    ''' </summary>
    Private Sub butSortByChild_Click(sender As Object, e As EventArgs) Handles butSortByChild.Click
        dgvChildGuardian.Sort(dgvChildGuardian.Columns.Item("ChildSurname"), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub butSortByGuardian_Click(sender As Object, e As EventArgs) Handles butSortByGuardian.Click
        dgvChildGuardian.Sort(dgvChildGuardian.Columns.Item("GuardianSurname"), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' Lists, for each selected child, the run of absences counted back from the end date until the
    ''' first non-absent entry. Only transactions with EntryType = 2 are read.
    ''' </summary>
    Private Sub butPrintAlert_Click(sender As Object, e As EventArgs) Handles butPrintAlert.Click

        'create the sql date range
        Dim sSQL As String = ""
        Dim StartDate As Date = dtpStart.Value
        Dim EndDate As Date = dtpEnd.Value

        If clsCentreDetails.CentreType = TypeOfCentre.PreSchool Then
            sSQL = " SELECT Children.ChildrenGuid , Children.Surname, Children.FirstName, AccountTransactions.SessionName, AccountTransactions.TransDate, AccountTransactions.SessionType, AccountTransactions.Absent, 0 as YTDAbsences " _
                & " FROM AccountTransactions, Children"
            sSQL = sSQL & " WHERE AccountTransactions.ChildGuid = Children.ChildrenGuid AND AccountTransactions.EntryType = 2 And " _
                     & " (AccountTransactions.TransDate >= '" & dtpStart.Value.ToString("yyyy-MM-dd") & "' And  AccountTransactions.TransDate <= '" & dtpEnd.Value.ToString("yyyy-MM-dd") & "') "

            ' Dates descend within each child, so the loop meets the most recent entries first.
            sSQL = sSQL & " ORDER BY     Children.Surname, Children.FirstName, TransDate Desc "
        Else
            sSQL = " SELECT Children.ChildrenGuid , Children.Surname, Children.FirstName, AccountTransactions.SessionName, AccountTransactions.TransDate, AccountTransactions.SessionType, AccountTransactions.Absent, CCSEnrolments.AbsenceCount as YTDAbsences  " _
             & " FROM AccountTransactions, Children, CCSEnrolments "
            sSQL = sSQL & " WHERE AccountTransactions.ChildGuid = Children.ChildrenGuid AND AccountTransactions.EntryType = 2 And " _
                    & " CCSEnrolments.childGuid = Children.ChildrenGuid and " _
                    & " (AccountTransactions.TransDate >= '" & dtpStart.Value.ToString("yyyy-MM-dd") & "' And  AccountTransactions.TransDate <= '" & dtpEnd.Value.ToString("yyyy-MM-dd") & "') "

            ' As in the summary, the threshold keeps only enrolments whose AbsenceCount is
            ' strictly greater than the entered number.
            If NumCheck(txtAbsCount.Text) > 0 Then
                sSQL = sSQL & " and CCSEnrolments.AbsenceCount > " & NumCheck(txtAbsCount.Text)
            End If

            sSQL = sSQL & " ORDER BY     Children.Surname, Children.FirstName, TransDate Desc "
        End If

        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable(sSQL)
        Dim sds As New dsAbsenceReport
        Dim sdsRow As dsAbsenceReport.AbsenceAlertRow = Nothing
        Dim sChild As String = ""
        Dim sNew As Boolean = True
        Dim selected As Boolean = False

        ' Here sNew means "this child's current absence streak has ended". It is cleared at each
        ' new child and set at that child's first non-absent row, after which the rest of the
        ' child's rows are skipped.
        For Each r As DataRow In dt.Rows
            If sChild <> r("ChildrenGuid") Then
                sChild = r("ChildrenGuid")
                selected = False
                sNew = False
            End If
            If Not sNew Then
                ' The selection check is repeated for every row until the streak ends, not just
                ' once per child.
                With dgvChildGuardian
                    For Each dRow As DataGridViewRow In .SelectedRows
                        If dRow.DataBoundItem IsNot Nothing AndAlso dRow.DataBoundItem.item("ChildrenGuid") = sChild Then
                            selected = True
                            Exit For
                        End If
                    Next dRow
                End With

                If selected Then
                    If BoolCheck(r("Absent")) Then
                        ' Each absent row becomes its own alert line, holding the date formatted
                        ' as day/month/year and the session name.
                        sdsRow = sds.AbsenceAlert.NewRow
                        sdsRow.Surname = r("Surname").ToString
                        sdsRow.Firstname = r("Firstname").ToString
                        sdsRow.DateOfAbsence = CDate(r("TransDate")).ToString("dd\/MM\/yyyy")
                        sdsRow.SessionType = r("SessionName").ToString
                        sds.AbsenceAlert.AddAbsenceAlertRow(sdsRow)
                    Else
                        ' Reaching an attended session stops the listing. For example, absences on
                        ' 30 and 29 June followed by attendance on 28 June give two lines, and any
                        ' earlier absences are not shown.
                        sNew = True
                    End If
                End If
            End If
        Next

        Dim rpt As New crtAbsenceAlert
        rpt.SetDataSource(sds)

        rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "") & "'"
        rpt.DataDefinition.FormulaFields("FromDate").Text = "'" & "From: " & dtpStart.Value.ToString("dd\/MM\/yyyy") & "'"
        rpt.DataDefinition.FormulaFields("ToDate").Text = "'" & "To:   " & dtpEnd.Value.ToString("dd\/MM\/yyyy") & "'"
        If NumCheck(txtAbsCount.Text) > 0 Then
            rpt.DataDefinition.FormulaFields("MinNumber").Text = "'" & "Absences >   " & txtAbsCount.Text.ToString & "'"
        End If

        ' The alert report is opened with the same window title as the summary report.
        Dim frm As New frmReportsViewer(rpt, "Absence Summary Report")
        frm.WindowState = FormWindowState.Normal
        frm.Show()

    End Sub


End Class
