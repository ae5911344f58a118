''' <summary>
''' Keeps the centre's staff (CentreEmployees): the kiosk signs them in by PIN, the timesheets show
''' their department and the QKFS screens list the kindergarten teachers. Each save is also sent to
''' the kiosk admin server; Delete hides the employee (the recycle bin restores staff) and tells the
''' server the employee is disabled.
''' </summary>
Public Class frmCentreEmployees

    Private ds As New DataSet
    Private selectedRow As DataRow

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' TypeID 22 is EmployeeDepartments and 25 EmployeeQualifications.
        cmbDepartment.DataSource = gblDBConnector.GetDataTable("Select ClassificationsGuid, Code, Name From Classifications Where TypeID = 22 and Visible = True Order By Name")
        cmbDepartment.DisplayMember = "Name"
        cmbDepartment.ValueMember = "ClassificationsGuid"
        cmbQualification.DataSource = gblDBConnector.GetDataTable("Select Code, Name From Classifications Where TypeID = 25 and Visible = True Order By Name")
        cmbQualification.DisplayMember = "Name"
        cmbQualification.ValueMember = "Code"
        LoadData()
    End Sub

    Private Sub LoadData()
        ds = New DataSet
        Dim dt As DataTable = gblDBConnector.GetDataTable("Select * From CentreEmployees Where Visible = True Order By Surname, Firstname")
        dt.TableName = "CentreEmployees"
        ds.Tables.Add(dt)
        dgvEmployees.DataSource = dt
        If dt.Rows.Count = 0 Then ShowEmployee(Nothing)
    End Sub

    Private Sub dgvEmployees_SelectionChanged(sender As Object, e As EventArgs) Handles dgvEmployees.SelectionChanged
        If dgvEmployees.CurrentRow IsNot Nothing Then ShowEmployee(CType(dgvEmployees.CurrentRow.DataBoundItem, DataRowView).Row)
    End Sub

    ''' <summary>
    ''' Fills the fields from the row, or clears them for a new employee when the row is Nothing.
    ''' </summary>
    Private Sub ShowEmployee(row As DataRow)
        selectedRow = row
        txtFirstname.Text = If(row Is Nothing, "", row("Firstname").ToString)
        txtSurname.Text = If(row Is Nothing, "", row("Surname").ToString)
        txtPin.Text = If(row Is Nothing, "", row("EmployeePinNumber").ToString)
        dtpDateOfBirth.Checked = row IsNot Nothing AndAlso Not IsDBNull(row("DateOfBirth"))
        If dtpDateOfBirth.Checked Then dtpDateOfBirth.Value = CDate(row("DateOfBirth"))
        cmbDepartment.SelectedValue = If(row Is Nothing, "", row("DepartmentGuid").ToString)
        cmbQualification.SelectedValue = If(row Is Nothing, "", row("QualificationStatus").ToString)
        chkKindergartenTeacher.Checked = row IsNot Nothing AndAlso DBToBool(row("KindergartenTeacher"))
        chkEducatorAppUser.Checked = row IsNot Nothing AndAlso DBToBool(row("EducatorAppUser"))
        chkISSEducator.Checked = row IsNot Nothing AndAlso DBToBool(row("ISSEducator"))
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        dgvEmployees.ClearSelection()
        ShowEmployee(Nothing)
        txtFirstname.Focus()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If txtFirstname.Text.Trim = "" OrElse txtSurname.Text.Trim = "" Then
            MsgBox("Please enter the employee's first name and surname")
            Exit Sub
        End If
        Dim dt As DataTable = ds.Tables("CentreEmployees")
        If selectedRow Is Nothing Then
            selectedRow = dt.NewRow
            selectedRow("CentreEmployeesGuid") = Guid.NewGuid.ToString
            selectedRow("CentreGuid") = clsCentreDetails.CentreGUID
            selectedRow("Visible") = True
            dt.Rows.Add(selectedRow)
        End If
        selectedRow("Firstname") = txtFirstname.Text.Trim
        selectedRow("Surname") = txtSurname.Text.Trim
        selectedRow("EmployeePinNumber") = txtPin.Text.Trim
        selectedRow("DateOfBirth") = If(dtpDateOfBirth.Checked, CObj(dtpDateOfBirth.Value.Date), DBNull.Value)
        selectedRow("DepartmentGuid") = If(cmbDepartment.SelectedValue, DBNull.Value)
        selectedRow("QualificationStatus") = If(cmbQualification.SelectedValue, DBNull.Value)
        selectedRow("QualificationDescription") = If(cmbQualification.SelectedValue Is Nothing, CObj(DBNull.Value), cmbQualification.Text)
        ' Written as 1 or 0: one create routine makes this column text, and the QKFS screens pick
        ' teachers with "KindergartenTeacher = 1".
        selectedRow("KindergartenTeacher") = If(chkKindergartenTeacher.Checked, 1, 0)
        selectedRow("EducatorAppUser") = chkEducatorAppUser.Checked
        selectedRow("ISSEducator") = chkISSEducator.Checked
        selectedRow("ModifiedOn") = Now
        selectedRow("ModifiedBy") = clsCentreDetails.KMLoginFullName
        SaveEmployee(selectedRow)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If selectedRow Is Nothing Then Exit Sub
        selectedRow("Visible") = False
        SaveEmployee(selectedRow)
        LoadData()
    End Sub

    ''' <summary>
    ''' Writes the table back, then sends the employee to the kiosk admin server.
    ''' </summary>
    Private Async Sub SaveEmployee(row As DataRow)
        Dim conn As IDbConnection = gblDBConnector.GetDBConnection()
        Dim da As System.Data.Common.DbDataAdapter = gblDBConnector.BuildDataAdapter(conn, "select * from CentreEmployees", "CentreEmployees")
        da.Update(ds)

        Dim department As DataRow = TryCast(cmbDepartment.DataSource, DataTable)?.Select(String.Format("ClassificationsGuid = '{0}'", row("DepartmentGuid"))).FirstOrDefault
        Dim employee As New CentreEmployeePayload With {
            .id = row("CentreEmployeesGuid").ToString,
            .firstName = row("Firstname").ToString,
            .lastName = row("Surname").ToString,
            .department = If(department?("Name").ToString, ""),
            .employeeType = If(department?("Code").ToString, ""),
            .pinNumber = row("EmployeePinNumber").ToString,
            .disabled = Not DBToBool(row("Visible")),
            .kindergartenTeacher = DBToBool(row("KindergartenTeacher")),
            .qualificationStatus = row("QualificationStatus").ToString
        }
        Try
            Dim kioskClient As New AdminApiClient(If(My.Settings.KM_KioskTrainingModeActivated, "https://admin-testing.example", "https://admin.example"))
            Await kioskClient.UpdateCentreEmployee(employee)
        Catch ex As Exception
            Me.ShowErrorMessage(ex, "Employee saved here but not sent to the kiosk")
        End Try
    End Sub
End Class
