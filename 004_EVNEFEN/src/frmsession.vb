''' <summary>
''' Lets the user create or edit one session row belonging to a given class, working directly on a
''' DataSet shared with the caller. The constructors store the class row, the optional session row
''' and the DataSet. Init runs on load to fill the controls, and only then wires the time pickers to
''' recalculate hours. Save validates the fields, adds a row to the Sessions table if none was
''' passed in, copies the control values into it, writes the DataSet back and closes with OK. A
''' separate button adds two fixed zero-cost COVID-19 sessions for the class if they do not already
''' exist.
''' </summary>
Public Class frmSession
	Private selClass As DataRow
	Private selSession As DataRow
	Private ds As DataSet

	''' <summary>
	''' The COVID-19 button sets this while it rewrites the pickers, so the ValueChanged handler
	''' skips its start-after-end warning during those changes.
	''' </summary>
	Private ByPassChecks As Boolean = False

	Public Sub New(ByVal ds As DataSet, ByVal selectedClass As DataRow)

		Me.New(ds, selectedClass, Nothing)
	End Sub

	Public Sub New(ds As DataSet, selectedClass As DataRow, selectedSession As DataRow)

		InitializeComponent()
		selClass = selectedClass
		selSession = selectedSession
		Me.ds = ds
	End Sub

	Protected Overrides Sub OnLoad(e As EventArgs)
		MyBase.OnLoad(e)
		Init()
	End Sub


	Private Sub Init()
		lblClassName.Text = selClass("Name").ToString

		If Not selSession Is Nothing Then
			txtName.Text = selSession("Name").ToString
			txtCost.Text = DBDecToCurrStr(selSession("Cost"))
			dtpStartTime.Value = DBToTimeDTP(selSession("Start"), GetTodayTime(0, 0, 0))
			dtpEndTime.Value = DBToTimeDTP(selSession("Finish"), GetTodayTime(0, 0, 0))
			txtHours.Text = DBToDec(selSession("Hours"))
		Else
			dtpStartTime.Value = GetTodayTime(9, 0, 0)
			dtpEndTime.Value = GetTodayTime(17, 0, 0)
			txtHours.Text = 8
		End If

		' Attached after the initial values are set, so filling the pickers on load neither warns
		' nor overwrites the loaded hours.
		AddHandler dtpStartTime.ValueChanged, AddressOf StartFinishChanged
		AddHandler dtpEndTime.ValueChanged, AddressOf StartFinishChanged

	End Sub

	''' <summary>
	''' Recalculates hours from the two pickers, rounded to two places; 09:00 to 17:00 gives 8. When
	''' start is later than end and checks are not bypassed, it warns and leaves the hours
	''' unchanged.
	''' </summary>
	Private Sub StartFinishChanged(sender As Object, e As EventArgs)

		If ByPassChecks = False Then
			If dtpStartTime.Value > dtpEndTime.Value Then
				MsgBox("Start time can not be greater the end time", , "Invalid Times")
				Exit Sub
			End If
		End If

		Dim diff As TimeSpan = dtpEndTime.Value.Subtract(dtpStartTime.Value)
		txtHours.Text = Math.Round(diff.TotalHours, 2)

	End Sub

	Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
		Dim dt As DataTable = ds.Tables("Sessions")

		If Len(txtName.Text) < 4 Then
			MsgBox("Please enter a valid name greater than 4 characters")
			Exit Sub
		End If

		If dtpStartTime.Value.Hour = 0 Then
			MsgBox("Please enter a valid start time")
			Exit Sub
		End If

		If dtpEndTime.Value.Hour = 0 Then
			MsgBox("Please enter a valid end time")
			Exit Sub
		End If

		If dtpStartTime.Value >= dtpEndTime.Value Then
			MsgBox("End time must be after start time")
			Exit Sub
		End If

		' Names containing either text are forced to a zero cost and skip the cost check.
		If (txtName.Text.ToString.Contains("COVID-19")) OrElse (txtName.Text.ToString.Contains("Makeup")) Then

			txtCost.Text = 0
		Else

			' PreSchool centres may save a zero or negative cost.
			If clsCentreDetails.CentreType <> TypeOfCentre.PreSchool AndAlso StringToDec(txtCost.Text) <= 0 Then
				MsgBox("Please enter a valid cost")
				Exit Sub
			End If
		End If

		' This runs after the time checks, so it replaces the user's times with 00:01 to 00:30; 29
		' minutes round to 0.48 hours.
		If txtName.Text.ToString.Contains("COVID-19 service update") Then
			txtCost.Text = 0

			dtpStartTime.Text = "00:01"
			dtpEndTime.Text = "00:30"


			Dim diff As TimeSpan = dtpEndTime.Value.Subtract(dtpStartTime.Value)
			txtHours.Text = Math.Round(diff.TotalHours, 2)

		End If

		' Only the first save of a new session adds a row. selSession then holds that row, so
		' later saves from the same form update it.
		If selSession Is Nothing Then
			selSession = dt.NewRow
			selSession("SessionsGuid") = System.Guid.NewGuid.ToString
			selSession("CentreGuid") = EVNEFEN.clsCentreDetails.CentreGUID
			selSession("Visible") = True
			selSession("ExcludeFromKiosk") = False
			dt.Rows.Add(selSession)
		End If

		selSession("Name") = txtName.Text
		selSession("Cost") = StringToDec(txtCost.Text)
		selSession("Start") = dtpStartTime.Value
		selSession("Finish") = dtpEndTime.Value
		selSession("Hours") = StringToDec(txtHours.Text)
		selSession("ClassID") = selClass("ID")
		selSession("ClassGuid") = selClass("ClassificationsGuid")
		selSession("ModifiedOn") = Today.ToString
		selSession("ModifiedBy") = clsCentreDetails.KMLoginFullName
		selSession("Visible") = True
		SaveToDB()

	End Sub

	''' <summary>
	''' Pushes the pending changes in the shared DataSet through an adapter built over the Sessions
	''' query. It then sets DialogResult to OK, which closes a form shown as a dialog.
	''' </summary>
	Private Sub SaveToDB()
		Dim da As IDbDataAdapter = gblDBConnector.GetDataAdapter()
		Dim cn As IDbConnection = gblDBConnector.GetDBConnection

		da = gblDBConnector.BuildDataAdapter(cn, "select * from Sessions", "Sessions")
		da.Update(ds)

		Me.DialogResult = DialogResult.OK
	End Sub

	Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
		Me.DialogResult = DialogResult.Cancel
	End Sub

	Private Sub butCovid19Session_Click(sender As Object, e As EventArgs) Handles butCovid19Session.Click
		ByPassChecks = True
		Dim dt As DataTable = ds.Tables("Sessions")

		' Looks up an existing session of this class with the fixed name. A row is added only when
		' none is found, so repeated clicks do not duplicate it.
		Dim qry = String.Format("ClassGuid = '{0}' and Name = '{1}' ", selClass("ClassificationsGuid"), "COVID-19 last day of care")
		Dim results As DataRow() = dt.Select(qry)

		If results.Length = 0 Then
			selSession = dt.NewRow
			selSession("SessionsGuid") = System.Guid.NewGuid.ToString
			selSession("CentreGuid") = EVNEFEN.clsCentreDetails.CentreGUID
			selSession("Visible") = True
			selSession("ExcludeFromKiosk") = False
			selSession("Name") = "COVID-19 last day of care"
			selSession("Cost") = 0
			selSession("Start") = "22:00"
			selSession("Finish") = "22:15"
			selSession("Hours") = 0
			selSession("ClassID") = selClass("ID")
			selSession("ClassGuid") = selClass("ClassificationsGuid")
			selSession("ModifiedOn") = Today.ToString
			selSession("ModifiedBy") = clsCentreDetails.KMLoginFullName
			selSession("Visible") = True

			dtpStartTime.Text = "22:00"
			dtpEndTime.Text = "22:15"
			' The pickers are set to the same times, so hours come from their difference: 22:00 to
			' 22:15 gives 0.25.
			Dim diff As TimeSpan = dtpEndTime.Value.Subtract(dtpStartTime.Value)
			selSession("Hours") = Math.Round(diff.TotalHours, 2)


			dt.Rows.Add(selSession)
		End If


		qry = String.Format("ClassGuid = '{0}' and Name = '{1}' ", selClass("ClassificationsGuid"), "COVID-19 first day of care")
		results = dt.Select(qry)

		If results.Length = 0 Then
			selSession = dt.NewRow
			selSession("SessionsGuid") = System.Guid.NewGuid.ToString
			selSession("CentreGuid") = EVNEFEN.clsCentreDetails.CentreGUID
			selSession("Visible") = True
			selSession("ExcludeFromKiosk") = False
			selSession("Name") = "COVID-19 first day of care"
			selSession("Cost") = 0
			selSession("Start") = "06:00"
			selSession("Finish") = "06:15"
			selSession("Hours") = 0
			selSession("ClassID") = selClass("ID")
			selSession("ClassGuid") = selClass("ClassificationsGuid")
			selSession("ModifiedOn") = Today.ToString
			selSession("ModifiedBy") = clsCentreDetails.KMLoginFullName
			selSession("Visible") = True

			' Same pattern as above; 06:00 to 06:15 also gives 0.25 hours. Both new rows are
			' written by the single SaveToDB call below.
			dtpStartTime.Text = "06:00"
			dtpEndTime.Text = "06:15"
			Dim diff As TimeSpan = dtpEndTime.Value.Subtract(dtpStartTime.Value)
			selSession("Hours") = Math.Round(diff.TotalHours, 2)

			dt.Rows.Add(selSession)
		End If

		SaveToDB()
		ByPassChecks = False
	End Sub
End Class
