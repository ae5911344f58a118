Partial Class frmUsers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabUsers = New System.Windows.Forms.TabControl()
        Me.tabKMOptions = New System.Windows.Forms.TabPage()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.txtFirstname_KM = New System.Windows.Forms.TextBox()
        Me.lblFirstname_KM = New System.Windows.Forms.Label()
        Me.txtLastName_KM = New System.Windows.Forms.TextBox()
        Me.lblLastname_KM = New System.Windows.Forms.Label()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.btnSaveKM = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblLoginName = New System.Windows.Forms.Label()
        Me.txtLoginName = New System.Windows.Forms.TextBox()
        Me.txtLoginPassword = New System.Windows.Forms.TextBox()
        Me.chkTools = New System.Windows.Forms.CheckBox()
        Me.chkBonds = New System.Windows.Forms.CheckBox()
        Me.chkReports = New System.Windows.Forms.CheckBox()
        Me.chkGenerateFees = New System.Windows.Forms.CheckBox()
        Me.chkSetup = New System.Windows.Forms.CheckBox()
        Me.chkDataEntry = New System.Windows.Forms.CheckBox()
        Me.chkChildrenDetails = New System.Windows.Forms.CheckBox()
        Me.chkBookingDetails = New System.Windows.Forms.CheckBox()
        Me.chkFamilyDetails = New System.Windows.Forms.CheckBox()
        Me.chkSupervisor = New System.Windows.Forms.CheckBox()
        Me.tabCCMSDetails = New System.Windows.Forms.TabPage()
        Me.butAddEndDate = New System.Windows.Forms.Button()
        Me.grpTheBlock = New System.Windows.Forms.GroupBox()
        Me.btnHelp_3 = New System.Windows.Forms.Button()
        Me.btnHelp_4 = New System.Windows.Forms.Button()
        Me.lblAuthorisedPersonID = New System.Windows.Forms.Label()
        Me.lblAuthorisedPersonSurname = New System.Windows.Forms.Label()
        Me.lblISCurrent = New System.Windows.Forms.Label()
        Me.txtCCMSPersonnelId = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.txtAuthorisationStatus = New System.Windows.Forms.TextBox()
        Me.lblCCMSPersonnelId = New System.Windows.Forms.Label()
        Me.txtAuthorisedPersonFirstname = New System.Windows.Forms.TextBox()
        Me.txtSPPersonnelId = New System.Windows.Forms.TextBox()
        Me.txtAuthorisedPersonLastname = New System.Windows.Forms.TextBox()
        Me.lblSPPersonnelId = New System.Windows.Forms.Label()
        Me.lblAuthorisedPersonFirstName = New System.Windows.Forms.Label()
        Me.txtAuthorisedPersonID = New System.Windows.Forms.TextBox()
        Me.btnHelp_2 = New System.Windows.Forms.Button()
        Me.butSynchronizeAll = New System.Windows.Forms.Button()
        Me.lblDisplayTOC = New System.Windows.Forms.Label()
        Me.txtCCBApprovalID = New System.Windows.Forms.TextBox()
        Me.butUpdateCCMS = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblCCBApprovalID = New System.Windows.Forms.Label()
        Me.butTypeOfCare3 = New System.Windows.Forms.Button()
        Me.butTypeOfCare2 = New System.Windows.Forms.Button()
        Me.butTypeOfCare1 = New System.Windows.Forms.Button()
        Me.lblRoleAsterisk = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.lblNQAID = New System.Windows.Forms.Label()
        Me.cmbRole = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.lblTOC = New System.Windows.Forms.Label()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtNQAId = New System.Windows.Forms.TextBox()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.gpbCarerAddress = New System.Windows.Forms.GroupBox()
        Me.txtCarerCRN = New System.Windows.Forms.TextBox()
        Me.lblCarerCRN = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAddr2 = New System.Windows.Forms.TextBox()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.txtAddr1 = New System.Windows.Forms.TextBox()
        Me.lblSuburb = New System.Windows.Forms.Label()
        Me.txtSuburb = New System.Windows.Forms.TextBox()
        Me.lblPostcode = New System.Windows.Forms.Label()
        Me.txtPC = New System.Windows.Forms.TextBox()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.lblDOE = New System.Windows.Forms.Label()
        Me.txtOtherQualification = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtDOE = New System.Windows.Forms.TextBox()
        Me.lblOtherQualification = New System.Windows.Forms.Label()
        Me.dtpDateOfEffect = New System.Windows.Forms.DateTimePicker()
        Me.cmbQualification3 = New System.Windows.Forms.ComboBox()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.lblRole = New System.Windows.Forms.Label()
        Me.lblPositionTypeAsterisk = New System.Windows.Forms.Label()
        Me.lblDateOfBirth = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkKeyPerson = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpDateOfBirth = New System.Windows.Forms.DateTimePicker()
        Me.chkIsContact = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.chkAuthorisedPerson = New System.Windows.Forms.CheckBox()
        Me.txtPositionTitle = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.cmbQualification2 = New System.Windows.Forms.ComboBox()
        Me.lblPostionTitle = New System.Windows.Forms.Label()
        Me.lblQualification3 = New System.Windows.Forms.Label()
        Me.lblFirstname = New System.Windows.Forms.Label()
        Me.lblPhoneNumber = New System.Windows.Forms.Label()
        Me.cmbPositionType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblQualification2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblRelational = New System.Windows.Forms.Label()
        Me.txtLastname = New System.Windows.Forms.TextBox()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.lblPositionType = New System.Windows.Forms.Label()
        Me.lblPhoneAsterisk = New System.Windows.Forms.Label()
        Me.lblQualification1 = New System.Windows.Forms.Label()
        Me.cmbQualification = New System.Windows.Forms.ComboBox()
        Me.cmbRelationship = New System.Windows.Forms.ComboBox()
        Me.lblLastname = New System.Windows.Forms.Label()
        Me.dgvUsers = New System.Windows.Forms.DataGridView()
        Me.colUsersName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblUnAuthorisedMessage = New System.Windows.Forms.Label()
        Me.tabUsers.SuspendLayout()
        Me.tabKMOptions.SuspendLayout()
        Me.tabCCMSDetails.SuspendLayout()
        Me.grpTheBlock.SuspendLayout()
        Me.gpbCarerAddress.SuspendLayout()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabUsers
        '
        Me.tabUsers.Controls.Add(Me.tabKMOptions)
        Me.tabUsers.Controls.Add(Me.tabCCMSDetails)
        Me.tabUsers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabUsers.Location = New System.Drawing.Point(206, 2)
        Me.tabUsers.Name = "tabUsers"
        Me.tabUsers.SelectedIndex = 0
        Me.tabUsers.Size = New System.Drawing.Size(722, 524)
        Me.tabUsers.TabIndex = 1
        '
        'tabKMOptions
        '
        Me.tabKMOptions.Controls.Add(Me.butDelete)
        Me.tabKMOptions.Controls.Add(Me.txtFirstname_KM)
        Me.tabKMOptions.Controls.Add(Me.lblFirstname_KM)
        Me.tabKMOptions.Controls.Add(Me.txtLastName_KM)
        Me.tabKMOptions.Controls.Add(Me.lblLastname_KM)
        Me.tabKMOptions.Controls.Add(Me.btnAddNew)
        Me.tabKMOptions.Controls.Add(Me.btnSaveKM)
        Me.tabKMOptions.Controls.Add(Me.Label14)
        Me.tabKMOptions.Controls.Add(Me.lblLoginName)
        Me.tabKMOptions.Controls.Add(Me.txtLoginName)
        Me.tabKMOptions.Controls.Add(Me.txtLoginPassword)
        Me.tabKMOptions.Controls.Add(Me.chkTools)
        Me.tabKMOptions.Controls.Add(Me.chkBonds)
        Me.tabKMOptions.Controls.Add(Me.chkReports)
        Me.tabKMOptions.Controls.Add(Me.chkGenerateFees)
        Me.tabKMOptions.Controls.Add(Me.chkSetup)
        Me.tabKMOptions.Controls.Add(Me.chkDataEntry)
        Me.tabKMOptions.Controls.Add(Me.chkChildrenDetails)
        Me.tabKMOptions.Controls.Add(Me.chkBookingDetails)
        Me.tabKMOptions.Controls.Add(Me.chkFamilyDetails)
        Me.tabKMOptions.Controls.Add(Me.chkSupervisor)
        Me.tabKMOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabKMOptions.Name = "tabKMOptions"
        Me.tabKMOptions.Padding = New System.Windows.Forms.Padding(3)
        Me.tabKMOptions.Size = New System.Drawing.Size(714, 498)
        Me.tabKMOptions.TabIndex = 1
        Me.tabKMOptions.Text = "DordaNia Options"
        Me.tabKMOptions.UseVisualStyleBackColor = True
        '
        'butDelete
        '
        Me.butDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelete.Image = My.Resources.Resources.deletered
        Me.butDelete.Location = New System.Drawing.Point(7, 440)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(85, 35)
        Me.butDelete.TabIndex = 16
        Me.butDelete.Text = "Delete"
        Me.butDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.butDelete.UseVisualStyleBackColor = True
        '
        'txtFirstname_KM
        '
        Me.txtFirstname_KM.Location = New System.Drawing.Point(107, 35)
        Me.txtFirstname_KM.MaxLength = 50
        Me.txtFirstname_KM.Name = "txtFirstname_KM"
        Me.txtFirstname_KM.Size = New System.Drawing.Size(119, 20)
        Me.txtFirstname_KM.TabIndex = 0
        '
        'lblFirstname_KM
        '
        Me.lblFirstname_KM.AutoSize = True
        Me.lblFirstname_KM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirstname_KM.Location = New System.Drawing.Point(21, 38)
        Me.lblFirstname_KM.Name = "lblFirstname_KM"
        Me.lblFirstname_KM.Size = New System.Drawing.Size(57, 13)
        Me.lblFirstname_KM.TabIndex = 0
        Me.lblFirstname_KM.Text = "First Name"
        '
        'txtLastName_KM
        '
        Me.txtLastName_KM.Location = New System.Drawing.Point(107, 58)
        Me.txtLastName_KM.MaxLength = 50
        Me.txtLastName_KM.Name = "txtLastName_KM"
        Me.txtLastName_KM.Size = New System.Drawing.Size(119, 20)
        Me.txtLastName_KM.TabIndex = 1
        '
        'lblLastname_KM
        '
        Me.lblLastname_KM.AutoSize = True
        Me.lblLastname_KM.Location = New System.Drawing.Point(21, 61)
        Me.lblLastname_KM.Name = "lblLastname_KM"
        Me.lblLastname_KM.Size = New System.Drawing.Size(58, 13)
        Me.lblLastname_KM.TabIndex = 2
        Me.lblLastname_KM.Text = "Last Name"
        '
        'btnAddNew
        '
        Me.btnAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.Image = My.Resources.Resources.add_24
        Me.btnAddNew.Location = New System.Drawing.Point(144, 440)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 14
        Me.btnAddNew.Text = "New"
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'btnSaveKM
        '
        Me.btnSaveKM.Image = My.Resources.Resources.diskette_write_24
        Me.btnSaveKM.Location = New System.Drawing.Point(279, 440)
        Me.btnSaveKM.Name = "btnSaveKM"
        Me.btnSaveKM.Size = New System.Drawing.Size(85, 35)
        Me.btnSaveKM.TabIndex = 15
        Me.btnSaveKM.Text = "Save"
        Me.btnSaveKM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSaveKM.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(18, 118)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(82, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Login Password"
        '
        'lblLoginName
        '
        Me.lblLoginName.AutoSize = True
        Me.lblLoginName.Location = New System.Drawing.Point(18, 95)
        Me.lblLoginName.Name = "lblLoginName"
        Me.lblLoginName.Size = New System.Drawing.Size(64, 13)
        Me.lblLoginName.TabIndex = 4
        Me.lblLoginName.Text = "Login Name"
        '
        'txtLoginName
        '
        Me.txtLoginName.Location = New System.Drawing.Point(107, 92)
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(119, 20)
        Me.txtLoginName.TabIndex = 2
        '
        'txtLoginPassword
        '
        Me.txtLoginPassword.Location = New System.Drawing.Point(107, 114)
        Me.txtLoginPassword.Name = "txtLoginPassword"
        Me.txtLoginPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLoginPassword.Size = New System.Drawing.Size(119, 20)
        Me.txtLoginPassword.TabIndex = 3
        '
        'chkTools
        '
        Me.chkTools.AutoSize = True
        Me.chkTools.Location = New System.Drawing.Point(107, 356)
        Me.chkTools.Name = "chkTools"
        Me.chkTools.Size = New System.Drawing.Size(52, 17)
        Me.chkTools.TabIndex = 13
        Me.chkTools.Text = "Tools"
        Me.chkTools.UseVisualStyleBackColor = True
        '
        'chkBonds
        '
        Me.chkBonds.AutoSize = True
        Me.chkBonds.Location = New System.Drawing.Point(107, 333)
        Me.chkBonds.Name = "chkBonds"
        Me.chkBonds.Size = New System.Drawing.Size(56, 17)
        Me.chkBonds.TabIndex = 12
        Me.chkBonds.Text = "Bonds"
        Me.chkBonds.UseVisualStyleBackColor = True
        '
        'chkReports
        '
        Me.chkReports.AutoSize = True
        Me.chkReports.Location = New System.Drawing.Point(107, 310)
        Me.chkReports.Name = "chkReports"
        Me.chkReports.Size = New System.Drawing.Size(63, 17)
        Me.chkReports.TabIndex = 11
        Me.chkReports.Text = "Reports"
        Me.chkReports.UseVisualStyleBackColor = True
        '
        'chkGenerateFees
        '
        Me.chkGenerateFees.AutoSize = True
        Me.chkGenerateFees.Location = New System.Drawing.Point(107, 287)
        Me.chkGenerateFees.Name = "chkGenerateFees"
        Me.chkGenerateFees.Size = New System.Drawing.Size(96, 17)
        Me.chkGenerateFees.TabIndex = 10
        Me.chkGenerateFees.Text = "Generate Fees"
        Me.chkGenerateFees.UseVisualStyleBackColor = True
        '
        'chkSetup
        '
        Me.chkSetup.AutoSize = True
        Me.chkSetup.Location = New System.Drawing.Point(107, 264)
        Me.chkSetup.Name = "chkSetup"
        Me.chkSetup.Size = New System.Drawing.Size(54, 17)
        Me.chkSetup.TabIndex = 9
        Me.chkSetup.Text = "Setup"
        Me.chkSetup.UseVisualStyleBackColor = True
        '
        'chkDataEntry
        '
        Me.chkDataEntry.AutoSize = True
        Me.chkDataEntry.Location = New System.Drawing.Point(107, 241)
        Me.chkDataEntry.Name = "chkDataEntry"
        Me.chkDataEntry.Size = New System.Drawing.Size(76, 17)
        Me.chkDataEntry.TabIndex = 8
        Me.chkDataEntry.Text = "Data Entry"
        Me.chkDataEntry.UseVisualStyleBackColor = True
        '
        'chkChildrenDetails
        '
        Me.chkChildrenDetails.AutoSize = True
        Me.chkChildrenDetails.Location = New System.Drawing.Point(107, 196)
        Me.chkChildrenDetails.Name = "chkChildrenDetails"
        Me.chkChildrenDetails.Size = New System.Drawing.Size(104, 17)
        Me.chkChildrenDetails.TabIndex = 6
        Me.chkChildrenDetails.Text = "Childrens Details"
        Me.chkChildrenDetails.UseVisualStyleBackColor = True
        '
        'chkBookingDetails
        '
        Me.chkBookingDetails.AutoSize = True
        Me.chkBookingDetails.Location = New System.Drawing.Point(107, 218)
        Me.chkBookingDetails.Name = "chkBookingDetails"
        Me.chkBookingDetails.Size = New System.Drawing.Size(100, 17)
        Me.chkBookingDetails.TabIndex = 7
        Me.chkBookingDetails.Text = "Booking Details"
        Me.chkBookingDetails.UseVisualStyleBackColor = True
        '
        'chkFamilyDetails
        '
        Me.chkFamilyDetails.AutoSize = True
        Me.chkFamilyDetails.Location = New System.Drawing.Point(107, 176)
        Me.chkFamilyDetails.Name = "chkFamilyDetails"
        Me.chkFamilyDetails.Size = New System.Drawing.Size(90, 17)
        Me.chkFamilyDetails.TabIndex = 5
        Me.chkFamilyDetails.Text = "Family Details"
        Me.chkFamilyDetails.UseVisualStyleBackColor = True
        '
        'chkSupervisor
        '
        Me.chkSupervisor.AutoSize = True
        Me.chkSupervisor.Location = New System.Drawing.Point(107, 153)
        Me.chkSupervisor.Name = "chkSupervisor"
        Me.chkSupervisor.Size = New System.Drawing.Size(76, 17)
        Me.chkSupervisor.TabIndex = 4
        Me.chkSupervisor.Text = "Supervisor"
        Me.chkSupervisor.UseVisualStyleBackColor = True
        '
        'tabCCMSDetails
        '
        Me.tabCCMSDetails.Controls.Add(Me.butAddEndDate)
        Me.tabCCMSDetails.Controls.Add(Me.grpTheBlock)
        Me.tabCCMSDetails.Controls.Add(Me.btnHelp_2)
        Me.tabCCMSDetails.Controls.Add(Me.butSynchronizeAll)
        Me.tabCCMSDetails.Controls.Add(Me.lblDisplayTOC)
        Me.tabCCMSDetails.Controls.Add(Me.txtCCBApprovalID)
        Me.tabCCMSDetails.Controls.Add(Me.butUpdateCCMS)
        Me.tabCCMSDetails.Controls.Add(Me.Label5)
        Me.tabCCMSDetails.Controls.Add(Me.lblCCBApprovalID)
        Me.tabCCMSDetails.Controls.Add(Me.butTypeOfCare3)
        Me.tabCCMSDetails.Controls.Add(Me.butTypeOfCare2)
        Me.tabCCMSDetails.Controls.Add(Me.butTypeOfCare1)
        Me.tabCCMSDetails.Controls.Add(Me.lblRoleAsterisk)
        Me.tabCCMSDetails.Controls.Add(Me.dtpEndDate)
        Me.tabCCMSDetails.Controls.Add(Me.lblStartDate)
        Me.tabCCMSDetails.Controls.Add(Me.txtEndDate)
        Me.tabCCMSDetails.Controls.Add(Me.lblNQAID)
        Me.tabCCMSDetails.Controls.Add(Me.cmbRole)
        Me.tabCCMSDetails.Controls.Add(Me.Label2)
        Me.tabCCMSDetails.Controls.Add(Me.dtpStartDate)
        Me.tabCCMSDetails.Controls.Add(Me.lblTOC)
        Me.tabCCMSDetails.Controls.Add(Me.txtDOB)
        Me.tabCCMSDetails.Controls.Add(Me.txtNQAId)
        Me.tabCCMSDetails.Controls.Add(Me.txtStartDate)
        Me.tabCCMSDetails.Controls.Add(Me.gpbCarerAddress)
        Me.tabCCMSDetails.Controls.Add(Me.lblDOE)
        Me.tabCCMSDetails.Controls.Add(Me.txtOtherQualification)
        Me.tabCCMSDetails.Controls.Add(Me.lblTitle)
        Me.tabCCMSDetails.Controls.Add(Me.txtDOE)
        Me.tabCCMSDetails.Controls.Add(Me.lblOtherQualification)
        Me.tabCCMSDetails.Controls.Add(Me.dtpDateOfEffect)
        Me.tabCCMSDetails.Controls.Add(Me.cmbQualification3)
        Me.tabCCMSDetails.Controls.Add(Me.cmbTitle)
        Me.tabCCMSDetails.Controls.Add(Me.lblRole)
        Me.tabCCMSDetails.Controls.Add(Me.lblPositionTypeAsterisk)
        Me.tabCCMSDetails.Controls.Add(Me.lblDateOfBirth)
        Me.tabCCMSDetails.Controls.Add(Me.Label9)
        Me.tabCCMSDetails.Controls.Add(Me.chkKeyPerson)
        Me.tabCCMSDetails.Controls.Add(Me.Label3)
        Me.tabCCMSDetails.Controls.Add(Me.dtpDateOfBirth)
        Me.tabCCMSDetails.Controls.Add(Me.chkIsContact)
        Me.tabCCMSDetails.Controls.Add(Me.Label8)
        Me.tabCCMSDetails.Controls.Add(Me.txtFirstname)
        Me.tabCCMSDetails.Controls.Add(Me.chkAuthorisedPerson)
        Me.tabCCMSDetails.Controls.Add(Me.txtPositionTitle)
        Me.tabCCMSDetails.Controls.Add(Me.Label7)
        Me.tabCCMSDetails.Controls.Add(Me.lblEmail)
        Me.tabCCMSDetails.Controls.Add(Me.cmbQualification2)
        Me.tabCCMSDetails.Controls.Add(Me.lblPostionTitle)
        Me.tabCCMSDetails.Controls.Add(Me.lblQualification3)
        Me.tabCCMSDetails.Controls.Add(Me.lblFirstname)
        Me.tabCCMSDetails.Controls.Add(Me.lblPhoneNumber)
        Me.tabCCMSDetails.Controls.Add(Me.cmbPositionType)
        Me.tabCCMSDetails.Controls.Add(Me.Label6)
        Me.tabCCMSDetails.Controls.Add(Me.txtEmail)
        Me.tabCCMSDetails.Controls.Add(Me.lblQualification2)
        Me.tabCCMSDetails.Controls.Add(Me.Label1)
        Me.tabCCMSDetails.Controls.Add(Me.lblRelational)
        Me.tabCCMSDetails.Controls.Add(Me.txtLastname)
        Me.tabCCMSDetails.Controls.Add(Me.txtPhoneNumber)
        Me.tabCCMSDetails.Controls.Add(Me.lblPositionType)
        Me.tabCCMSDetails.Controls.Add(Me.lblPhoneAsterisk)
        Me.tabCCMSDetails.Controls.Add(Me.lblQualification1)
        Me.tabCCMSDetails.Controls.Add(Me.cmbQualification)
        Me.tabCCMSDetails.Controls.Add(Me.cmbRelationship)
        Me.tabCCMSDetails.Controls.Add(Me.lblLastname)
        Me.tabCCMSDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabCCMSDetails.Name = "tabCCMSDetails"
        Me.tabCCMSDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCCMSDetails.Size = New System.Drawing.Size(714, 498)
        Me.tabCCMSDetails.TabIndex = 0
        Me.tabCCMSDetails.Text = "CCMS Details"
        Me.tabCCMSDetails.UseVisualStyleBackColor = True
        '
        'butAddEndDate
        '
        Me.butAddEndDate.Location = New System.Drawing.Point(189, 246)
        Me.butAddEndDate.Name = "butAddEndDate"
        Me.butAddEndDate.Size = New System.Drawing.Size(98, 26)
        Me.butAddEndDate.TabIndex = 93
        Me.butAddEndDate.Text = "Add End Date"
        Me.butAddEndDate.UseVisualStyleBackColor = True
        '
        'grpTheBlock
        '
        Me.grpTheBlock.Controls.Add(Me.btnHelp_3)
        Me.grpTheBlock.Controls.Add(Me.btnHelp_4)
        Me.grpTheBlock.Controls.Add(Me.lblAuthorisedPersonID)
        Me.grpTheBlock.Controls.Add(Me.lblAuthorisedPersonSurname)
        Me.grpTheBlock.Controls.Add(Me.lblISCurrent)
        Me.grpTheBlock.Controls.Add(Me.txtCCMSPersonnelId)
        Me.grpTheBlock.Controls.Add(Me.lblStatus)
        Me.grpTheBlock.Controls.Add(Me.txtAuthorisationStatus)
        Me.grpTheBlock.Controls.Add(Me.lblCCMSPersonnelId)
        Me.grpTheBlock.Controls.Add(Me.txtAuthorisedPersonFirstname)
        Me.grpTheBlock.Controls.Add(Me.txtSPPersonnelId)
        Me.grpTheBlock.Controls.Add(Me.txtAuthorisedPersonLastname)
        Me.grpTheBlock.Controls.Add(Me.lblSPPersonnelId)
        Me.grpTheBlock.Controls.Add(Me.lblAuthorisedPersonFirstName)
        Me.grpTheBlock.Controls.Add(Me.txtAuthorisedPersonID)
        Me.grpTheBlock.Location = New System.Drawing.Point(347, 158)
        Me.grpTheBlock.Name = "grpTheBlock"
        Me.grpTheBlock.Size = New System.Drawing.Size(352, 161)
        Me.grpTheBlock.TabIndex = 92
        Me.grpTheBlock.TabStop = False
        '
        'btnHelp_3
        '
        Me.btnHelp_3.Location = New System.Drawing.Point(268, 12)
        Me.btnHelp_3.Name = "btnHelp_3"
        Me.btnHelp_3.Size = New System.Drawing.Size(60, 26)
        Me.btnHelp_3.TabIndex = 91
        Me.btnHelp_3.Text = "Read Me"
        Me.btnHelp_3.UseVisualStyleBackColor = True
        '
        'btnHelp_4
        '
        Me.btnHelp_4.Location = New System.Drawing.Point(268, 92)
        Me.btnHelp_4.Name = "btnHelp_4"
        Me.btnHelp_4.Size = New System.Drawing.Size(60, 26)
        Me.btnHelp_4.TabIndex = 91
        Me.btnHelp_4.Text = "Read Me"
        Me.btnHelp_4.UseVisualStyleBackColor = True
        '
        'lblAuthorisedPersonID
        '
        Me.lblAuthorisedPersonID.AutoSize = True
        Me.lblAuthorisedPersonID.Location = New System.Drawing.Point(8, 136)
        Me.lblAuthorisedPersonID.Name = "lblAuthorisedPersonID"
        Me.lblAuthorisedPersonID.Size = New System.Drawing.Size(71, 13)
        Me.lblAuthorisedPersonID.TabIndex = 88
        Me.lblAuthorisedPersonID.Text = "Authorised ID"
        '
        'lblAuthorisedPersonSurname
        '
        Me.lblAuthorisedPersonSurname.AutoSize = True
        Me.lblAuthorisedPersonSurname.Location = New System.Drawing.Point(8, 115)
        Me.lblAuthorisedPersonSurname.Name = "lblAuthorisedPersonSurname"
        Me.lblAuthorisedPersonSurname.Size = New System.Drawing.Size(102, 13)
        Me.lblAuthorisedPersonSurname.TabIndex = 87
        Me.lblAuthorisedPersonSurname.Text = "Authorised Surname"
        '
        'lblISCurrent
        '
        Me.lblISCurrent.AutoSize = True
        Me.lblISCurrent.Location = New System.Drawing.Point(252, 55)
        Me.lblISCurrent.Name = "lblISCurrent"
        Me.lblISCurrent.Size = New System.Drawing.Size(41, 13)
        Me.lblISCurrent.TabIndex = 78
        Me.lblISCurrent.Text = "Current"
        '
        'txtCCMSPersonnelId
        '
        Me.txtCCMSPersonnelId.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCMSPersonnelId.Location = New System.Drawing.Point(124, 12)
        Me.txtCCMSPersonnelId.Name = "txtCCMSPersonnelId"
        Me.txtCCMSPersonnelId.ReadOnly = True
        Me.txtCCMSPersonnelId.Size = New System.Drawing.Size(126, 20)
        Me.txtCCMSPersonnelId.TabIndex = 24
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(8, 55)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 68
        Me.lblStatus.Text = "Status"
        '
        'txtAuthorisationStatus
        '
        Me.txtAuthorisationStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisationStatus.Location = New System.Drawing.Point(124, 52)
        Me.txtAuthorisationStatus.Name = "txtAuthorisationStatus"
        Me.txtAuthorisationStatus.ReadOnly = True
        Me.txtAuthorisationStatus.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisationStatus.TabIndex = 26
        '
        'lblCCMSPersonnelId
        '
        Me.lblCCMSPersonnelId.AutoSize = True
        Me.lblCCMSPersonnelId.Location = New System.Drawing.Point(8, 12)
        Me.lblCCMSPersonnelId.Name = "lblCCMSPersonnelId"
        Me.lblCCMSPersonnelId.Size = New System.Drawing.Size(101, 13)
        Me.lblCCMSPersonnelId.TabIndex = 64
        Me.lblCCMSPersonnelId.Text = "CCMS Personnel ID"
        '
        'txtAuthorisedPersonFirstname
        '
        Me.txtAuthorisedPersonFirstname.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonFirstname.Location = New System.Drawing.Point(124, 92)
        Me.txtAuthorisedPersonFirstname.Name = "txtAuthorisedPersonFirstname"
        Me.txtAuthorisedPersonFirstname.ReadOnly = True
        Me.txtAuthorisedPersonFirstname.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonFirstname.TabIndex = 27
        Me.txtAuthorisedPersonFirstname.Text = " "
        '
        'txtSPPersonnelId
        '
        Me.txtSPPersonnelId.BackColor = System.Drawing.SystemColors.Info
        Me.txtSPPersonnelId.Location = New System.Drawing.Point(124, 32)
        Me.txtSPPersonnelId.MaxLength = 20
        Me.txtSPPersonnelId.Name = "txtSPPersonnelId"
        Me.txtSPPersonnelId.ReadOnly = True
        Me.txtSPPersonnelId.Size = New System.Drawing.Size(126, 20)
        Me.txtSPPersonnelId.TabIndex = 25
        '
        'txtAuthorisedPersonLastname
        '
        Me.txtAuthorisedPersonLastname.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonLastname.Location = New System.Drawing.Point(124, 112)
        Me.txtAuthorisedPersonLastname.Name = "txtAuthorisedPersonLastname"
        Me.txtAuthorisedPersonLastname.ReadOnly = True
        Me.txtAuthorisedPersonLastname.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonLastname.TabIndex = 28
        Me.txtAuthorisedPersonLastname.Text = " "
        '
        'lblSPPersonnelId
        '
        Me.lblSPPersonnelId.AutoSize = True
        Me.lblSPPersonnelId.Location = New System.Drawing.Point(8, 32)
        Me.lblSPPersonnelId.Name = "lblSPPersonnelId"
        Me.lblSPPersonnelId.Size = New System.Drawing.Size(85, 13)
        Me.lblSPPersonnelId.TabIndex = 66
        Me.lblSPPersonnelId.Text = "SP Personnel ID"
        '
        'lblAuthorisedPersonFirstName
        '
        Me.lblAuthorisedPersonFirstName.AutoSize = True
        Me.lblAuthorisedPersonFirstName.Location = New System.Drawing.Point(8, 92)
        Me.lblAuthorisedPersonFirstName.Name = "lblAuthorisedPersonFirstName"
        Me.lblAuthorisedPersonFirstName.Size = New System.Drawing.Size(110, 13)
        Me.lblAuthorisedPersonFirstName.TabIndex = 70
        Me.lblAuthorisedPersonFirstName.Text = "Authorised First Name"
        '
        'txtAuthorisedPersonID
        '
        Me.txtAuthorisedPersonID.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonID.Location = New System.Drawing.Point(124, 133)
        Me.txtAuthorisedPersonID.Name = "txtAuthorisedPersonID"
        Me.txtAuthorisedPersonID.ReadOnly = True
        Me.txtAuthorisedPersonID.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonID.TabIndex = 29
        Me.txtAuthorisedPersonID.Text = " "
        '
        'btnHelp_2
        '
        Me.btnHelp_2.Location = New System.Drawing.Point(530, 8)
        Me.btnHelp_2.Name = "btnHelp_2"
        Me.btnHelp_2.Size = New System.Drawing.Size(60, 26)
        Me.btnHelp_2.TabIndex = 89
        Me.btnHelp_2.Text = "Read Me"
        Me.btnHelp_2.UseVisualStyleBackColor = True
        '
        'butSynchronizeAll
        '
        Me.butSynchronizeAll.BackColor = System.Drawing.SystemColors.Highlight
        Me.butSynchronizeAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSynchronizeAll.Location = New System.Drawing.Point(86, 441)
        Me.butSynchronizeAll.Name = "butSynchronizeAll"
        Me.butSynchronizeAll.Size = New System.Drawing.Size(143, 51)
        Me.butSynchronizeAll.TabIndex = 33
        Me.butSynchronizeAll.Text = "Download Details From CCMS"
        Me.butSynchronizeAll.UseVisualStyleBackColor = False
        '
        'lblDisplayTOC
        '
        Me.lblDisplayTOC.AutoSize = True
        Me.lblDisplayTOC.Location = New System.Drawing.Point(169, 49)
        Me.lblDisplayTOC.Name = "lblDisplayTOC"
        Me.lblDisplayTOC.Size = New System.Drawing.Size(29, 13)
        Me.lblDisplayTOC.TabIndex = 86
        Me.lblDisplayTOC.Text = "TOC"
        '
        'txtCCBApprovalID
        '
        Me.txtCCBApprovalID.Location = New System.Drawing.Point(88, 49)
        Me.txtCCBApprovalID.MaxLength = 50
        Me.txtCCBApprovalID.Name = "txtCCBApprovalID"
        Me.txtCCBApprovalID.Size = New System.Drawing.Size(75, 20)
        Me.txtCCBApprovalID.TabIndex = 3
        '
        'butUpdateCCMS
        '
        Me.butUpdateCCMS.BackColor = System.Drawing.SystemColors.Highlight
        Me.butUpdateCCMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdateCCMS.Location = New System.Drawing.Point(347, 443)
        Me.butUpdateCCMS.Name = "butUpdateCCMS"
        Me.butUpdateCCMS.Size = New System.Drawing.Size(138, 51)
        Me.butUpdateCCMS.TabIndex = 32
        Me.butUpdateCCMS.Text = "Upload Details To CCMS"
        Me.butUpdateCCMS.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(288, 55)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 15)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "*"
        '
        'lblCCBApprovalID
        '
        Me.lblCCBApprovalID.AutoSize = True
        Me.lblCCBApprovalID.Location = New System.Drawing.Point(8, 49)
        Me.lblCCBApprovalID.Name = "lblCCBApprovalID"
        Me.lblCCBApprovalID.Size = New System.Drawing.Size(73, 13)
        Me.lblCCBApprovalID.TabIndex = 83
        Me.lblCCBApprovalID.Text = "CCB Approval"
        '
        'butTypeOfCare3
        '
        Me.butTypeOfCare3.Location = New System.Drawing.Point(228, 13)
        Me.butTypeOfCare3.Name = "butTypeOfCare3"
        Me.butTypeOfCare3.Size = New System.Drawing.Size(65, 25)
        Me.butTypeOfCare3.TabIndex = 2
        Me.butTypeOfCare3.Text = "Button 3"
        Me.butTypeOfCare3.UseVisualStyleBackColor = True
        '
        'butTypeOfCare2
        '
        Me.butTypeOfCare2.Location = New System.Drawing.Point(157, 13)
        Me.butTypeOfCare2.Name = "butTypeOfCare2"
        Me.butTypeOfCare2.Size = New System.Drawing.Size(65, 25)
        Me.butTypeOfCare2.TabIndex = 1
        Me.butTypeOfCare2.Text = "Button 2"
        Me.butTypeOfCare2.UseVisualStyleBackColor = True
        '
        'butTypeOfCare1
        '
        Me.butTypeOfCare1.Location = New System.Drawing.Point(86, 14)
        Me.butTypeOfCare1.Name = "butTypeOfCare1"
        Me.butTypeOfCare1.Size = New System.Drawing.Size(65, 25)
        Me.butTypeOfCare1.TabIndex = 0
        Me.butTypeOfCare1.Text = "Button 1"
        Me.butTypeOfCare1.UseVisualStyleBackColor = True
        '
        'lblRoleAsterisk
        '
        Me.lblRoleAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoleAsterisk.Location = New System.Drawing.Point(640, 121)
        Me.lblRoleAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRoleAsterisk.Name = "lblRoleAsterisk"
        Me.lblRoleAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblRoleAsterisk.TabIndex = 79
        Me.lblRoleAsterisk.Text = "*"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Checked = False
        Me.dtpEndDate.Location = New System.Drawing.Point(167, 252)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(16, 20)
        Me.dtpEndDate.TabIndex = 14
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(7, 232)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblStartDate.TabIndex = 9
        Me.lblStartDate.Text = "Start Date"
        '
        'txtEndDate
        '
        Me.txtEndDate.Location = New System.Drawing.Point(87, 252)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(75, 20)
        Me.txtEndDate.TabIndex = 11
        '
        'lblNQAID
        '
        Me.lblNQAID.AutoSize = True
        Me.lblNQAID.Location = New System.Drawing.Point(7, 278)
        Me.lblNQAID.Name = "lblNQAID"
        Me.lblNQAID.Size = New System.Drawing.Size(42, 13)
        Me.lblNQAID.TabIndex = 33
        Me.lblNQAID.Text = "NQA Id"
        Me.lblNQAID.Visible = False
        '
        'cmbRole
        '
        Me.cmbRole.FormattingEnabled = True
        Me.cmbRole.Items.AddRange(New Object() {"", "Authorised Person", "Service Contact", "Key Personnel", "General Staff"})
        Me.cmbRole.Location = New System.Drawing.Point(467, 116)
        Me.cmbRole.MaxLength = 30
        Me.cmbRole.Name = "cmbRole"
        Me.cmbRole.Size = New System.Drawing.Size(170, 21)
        Me.cmbRole.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 254)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "End Date"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Checked = False
        Me.dtpStartDate.Location = New System.Drawing.Point(167, 232)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(16, 20)
        Me.dtpStartDate.TabIndex = 11
        '
        'lblTOC
        '
        Me.lblTOC.AutoSize = True
        Me.lblTOC.Location = New System.Drawing.Point(8, 19)
        Me.lblTOC.Name = "lblTOC"
        Me.lblTOC.Size = New System.Drawing.Size(70, 13)
        Me.lblTOC.TabIndex = 2
        Me.lblTOC.Text = "Type Of Care"
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(88, 150)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(75, 20)
        Me.txtDOB.TabIndex = 7
        '
        'txtNQAId
        '
        Me.txtNQAId.Location = New System.Drawing.Point(87, 278)
        Me.txtNQAId.MaxLength = 20
        Me.txtNQAId.Name = "txtNQAId"
        Me.txtNQAId.Size = New System.Drawing.Size(200, 20)
        Me.txtNQAId.TabIndex = 12
        Me.txtNQAId.Visible = False
        '
        'txtStartDate
        '
        Me.txtStartDate.Location = New System.Drawing.Point(87, 232)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(75, 20)
        Me.txtStartDate.TabIndex = 10
        '
        'gpbCarerAddress
        '
        Me.gpbCarerAddress.Controls.Add(Me.txtCarerCRN)
        Me.gpbCarerAddress.Controls.Add(Me.lblCarerCRN)
        Me.gpbCarerAddress.Controls.Add(Me.Label13)
        Me.gpbCarerAddress.Controls.Add(Me.Label12)
        Me.gpbCarerAddress.Controls.Add(Me.Label11)
        Me.gpbCarerAddress.Controls.Add(Me.txtAddr2)
        Me.gpbCarerAddress.Controls.Add(Me.lblAddress1)
        Me.gpbCarerAddress.Controls.Add(Me.txtAddr1)
        Me.gpbCarerAddress.Controls.Add(Me.lblSuburb)
        Me.gpbCarerAddress.Controls.Add(Me.txtSuburb)
        Me.gpbCarerAddress.Controls.Add(Me.lblPostcode)
        Me.gpbCarerAddress.Controls.Add(Me.txtPC)
        Me.gpbCarerAddress.Controls.Add(Me.cmbState)
        Me.gpbCarerAddress.Location = New System.Drawing.Point(347, 324)
        Me.gpbCarerAddress.Name = "gpbCarerAddress"
        Me.gpbCarerAddress.Size = New System.Drawing.Size(352, 113)
        Me.gpbCarerAddress.TabIndex = 30
        Me.gpbCarerAddress.TabStop = False
        Me.gpbCarerAddress.Text = "Carer Address"
        '
        'txtCarerCRN
        '
        Me.txtCarerCRN.Location = New System.Drawing.Point(70, 90)
        Me.txtCarerCRN.Name = "txtCarerCRN"
        Me.txtCarerCRN.Size = New System.Drawing.Size(100, 20)
        Me.txtCarerCRN.TabIndex = 12
        '
        'lblCarerCRN
        '
        Me.lblCarerCRN.AutoSize = True
        Me.lblCarerCRN.Location = New System.Drawing.Point(11, 97)
        Me.lblCarerCRN.Name = "lblCarerCRN"
        Me.lblCarerCRN.Size = New System.Drawing.Size(58, 13)
        Me.lblCarerCRN.TabIndex = 11
        Me.lblCarerCRN.Text = "Carer CRN"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(321, 59)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "*"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(321, 39)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 15)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "*"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(321, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "*"
        '
        'txtAddr2
        '
        Me.txtAddr2.Location = New System.Drawing.Point(70, 40)
        Me.txtAddr2.MaxLength = 100
        Me.txtAddr2.Name = "txtAddr2"
        Me.txtAddr2.Size = New System.Drawing.Size(248, 20)
        Me.txtAddr2.TabIndex = 1
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Location = New System.Drawing.Point(5, 20)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(48, 13)
        Me.lblAddress1.TabIndex = 0
        Me.lblAddress1.Text = "Address "
        '
        'txtAddr1
        '
        Me.txtAddr1.Location = New System.Drawing.Point(70, 18)
        Me.txtAddr1.MaxLength = 60
        Me.txtAddr1.Name = "txtAddr1"
        Me.txtAddr1.Size = New System.Drawing.Size(248, 20)
        Me.txtAddr1.TabIndex = 0
        '
        'lblSuburb
        '
        Me.lblSuburb.AutoSize = True
        Me.lblSuburb.Location = New System.Drawing.Point(5, 60)
        Me.lblSuburb.Name = "lblSuburb"
        Me.lblSuburb.Size = New System.Drawing.Size(41, 13)
        Me.lblSuburb.TabIndex = 5
        Me.lblSuburb.Text = "Suburb"
        '
        'txtSuburb
        '
        Me.txtSuburb.Location = New System.Drawing.Point(70, 60)
        Me.txtSuburb.MaxLength = 50
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(100, 20)
        Me.txtSuburb.TabIndex = 2
        '
        'lblPostcode
        '
        Me.lblPostcode.AutoSize = True
        Me.lblPostcode.Location = New System.Drawing.Point(241, 65)
        Me.lblPostcode.Name = "lblPostcode"
        Me.lblPostcode.Size = New System.Drawing.Size(21, 13)
        Me.lblPostcode.TabIndex = 10
        Me.lblPostcode.Text = "PC"
        '
        'txtPC
        '
        Me.txtPC.Location = New System.Drawing.Point(268, 60)
        Me.txtPC.MaxLength = 30
        Me.txtPC.Name = "txtPC"
        Me.txtPC.Size = New System.Drawing.Size(50, 20)
        Me.txtPC.TabIndex = 3
        '
        'cmbState
        '
        Me.cmbState.FormattingEnabled = True
        Me.cmbState.Items.AddRange(New Object() {"", "ACT", "NSW", "NT", "QLD", "SA", "TAS", "VIC", "WA"})
        Me.cmbState.Location = New System.Drawing.Point(176, 59)
        Me.cmbState.MaxLength = 10
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(59, 21)
        Me.cmbState.TabIndex = 8
        '
        'lblDOE
        '
        Me.lblDOE.AutoSize = True
        Me.lblDOE.Location = New System.Drawing.Point(7, 212)
        Me.lblDOE.Name = "lblDOE"
        Me.lblDOE.Size = New System.Drawing.Size(73, 13)
        Me.lblDOE.TabIndex = 6
        Me.lblDOE.Text = "Date of Effect"
        '
        'txtOtherQualification
        '
        Me.txtOtherQualification.Location = New System.Drawing.Point(87, 364)
        Me.txtOtherQualification.MaxLength = 255
        Me.txtOtherQualification.Multiline = True
        Me.txtOtherQualification.Name = "txtOtherQualification"
        Me.txtOtherQualification.Size = New System.Drawing.Size(200, 60)
        Me.txtOtherQualification.TabIndex = 16
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(8, 70)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblTitle.TabIndex = 15
        Me.lblTitle.Text = "Title"
        '
        'txtDOE
        '
        Me.txtDOE.Location = New System.Drawing.Point(87, 212)
        Me.txtDOE.Name = "txtDOE"
        Me.txtDOE.Size = New System.Drawing.Size(75, 20)
        Me.txtDOE.TabIndex = 9
        '
        'lblOtherQualification
        '
        Me.lblOtherQualification.Location = New System.Drawing.Point(7, 364)
        Me.lblOtherQualification.Name = "lblOtherQualification"
        Me.lblOtherQualification.Size = New System.Drawing.Size(74, 31)
        Me.lblOtherQualification.TabIndex = 44
        Me.lblOtherQualification.Text = "Other Qualification"
        '
        'dtpDateOfEffect
        '
        Me.dtpDateOfEffect.Checked = False
        Me.dtpDateOfEffect.Location = New System.Drawing.Point(167, 212)
        Me.dtpDateOfEffect.Name = "dtpDateOfEffect"
        Me.dtpDateOfEffect.Size = New System.Drawing.Size(16, 20)
        Me.dtpDateOfEffect.TabIndex = 8
        '
        'cmbQualification3
        '
        Me.cmbQualification3.FormattingEnabled = True
        Me.cmbQualification3.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Childhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification3.Location = New System.Drawing.Point(87, 340)
        Me.cmbQualification3.Name = "cmbQualification3"
        Me.cmbQualification3.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification3.TabIndex = 15
        '
        'cmbTitle
        '
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Items.AddRange(New Object() {"", "Chaplain", "Dr", "Father", "Lieutenant", "Major", "Miss", "Mr", "Mrs", "Ms", "Pastor", "Reverend", "Reverend Canon", "Reverend Dr", "Sister"})
        Me.cmbTitle.Location = New System.Drawing.Point(88, 70)
        Me.cmbTitle.MaxLength = 30
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(75, 21)
        Me.cmbTitle.TabIndex = 4
        '
        'lblRole
        '
        Me.lblRole.AutoSize = True
        Me.lblRole.Location = New System.Drawing.Point(352, 116)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(29, 13)
        Me.lblRole.TabIndex = 59
        Me.lblRole.Text = "Role"
        '
        'lblPositionTypeAsterisk
        '
        Me.lblPositionTypeAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositionTypeAsterisk.Location = New System.Drawing.Point(640, 82)
        Me.lblPositionTypeAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPositionTypeAsterisk.Name = "lblPositionTypeAsterisk"
        Me.lblPositionTypeAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblPositionTypeAsterisk.TabIndex = 58
        Me.lblPositionTypeAsterisk.Text = "*"
        '
        'lblDateOfBirth
        '
        Me.lblDateOfBirth.AutoSize = True
        Me.lblDateOfBirth.Location = New System.Drawing.Point(8, 150)
        Me.lblDateOfBirth.Name = "lblDateOfBirth"
        Me.lblDateOfBirth.Size = New System.Drawing.Size(78, 13)
        Me.lblDateOfBirth.TabIndex = 28
        Me.lblDateOfBirth.Text = "DOB (Optional)"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(186, 233)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "*"
        '
        'chkKeyPerson
        '
        Me.chkKeyPerson.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKeyPerson.Location = New System.Drawing.Point(354, 48)
        Me.chkKeyPerson.Name = "chkKeyPerson"
        Me.chkKeyPerson.Size = New System.Drawing.Size(130, 23)
        Me.chkKeyPerson.TabIndex = 19
        Me.chkKeyPerson.Text = "Key            Person"
        Me.chkKeyPerson.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(640, 140)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 15)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "*"
        '
        'dtpDateOfBirth
        '
        Me.dtpDateOfBirth.Checked = False
        Me.dtpDateOfBirth.Location = New System.Drawing.Point(168, 150)
        Me.dtpDateOfBirth.Name = "dtpDateOfBirth"
        Me.dtpDateOfBirth.Size = New System.Drawing.Size(16, 20)
        Me.dtpDateOfBirth.TabIndex = 30
        '
        'chkIsContact
        '
        Me.chkIsContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsContact.Location = New System.Drawing.Point(354, 8)
        Me.chkIsContact.Name = "chkIsContact"
        Me.chkIsContact.Size = New System.Drawing.Size(130, 21)
        Me.chkIsContact.TabIndex = 17
        Me.chkIsContact.Text = "Contact     Person"
        Me.chkIsContact.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(288, 76)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 15)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "*"
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.SystemColors.Info
        Me.txtFirstname.Location = New System.Drawing.Point(88, 90)
        Me.txtFirstname.MaxLength = 50
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.ReadOnly = True
        Me.txtFirstname.Size = New System.Drawing.Size(200, 20)
        Me.txtFirstname.TabIndex = 5
        '
        'chkAuthorisedPerson
        '
        Me.chkAuthorisedPerson.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAuthorisedPerson.Location = New System.Drawing.Point(354, 28)
        Me.chkAuthorisedPerson.Name = "chkAuthorisedPerson"
        Me.chkAuthorisedPerson.Size = New System.Drawing.Size(130, 23)
        Me.chkAuthorisedPerson.TabIndex = 18
        Me.chkAuthorisedPerson.Text = "Authorised Person"
        Me.chkAuthorisedPerson.UseVisualStyleBackColor = True
        '
        'txtPositionTitle
        '
        Me.txtPositionTitle.Location = New System.Drawing.Point(467, 96)
        Me.txtPositionTitle.MaxLength = 100
        Me.txtPositionTitle.Name = "txtPositionTitle"
        Me.txtPositionTitle.Size = New System.Drawing.Size(170, 20)
        Me.txtPositionTitle.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(288, 96)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 15)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "*"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(8, 170)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 31
        Me.lblEmail.Text = "Email"
        '
        'cmbQualification2
        '
        Me.cmbQualification2.FormattingEnabled = True
        Me.cmbQualification2.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Childhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification2.Location = New System.Drawing.Point(87, 319)
        Me.cmbQualification2.MaxLength = 30
        Me.cmbQualification2.Name = "cmbQualification2"
        Me.cmbQualification2.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification2.TabIndex = 14
        '
        'lblPostionTitle
        '
        Me.lblPostionTitle.AutoSize = True
        Me.lblPostionTitle.Location = New System.Drawing.Point(352, 96)
        Me.lblPostionTitle.Name = "lblPostionTitle"
        Me.lblPostionTitle.Size = New System.Drawing.Size(67, 13)
        Me.lblPostionTitle.TabIndex = 56
        Me.lblPostionTitle.Text = "Position Title"
        '
        'lblQualification3
        '
        Me.lblQualification3.AutoSize = True
        Me.lblQualification3.Location = New System.Drawing.Point(7, 340)
        Me.lblQualification3.Name = "lblQualification3"
        Me.lblQualification3.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification3.TabIndex = 42
        Me.lblQualification3.Text = "Qualification 3"
        '
        'lblFirstname
        '
        Me.lblFirstname.AutoSize = True
        Me.lblFirstname.Location = New System.Drawing.Point(8, 90)
        Me.lblFirstname.Name = "lblFirstname"
        Me.lblFirstname.Size = New System.Drawing.Size(52, 13)
        Me.lblFirstname.TabIndex = 18
        Me.lblFirstname.Text = "Firstname"
        '
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.AutoSize = True
        Me.lblPhoneNumber.Location = New System.Drawing.Point(8, 130)
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Size = New System.Drawing.Size(38, 13)
        Me.lblPhoneNumber.TabIndex = 24
        Me.lblPhoneNumber.Text = "Phone"
        '
        'cmbPositionType
        '
        Me.cmbPositionType.FormattingEnabled = True
        Me.cmbPositionType.Items.AddRange(New Object() {"", "Accountant", "Administration", "Assistant Program Manager", "Bursar", "Chairperson", "Chief Executive Officer", "Community Worker", "Consultant", "Coordinator", "Development Officer", "Director", "Executive Officer", "General Manager", "Librarian", "Manager", "Not Specified", "Operator", "President", "Principal", "Program Leader", "Program Manager", "Project Officer", "Secretary", "Team Leader", "Treasurer"})
        Me.cmbPositionType.Location = New System.Drawing.Point(467, 76)
        Me.cmbPositionType.MaxLength = 30
        Me.cmbPositionType.Name = "cmbPositionType"
        Me.cmbPositionType.Size = New System.Drawing.Size(170, 21)
        Me.cmbPositionType.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(288, 116)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 15)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "*"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(88, 170)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(199, 20)
        Me.txtEmail.TabIndex = 8
        '
        'lblQualification2
        '
        Me.lblQualification2.AutoSize = True
        Me.lblQualification2.Location = New System.Drawing.Point(7, 319)
        Me.lblQualification2.Name = "lblQualification2"
        Me.lblQualification2.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification2.TabIndex = 39
        Me.lblQualification2.Text = "Qualification 2"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(185, 213)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "*"
        '
        'lblRelational
        '
        Me.lblRelational.AutoSize = True
        Me.lblRelational.Location = New System.Drawing.Point(352, 136)
        Me.lblRelational.Name = "lblRelational"
        Me.lblRelational.Size = New System.Drawing.Size(65, 13)
        Me.lblRelational.TabIndex = 62
        Me.lblRelational.Text = "Relationship"
        '
        'txtLastname
        '
        Me.txtLastname.BackColor = System.Drawing.SystemColors.Info
        Me.txtLastname.Location = New System.Drawing.Point(88, 110)
        Me.txtLastname.MaxLength = 50
        Me.txtLastname.Name = "txtLastname"
        Me.txtLastname.ReadOnly = True
        Me.txtLastname.Size = New System.Drawing.Size(199, 20)
        Me.txtLastname.TabIndex = 6
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(88, 130)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(200, 20)
        Me.txtPhoneNumber.TabIndex = 25
        '
        'lblPositionType
        '
        Me.lblPositionType.AutoSize = True
        Me.lblPositionType.Location = New System.Drawing.Point(352, 76)
        Me.lblPositionType.Name = "lblPositionType"
        Me.lblPositionType.Size = New System.Drawing.Size(71, 13)
        Me.lblPositionType.TabIndex = 54
        Me.lblPositionType.Text = "Position Type"
        '
        'lblPhoneAsterisk
        '
        Me.lblPhoneAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneAsterisk.Location = New System.Drawing.Point(288, 136)
        Me.lblPhoneAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPhoneAsterisk.Name = "lblPhoneAsterisk"
        Me.lblPhoneAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblPhoneAsterisk.TabIndex = 27
        Me.lblPhoneAsterisk.Text = "*"
        '
        'lblQualification1
        '
        Me.lblQualification1.AutoSize = True
        Me.lblQualification1.Location = New System.Drawing.Point(7, 298)
        Me.lblQualification1.Name = "lblQualification1"
        Me.lblQualification1.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification1.TabIndex = 37
        Me.lblQualification1.Text = "Qualification 1"
        '
        'cmbQualification
        '
        Me.cmbQualification.FormattingEnabled = True
        Me.cmbQualification.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Childhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification.Location = New System.Drawing.Point(87, 298)
        Me.cmbQualification.MaxLength = 30
        Me.cmbQualification.Name = "cmbQualification"
        Me.cmbQualification.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification.TabIndex = 13
        '
        'cmbRelationship
        '
        Me.cmbRelationship.BackColor = System.Drawing.SystemColors.Window
        Me.cmbRelationship.FormattingEnabled = True
        Me.cmbRelationship.Items.AddRange(New Object() {"", "Staff", "Affiliate", "Carer", "Additional Educator"})
        Me.cmbRelationship.Location = New System.Drawing.Point(467, 136)
        Me.cmbRelationship.MaxLength = 30
        Me.cmbRelationship.Name = "cmbRelationship"
        Me.cmbRelationship.Size = New System.Drawing.Size(170, 21)
        Me.cmbRelationship.TabIndex = 23
        '
        'lblLastname
        '
        Me.lblLastname.AutoSize = True
        Me.lblLastname.Location = New System.Drawing.Point(8, 110)
        Me.lblLastname.Name = "lblLastname"
        Me.lblLastname.Size = New System.Drawing.Size(53, 13)
        Me.lblLastname.TabIndex = 21
        Me.lblLastname.Text = "Lastname"
        '
        'dgvUsers
        '
        Me.dgvUsers.AllowUserToAddRows = False
        Me.dgvUsers.AllowUserToDeleteRows = False
        Me.dgvUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUsers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colUsersName})
        Me.dgvUsers.Location = New System.Drawing.Point(2, 2)
        Me.dgvUsers.MultiSelect = False
        Me.dgvUsers.Name = "dgvUsers"
        Me.dgvUsers.RowHeadersVisible = False
        Me.dgvUsers.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsers.Size = New System.Drawing.Size(199, 524)
        Me.dgvUsers.TabIndex = 1
        '
        'colUsersName
        '
        Me.colUsersName.DataPropertyName = "colUserName"
        Me.colUsersName.HeaderText = "User Name"
        Me.colUsersName.Name = "colUsersName"
        Me.colUsersName.ReadOnly = True
        Me.colUsersName.Width = 200
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 532)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(189, 16)
        Me.ProgressBar1.TabIndex = 89
        Me.ProgressBar1.Visible = False
        '
        'lblUnAuthorisedMessage
        '
        Me.lblUnAuthorisedMessage.AutoSize = True
        Me.lblUnAuthorisedMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnAuthorisedMessage.ForeColor = System.Drawing.Color.Red
        Me.lblUnAuthorisedMessage.Location = New System.Drawing.Point(293, 531)
        Me.lblUnAuthorisedMessage.Name = "lblUnAuthorisedMessage"
        Me.lblUnAuthorisedMessage.Size = New System.Drawing.Size(146, 16)
        Me.lblUnAuthorisedMessage.TabIndex = 90
        Me.lblUnAuthorisedMessage.Text = "UnAuthorisedMessage"
        Me.lblUnAuthorisedMessage.Visible = False
        '
        'frmUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 564)
        Me.Controls.Add(Me.lblUnAuthorisedMessage)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.dgvUsers)
        Me.Controls.Add(Me.tabUsers)
        Me.Name = "frmUsers"
        Me.Text = "User Maintenance"
        Me.tabUsers.ResumeLayout(False)
        Me.tabKMOptions.ResumeLayout(False)
        Me.tabKMOptions.PerformLayout()
        Me.tabCCMSDetails.ResumeLayout(False)
        Me.tabCCMSDetails.PerformLayout()
        Me.grpTheBlock.ResumeLayout(False)
        Me.grpTheBlock.PerformLayout()
        Me.gpbCarerAddress.ResumeLayout(False)
        Me.gpbCarerAddress.PerformLayout()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
