' Builds and shows a school transport report for one year-week, and also holds a second,
' roll-style report path. On load it lists visible schools, fills the type-of-care choices and
' loads the eight saved footer texts. Print checks the week, the selected schools, the ticked
' weekdays and the type of care, then stores them as SQL fragments in fields.
' CreateReportDataAccountSch reads those fields to query fee bookings and fill dtReportDataTable,
' which Print binds to a Crystal report along with the footer formulas. Printx and
' CreateReportDataAccount work the same way but pad each class-and-date group with filler rows for
' a roll report.
Imports MTGCCombobox
Imports PdfSharp
Imports VALLANOR.CCS.Client
Imports CrystalDecisions.CrystalReports.Engine
Imports EVNEFEN.modCareTypes
Imports EVNEFEN.modPublicVars

Public Class CtrlSchoolTransportByAttendance
    Implements IPrint

    ''' <summary>
    ''' Holds the Schools table added on load; CreateReportDataAccountSch later replaces it with a
    ''' new dsReportsTransport.
    ''' </summary>
    Private dsReportDataSet As New DataSet
	''' <summary>
	''' Filled by either CreateReportDataAccountSch or CreateReportDataAccount and bound as the data
	''' source of the report that Print or Printx shows.
	''' </summary>
	Private dtReportDataTable As DataTable

	''' <summary>
	''' Year-week text, four characters, that both queries match against
	''' AccountTransactions.YearWeek. txtWeekNo_TextChanged clears it on every edit and sets it
	''' again only when the text validates.
	''' </summary>
	Private SelectedWeek As String
	Private bMondaySelected As Boolean
	Private bTuesdaySelected As Boolean
	Private bWednesdaySelected As Boolean
	Private bThursdaySelected As Boolean
	Private bFridaySelected As Boolean
	Private bSaturdaySelected As Boolean
	Private bSundaySelected As Boolean
	''' <summary>
	''' SQL IN list of quoted dates built by Print, such as ('M','M+2') for Monday and Wednesday;
	''' CreateReportDataAccountSch puts it straight into its WHERE clause.
	''' </summary>
	Private weekdays As String
	''' <summary>
	''' SQL IN list of school GUIDs, with a leading space, built by Print from the list box
	''' selection.
	''' </summary>
	Private SelectedSchoolsGuid As String = ""
	''' <summary>
	''' WHERE fragment for type of care; which column it tests depends on the centre type.
	''' </summary>
	Private sqlTypeOfCare As String
	Private strReportFormat As String
	''' <summary>
	''' Reset to True by Print before the query and set to False by CreateReportDataAccountSch when
	''' no rows come back, so the report is shown only when there is data.
	''' </summary>
	Private ValidUserSelection = True

    ''' <summary>
    ''' A year-week passed here becomes SelectedWeek directly, but any later change to txtWeekNo
    ''' clears it again.
    ''' </summary>
    Public Sub New(Optional ReportFormat As String = "", Optional RunInAutoMode As Boolean = False, Optional AutoYearWeek As String = "")

		InitializeComponent()

		SelectedWeek = AutoYearWeek
		strReportFormat = ReportFormat

	End Sub

	''' <summary>
	''' Sets only the format text, which Printx uses as the viewer title.
	''' </summary>
	Public Sub New(ReportFormat As String)

		InitializeComponent()

		strReportFormat = ReportFormat

	End Sub

    Private Sub CtrlSchoolTransportByAttendance_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		' Each list box item ends up as a DataRowView over this table, which is why Print and
		' CreateReportDataAccount cast SelectedItems to DataRowView and read ClassificationsGUID.
		Dim dtTable As DataTable = gblDBConnector.GetDataTable("select * from Classifications where TypeID = " & TypeOfClassification.SchoolsType & "  and Visible = True  order by Name")

		dtTable.TableName = "Schools"
		dsReportDataSet.Tables.Add(dtTable)


		lbClasses.DataSource = dtTable
		lbClasses.DisplayMember = "Name"

		' Order matters: Print turns the selected index into a type-of-care number, so BSC at
		' index 0 gives 1, ASC 2 and VAC 3.
		cmbTOC.Items.Add("BSC")
		cmbTOC.Items.Add("ASC")
		cmbTOC.Items.Add("VAC")

		' -- Footer lines
		Dim settings = CentreSettingsManager.GetAll(False) 'Getting all of the centre settings in one Database Call not 1 for each setting
		txtCustomFooter1.Text = settings.GetOrDefault("TransportReportFooterField1", "")
		txtCustomFooter2.Text = settings.GetOrDefault("TransportReportFooterField2", "")
		txtCustomFooter3.Text = settings.GetOrDefault("TransportReportFooterField3", "")
		txtCustomFooter4.Text = settings.GetOrDefault("TransportReportFooterField4", "")
		txtCustomFooter5.Text = settings.GetOrDefault("TransportReportFooterField5", "")
		txtCustomFooter6.Text = settings.GetOrDefault("TransportReportFooterField6", "")
		txtCustomFooter7.Text = settings.GetOrDefault("TransportReportFooterField7", "")
		txtCustomFooter8.Text = settings.GetOrDefault("TransportReportFooterField8", "")

	End Sub

	Public Sub Print() Implements IPrint.Print

		' The length is checked here along with SelectedWeek, which the
		' TextChanged handler sets only after the text validates.
		If Len(txtWeekNo.Text) <> 4 OrElse String.IsNullOrEmpty(SelectedWeek) Then
			MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
			Exit Sub
		End If

		SelectedSchoolsGuid = ""

		' Two selected schools A and B give 'A','B', after the trim " ('A','B')", and no selection
		' gives " ()", which the check below rejects.
		For Each oDataRowView As DataRowView In lbClasses.SelectedItems

			SelectedSchoolsGuid &= ("'" & oDataRowView("ClassificationsGUID") & "',")

		Next

		SelectedSchoolsGuid = SelectedSchoolsGuid.TrimEnd(",")

		SelectedSchoolsGuid = " (" & SelectedSchoolsGuid & ")"


		If SelectedSchoolsGuid = " ()" Then
			MsgBox("No Selected School", MsgBoxStyle.OkOnly, "No School have been selected")
			Exit Sub

		End If

		bMondaySelected = chkMonday.Checked
		bTuesdaySelected = chkTuesday.Checked
		bWednesdaySelected = chkWednesday.Checked
		bThursdaySelected = chkThursday.Checked
		bFridaySelected = chkFriday.Checked

		If clsCentreDetails.CentreType = TypeOfCentre.OSHC Then
			If cmbTOC.SelectedIndex = -1 Then MsgBox("No Type of Care Selected", MsgBoxStyle.OkOnly, "OOPS - Type of Care Required") : Exit Sub
			' For OSHC centres the filter is on the booking's type-of-care number; for any other
			' centre type it is on the session class code matching the chosen text.
			sqlTypeOfCare = " AccountTransactions.TypeOfCare = " & cmbTOC.SelectedIndex + 1
		Else
			If cmbTOC.SelectedIndex = -1 Then MsgBox("No Type of Care Selected", MsgBoxStyle.OkOnly, "OOPS - Type of Care Required") : Exit Sub
			' Backslashes are doubled as well as single quotes, so the text sits safely inside the
			' quoted SQL literal.
			sqlTypeOfCare = " Classifications.Code = '" & cmbTOC.Text.ToString.Replace("\", "\\").Replace("'", "''") & "'"
		End If

		Dim dtMonStartDate As Date
		' Each ticked day is the Monday of the week plus 0 to 4 days, written as yyyy-MM-dd so the
		' database compares it with TransDate.
		dtMonStartDate = GetMondayDateFromYW(SelectedWeek)
		weekdays = "("
		If bMondaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.ToString("yyyy-MM-dd") & "',")

		End If

		If bTuesdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(1).ToString("yyyy-MM-dd") & "',")

		End If

		If bWednesdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(2).ToString("yyyy-MM-dd") & "',")

		End If

		If bThursdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(3).ToString("yyyy-MM-dd") & "',")

		End If

		If bFridaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(4).ToString("yyyy-MM-dd") & "',")

		End If

		If bSaturdaySelected = True Then
			weekdays &= ("#" & dtMonStartDate.AddDays(5).ToString("yyyy-MM-dd") & "#,")

		End If

		If bSundaySelected = True Then
			weekdays &= ("#" & dtMonStartDate.AddDays(6).ToString("yyyy-MM-dd") & "#,")

		End If

		weekdays = weekdays.TrimEnd(",")

		weekdays &= (")")

		If weekdays = "()" Then
			MsgBox("Please select at least one weekday")
			Exit Sub
		End If

		' Must be reset before every run; otherwise a previous empty result would keep blocking
		' the report.
		ValidUserSelection = True

		CreateReportDataAccountSch()

		If ValidUserSelection Then
			Dim rpt As ReportDocument
			' The radio button picks between the two transport report layouts; both get the same
			' data table and the same formula fields.
			If rbReportFormatInOut.Checked Then
				rpt = New crtSchoolTransportDailyTimeInTimeOut

			Else
				rpt = New crtSchoolTransportDaily
			End If

			rpt.SetDataSource(dtReportDataTable)

			' Crystal formula text must be a quoted string literal, hence the surrounding quotes
			' and doubled single quotes.
			rpt.DataDefinition.FormulaFields("CentreName").Text = " '" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

			' All sixteen footer objects are hidden first. The blocks below unhide a field and its
			' line only when its side checkbox is ticked and its text is not empty, so a blank
			' text box leaves no empty line on the page.
			rpt.ReportDefinition.ReportObjects("FooterField11").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField21").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField31").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField41").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField51").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField61").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField71").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField81").ObjectFormat.EnableSuppress = True

			rpt.ReportDefinition.ReportObjects("FooterField1Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField2Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField3Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField4Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField5Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField6Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField7Line").ObjectFormat.EnableSuppress = True
			rpt.ReportDefinition.ReportObjects("FooterField8Line").ObjectFormat.EnableSuppress = True

			If chkCustomFieldsLeft.Checked = True Then
				If txtCustomFooter1.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField1").Text = "'" & txtCustomFooter1.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField11").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField1Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter2.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField2").Text = "'" & txtCustomFooter2.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField21").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField2Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter3.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField3").Text = "'" & txtCustomFooter3.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField31").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField3Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter4.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField4").Text = "'" & txtCustomFooter4.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField41").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField4Line").ObjectFormat.EnableSuppress = False
				End If
			End If

			If chkCustomFieldsRight.Checked = True Then
				If txtCustomFooter5.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField5").Text = "'" & txtCustomFooter5.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField51").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField5Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter6.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField6").Text = "'" & txtCustomFooter6.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField61").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField6Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter7.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField7").Text = "'" & txtCustomFooter7.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField71").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField7Line").ObjectFormat.EnableSuppress = False
				End If

				If txtCustomFooter8.Text.Length > 0 Then
					rpt.DataDefinition.FormulaFields("FooterField8").Text = "'" & txtCustomFooter8.Text.Replace("'", "''") & "'"
					rpt.ReportDefinition.ReportObjects("FooterField81").ObjectFormat.EnableSuppress = False
					rpt.ReportDefinition.ReportObjects("FooterField8Line").ObjectFormat.EnableSuppress = False
				End If
			End If

			' Footer texts are saved only after the viewer closes without an exception, and all
			' eight are saved whatever the side checkboxes show, so hidden text boxes keep their
			' stored values.
			Try
				Dim frm As New frmReportsViewer(rpt, "School Transport Report")
				frm.ShowDialog()
				frm.Dispose()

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
		End If

	End Sub

	''' <summary>
	''' Roll-style variant: it checks only the text length and then takes SelectedWeek from the box
	''' itself rather than from the validated field.
	''' </summary>
	Public Sub Printx()
		If Len(txtWeekNo.Text) <> 4 Then
			MsgBox("Hey - Dont forget to enter a valid week number.", MsgBoxStyle.OkOnly, "Week Number 1st")
			Exit Sub
		End If

		bMondaySelected = chkMonday.Checked
		bTuesdaySelected = chkTuesday.Checked
		bWednesdaySelected = chkWednesday.Checked
		bThursdaySelected = chkThursday.Checked
		bFridaySelected = chkFriday.Checked

		SelectedWeek = txtWeekNo.Text

		CreateReportDataAccount()

		Dim rpt As New crtTeachersRoll

		rpt.SetDataSource(dtReportDataTable)

		' Unlike Print, the viewer opens only when the padded table has rows; otherwise the user
		' is told no bookings were found.
		rpt.DataDefinition.FormulaFields("CentreName").Text = "'" & clsCentreDetails.CentreName.Replace("'", "''") & "'"

		If dtReportDataTable Is Nothing = False AndAlso dtReportDataTable.Rows.Count > 0 Then
			Try
				Dim frm As New frmReportsViewer(rpt, strReportFormat)
				frm.ShowDialog()
				frm.Dispose()
			Catch ex As Exception
				MsgBox(ex.Message)
			End Try
		Else
			MsgBox("No Bookings Found for Selection", MsgBoxStyle.OkOnly, "Try Another Range")
		End If
	End Sub

	''' <summary>
	''' Fills dtReportDataTable with one transport row per fee booking, ordered by date, school and
	''' child name. It relies on SelectedWeek, weekdays, SelectedSchoolsGuid and sqlTypeOfCare
	''' having been set by Print first.
	''' </summary>
	Private Sub CreateReportDataAccountSch()

		Dim dsSourceData As DataTable
		Dim sdtSetup As String
		Dim dtReTurnDate As DateTime = Nothing

		dtReportDataTable = New dsReportsRolls.DailyRollDataTable

		' Classifications is joined twice: once through the session for the class code and time,
		' and once as Classifications_1 through the child's school for the school name and
		' comment. The type-of-care fragment is appended only for OSHC and long day care centres.
		sdtSetup = " SELECT AccountTransactions.YearWeek, AccountTransactions.TransDate, AccountTransactions.Absent, AccountTransactions.TypeOfCare, Children.ChildrenGUID, Children.Surname, Children.FirstName, Children.DOB, Children.TransportRollComment, AccountTransactions.EntryType, Sessions.Name as SessionName, Classifications.ClassificationsGUID, Classifications.Code as ClassCode, Classifications.Name as ClassName, Classifications_1.ClassificationsGUID, Classifications_1.Name as SchoolName, Classifications_1.Text1 as SchoolComment, Classifications.Text2 as SchoolTime " & _
				   " FROM (((AccountTransactions INNER JOIN Children ON AccountTransactions.ChildGUID = Children.ChildrenGUID) INNER JOIN Sessions ON AccountTransactions.EntryGuid = Sessions.SessionsGUID) INNER JOIN Classifications ON Sessions.ClassGUID = Classifications.ClassificationsGUID) INNER JOIN Classifications AS Classifications_1 ON Children.SchoolGuid = Classifications_1.ClassificationsGUID " & _
				   " WHERE AccountTransactions.EntryType  = " & EntryTypes.Fees & " And AccountTransactions.YearWeek = '" & SelectedWeek & "' And AccountTransactions.TransDate In " & weekdays & " And Classifications_1.ClassificationsGUID In " & SelectedSchoolsGuid & If(clsCentreDetails.CentreType = TypeOfCentre.OSHC, " And " & sqlTypeOfCare, "") & If(clsCentreDetails.CentreType = TypeOfCentre.LongDayCare, " And  " & sqlTypeOfCare, "") & " Order By AccountTransactions.TransDate, Classifications_1.Name, Children.Surname, Children.Firstname "

		dsSourceData = gblDBConnector.GetDataTable(sdtSetup)

		' No rows means no report. The flag stops Print from building one, and the table is left
		' as the empty DailyRoll table created above.
		If dsSourceData.Rows.Count = 0 Then
			MsgBox("No Bookings Found for Selection", MsgBoxStyle.OkOnly, "Try Another Range")
			ValidUserSelection = False
			Return
		End If

		dsReportDataSet = New dsReportsTransport
		dtReportDataTable = New dsReportsTransport.SchoolTransportReportDataTable

		For Each rtRow As DataRow In dsSourceData.Rows

			' An empty comment becomes a dotted line so there is a blank to write on in the
			' printed report.
			Dim ComentRet As String = If(dbNullCheck(rtRow("TransportRollComment")) = "", "...............................................", rtRow("TransportRollComment"))
			Dim NewDBrow As DataRow = dtReportDataTable.NewRow

			' Weekday's default week starts on Sunday, so a Monday booking gives 2 and a Friday
			' gives 6.
			NewDBrow("DayNumber") = Weekday(CDate(rtRow("TransDate")))
			'######TypeOfCare
			Select Case rtRow("TypeOfCare")
				Case TypeOfCare.BeforeSchoolCare
					NewDBrow("AMPM") = "AM"
				Case TypeOfCare.AfterSchoolCare
					NewDBrow("AMPM") = "PM"
				Case TypeOfCare.VacationalCare
					NewDBrow("AMPM") = "VAC"
				Case TypeOfCare.LongDayCare
					' Each Case yields a code such as "ASC" only when ClassCode contains it, and
					' then matches only if ClassCode equals that code. A class code of exactly
					' "ASC" gives PM.
					Select Case rtRow("ClassCode")
						Case If(rtRow("ClassCode").ToString.Contains("ASC"), "ASC", "")
							NewDBrow("AMPM") = "PM"
						Case If(rtRow("ClassCode").ToString.Contains("BSC"), "BSC", "")
							NewDBrow("AMPM") = "AM"
						Case If(rtRow("ClassCode").ToString.Contains("VAC"), "VAC", "")
							NewDBrow("AMPM") = "VAC"
						Case Else
							NewDBrow("AMPM") = ""
					End Select
			End Select
			NewDBrow("SchoolName") = rtRow("SchoolName").ToString
			Dim TransDate = DateCheck(rtRow("TransDate"))
			' The heading is the day name plus the date, such as "Monday  dd/MM/yyyy - Transport
			' Report", which groups rows by day.
			NewDBrow("DailyHeading") = TransDate.ToString("dddd") & "  " & TransDate.ToString("dd/MM/yyyy") & " - Transport Report"
			NewDBrow("SchoolTime") = rtRow("SchoolTime").ToString
			NewDBrow("SchoolComment") = rtRow("SchoolComment").ToString
			NewDBrow("Surname") = rtRow("Surname").ToString
			NewDBrow("Firstname") = rtRow("Firstname").ToString
			' An age in years and months is given only when DateCheck returns a DOB later than the
			' default Date value; otherwise the cell holds a single space.
			NewDBrow("ChildsAge") = If(DateCheck(rtRow("DOB")) > Nothing, GetAge(DateCheck(rtRow("DOB")), "YM", #1/1/1980#), " ")
			NewDBrow("ChildsComment") = ComentRet

			dtReportDataTable.Rows.Add(NewDBrow)

		Next

	End Sub

	''' <summary>
	''' Builds the roll data for Printx. Rows are grouped by class and booking date, and each group
	''' is padded with filler rows named "zzz" up to a multiple of 33, so every group fills whole
	''' pages.
	''' </summary>
	Private Sub CreateReportDataAccount()

		Dim dsSourceData As DataTable

		Dim rwMyNewDBrow As dsReportsRolls.DailyRollRow
		Dim DBrow As DataRow

		Dim sdtSetup As String
		Dim CurrentChildsFullName As String
		Dim dt_BookingDate As DateTime

		Dim dtMonStartDate As Date
		dtMonStartDate = GetMondayDateFromYW(SelectedWeek)

		' This local list shadows the weekdays field, so Print's value is neither used nor changed
		' here.
		Dim weekdays As String = "("

		If bMondaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.ToString("yyyy-MM-dd") & "',")

		End If

		If bTuesdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(1).ToString("yyyy-MM-dd") & "',")

		End If

		If bWednesdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(2).ToString("yyyy-MM-dd") & "',")

		End If

		If bThursdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(3).ToString("yyyy-MM-dd") & "',")

		End If

		If bFridaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(4).ToString("yyyy-MM-dd") & "',")

		End If

		If bSaturdaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(5).ToString("yyyy-MM-dd") & "',")

		End If

		If bSundaySelected = True Then
			weekdays &= ("'" & dtMonStartDate.AddDays(6).ToString("yyyy-MM-dd") & "',")

		End If

		weekdays = weekdays.TrimEnd(",")

		weekdays &= (")")

		If weekdays = "()" Then
			MsgBox("Please select at least one weekday")
			Exit Sub
		End If

		Dim sMondayBookingDate As String = ""
		' The loop compares currentClassGuid with this starting value, so the first row never
		' triggers padding for a group that does not yet exist.
		Dim currentClassGuid As String = New Guid().ToString
		Dim sClassName As String = ""
		Dim CurrentBookingDate As Date = Nothing
		Dim currentDayWeekNo As Integer = 1
		Dim sDayOfWeekNo As Integer = 0
		Dim CurrentNumberOfRecordsPrinted As Integer = 0
		' The padding size is the number of roll lines per page; changing it changes how many
		' filler rows each group gets.
		Dim PadItVarMultiplyFactor As Integer = 33 '### Change for Number of lines on Report
		Dim RowCount As Integer = 0
		Dim ClassGuidList As String = ""
		Dim OrderByList As String = ""
		Dim AbsentSection As String = ""

		For Each LBitem As DataRowView In lbClasses.SelectedItems

			ClassGuidList &= "'" & LBitem("ClassificationsGUID") & "',"

		Next

		' The selected list box GUIDs filter on Sessions.ClassGuid, so only sessions of those
		' classifications are listed.
		ClassGuidList = " and ClassGUID in (" & ClassGuidList.TrimEnd(",") & ")"

		OrderByList = " Order by AccountTransactions.TransDate, Classifications.Name, Children.Surname, Children.Firstname"

		' Joins bookings to sessions, classes and children for the week and ticked days, and
		' leaves out sessions whose name contains ISS. The sort keeps each class and date group
		' together, which the padding loop depends on.
		sdtSetup = " select  AccountTransactions.TransDate as BookingDate, AccountTransactions.Absent, AccountTransactions.EntryGuid, Sessions.Name " &
				" as SessionName, Classifications.ClassificationsGuid as ClassGuid, Classifications.Name as " &
				" ClassName,Children.ChildrenGuid  as ChildGuid, concat_ws(' ',Children.Surname,Children.Firstname) as ChildsFullName," &
				" Children.DOB " &
				" From  AccountTransactions, Sessions, Classifications, Children " &
				" Where  AccountTransactions.EntryGuid = Sessions.SessionsGuid " &
				" and Sessions.ClassGuid = Classifications.ClassificationsGUID " &
				" and AccountTransactions.ChildGuid = Children.ChildrenGuid " &
				" and AccountTransactions.YearWeek = '" & SelectedWeek & "' " &
				" and AccountTransactions.TransDate In " & weekdays &
				"  and Sessions.Name Not Like '%ISS%' " &
				ClassGuidList & OrderByList

		dsSourceData = gblDBConnector.GetDataTable(sdtSetup)

		dtReportDataTable = New dsReportsRolls.DailyRollDataTable

		For Each rtRow As DataRow In dsSourceData.Rows

			Date.TryParse(rtRow("BookingDate").ToString, dt_BookingDate)
			' With Monday as the first day here, Monday gives 1 and Sunday 7, which differs from
			' the transport report's DayNumber.
			sDayOfWeekNo = Weekday(CDate(rtRow("BookingDate")), FirstDayOfWeek.Monday)

			' A group ends when either the class or the booking date changes. For example, 5 rows
			' in the finished group give (33 - 5) Mod 33 = 28 filler rows before the new group
			' starts.
			If currentClassGuid <> New Guid().ToString AndAlso (currentClassGuid <> rtRow("ClassGuid").ToString OrElse CurrentBookingDate <> CDate(rtRow("BookingDate"))) Then
				CurrentNumberOfRecordsPrinted = (PadItVarMultiplyFactor - (RowCount Mod PadItVarMultiplyFactor)) Mod PadItVarMultiplyFactor

				While CurrentNumberOfRecordsPrinted > 0

					rwMyNewDBrow = dtReportDataTable.NewRow

					' Filler rows copy the finished group's date, day number and class heading so
					' they sort and group with it, and "zzz" sorts them after real names.
					rwMyNewDBrow.Item("BookingDate") = CurrentBookingDate
					rwMyNewDBrow.Item("DayOfWeekNo") = currentDayWeekNo
					rwMyNewDBrow.Item("ChildsFullName") = "zzz"
					rwMyNewDBrow.Item("ClassName") = sClassName

					dtReportDataTable.Rows.Add(rwMyNewDBrow)

					CurrentNumberOfRecordsPrinted -= 1

				End While

				' The row count restarts for the new group, which must happen after its padding is
				' worked out.
				RowCount = 0
			End If

			Try
				' The formatted date is added to the class name, so each class and date pair
				' prints under its own heading.
				sMondayBookingDate = Format(dt_BookingDate, "ddd,  dd MMM  yyyy")
			Catch ex As Exception

			End Try

			DBrow = dtReportDataTable.NewRow

			DBrow("BookingDate") = rtRow("BookingDate")
			DBrow("DayOfWeekNo") = sDayOfWeekNo
			' Absent children stay on the roll but are marked with an (A) prefix.
			AbsentSection = If(BoolCheck(rtRow("Absent")), "(A) ", "")

			DBrow("ChildsFullName") = AbsentSection & rtRow("ChildsFullName")

			currentClassGuid = rtRow("ClassGuid")
			' These values describe the group just written and are used for its filler rows once
			' the group ends.
			CurrentBookingDate = rtRow("BookingDate")
			currentDayWeekNo = sDayOfWeekNo
			CurrentChildsFullName = rtRow("ChildsFullName")
			DBrow("ClassName") = rtRow("ClassName") & " - " & sMondayBookingDate
			sClassName = rtRow("ClassName") & " - " & sMondayBookingDate
			RowCount += 1

			dtReportDataTable.Rows.Add(DBrow)

		Next

		' Pads the last group up to the next multiple of 33 rows. For example, 40 rows gives 33 -
		' (40 Mod 33) = 26 filler rows, 66 in all. An exact multiple such as 33, or no rows,
		' adds none.
		CurrentNumberOfRecordsPrinted = (PadItVarMultiplyFactor - (RowCount Mod PadItVarMultiplyFactor)) Mod PadItVarMultiplyFactor

		While CurrentNumberOfRecordsPrinted > 0

			rwMyNewDBrow = dtReportDataTable.NewRow

			rwMyNewDBrow.Item("BookingDate") = CurrentBookingDate
			rwMyNewDBrow.Item("DayOfWeekNo") = currentDayWeekNo
			rwMyNewDBrow.Item("ChildsFullName") = "zzz"
			rwMyNewDBrow.Item("ClassName") = sClassName

			dtReportDataTable.Rows.Add(rwMyNewDBrow)

			CurrentNumberOfRecordsPrinted -= 1

		End While

	End Sub

	Private Sub butSelectAll_Click(sender As Object, e As EventArgs) Handles butSelectAll.Click
		' The button text holds the toggle state: "All" selects every school and switches to
		' "Clear", which deselects them all.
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

	Private Sub txtWeekNo_TextChanged(sender As Object, e As EventArgs) Handles txtWeekNo.TextChanged
		' Cleared first, so any edit leaves no usable week until the text validates again.
		SelectedWeek = ""

		' Validation starts at four characters, matching the length Print requires.
		If txtWeekNo.Text.Length > 3 Then
			If Not clsYearWeekDates.ValidateYearWeek(txtWeekNo.Text) Then
				MsgBox("Not a Valid Week Number", MsgBoxStyle.OkOnly, "Year Week Number")
				lblWeekEndingDate.Text = ""
				Exit Sub
			Else
				Dim MondayDate As Date = DateCheck(GetMondayDateFromYW(txtWeekNo.Text))
				' Shows the Monday of the week and the date six days later as the range the week
				' covers.
				lblWeekEndingDate.Text = MondayDate & " - " & DateAdd(DateInterval.Day, 6, MondayDate)
				SelectedWeek = txtWeekNo.Text
				Me.BackColor = SystemColors.Control
			End If

		End If
	End Sub

	Private Sub chkCustomFieldsLeft_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCustomFieldsLeft.CheckedChanged
		' Print reads this same checkbox, so hidden footer boxes on the left are not printed,
		' though their text is kept and saved.
		txtCustomFooter1.Visible = chkCustomFieldsLeft.Checked
		txtCustomFooter2.Visible = chkCustomFieldsLeft.Checked
		txtCustomFooter3.Visible = chkCustomFieldsLeft.Checked
		txtCustomFooter4.Visible = chkCustomFieldsLeft.Checked

	End Sub

	Private Sub chkUserFieldsRight_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCustomFieldsRight.CheckedChanged
		' Same rule for footer boxes five to eight, which Print places on the right.
		txtCustomFooter5.Visible = chkCustomFieldsRight.Checked
		txtCustomFooter6.Visible = chkCustomFieldsRight.Checked
		txtCustomFooter7.Visible = chkCustomFieldsRight.Checked
		txtCustomFooter8.Visible = chkCustomFieldsRight.Checked
	End Sub

End Class
