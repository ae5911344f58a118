<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCentreEmployees
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.dgvEmployees = New System.Windows.Forms.DataGridView()
        Me.colSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFirstname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.lblFirstname = New System.Windows.Forms.Label()
        Me.txtSurname = New System.Windows.Forms.TextBox()
        Me.lblSurname = New System.Windows.Forms.Label()
        Me.dtpDateOfBirth = New System.Windows.Forms.DateTimePicker()
        Me.lblDateOfBirth = New System.Windows.Forms.Label()
        Me.txtPin = New System.Windows.Forms.TextBox()
        Me.lblPin = New System.Windows.Forms.Label()
        Me.cmbDepartment = New System.Windows.Forms.ComboBox()
        Me.lblDepartment = New System.Windows.Forms.Label()
        Me.cmbQualification = New System.Windows.Forms.ComboBox()
        Me.lblQualification = New System.Windows.Forms.Label()
        Me.chkKindergartenTeacher = New System.Windows.Forms.CheckBox()
        Me.chkEducatorAppUser = New System.Windows.Forms.CheckBox()
        Me.chkISSEducator = New System.Windows.Forms.CheckBox()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        CType(Me.dgvEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvEmployees
        '
        Me.dgvEmployees.AllowUserToAddRows = False
        Me.dgvEmployees.AllowUserToDeleteRows = False
        Me.dgvEmployees.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvEmployees.AutoGenerateColumns = False
        Me.dgvEmployees.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvEmployees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSurname, Me.colFirstname, Me.colPin})
        Me.dgvEmployees.Location = New System.Drawing.Point(10, 10)
        Me.dgvEmployees.MultiSelect = False
        Me.dgvEmployees.Name = "dgvEmployees"
        Me.dgvEmployees.ReadOnly = True
        Me.dgvEmployees.RowHeadersVisible = False
        Me.dgvEmployees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmployees.Size = New System.Drawing.Size(330, 330)
        Me.dgvEmployees.TabIndex = 0
        '
        'colSurname
        '
        Me.colSurname.DataPropertyName = "Surname"
        Me.colSurname.HeaderText = "Surname"
        Me.colSurname.Name = "colSurname"
        Me.colSurname.ReadOnly = True
        '
        'colFirstname
        '
        Me.colFirstname.DataPropertyName = "Firstname"
        Me.colFirstname.HeaderText = "Firstname"
        Me.colFirstname.Name = "colFirstname"
        Me.colFirstname.ReadOnly = True
        '
        'colPin
        '
        Me.colPin.DataPropertyName = "EmployeePinNumber"
        Me.colPin.HeaderText = "PIN"
        Me.colPin.Name = "colPin"
        Me.colPin.ReadOnly = True
        '
        'lblFirstname
        '
        Me.lblFirstname.AutoSize = True
        Me.lblFirstname.Location = New System.Drawing.Point(355, 13)
        Me.lblFirstname.Name = "lblFirstname"
        Me.lblFirstname.TabIndex = 1
        Me.lblFirstname.Text = "Firstname"
        '
        'txtFirstname
        '
        Me.txtFirstname.Location = New System.Drawing.Point(455, 10)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(200, 20)
        Me.txtFirstname.TabIndex = 2
        '
        'lblSurname
        '
        Me.lblSurname.AutoSize = True
        Me.lblSurname.Location = New System.Drawing.Point(355, 39)
        Me.lblSurname.Name = "lblSurname"
        Me.lblSurname.TabIndex = 3
        Me.lblSurname.Text = "Surname"
        '
        'txtSurname
        '
        Me.txtSurname.Location = New System.Drawing.Point(455, 36)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(200, 20)
        Me.txtSurname.TabIndex = 4
        '
        'lblDateOfBirth
        '
        Me.lblDateOfBirth.AutoSize = True
        Me.lblDateOfBirth.Location = New System.Drawing.Point(355, 65)
        Me.lblDateOfBirth.Name = "lblDateOfBirth"
        Me.lblDateOfBirth.TabIndex = 5
        Me.lblDateOfBirth.Text = "Date of Birth"
        '
        'dtpDateOfBirth
        '
        Me.dtpDateOfBirth.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDateOfBirth.ShowCheckBox = True
        Me.dtpDateOfBirth.Location = New System.Drawing.Point(455, 62)
        Me.dtpDateOfBirth.Name = "dtpDateOfBirth"
        Me.dtpDateOfBirth.Size = New System.Drawing.Size(200, 20)
        Me.dtpDateOfBirth.TabIndex = 6
        '
        'lblPin
        '
        Me.lblPin.AutoSize = True
        Me.lblPin.Location = New System.Drawing.Point(355, 91)
        Me.lblPin.Name = "lblPin"
        Me.lblPin.TabIndex = 7
        Me.lblPin.Text = "PIN"
        '
        'txtPin
        '
        Me.txtPin.Location = New System.Drawing.Point(455, 88)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.Size = New System.Drawing.Size(100, 20)
        Me.txtPin.TabIndex = 8
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoSize = True
        Me.lblDepartment.Location = New System.Drawing.Point(355, 117)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.TabIndex = 9
        Me.lblDepartment.Text = "Department"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepartment.Location = New System.Drawing.Point(455, 114)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(200, 20)
        Me.cmbDepartment.TabIndex = 10
        '
        'lblQualification
        '
        Me.lblQualification.AutoSize = True
        Me.lblQualification.Location = New System.Drawing.Point(355, 143)
        Me.lblQualification.Name = "lblQualification"
        Me.lblQualification.TabIndex = 11
        Me.lblQualification.Text = "Qualification"
        '
        'cmbQualification
        '
        Me.cmbQualification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQualification.Location = New System.Drawing.Point(455, 140)
        Me.cmbQualification.Name = "cmbQualification"
        Me.cmbQualification.Size = New System.Drawing.Size(200, 20)
        Me.cmbQualification.TabIndex = 12
        '
        'chkKindergartenTeacher
        '
        Me.chkKindergartenTeacher.AutoSize = True
        Me.chkKindergartenTeacher.Location = New System.Drawing.Point(455, 166)
        Me.chkKindergartenTeacher.Name = "chkKindergartenTeacher"
        Me.chkKindergartenTeacher.TabIndex = 13
        Me.chkKindergartenTeacher.Text = "Kindergarten Teacher"
        Me.chkKindergartenTeacher.UseVisualStyleBackColor = True
        '
        'chkEducatorAppUser
        '
        Me.chkEducatorAppUser.AutoSize = True
        Me.chkEducatorAppUser.Location = New System.Drawing.Point(455, 189)
        Me.chkEducatorAppUser.Name = "chkEducatorAppUser"
        Me.chkEducatorAppUser.TabIndex = 14
        Me.chkEducatorAppUser.Text = "Educator App User"
        Me.chkEducatorAppUser.UseVisualStyleBackColor = True
        '
        'chkISSEducator
        '
        Me.chkISSEducator.AutoSize = True
        Me.chkISSEducator.Location = New System.Drawing.Point(455, 212)
        Me.chkISSEducator.Name = "chkISSEducator"
        Me.chkISSEducator.TabIndex = 15
        Me.chkISSEducator.Text = "ISS Educator"
        Me.chkISSEducator.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(455, 245)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(64, 23)
        Me.btnNew.TabIndex = 16
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(523, 245)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 23)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(591, 245)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 23)
        Me.btnDelete.TabIndex = 18
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmCentreEmployees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 350)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.chkISSEducator)
        Me.Controls.Add(Me.chkEducatorAppUser)
        Me.Controls.Add(Me.chkKindergartenTeacher)
        Me.Controls.Add(Me.cmbQualification)
        Me.Controls.Add(Me.lblQualification)
        Me.Controls.Add(Me.cmbDepartment)
        Me.Controls.Add(Me.lblDepartment)
        Me.Controls.Add(Me.txtPin)
        Me.Controls.Add(Me.lblPin)
        Me.Controls.Add(Me.dtpDateOfBirth)
        Me.Controls.Add(Me.lblDateOfBirth)
        Me.Controls.Add(Me.txtSurname)
        Me.Controls.Add(Me.lblSurname)
        Me.Controls.Add(Me.txtFirstname)
        Me.Controls.Add(Me.lblFirstname)
        Me.Controls.Add(Me.dgvEmployees)
        Me.Name = "frmCentreEmployees"
        Me.Text = "Centre Employees"
        CType(Me.dgvEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvEmployees As DataGridView
    Friend WithEvents colSurname As DataGridViewTextBoxColumn
    Friend WithEvents colFirstname As DataGridViewTextBoxColumn
    Friend WithEvents colPin As DataGridViewTextBoxColumn
    Friend WithEvents txtFirstname As TextBox
    Friend WithEvents lblFirstname As Label
    Friend WithEvents txtSurname As TextBox
    Friend WithEvents lblSurname As Label
    Friend WithEvents dtpDateOfBirth As DateTimePicker
    Friend WithEvents lblDateOfBirth As Label
    Friend WithEvents txtPin As TextBox
    Friend WithEvents lblPin As Label
    Friend WithEvents cmbDepartment As ComboBox
    Friend WithEvents lblDepartment As Label
    Friend WithEvents cmbQualification As ComboBox
    Friend WithEvents lblQualification As Label
    Friend WithEvents chkKindergartenTeacher As CheckBox
    Friend WithEvents chkEducatorAppUser As CheckBox
    Friend WithEvents chkISSEducator As CheckBox
    Friend WithEvents btnNew As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnDelete As Button
End Class
