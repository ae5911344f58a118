' Builds and shows a daily school-transport report for the schools picked in the list box. The
' Load handler fills the school list, the Monday–Friday grid and eight footer text boxes,
' restoring the footer boxes from centre settings. Print turns the selected schools into an SQL
' filter with GetSelectedSchools and fills dtReportDataTable through CreateReportData, which reads
' that filter from SelectedSchoolID. It then binds the table to one of two report layouts, sets
' the formula fields and footer visibility, and shows the viewer. After the viewer closes, Print
' saves the footer text back to centre settings.
Imports CrystalDecisions.CrystalReports.Engine
Imports DordaNia.Reports
Imports System.ComponentModel
Imports DordaNia.Services

''' <summary>
''' Hosted as a user control and driven from outside through IPrint.Print. The day grid, school list
''' and footer check boxes are read only when Print runs, not when they change.
''' </summary>
Public Class CtrlSchoolTransport
    Inherits UserControl
    Implements IPrint

    ''' <summary>
    ''' Holds the Schools table added in Load, and is replaced by a new dsReportsTransport each time
    ''' CreateReportData runs.
    ''' </summary>
    Private dsReportDataSet As New DataSet

    ''' <summary>
    ''' Rebuilt from scratch by CreateReportData on every Print, so rows from an earlier print never
    ''' carry over. It is the table bound to the report.
    ''' </summary>
    Private dtReportDataTable As DataTable

    ''' <summary>
    ''' Set only from the constructor argument.
    ''' </summary>
    Private strReportFormat As String

    ''' <summary>
    ''' Holds either an empty string, meaning no school is selected, or a complete WHERE condition
    ''' of the form "SchoolTransport.SchoolGuid in (...)". CreateReportData pastes it straight after
    ''' "Where".
    ''' </summary>
    Private SelectedSchoolID As String = ""

    ''' <summary>
    ''' The report format passed in is stored before Load runs. The layout actually used is chosen
    ''' in Print from rbReportFormatInOut.
    ''' </summary>
    Sub New(ReportFormat As String)

        ' This call is required by the designer.
        InitializeComponent()

        strReportFormat = ReportFormat
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Runs once when the control loads. The day grid rows are added here in a fixed order, and
    ''' CreateReportData relies on that order by index.
    ''' </summary>
    Private Sub CtrlSchoolTransport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reads only visible classifications of the schools type, sorted by name, so the list box
        ' order is alphabetical.
        Dim dtTable = Vars.gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.SchoolsType & "  and Visible = True order by Name")
        dtTable.TableName = "Schools"
        ' The table is named "Schools" before it joins the dataset, so it can be told apart from
        ' any other table added there.
        dsReportDataSet.Tables.Add(dtTable)
        ' The list shows each school's Name, and each item carries its ClassificationsGuid.
        ' GetSelectedSchools reads that Guid from each selected DataRowView.
        lbSchools.DataSource = dtTable
        lbSchools.DisplayMember = "Name"
        lbSchools.ValueMember = "ClassificationsGuid"

        ' Add Days rows
        dgvDays.Rows.Add(5)
        ' Row index 0 to 4 stands for Monday to Friday. CreateReportData reads the AM and PM cells
        ' by these same indexes, so reordering these rows would pair days with the wrong flags.
        dgvDays.Rows(0).Cells("Days").Value = "Monday"
        dgvDays.Rows(1).Cells("Days").Value = "Tuesday"
        dgvDays.Rows(2).Cells("Days").Value = "Wednesday"
        dgvDays.Rows(3).Cells("Days").Value = "Thursday"
        dgvDays.Rows(4).Cells("Days").Value = "Friday"

        ' Each footer box falls back to an empty string when its key has never been saved. An
        ' empty box leaves its footer field hidden in Print.
        Dim _centreSettings As IReadOnlyDictionary(Of String, Object) = CentreSettingsManager.GetAll(False)

        'Get last custom footer data
        txtCustomFooter1.Text = _centreSettings.GetOrDefault("TransportReportFooterField1", "")
        txtCustomFooter2.Text = _centreSettings.GetOrDefault("TransportReportFooterField2", "")
        txtCustomFooter3.Text = _centreSettings.GetOrDefault("TransportReportFooterField3", "")
        txtCustomFooter4.Text = _centreSettings.GetOrDefault("TransportReportFooterField4", "")
        txtCustomFooter5.Text = _centreSettings.GetOrDefault("TransportReportFooterField5", "")
        txtCustomFooter6.Text = _centreSettings.GetOrDefault("TransportReportFooterField6", "")
        txtCustomFooter7.Text = _centreSettings.GetOrDefault("TransportReportFooterField7", "")
        txtCustomFooter8.Text = _centreSettings.GetOrDefault("TransportReportFooterField8", "")
    End Sub
    ''' <summary>
    ''' Order matters here: the filter must be built before CreateReportData, because that method
    ''' reads SelectedSchoolID rather than taking a parameter. With nothing selected, Print warns
    ''' the user and returns before any query or report is created.
    ''' </summary>
    Public Sub Print() Implements IPrint.Print

        ' GetSelectedSchools already stores its result in SelectedSchoolID. This line stores the
        ' same value again.
        SelectedSchoolID = GetSelectedSchools()
        If SelectedSchoolID = "" Then
            MsgBox("Opps - Forgot to select any Schools", , "Really!")
            Exit Sub
        End If
        CreateReportData()


        ' Create the report
        Dim rptReport As ReportDocument
        ' The in/out radio button picks the time-in/time-out layout. Any other state falls back to
        ' the plain daily layout. Both layouts are given the same data table and footer object
        ' names below.
        If rbReportFormatInOut.Checked Then
            rptReport = New crtSchoolTransportDailyTimeInTimeOut
        Else
            rptReport = New crtSchoolTransportDaily
        End If

        ' The data source is set before the formula fields and report objects are changed. Both
        ' layouts must define every column in the SchoolTransportReport table.
        rptReport.SetDataSource(dtReportDataTable)

        ' Crystal formula text must be a quoted string literal, so any single quote in the name is
        ' doubled. For example, the name O'Neill becomes the formula ' 'O''Neill''.
        rptReport.DataDefinition.FormulaFields("CentreName").Text = " '" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

        ' All eight footer text objects and their lines start out suppressed. The two blocks below
        ' unhide only the fields that are both enabled and non-empty, so a blank box never leaves
        ' an empty line on the report.
        rptReport.ReportDefinition.ReportObjects("FooterField11").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField21").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField31").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField41").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField51").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField61").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField71").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField81").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField1Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField2Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField3Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField4Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField5Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField6Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField7Line").ObjectFormat.EnableSuppress = True
        rptReport.ReportDefinition.ReportObjects("FooterField8Line").ObjectFormat.EnableSuppress = True

        ' The left group covers boxes 1 to 4 and the right group covers boxes 5 to 8. Each field
        ' is shown only if its group check box is ticked and its text box is not empty. Text in
        ' hidden boxes is not printed, but it is still saved below.
        If chkCustomFieldsLeft.Checked Then
            If txtCustomFooter1.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField1").Text = "'" & txtCustomFooter1.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField11").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField1Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter2.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField2").Text = "'" & txtCustomFooter2.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField21").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField2Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter3.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField3").Text = "'" & txtCustomFooter3.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField31").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField3Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter4.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField4").Text = "'" & txtCustomFooter4.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField41").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField4Line").ObjectFormat.EnableSuppress = False
            End If
        End If

        ' Same pattern as the left group. For example, with the right group ticked and only box 6
        ' filled, FooterField61 and FooterField6Line are shown and the other right-side objects
        ' stay suppressed.
        If chkCustomFieldsRight.Checked Then
            If txtCustomFooter5.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField5").Text = "'" & txtCustomFooter5.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField51").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField5Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter6.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField6").Text = "'" & txtCustomFooter6.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField61").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField6Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter7.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField7").Text = "'" & txtCustomFooter7.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField71").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField7Line").ObjectFormat.EnableSuppress = False
            End If
            If txtCustomFooter8.Text.Length > 0 Then
                rptReport.DataDefinition.FormulaFields("FooterField8").Text = "'" & txtCustomFooter8.Text.Replace("'", "''") & "'"
                rptReport.ReportDefinition.ReportObjects("FooterField81").ObjectFormat.EnableSuppress = False
                rptReport.ReportDefinition.ReportObjects("FooterField8Line").ObjectFormat.EnableSuppress = False
            End If
        End If

        ' Send to report to the viewer
        Try
            ' ShowDialog blocks until the viewer closes. All eight footer boxes are then saved,
            ' whatever the check boxes say. If the viewer throws, the message is shown and the
            ' settings are not saved.
            Dim fReportViewer = New frmReportsViewer(rptReport, "School Transport Report")
            fReportViewer.ShowDialog()
            fReportViewer.Dispose()

            'Save the footer fields
            CentreSettingsManager.SaveValue("TransportReportFooterField1", txtCustomFooter1.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField2", txtCustomFooter2.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField3", txtCustomFooter3.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField4", txtCustomFooter4.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField5", txtCustomFooter5.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField6", txtCustomFooter6.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField7", txtCustomFooter7.Text)
            CentreSettingsManager.SaveValue("TransportReportFooterField8", txtCustomFooter8.Text)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Expands each child-school row into one report row per selected session. For each child row,
    ''' Monday to Friday mornings come first, then Monday to Friday afternoons. The outer order
    ''' follows the query: school name, then surname, then first name.
    ''' </summary>
    Private Sub CreateReportData()
        Dim SQL As String

        ' SchoolTransport.* supplies the AMMon…PMFri flags and the AMComment and PMComment columns
        ' read below. The school's Text1 and Text2 are renamed SchoolComment and SchoolTime for
        ' the report columns. The selected-school condition from GetSelectedSchools becomes the
        ' whole WHERE clause.
        SQL = " SELECT Classifications.Name, SchoolTransport.*, Classifications.Text1 as SchoolComment, Classifications.Text2 as SchoolTime, Children.Surname, Children.FirstName, Children.DOB " & _
              " FROM (SchoolTransport INNER JOIN Children ON SchoolTransport.ChildGuid = Children.ChildrenGuid) INNER JOIN Classifications ON SchoolTransport.SchoolGuid = Classifications.ClassificationsGuid " & _
              " Where " & SelectedSchoolID & _
              " ORDER BY Classifications.Name, Children.Surname, Children.Firstname "


        ' Inner joins drop any transport row whose child or school is missing from Children or
        ' Classifications.
        Dim dtTable = Vars.gblDBConnector.GetDataTable(SQL)

        ' A fresh typed table is created here, so each Print starts from zero rows.
        dsReportDataSet = New dsReportsTransport
        dtReportDataTable = New dsReportsTransport.SchoolTransportReportDataTable

        ' Printed in place of a child's comment when that comment is blank, leaving a line to
        ' write on.
        Dim strDashes As String = "..............................................."
        ' A row is produced only when the child's flag for that day and session passes BoolCheck
        ' and the matching grid cell is ticked. The conditions use And, not AndAlso, so both sides
        ' are always evaluated. For example, a child with AMMon and PMFri set, with Monday AM and
        ' Friday PM ticked, yields two rows: DayNumber 1 AM and DayNumber 5 PM.
        For Each drRow As DataRow In dtTable.Rows ' Cycle through main dataset table

            ' Monday Morning
            If modLibrary.BoolCheck(drRow("AMMon")) And dgvDays.Rows(0).Cells("AM").Value = True Then ' Monday Morning
                ' NewRow only creates the row with the table's schema. The row is not part of the
                ' table until Rows.Add at the end of the block.
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "AM"
                drNewRow("SchoolName") = drRow("Name").ToString
                ' DayNumber runs 1 for Monday to 5 for Friday. Together with AMPM it lets the
                ' report group and order by session.
                drNewRow("DayNumber") = 1
                drNewRow("DailyHeading") = "Monday Morning School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                ' CDate(Nothing) is DateTime.MinValue, so an age is computed only when the checked
                ' DOB is later than that. Otherwise the age cell gets a single space.
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                ' A comment that is empty or all blanks, once trimmed, is not greater than " ", so
                ' the dashes are used instead. For example, "Late pickup" is kept as written,
                ' while "   " becomes the dashes.
                drNewRow("ChildsComment") = If(Trim(drRow("AMComment").ToString) > " ", drRow("AMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Tuesday Morning
            If modLibrary.BoolCheck(drRow("AMTue")) And dgvDays.Rows(1).Cells("AM").Value = True Then ' Tuesday Morning
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "AM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 2
                drNewRow("DailyHeading") = "Tuesday Morning School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("AMComment").ToString) > " ", drRow("AMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Wednesday Morning
            If modLibrary.BoolCheck(drRow("AMWed")) And dgvDays.Rows(2).Cells("AM").Value = True Then ' Wednesday Morning
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "AM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 3
                drNewRow("DailyHeading") = "Wednesday Morning School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("AMComment").ToString) > " ", drRow("AMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Thursday Morning
            If modLibrary.BoolCheck(drRow("AMThu")) And dgvDays.Rows(3).Cells("AM").Value = True Then ' Thursday Morning
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "AM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 4
                drNewRow("DailyHeading") = "Thursday Morning School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("AMComment").ToString) > " ", drRow("AMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Friday Morning
            If modLibrary.BoolCheck(drRow("AMFri")) And dgvDays.Rows(4).Cells("AM").Value = True Then ' Friday Morning
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "AM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 5
                drNewRow("DailyHeading") = "Friday Morning School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("AMComment").ToString) > " ", drRow("AMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If

            ' Monday Afternoon
            If modLibrary.BoolCheck(drRow("PMMon")) And dgvDays.Rows(0).Cells("PM").Value = True Then ' Monday Afternoon
                ' Afternoon blocks mirror the morning blocks but read the PM flags, the grid's PM
                ' column and PMComment, and tag the row "PM".
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "PM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 1
                drNewRow("DailyHeading") = "Monday Afternoon School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                ' The afternoon comment comes from PMComment, so morning and afternoon notes for
                ' the same child stay separate.
                drNewRow("ChildsComment") = If(Trim(drRow("PMComment").ToString) > " ", drRow("PMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Tuesday Afternoon
            If modLibrary.BoolCheck(drRow("PMTue")) And dgvDays.Rows(1).Cells("PM").Value = True Then ' Tuesday Afternoon
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "PM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 2
                drNewRow("DailyHeading") = "Tuesday Afternoon School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("PMComment").ToString) > " ", drRow("PMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Wednesday Afternoon
            If modLibrary.BoolCheck(drRow("PMWed")) And dgvDays.Rows(2).Cells("PM").Value = True Then ' Wednesday Afternoon
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "PM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 3
                drNewRow("DailyHeading") = "Wednesday Afternoon School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("PMComment").ToString) > " ", drRow("PMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Thursday Afternoon
            If modLibrary.BoolCheck(drRow("PMThu")) And dgvDays.Rows(3).Cells("PM").Value = True Then ' Thursday Afternoon
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "PM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 4
                drNewRow("DailyHeading") = "Thursday Afternoon School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("PMComment").ToString) > " ", drRow("PMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If
            ' Friday Afternoon
            If modLibrary.BoolCheck(drRow("PMFri")) And dgvDays.Rows(4).Cells("PM").Value = True Then ' Friday Afternoon
                Dim drNewRow As DataRow = dtReportDataTable.NewRow
                drNewRow("AMPM") = "PM"
                drNewRow("SchoolName") = drRow("Name").ToString
                drNewRow("DayNumber") = 5
                drNewRow("DailyHeading") = "Friday Afternoon School Transport"
                drNewRow("SchoolTime") = drRow("SchoolTime").ToString
                drNewRow("SchoolComment") = drRow("SchoolComment").ToString
                drNewRow("Surname") = drRow("Surname").ToString
                drNewRow("Firstname") = drRow("Firstname").ToString
                drNewRow("ChildsAge") = If(modLibrary.DateCheck(drRow("DOB")) > CDate(Nothing), modDateRoutines.GetAge(modLibrary.DateCheck(drRow("DOB")), "YM", #1/1/1980#), " ")
                drNewRow("ChildsComment") = If(Trim(drRow("PMComment").ToString) > " ", drRow("PMComment").ToString, strDashes)
                dtReportDataTable.Rows.Add(drNewRow)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Builds a SQL IN condition from the Guids of the selected list items, doubling any quote
    ''' inside a Guid. For example, two selections a and b give "  SchoolTransport.SchoolGuid in
    ''' ('a','b')". With no selection the result is an empty string, which Print treats as "nothing
    ''' selected".
    ''' </summary>
    Private Function GetSelectedSchools() As String

        ' The field is reset first, because the loop below appends to it. Without this reset, a
        ' second Print would also include the schools from the first.
        SelectedSchoolID = ""

        For Each drRow As DataRowView In lbSchools.SelectedItems
            ' Each Guid is followed by a comma, so the string always ends with one trailing comma
            ' when at least one school is selected.
            SelectedSchoolID &= "'" & drRow("ClassificationsGuid").ToString.Replace("'", "''") & "',"

        Next

        ' TrimEnd removes that trailing comma before the list is wrapped in "in (...)".
        SelectedSchoolID = "  SchoolTransport.SchoolGuid in (" & SelectedSchoolID.TrimEnd(",") & ")"
        ' An empty selection produces exactly this text with nothing between the parentheses. It
        ' is turned back into "" so Print can stop before running a query with an empty IN list.
        If SelectedSchoolID = "  SchoolTransport.SchoolGuid in ()" Then
            SelectedSchoolID = ""
        End If

        Return SelectedSchoolID

    End Function
    ''' <summary>
    ''' The button's own caption records which action comes next. Selecting or clearing schools by
    ''' hand does not change the caption, so the next click may only repeat the current state.
    ''' </summary>
    Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
        If butSelectAll.Text = "All" Then
            For Index = 0 To lbSchools.Items.Count - 1 ' Select all schools
                lbSchools.SetSelected(Index, True)
            Next

            butSelectAll.Text = "Clear"
        Else
            For Index = 0 To lbSchools.Items.Count - 1 ' Clear all schools
                lbSchools.SetSelected(Index, False)
            Next

            butSelectAll.Text = "All"
        End If
    End Sub

    ''' <summary>
    ''' Only shows or hides boxes 1 to 4. Print reads the check box itself, not the boxes'
    ''' visibility, to decide what goes on the report.
    ''' </summary>
    Private Sub chkCustomFieldsLeft_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomFieldsLeft.CheckedChanged
        txtCustomFooter1.Visible = chkCustomFieldsLeft.Checked
        txtCustomFooter2.Visible = chkCustomFieldsLeft.Checked
        txtCustomFooter3.Visible = chkCustomFieldsLeft.Checked
        txtCustomFooter4.Visible = chkCustomFieldsLeft.Checked
    End Sub

    ''' <summary>
    ''' Does the same for boxes 5 to 8 under the right-hand check box. Hidden boxes keep their text,
    ''' and Print still saves it.
    ''' </summary>
    Private Sub chkUserFieldsRight_CheckedChanged(sender As Object, e As EventArgs) Handles chkCustomFieldsRight.CheckedChanged
        txtCustomFooter5.Visible = chkCustomFieldsRight.Checked
        txtCustomFooter6.Visible = chkCustomFieldsRight.Checked
        txtCustomFooter7.Visible = chkCustomFieldsRight.Checked
        txtCustomFooter8.Visible = chkCustomFieldsRight.Checked
    End Sub

End Class
