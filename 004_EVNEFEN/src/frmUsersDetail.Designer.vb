Partial Class frmUsersDetail
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim gdUserWwcc_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUsersDetail))
        Dim gdUserRoles_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.dgvUsers = New System.Windows.Forms.DataGridView()
        Me.clName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.clCCSPersonnelId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tcUserDetails = New System.Windows.Forms.TabControl()
        Me.tpKMDetails = New System.Windows.Forms.TabPage()
        Me.lnkShowPassword = New System.Windows.Forms.LinkLabel()
        Me.btnSuperUserRemoveCCSData = New System.Windows.Forms.Button()
        Me.gbCCSOptions = New System.Windows.Forms.GroupBox()
        Me.btnCCSLinkNewUser = New System.Windows.Forms.Button()
        Me.btnCCSLinkExistingUser = New System.Windows.Forms.Button()
        Me.txtKMLastName = New System.Windows.Forms.TextBox()
        Me.txtKMFirstName = New System.Windows.Forms.TextBox()
        Me.txtKMPassword = New System.Windows.Forms.TextBox()
        Me.txtKMUserName = New System.Windows.Forms.TextBox()
        Me.chkSupervisor = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpCCSDetails = New System.Windows.Forms.TabPage()
        Me.gdUserWwcc = New Janus.Windows.GridEX.GridEX()
        Me.gdUserRoles = New Janus.Windows.GridEX.GridEX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnCCSLinkUserToService = New System.Windows.Forms.Button()
        Me.btnCCSUpdateUserDetails = New System.Windows.Forms.Button()
        Me.btnCCSAddUserToService = New System.Windows.Forms.Button()
        Me.btnRemoveFromCCSProvider = New System.Windows.Forms.Button()
        Me.dtpUserDateOfBirth = New System.Windows.Forms.DateTimePicker()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtProdaRA = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPersonnelId = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tpSupportingDocuments = New System.Windows.Forms.TabPage()
        Me.ctrlSupportingDocuments = New EVNEFEN.ucCCSSupportingDocuments()
        Me.tpGeneralDetails = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkPersonHasOwnerOperatedChildCare = New System.Windows.Forms.CheckBox()
        Me.pnPersonOwnedOperatedChildCare = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.dtpOCCSPeriodTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpOCCSPeriodFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbOCCSState = New System.Windows.Forms.ComboBox()
        Me.txtOCCSPostcode = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtOCCSSuburb = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtOCCSStreetLine2 = New System.Windows.Forms.TextBox()
        Me.txtOCCSStreetLine1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtOCCSOtherPosition = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbOCCSPosition = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOCCSServiceName = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkPersonPreviousWorkInChildCare = New System.Windows.Forms.CheckBox()
        Me.pnPersonPreviousWorkInChildCare = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.dtpEWCCSPeriodTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpEWCCSPeriodFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.cbEWCCSState = New System.Windows.Forms.ComboBox()
        Me.txtEWCCSPostcode = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtEWCCSSuburb = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtEWCCSStreetLine2 = New System.Windows.Forms.TextBox()
        Me.txtEWCCSStreetLine1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtEWCCSOtherPosition = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cbEWCCSPosition = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtEWCCSServiceName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.chkOtherBusiness = New System.Windows.Forms.CheckBox()
        Me.pnOtherBusiness = New System.Windows.Forms.Panel()
        Me.txtOBETypeOfInvestiment = New System.Windows.Forms.TextBox()
        Me.txtOBERegistrationCode = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtOBEBusinessABN = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.cbOBEBusinessType = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtOBEBusinessName = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.chkPreviousHistoryAdministrationReceivership = New System.Windows.Forms.CheckBox()
        Me.chkPreviousHistoryDirectorShareHolderReceivership = New System.Windows.Forms.CheckBox()
        Me.chkSuitabilityOfPersonnel = New System.Windows.Forms.CheckBox()
        Me.pnSuitabilityOfPersonnel = New System.Windows.Forms.Panel()
        Me.dtpNOSDateOfAwareness = New System.Windows.Forms.DateTimePicker()
        Me.txtNOSRelevantInformation = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.cbNOSReason = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnUploadGeneralDetails = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnNewUser = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tcUserDetails.SuspendLayout()
        Me.tpKMDetails.SuspendLayout()
        Me.gbCCSOptions.SuspendLayout()
        Me.tpCCSDetails.SuspendLayout()
        CType(Me.gdUserWwcc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdUserRoles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.tpSupportingDocuments.SuspendLayout()
        Me.tpGeneralDetails.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.pnPersonOwnedOperatedChildCare.SuspendLayout()
        Me.pnPersonPreviousWorkInChildCare.SuspendLayout()
        Me.pnOtherBusiness.SuspendLayout()
        Me.pnSuitabilityOfPersonnel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvUsers
        '
        Me.dgvUsers.AllowUserToAddRows = False
        Me.dgvUsers.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvUsers.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUsers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clName, Me.clCCSPersonnelId})
        Me.dgvUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUsers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.dgvUsers.Location = New System.Drawing.Point(5, 5)
        Me.dgvUsers.MultiSelect = False
        Me.dgvUsers.Name = "dgvUsers"
        Me.dgvUsers.ReadOnly = True
        Me.dgvUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsers.Size = New System.Drawing.Size(392, 604)
        Me.dgvUsers.TabIndex = 0
        '
        'clName
        '
        Me.clName.DataPropertyName = "Name"
        Me.clName.HeaderText = "Name"
        Me.clName.Name = "clName"
        Me.clName.ReadOnly = True
        Me.clName.Width = 177
        '
        'clCCSPersonnelId
        '
        Me.clCCSPersonnelId.DataPropertyName = "CCSPersonnelId"
        Me.clCCSPersonnelId.HeaderText = "Personnel ID"
        Me.clCCSPersonnelId.Name = "clCCSPersonnelId"
        Me.clCCSPersonnelId.ReadOnly = True
        Me.clCCSPersonnelId.Width = 176
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(20)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvUsers)
        Me.SplitContainer1.Panel1.Padding = New System.Windows.Forms.Padding(5)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.tcUserDetails)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Padding = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.SplitContainer1.Size = New System.Drawing.Size(1379, 614)
        Me.SplitContainer1.SplitterDistance = 402
        Me.SplitContainer1.TabIndex = 1
        '
        'tcUserDetails
        '
        Me.tcUserDetails.Controls.Add(Me.tpKMDetails)
        Me.tcUserDetails.Controls.Add(Me.tpCCSDetails)
        Me.tcUserDetails.Controls.Add(Me.tpSupportingDocuments)
        Me.tcUserDetails.Controls.Add(Me.tpGeneralDetails)
        Me.tcUserDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcUserDetails.Location = New System.Drawing.Point(0, 5)
        Me.tcUserDetails.Name = "tcUserDetails"
        Me.tcUserDetails.SelectedIndex = 0
        Me.tcUserDetails.Size = New System.Drawing.Size(968, 555)
        Me.tcUserDetails.TabIndex = 0
        '
        'tpKMDetails
        '
        Me.tpKMDetails.Controls.Add(Me.lnkShowPassword)
        Me.tpKMDetails.Controls.Add(Me.btnSuperUserRemoveCCSData)
        Me.tpKMDetails.Controls.Add(Me.gbCCSOptions)
        Me.tpKMDetails.Controls.Add(Me.txtKMLastName)
        Me.tpKMDetails.Controls.Add(Me.txtKMFirstName)
        Me.tpKMDetails.Controls.Add(Me.txtKMPassword)
        Me.tpKMDetails.Controls.Add(Me.txtKMUserName)
        Me.tpKMDetails.Controls.Add(Me.chkSupervisor)
        Me.tpKMDetails.Controls.Add(Me.Label4)
        Me.tpKMDetails.Controls.Add(Me.Label3)
        Me.tpKMDetails.Controls.Add(Me.Label2)
        Me.tpKMDetails.Controls.Add(Me.Label1)
        Me.tpKMDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpKMDetails.Name = "tpKMDetails"
        Me.tpKMDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpKMDetails.Size = New System.Drawing.Size(960, 529)
        Me.tpKMDetails.TabIndex = 0
        Me.tpKMDetails.Text = "Login Details"
        Me.tpKMDetails.UseVisualStyleBackColor = True
        '
        'lnkShowPassword
        '
        Me.lnkShowPassword.AutoSize = True
        Me.lnkShowPassword.Location = New System.Drawing.Point(209, 199)
        Me.lnkShowPassword.Name = "lnkShowPassword"
        Me.lnkShowPassword.Size = New System.Drawing.Size(36, 13)
        Me.lnkShowPassword.TabIndex = 143
        Me.lnkShowPassword.TabStop = True
        Me.lnkShowPassword.Text = "Show"
        Me.lnkShowPassword.Visible = False
        Me.lnkShowPassword.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'btnSuperUserRemoveCCSData
        '
        Me.btnSuperUserRemoveCCSData.BackColor = System.Drawing.Color.IndianRed
        Me.btnSuperUserRemoveCCSData.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnSuperUserRemoveCCSData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSuperUserRemoveCCSData.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSuperUserRemoveCCSData.ForeColor = System.Drawing.Color.White
        Me.btnSuperUserRemoveCCSData.Location = New System.Drawing.Point(6, 447)
        Me.btnSuperUserRemoveCCSData.Name = "btnSuperUserRemoveCCSData"
        Me.btnSuperUserRemoveCCSData.Size = New System.Drawing.Size(205, 35)
        Me.btnSuperUserRemoveCCSData.TabIndex = 142
        Me.btnSuperUserRemoveCCSData.Text = "Remove CCS Data"
        Me.btnSuperUserRemoveCCSData.UseVisualStyleBackColor = False
        Me.btnSuperUserRemoveCCSData.Visible = False
        '
        'gbCCSOptions
        '
        Me.gbCCSOptions.Controls.Add(Me.btnCCSLinkNewUser)
        Me.gbCCSOptions.Controls.Add(Me.btnCCSLinkExistingUser)
        Me.gbCCSOptions.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCCSOptions.Location = New System.Drawing.Point(280, 17)
        Me.gbCCSOptions.Name = "gbCCSOptions"
        Me.gbCCSOptions.Size = New System.Drawing.Size(196, 139)
        Me.gbCCSOptions.TabIndex = 12
        Me.gbCCSOptions.TabStop = False
        Me.gbCCSOptions.Text = "CCS Link Options"
        '
        'btnCCSLinkNewUser
        '
        Me.btnCCSLinkNewUser.BackColor = System.Drawing.Color.LightGreen
        Me.btnCCSLinkNewUser.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.btnCCSLinkNewUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSLinkNewUser.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSLinkNewUser.Location = New System.Drawing.Point(18, 81)
        Me.btnCCSLinkNewUser.Name = "btnCCSLinkNewUser"
        Me.btnCCSLinkNewUser.Size = New System.Drawing.Size(160, 42)
        Me.btnCCSLinkNewUser.TabIndex = 1
        Me.btnCCSLinkNewUser.Text = "Add as new user"
        Me.btnCCSLinkNewUser.UseVisualStyleBackColor = False
        '
        'btnCCSLinkExistingUser
        '
        Me.btnCCSLinkExistingUser.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnCCSLinkExistingUser.FlatAppearance.BorderColor = System.Drawing.Color.CornflowerBlue
        Me.btnCCSLinkExistingUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSLinkExistingUser.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSLinkExistingUser.ForeColor = System.Drawing.Color.White
        Me.btnCCSLinkExistingUser.Location = New System.Drawing.Point(18, 31)
        Me.btnCCSLinkExistingUser.Name = "btnCCSLinkExistingUser"
        Me.btnCCSLinkExistingUser.Size = New System.Drawing.Size(160, 44)
        Me.btnCCSLinkExistingUser.TabIndex = 0
        Me.btnCCSLinkExistingUser.Text = "Locate existing CSS User"
        Me.btnCCSLinkExistingUser.UseVisualStyleBackColor = False
        '
        'txtKMLastName
        '
        Me.txtKMLastName.Location = New System.Drawing.Point(25, 83)
        Me.txtKMLastName.Name = "txtKMLastName"
        Me.txtKMLastName.Size = New System.Drawing.Size(177, 22)
        Me.txtKMLastName.TabIndex = 1
        '
        'txtKMFirstName
        '
        Me.txtKMFirstName.Location = New System.Drawing.Point(25, 33)
        Me.txtKMFirstName.Name = "txtKMFirstName"
        Me.txtKMFirstName.Size = New System.Drawing.Size(177, 22)
        Me.txtKMFirstName.TabIndex = 0
        '
        'txtKMPassword
        '
        Me.txtKMPassword.Location = New System.Drawing.Point(25, 194)
        Me.txtKMPassword.Name = "txtKMPassword"
        Me.txtKMPassword.Size = New System.Drawing.Size(177, 22)
        Me.txtKMPassword.TabIndex = 3
        Me.txtKMPassword.UseSystemPasswordChar = True
        '
        'txtKMUserName
        '
        Me.txtKMUserName.Location = New System.Drawing.Point(25, 143)
        Me.txtKMUserName.Name = "txtKMUserName"
        Me.txtKMUserName.Size = New System.Drawing.Size(177, 22)
        Me.txtKMUserName.TabIndex = 2
        '
        'chkSupervisor
        '
        Me.chkSupervisor.AutoSize = True
        Me.chkSupervisor.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSupervisor.Location = New System.Drawing.Point(25, 226)
        Me.chkSupervisor.Name = "chkSupervisor"
        Me.chkSupervisor.Size = New System.Drawing.Size(81, 17)
        Me.chkSupervisor.TabIndex = 4
        Me.chkSupervisor.Text = "Supervisor"
        Me.chkSupervisor.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(25, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Last name:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(25, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "First name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(25, 178)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Password:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 127)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User name:"
        '
        'tpCCSDetails
        '
        Me.tpCCSDetails.Controls.Add(Me.gdUserWwcc)
        Me.tpCCSDetails.Controls.Add(Me.gdUserRoles)
        Me.tpCCSDetails.Controls.Add(Me.FlowLayoutPanel1)
        Me.tpCCSDetails.Controls.Add(Me.dtpUserDateOfBirth)
        Me.tpCCSDetails.Controls.Add(Me.txtEmail)
        Me.tpCCSDetails.Controls.Add(Me.Label13)
        Me.tpCCSDetails.Controls.Add(Me.txtPhoneNumber)
        Me.tpCCSDetails.Controls.Add(Me.Label12)
        Me.tpCCSDetails.Controls.Add(Me.Label10)
        Me.tpCCSDetails.Controls.Add(Me.txtMiddleName)
        Me.tpCCSDetails.Controls.Add(Me.Label9)
        Me.tpCCSDetails.Controls.Add(Me.txtLastName)
        Me.tpCCSDetails.Controls.Add(Me.Label8)
        Me.tpCCSDetails.Controls.Add(Me.txtFirstName)
        Me.tpCCSDetails.Controls.Add(Me.Label7)
        Me.tpCCSDetails.Controls.Add(Me.txtProdaRA)
        Me.tpCCSDetails.Controls.Add(Me.Label6)
        Me.tpCCSDetails.Controls.Add(Me.txtPersonnelId)
        Me.tpCCSDetails.Controls.Add(Me.Label5)
        Me.tpCCSDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpCCSDetails.Name = "tpCCSDetails"
        Me.tpCCSDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCCSDetails.Size = New System.Drawing.Size(960, 529)
        Me.tpCCSDetails.TabIndex = 1
        Me.tpCCSDetails.Text = "CCS Details"
        Me.tpCCSDetails.UseVisualStyleBackColor = True
        '
        'gdUserWwcc
        '
        Me.gdUserWwcc.AlternatingColors = True
        gdUserWwcc_DesignTimeLayout.LayoutString = resources.GetString("gdUserWwcc_DesignTimeLayout.LayoutString")
        Me.gdUserWwcc.DesignTimeLayout = gdUserWwcc_DesignTimeLayout
        Me.gdUserWwcc.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdUserWwcc.GroupByBoxVisible = False
        Me.gdUserWwcc.Location = New System.Drawing.Point(401, 9)
        Me.gdUserWwcc.Name = "gdUserWwcc"
        Me.gdUserWwcc.Size = New System.Drawing.Size(516, 148)
        Me.gdUserWwcc.TabIndex = 145
        Me.gdUserWwcc.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdUserWwcc.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'gdUserRoles
        '
        Me.gdUserRoles.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdUserRoles.AllowColumnDrag = False
        Me.gdUserRoles.AlternatingColors = True
        gdUserRoles_DesignTimeLayout.LayoutString = resources.GetString("gdUserRoles_DesignTimeLayout.LayoutString")
        Me.gdUserRoles.DesignTimeLayout = gdUserRoles_DesignTimeLayout
        Me.gdUserRoles.FrozenColumns = 1
        Me.gdUserRoles.GroupByBoxVisible = False
        Me.gdUserRoles.Location = New System.Drawing.Point(401, 163)
        Me.gdUserRoles.Name = "gdUserRoles"
        Me.gdUserRoles.NewRowPosition = Janus.Windows.GridEX.NewRowPosition.BottomRow
        Me.gdUserRoles.Size = New System.Drawing.Size(516, 262)
        Me.gdUserRoles.TabIndex = 144
        Me.gdUserRoles.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdUserRoles.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCCSLinkUserToService)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCCSUpdateUserDetails)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCCSAddUserToService)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRemoveFromCCSProvider)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 485)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(954, 41)
        Me.FlowLayoutPanel1.TabIndex = 141
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'btnCCSLinkUserToService
        '
        Me.btnCCSLinkUserToService.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnCCSLinkUserToService.FlatAppearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.btnCCSLinkUserToService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSLinkUserToService.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSLinkUserToService.ForeColor = System.Drawing.Color.White
        Me.btnCCSLinkUserToService.Location = New System.Drawing.Point(748, 3)
        Me.btnCCSLinkUserToService.Name = "btnCCSLinkUserToService"
        Me.btnCCSLinkUserToService.Size = New System.Drawing.Size(203, 35)
        Me.btnCCSLinkUserToService.TabIndex = 2
        Me.btnCCSLinkUserToService.Text = "Link user to current Service"
        Me.btnCCSLinkUserToService.UseVisualStyleBackColor = False
        '
        'btnCCSUpdateUserDetails
        '
        Me.btnCCSUpdateUserDetails.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnCCSUpdateUserDetails.FlatAppearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.btnCCSUpdateUserDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSUpdateUserDetails.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSUpdateUserDetails.ForeColor = System.Drawing.Color.White
        Me.btnCCSUpdateUserDetails.Location = New System.Drawing.Point(560, 3)
        Me.btnCCSUpdateUserDetails.Name = "btnCCSUpdateUserDetails"
        Me.btnCCSUpdateUserDetails.Size = New System.Drawing.Size(182, 35)
        Me.btnCCSUpdateUserDetails.TabIndex = 1
        Me.btnCCSUpdateUserDetails.Text = "Update CCS Details"
        Me.btnCCSUpdateUserDetails.UseVisualStyleBackColor = False
        '
        'btnCCSAddUserToService
        '
        Me.btnCCSAddUserToService.BackColor = System.Drawing.Color.PaleGreen
        Me.btnCCSAddUserToService.FlatAppearance.BorderColor = System.Drawing.Color.Green
        Me.btnCCSAddUserToService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSAddUserToService.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSAddUserToService.Location = New System.Drawing.Point(381, 3)
        Me.btnCCSAddUserToService.Name = "btnCCSAddUserToService"
        Me.btnCCSAddUserToService.Size = New System.Drawing.Size(173, 35)
        Me.btnCCSAddUserToService.TabIndex = 0
        Me.btnCCSAddUserToService.Text = "Add user to service"
        Me.btnCCSAddUserToService.UseVisualStyleBackColor = False
        '
        'btnRemoveFromCCSProvider
        '
        Me.btnRemoveFromCCSProvider.BackColor = System.Drawing.Color.IndianRed
        Me.btnRemoveFromCCSProvider.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.btnRemoveFromCCSProvider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveFromCCSProvider.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFromCCSProvider.ForeColor = System.Drawing.Color.White
        Me.btnRemoveFromCCSProvider.Location = New System.Drawing.Point(170, 3)
        Me.btnRemoveFromCCSProvider.Name = "btnRemoveFromCCSProvider"
        Me.btnRemoveFromCCSProvider.Size = New System.Drawing.Size(205, 35)
        Me.btnRemoveFromCCSProvider.TabIndex = 141
        Me.btnRemoveFromCCSProvider.Text = "Remove User From CCS"
        Me.btnRemoveFromCCSProvider.UseVisualStyleBackColor = False
        Me.btnRemoveFromCCSProvider.Visible = False
        '
        'dtpUserDateOfBirth
        '
        Me.dtpUserDateOfBirth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpUserDateOfBirth.Location = New System.Drawing.Point(6, 203)
        Me.dtpUserDateOfBirth.Name = "dtpUserDateOfBirth"
        Me.dtpUserDateOfBirth.Size = New System.Drawing.Size(177, 22)
        Me.dtpUserDateOfBirth.TabIndex = 5
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(6, 291)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(177, 22)
        Me.txtEmail.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 275)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(42, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "E-mail:"
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(6, 249)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(177, 22)
        Me.txtPhoneNumber.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(6, 233)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(96, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Contact Number:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Date of birth:"
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Location = New System.Drawing.Point(189, 119)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(177, 22)
        Me.txtMiddleName.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(189, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Middle Name:"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(6, 160)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(177, 22)
        Me.txtLastName.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Last name:"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(6, 119)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(177, 22)
        Me.txtFirstName.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "First name:"
        '
        'txtProdaRA
        '
        Me.txtProdaRA.Location = New System.Drawing.Point(6, 72)
        Me.txtProdaRA.Name = "txtProdaRA"
        Me.txtProdaRA.Size = New System.Drawing.Size(177, 22)
        Me.txtProdaRA.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(6, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "PRODA RA:"
        '
        'txtPersonnelId
        '
        Me.txtPersonnelId.Location = New System.Drawing.Point(6, 25)
        Me.txtPersonnelId.Name = "txtPersonnelId"
        Me.txtPersonnelId.Size = New System.Drawing.Size(177, 22)
        Me.txtPersonnelId.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Personnel Id:"
        '
        'tpSupportingDocuments
        '
        Me.tpSupportingDocuments.Controls.Add(Me.ctrlSupportingDocuments)
        Me.tpSupportingDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tpSupportingDocuments.Name = "tpSupportingDocuments"
        Me.tpSupportingDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSupportingDocuments.Size = New System.Drawing.Size(960, 529)
        Me.tpSupportingDocuments.TabIndex = 2
        Me.tpSupportingDocuments.Text = "Supporting Documents"
        Me.tpSupportingDocuments.UseVisualStyleBackColor = True
        '
        'ctrlSupportingDocuments
        '
        Me.ctrlSupportingDocuments.AutoSize = True
        Me.ctrlSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlSupportingDocuments.IsUploadedDocumentsVisible = False
        Me.ctrlSupportingDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ctrlSupportingDocuments.Name = "ctrlSupportingDocuments"
        Me.ctrlSupportingDocuments.Size = New System.Drawing.Size(954, 523)
        Me.ctrlSupportingDocuments.TabIndex = 0
        '
        'tpGeneralDetails
        '
        Me.tpGeneralDetails.Controls.Add(Me.FlowLayoutPanel2)
        Me.tpGeneralDetails.Controls.Add(Me.Panel2)
        Me.tpGeneralDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneralDetails.Name = "tpGeneralDetails"
        Me.tpGeneralDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneralDetails.Size = New System.Drawing.Size(960, 529)
        Me.tpGeneralDetails.TabIndex = 3
        Me.tpGeneralDetails.Text = "General Details"
        Me.tpGeneralDetails.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Controls.Add(Me.chkPersonHasOwnerOperatedChildCare)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnPersonOwnedOperatedChildCare)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkPersonPreviousWorkInChildCare)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnPersonPreviousWorkInChildCare)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkOtherBusiness)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnOtherBusiness)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkPreviousHistoryAdministrationReceivership)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkPreviousHistoryDirectorShareHolderReceivership)
        Me.FlowLayoutPanel2.Controls.Add(Me.chkSuitabilityOfPersonnel)
        Me.FlowLayoutPanel2.Controls.Add(Me.pnSuitabilityOfPersonnel)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(954, 481)
        Me.FlowLayoutPanel2.TabIndex = 0
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'chkPersonHasOwnerOperatedChildCare
        '
        Me.chkPersonHasOwnerOperatedChildCare.AutoSize = True
        Me.chkPersonHasOwnerOperatedChildCare.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPersonHasOwnerOperatedChildCare.Location = New System.Drawing.Point(3, 3)
        Me.chkPersonHasOwnerOperatedChildCare.Name = "chkPersonHasOwnerOperatedChildCare"
        Me.chkPersonHasOwnerOperatedChildCare.Size = New System.Drawing.Size(565, 34)
        Me.chkPersonHasOwnerOperatedChildCare.TabIndex = 0
        Me.chkPersonHasOwnerOperatedChildCare.Text = "Has the person owned or operated a child care service(s) in the past five (5) year" &
    "s." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This includes an interest in or a history of operating a child care s" &
    "ervice approved by a state or territory."
        Me.chkPersonHasOwnerOperatedChildCare.UseVisualStyleBackColor = True
        '
        'pnPersonOwnedOperatedChildCare
        '
        Me.pnPersonOwnedOperatedChildCare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnPersonOwnedOperatedChildCare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label23)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.dtpOCCSPeriodTo)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.dtpOCCSPeriodFrom)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label22)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.cbOCCSState)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSPostcode)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label21)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label20)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSSuburb)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label19)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSStreetLine2)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSStreetLine1)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label18)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label17)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSOtherPosition)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label16)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.cbOCCSPosition)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label15)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.txtOCCSServiceName)
        Me.pnPersonOwnedOperatedChildCare.Controls.Add(Me.Label14)
        Me.pnPersonOwnedOperatedChildCare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnPersonOwnedOperatedChildCare.Location = New System.Drawing.Point(3, 43)
        Me.pnPersonOwnedOperatedChildCare.Name = "pnPersonOwnedOperatedChildCare"
        Me.pnPersonOwnedOperatedChildCare.Size = New System.Drawing.Size(930, 183)
        Me.pnPersonOwnedOperatedChildCare.TabIndex = 1
        Me.pnPersonOwnedOperatedChildCare.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(105, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 13)
        Me.Label23.TabIndex = 28
        Me.Label23.Text = "To"
        '
        'dtpOCCSPeriodTo
        '
        Me.dtpOCCSPeriodTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpOCCSPeriodTo.Location = New System.Drawing.Point(105, 147)
        Me.dtpOCCSPeriodTo.MinDate = New Date(1920, 1, 1, 0, 0, 0, 0)
        Me.dtpOCCSPeriodTo.Name = "dtpOCCSPeriodTo"
        Me.dtpOCCSPeriodTo.Size = New System.Drawing.Size(95, 23)
        Me.dtpOCCSPeriodTo.TabIndex = 27
        '
        'dtpOCCSPeriodFrom
        '
        Me.dtpOCCSPeriodFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpOCCSPeriodFrom.Location = New System.Drawing.Point(4, 147)
        Me.dtpOCCSPeriodFrom.MinDate = New Date(1920, 1, 1, 0, 0, 0, 0)
        Me.dtpOCCSPeriodFrom.Name = "dtpOCCSPeriodFrom"
        Me.dtpOCCSPeriodFrom.Size = New System.Drawing.Size(95, 23)
        Me.dtpOCCSPeriodFrom.TabIndex = 26
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 130)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 13)
        Me.Label22.TabIndex = 25
        Me.Label22.Text = "Period From"
        '
        'cbOCCSState
        '
        Me.cbOCCSState.DisplayMember = "Description"
        Me.cbOCCSState.FormattingEnabled = True
        Me.cbOCCSState.Location = New System.Drawing.Point(235, 105)
        Me.cbOCCSState.Name = "cbOCCSState"
        Me.cbOCCSState.Size = New System.Drawing.Size(121, 23)
        Me.cbOCCSState.TabIndex = 24
        Me.cbOCCSState.ValueMember = "ShortCode"
        '
        'txtOCCSPostcode
        '
        Me.txtOCCSPostcode.Location = New System.Drawing.Point(171, 104)
        Me.txtOCCSPostcode.MaxLength = 4
        Me.txtOCCSPostcode.Name = "txtOCCSPostcode"
        Me.txtOCCSPostcode.Size = New System.Drawing.Size(55, 23)
        Me.txtOCCSPostcode.TabIndex = 23
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(232, 88)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(33, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "State"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(171, 88)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Postcode"
        '
        'txtOCCSSuburb
        '
        Me.txtOCCSSuburb.Location = New System.Drawing.Point(4, 104)
        Me.txtOCCSSuburb.MaxLength = 40
        Me.txtOCCSSuburb.Name = "txtOCCSSuburb"
        Me.txtOCCSSuburb.Size = New System.Drawing.Size(161, 23)
        Me.txtOCCSSuburb.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(3, 88)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = "Suburb"
        '
        'txtOCCSStreetLine2
        '
        Me.txtOCCSStreetLine2.Location = New System.Drawing.Point(357, 62)
        Me.txtOCCSStreetLine2.MaxLength = 40
        Me.txtOCCSStreetLine2.Name = "txtOCCSStreetLine2"
        Me.txtOCCSStreetLine2.Size = New System.Drawing.Size(338, 23)
        Me.txtOCCSStreetLine2.TabIndex = 18
        '
        'txtOCCSStreetLine1
        '
        Me.txtOCCSStreetLine1.Location = New System.Drawing.Point(4, 62)
        Me.txtOCCSStreetLine1.MaxLength = 60
        Me.txtOCCSStreetLine1.Name = "txtOCCSStreetLine1"
        Me.txtOCCSStreetLine1.Size = New System.Drawing.Size(338, 23)
        Me.txtOCCSStreetLine1.TabIndex = 17
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(356, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(71, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Street Line 2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(3, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 13)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Street Line 1"
        '
        'txtOCCSOtherPosition
        '
        Me.txtOCCSOtherPosition.Location = New System.Drawing.Point(590, 20)
        Me.txtOCCSOtherPosition.MaxLength = 150
        Me.txtOCCSOtherPosition.Name = "txtOCCSOtherPosition"
        Me.txtOCCSOtherPosition.Size = New System.Drawing.Size(236, 23)
        Me.txtOCCSOtherPosition.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(590, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(82, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Other Position"
        '
        'cbOCCSPosition
        '
        Me.cbOCCSPosition.DisplayMember = "Value"
        Me.cbOCCSPosition.FormattingEnabled = True
        Me.cbOCCSPosition.Location = New System.Drawing.Point(357, 20)
        Me.cbOCCSPosition.Name = "cbOCCSPosition"
        Me.cbOCCSPosition.Size = New System.Drawing.Size(226, 23)
        Me.cbOCCSPosition.TabIndex = 12
        Me.cbOCCSPosition.ValueMember = "Key"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(354, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Position"
        '
        'txtOCCSServiceName
        '
        Me.txtOCCSServiceName.Location = New System.Drawing.Point(4, 20)
        Me.txtOCCSServiceName.MaxLength = 120
        Me.txtOCCSServiceName.Name = "txtOCCSServiceName"
        Me.txtOCCSServiceName.Size = New System.Drawing.Size(338, 23)
        Me.txtOCCSServiceName.TabIndex = 10
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Service Name"
        '
        'chkPersonPreviousWorkInChildCare
        '
        Me.chkPersonPreviousWorkInChildCare.AutoSize = True
        Me.chkPersonPreviousWorkInChildCare.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPersonPreviousWorkInChildCare.Location = New System.Drawing.Point(3, 232)
        Me.chkPersonPreviousWorkInChildCare.Name = "chkPersonPreviousWorkInChildCare"
        Me.chkPersonPreviousWorkInChildCare.Size = New System.Drawing.Size(539, 34)
        Me.chkPersonPreviousWorkInChildCare.TabIndex = 2
        Me.chkPersonPreviousWorkInChildCare.Text = "Has the person has been employed in or worked in a child care service(s) in the p" &
    "ast five (5) years." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This includes experience work" &
    "ing with children in any child care setting"
        Me.chkPersonPreviousWorkInChildCare.UseVisualStyleBackColor = True
        '
        'pnPersonPreviousWorkInChildCare
        '
        Me.pnPersonPreviousWorkInChildCare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnPersonPreviousWorkInChildCare.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label24)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.dtpEWCCSPeriodTo)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.dtpEWCCSPeriodFrom)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label25)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.cbEWCCSState)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSPostcode)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label26)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label27)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSSuburb)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label28)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSStreetLine2)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSStreetLine1)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label29)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label30)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSOtherPosition)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label31)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.cbEWCCSPosition)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label32)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.txtEWCCSServiceName)
        Me.pnPersonPreviousWorkInChildCare.Controls.Add(Me.Label33)
        Me.pnPersonPreviousWorkInChildCare.Location = New System.Drawing.Point(3, 272)
        Me.pnPersonPreviousWorkInChildCare.Name = "pnPersonPreviousWorkInChildCare"
        Me.pnPersonPreviousWorkInChildCare.Size = New System.Drawing.Size(930, 183)
        Me.pnPersonPreviousWorkInChildCare.TabIndex = 3
        Me.pnPersonPreviousWorkInChildCare.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(105, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(19, 13)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "To"
        '
        'dtpEWCCSPeriodTo
        '
        Me.dtpEWCCSPeriodTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEWCCSPeriodTo.Location = New System.Drawing.Point(105, 147)
        Me.dtpEWCCSPeriodTo.MinDate = New Date(1920, 1, 1, 0, 0, 0, 0)
        Me.dtpEWCCSPeriodTo.Name = "dtpEWCCSPeriodTo"
        Me.dtpEWCCSPeriodTo.Size = New System.Drawing.Size(95, 23)
        Me.dtpEWCCSPeriodTo.TabIndex = 27
        '
        'dtpEWCCSPeriodFrom
        '
        Me.dtpEWCCSPeriodFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEWCCSPeriodFrom.Location = New System.Drawing.Point(4, 147)
        Me.dtpEWCCSPeriodFrom.MinDate = New Date(1920, 1, 1, 0, 0, 0, 0)
        Me.dtpEWCCSPeriodFrom.Name = "dtpEWCCSPeriodFrom"
        Me.dtpEWCCSPeriodFrom.Size = New System.Drawing.Size(95, 23)
        Me.dtpEWCCSPeriodFrom.TabIndex = 26
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 130)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Period From"
        '
        'cbEWCCSState
        '
        Me.cbEWCCSState.DisplayMember = "Description"
        Me.cbEWCCSState.FormattingEnabled = True
        Me.cbEWCCSState.Location = New System.Drawing.Point(235, 105)
        Me.cbEWCCSState.Name = "cbEWCCSState"
        Me.cbEWCCSState.Size = New System.Drawing.Size(121, 23)
        Me.cbEWCCSState.TabIndex = 24
        Me.cbEWCCSState.ValueMember = "ShortCode"
        '
        'txtEWCCSPostcode
        '
        Me.txtEWCCSPostcode.Location = New System.Drawing.Point(171, 104)
        Me.txtEWCCSPostcode.MaxLength = 4
        Me.txtEWCCSPostcode.Name = "txtEWCCSPostcode"
        Me.txtEWCCSPostcode.Size = New System.Drawing.Size(55, 23)
        Me.txtEWCCSPostcode.TabIndex = 23
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(232, 88)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 22
        Me.Label26.Text = "State"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(171, 88)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(55, 13)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Postcode"
        '
        'txtEWCCSSuburb
        '
        Me.txtEWCCSSuburb.Location = New System.Drawing.Point(4, 104)
        Me.txtEWCCSSuburb.MaxLength = 40
        Me.txtEWCCSSuburb.Name = "txtEWCCSSuburb"
        Me.txtEWCCSSuburb.Size = New System.Drawing.Size(161, 23)
        Me.txtEWCCSSuburb.TabIndex = 20
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(3, 88)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Suburb"
        '
        'txtEWCCSStreetLine2
        '
        Me.txtEWCCSStreetLine2.Location = New System.Drawing.Point(357, 62)
        Me.txtEWCCSStreetLine2.MaxLength = 40
        Me.txtEWCCSStreetLine2.Name = "txtEWCCSStreetLine2"
        Me.txtEWCCSStreetLine2.Size = New System.Drawing.Size(338, 23)
        Me.txtEWCCSStreetLine2.TabIndex = 18
        '
        'txtEWCCSStreetLine1
        '
        Me.txtEWCCSStreetLine1.Location = New System.Drawing.Point(4, 62)
        Me.txtEWCCSStreetLine1.MaxLength = 60
        Me.txtEWCCSStreetLine1.Name = "txtEWCCSStreetLine1"
        Me.txtEWCCSStreetLine1.Size = New System.Drawing.Size(338, 23)
        Me.txtEWCCSStreetLine1.TabIndex = 17
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(356, 46)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Street Line 2"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(3, 46)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Street Line 1"
        '
        'txtEWCCSOtherPosition
        '
        Me.txtEWCCSOtherPosition.Location = New System.Drawing.Point(590, 20)
        Me.txtEWCCSOtherPosition.MaxLength = 150
        Me.txtEWCCSOtherPosition.Name = "txtEWCCSOtherPosition"
        Me.txtEWCCSOtherPosition.Size = New System.Drawing.Size(236, 23)
        Me.txtEWCCSOtherPosition.TabIndex = 14
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(590, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(82, 13)
        Me.Label31.TabIndex = 13
        Me.Label31.Text = "Other Position"
        '
        'cbEWCCSPosition
        '
        Me.cbEWCCSPosition.DisplayMember = "Value"
        Me.cbEWCCSPosition.FormattingEnabled = True
        Me.cbEWCCSPosition.Location = New System.Drawing.Point(357, 20)
        Me.cbEWCCSPosition.Name = "cbEWCCSPosition"
        Me.cbEWCCSPosition.Size = New System.Drawing.Size(226, 23)
        Me.cbEWCCSPosition.TabIndex = 12
        Me.cbEWCCSPosition.ValueMember = "Key"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(354, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Position"
        '
        'txtEWCCSServiceName
        '
        Me.txtEWCCSServiceName.Location = New System.Drawing.Point(4, 20)
        Me.txtEWCCSServiceName.MaxLength = 120
        Me.txtEWCCSServiceName.Name = "txtEWCCSServiceName"
        Me.txtEWCCSServiceName.Size = New System.Drawing.Size(338, 23)
        Me.txtEWCCSServiceName.TabIndex = 10
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(3, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(77, 13)
        Me.Label33.TabIndex = 9
        Me.Label33.Text = "Service Name"
        '
        'chkOtherBusiness
        '
        Me.chkOtherBusiness.AutoSize = True
        Me.chkOtherBusiness.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherBusiness.Location = New System.Drawing.Point(3, 461)
        Me.chkOtherBusiness.Name = "chkOtherBusiness"
        Me.chkOtherBusiness.Size = New System.Drawing.Size(784, 19)
        Me.chkOtherBusiness.TabIndex = 4
        Me.chkOtherBusiness.Text = "Has the person owned or had any interest in a Registered Training Organisation (R" &
    "TO) or any other business enterprise associated with child care"
        Me.chkOtherBusiness.UseVisualStyleBackColor = True
        '
        'pnOtherBusiness
        '
        Me.pnOtherBusiness.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnOtherBusiness.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnOtherBusiness.Controls.Add(Me.txtOBETypeOfInvestiment)
        Me.pnOtherBusiness.Controls.Add(Me.txtOBERegistrationCode)
        Me.pnOtherBusiness.Controls.Add(Me.Label39)
        Me.pnOtherBusiness.Controls.Add(Me.Label40)
        Me.pnOtherBusiness.Controls.Add(Me.txtOBEBusinessABN)
        Me.pnOtherBusiness.Controls.Add(Me.Label41)
        Me.pnOtherBusiness.Controls.Add(Me.cbOBEBusinessType)
        Me.pnOtherBusiness.Controls.Add(Me.Label42)
        Me.pnOtherBusiness.Controls.Add(Me.txtOBEBusinessName)
        Me.pnOtherBusiness.Controls.Add(Me.Label43)
        Me.pnOtherBusiness.Location = New System.Drawing.Point(3, 486)
        Me.pnOtherBusiness.Name = "pnOtherBusiness"
        Me.pnOtherBusiness.Size = New System.Drawing.Size(930, 96)
        Me.pnOtherBusiness.TabIndex = 5
        Me.pnOtherBusiness.Visible = False
        '
        'txtOBETypeOfInvestiment
        '
        Me.txtOBETypeOfInvestiment.Location = New System.Drawing.Point(357, 62)
        Me.txtOBETypeOfInvestiment.MaxLength = 50
        Me.txtOBETypeOfInvestiment.Name = "txtOBETypeOfInvestiment"
        Me.txtOBETypeOfInvestiment.Size = New System.Drawing.Size(338, 23)
        Me.txtOBETypeOfInvestiment.TabIndex = 18
        '
        'txtOBERegistrationCode
        '
        Me.txtOBERegistrationCode.Location = New System.Drawing.Point(4, 62)
        Me.txtOBERegistrationCode.MaxLength = 20
        Me.txtOBERegistrationCode.Name = "txtOBERegistrationCode"
        Me.txtOBERegistrationCode.Size = New System.Drawing.Size(338, 23)
        Me.txtOBERegistrationCode.TabIndex = 17
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(356, 46)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(110, 13)
        Me.Label39.TabIndex = 16
        Me.Label39.Text = "Type of Investiment"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(3, 46)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(124, 13)
        Me.Label40.TabIndex = 15
        Me.Label40.Text = "RTO Registration Code"
        '
        'txtOBEBusinessABN
        '
        Me.txtOBEBusinessABN.Location = New System.Drawing.Point(590, 20)
        Me.txtOBEBusinessABN.MaxLength = 11
        Me.txtOBEBusinessABN.Name = "txtOBEBusinessABN"
        Me.txtOBEBusinessABN.Size = New System.Drawing.Size(236, 23)
        Me.txtOBEBusinessABN.TabIndex = 14
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(590, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(31, 13)
        Me.Label41.TabIndex = 13
        Me.Label41.Text = "ABN"
        '
        'cbOBEBusinessType
        '
        Me.cbOBEBusinessType.DisplayMember = "Value"
        Me.cbOBEBusinessType.FormattingEnabled = True
        Me.cbOBEBusinessType.Location = New System.Drawing.Point(357, 20)
        Me.cbOBEBusinessType.Name = "cbOBEBusinessType"
        Me.cbOBEBusinessType.Size = New System.Drawing.Size(226, 23)
        Me.cbOBEBusinessType.TabIndex = 12
        Me.cbOBEBusinessType.ValueMember = "Key"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(354, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 13)
        Me.Label42.TabIndex = 11
        Me.Label42.Text = "Business Type"
        '
        'txtOBEBusinessName
        '
        Me.txtOBEBusinessName.Location = New System.Drawing.Point(4, 20)
        Me.txtOBEBusinessName.MaxLength = 120
        Me.txtOBEBusinessName.Name = "txtOBEBusinessName"
        Me.txtOBEBusinessName.Size = New System.Drawing.Size(338, 23)
        Me.txtOBEBusinessName.TabIndex = 10
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(86, 13)
        Me.Label43.TabIndex = 9
        Me.Label43.Text = "Business Name"
        '
        'chkPreviousHistoryAdministrationReceivership
        '
        Me.chkPreviousHistoryAdministrationReceivership.AutoSize = True
        Me.chkPreviousHistoryAdministrationReceivership.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPreviousHistoryAdministrationReceivership.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreviousHistoryAdministrationReceivership.Location = New System.Drawing.Point(3, 588)
        Me.chkPreviousHistoryAdministrationReceivership.Name = "chkPreviousHistoryAdministrationReceivership"
        Me.chkPreviousHistoryAdministrationReceivership.Size = New System.Drawing.Size(501, 49)
        Me.chkPreviousHistoryAdministrationReceivership.TabIndex = 6
        Me.chkPreviousHistoryAdministrationReceivership.Text = resources.GetString("chkPreviousHistoryAdministrationReceivership.Text")
        Me.chkPreviousHistoryAdministrationReceivership.ThreeState = True
        Me.chkPreviousHistoryAdministrationReceivership.UseVisualStyleBackColor = True
        '
        'chkPreviousHistoryDirectorShareHolderReceivership
        '
        Me.chkPreviousHistoryDirectorShareHolderReceivership.AutoSize = True
        Me.chkPreviousHistoryDirectorShareHolderReceivership.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkPreviousHistoryDirectorShareHolderReceivership.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreviousHistoryDirectorShareHolderReceivership.Location = New System.Drawing.Point(3, 643)
        Me.chkPreviousHistoryDirectorShareHolderReceivership.Name = "chkPreviousHistoryDirectorShareHolderReceivership"
        Me.chkPreviousHistoryDirectorShareHolderReceivership.Size = New System.Drawing.Size(821, 94)
        Me.chkPreviousHistoryDirectorShareHolderReceivership.TabIndex = 7
        Me.chkPreviousHistoryDirectorShareHolderReceivership.Text = resources.GetString("chkPreviousHistoryDirectorShareHolderReceivership.Text")
        Me.chkPreviousHistoryDirectorShareHolderReceivership.ThreeState = True
        Me.chkPreviousHistoryDirectorShareHolderReceivership.UseVisualStyleBackColor = True
        '
        'chkSuitabilityOfPersonnel
        '
        Me.chkSuitabilityOfPersonnel.AutoSize = True
        Me.chkSuitabilityOfPersonnel.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.chkSuitabilityOfPersonnel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSuitabilityOfPersonnel.Location = New System.Drawing.Point(3, 743)
        Me.chkSuitabilityOfPersonnel.Name = "chkSuitabilityOfPersonnel"
        Me.chkSuitabilityOfPersonnel.Size = New System.Drawing.Size(911, 109)
        Me.chkSuitabilityOfPersonnel.TabIndex = 8
        Me.chkSuitabilityOfPersonnel.Text = resources.GetString("chkSuitabilityOfPersonnel.Text")
        Me.chkSuitabilityOfPersonnel.UseVisualStyleBackColor = True
        '
        'pnSuitabilityOfPersonnel
        '
        Me.pnSuitabilityOfPersonnel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnSuitabilityOfPersonnel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.dtpNOSDateOfAwareness)
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.txtNOSRelevantInformation)
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.Label35)
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.cbNOSReason)
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.Label37)
        Me.pnSuitabilityOfPersonnel.Controls.Add(Me.Label38)
        Me.pnSuitabilityOfPersonnel.Location = New System.Drawing.Point(3, 858)
        Me.pnSuitabilityOfPersonnel.Name = "pnSuitabilityOfPersonnel"
        Me.pnSuitabilityOfPersonnel.Size = New System.Drawing.Size(930, 126)
        Me.pnSuitabilityOfPersonnel.TabIndex = 9
        Me.pnSuitabilityOfPersonnel.Visible = False
        '
        'dtpNOSDateOfAwareness
        '
        Me.dtpNOSDateOfAwareness.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNOSDateOfAwareness.Location = New System.Drawing.Point(825, 19)
        Me.dtpNOSDateOfAwareness.Name = "dtpNOSDateOfAwareness"
        Me.dtpNOSDateOfAwareness.Size = New System.Drawing.Size(100, 23)
        Me.dtpNOSDateOfAwareness.TabIndex = 18
        '
        'txtNOSRelevantInformation
        '
        Me.txtNOSRelevantInformation.Location = New System.Drawing.Point(4, 62)
        Me.txtNOSRelevantInformation.MaxLength = 250
        Me.txtNOSRelevantInformation.Multiline = True
        Me.txtNOSRelevantInformation.Name = "txtNOSRelevantInformation"
        Me.txtNOSRelevantInformation.Size = New System.Drawing.Size(921, 59)
        Me.txtNOSRelevantInformation.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(3, 46)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(218, 13)
        Me.Label35.TabIndex = 15
        Me.Label35.Text = "Relevant information for the notification"
        '
        'cbNOSReason
        '
        Me.cbNOSReason.DisplayMember = "Value"
        Me.cbNOSReason.FormattingEnabled = True
        Me.cbNOSReason.Location = New System.Drawing.Point(4, 19)
        Me.cbNOSReason.Name = "cbNOSReason"
        Me.cbNOSReason.Size = New System.Drawing.Size(813, 23)
        Me.cbNOSReason.TabIndex = 12
        Me.cbNOSReason.ValueMember = "Key"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(823, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(102, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "Date of awareness"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(146, 13)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "Reason for the notification"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.btnUploadGeneralDetails)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 484)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(954, 42)
        Me.Panel2.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(378, 20)
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'btnUploadGeneralDetails
        '
        Me.btnUploadGeneralDetails.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btnUploadGeneralDetails.FlatAppearance.BorderColor = System.Drawing.Color.RoyalBlue
        Me.btnUploadGeneralDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUploadGeneralDetails.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadGeneralDetails.ForeColor = System.Drawing.Color.White
        Me.btnUploadGeneralDetails.Location = New System.Drawing.Point(750, 3)
        Me.btnUploadGeneralDetails.Name = "btnUploadGeneralDetails"
        Me.btnUploadGeneralDetails.Size = New System.Drawing.Size(182, 35)
        Me.btnUploadGeneralDetails.TabIndex = 2
        Me.btnUploadGeneralDetails.Text = "Upload"
        Me.btnUploadGeneralDetails.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnNewUser)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 560)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(968, 49)
        Me.Panel1.TabIndex = 1
        '
        'btnNewUser
        '
        Me.btnNewUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewUser.Image = My.Resources.Resources.add_24
        Me.btnNewUser.Location = New System.Drawing.Point(9, 6)
        Me.btnNewUser.Name = "btnNewUser"
        Me.btnNewUser.Size = New System.Drawing.Size(85, 35)
        Me.btnNewUser.TabIndex = 119
        Me.btnNewUser.Text = "New"
        Me.btnNewUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNewUser.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = My.Resources.Resources.deletered
        Me.btnDelete.Location = New System.Drawing.Point(743, 6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 118
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.Location = New System.Drawing.Point(871, 6)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmUsersDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1379, 614)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmUsersDetail"
        Me.ShowIcon = False
        Me.Text = "Users Detail"
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.tcUserDetails.ResumeLayout(False)
        Me.tpKMDetails.ResumeLayout(False)
        Me.tpKMDetails.PerformLayout()
        Me.gbCCSOptions.ResumeLayout(False)
        Me.tpCCSDetails.ResumeLayout(False)
        Me.tpCCSDetails.PerformLayout()
        CType(Me.gdUserWwcc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdUserRoles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.tpSupportingDocuments.ResumeLayout(False)
        Me.tpSupportingDocuments.PerformLayout()
        Me.tpGeneralDetails.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.pnPersonOwnedOperatedChildCare.ResumeLayout(False)
        Me.pnPersonOwnedOperatedChildCare.PerformLayout()
        Me.pnPersonPreviousWorkInChildCare.ResumeLayout(False)
        Me.pnPersonPreviousWorkInChildCare.PerformLayout()
        Me.pnOtherBusiness.ResumeLayout(False)
        Me.pnOtherBusiness.PerformLayout()
        Me.pnSuitabilityOfPersonnel.ResumeLayout(False)
        Me.pnSuitabilityOfPersonnel.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
