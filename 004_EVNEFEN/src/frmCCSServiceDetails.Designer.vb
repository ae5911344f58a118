Partial Class frmCCSServiceDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim gdFees_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSServiceDetails))
        Dim gdxTempCeasings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdACCSCapPercentages_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lblServiceID = New System.Windows.Forms.Label()
        Me.txtServiceID = New System.Windows.Forms.TextBox()
        Me.lblServiceName = New System.Windows.Forms.Label()
        Me.txtServiceName = New System.Windows.Forms.TextBox()
        Me.lblServiceStartDate = New System.Windows.Forms.Label()
        Me.txtServiceStartDate = New System.Windows.Forms.TextBox()
        Me.lblNumberOfWeeksPerYear = New System.Windows.Forms.Label()
        Me.txtWeeksPerYear = New System.Windows.Forms.TextBox()
        Me.butDownLoad = New System.Windows.Forms.Button()
        Me.txtServiceEndDate = New System.Windows.Forms.TextBox()
        Me.lblServiceEndDate = New System.Windows.Forms.Label()
        Me.txtServiceType = New System.Windows.Forms.TextBox()
        Me.lblServiceType = New System.Windows.Forms.Label()
        Me.txtServiceRegistrationCode = New System.Windows.Forms.TextBox()
        Me.lblServiceRegistrationCode = New System.Windows.Forms.Label()
        Me.txtExemptionReason = New System.Windows.Forms.TextBox()
        Me.lblServiceRegistrationReason = New System.Windows.Forms.Label()
        Me.txtCCSApprovalEndDate = New System.Windows.Forms.TextBox()
        Me.lblCCSApprovalEndDate = New System.Windows.Forms.Label()
        Me.txtCCSApprovalStartDate = New System.Windows.Forms.TextBox()
        Me.lblCCSApprovalStartDate = New System.Windows.Forms.Label()
        Me.txtCCSApprovalStatus = New System.Windows.Forms.TextBox()
        Me.lblCCSApprovalStatus = New System.Windows.Forms.Label()
        Me.txtCCSApprovalReason = New System.Windows.Forms.TextBox()
        Me.lblCCSApprovalReason = New System.Windows.Forms.Label()
        Me.lblAddressEndDatePostal = New System.Windows.Forms.Label()
        Me.txtAddressEndDatePostal = New System.Windows.Forms.TextBox()
        Me.lblAddressPostal = New System.Windows.Forms.Label()
        Me.lblAddressStartDatePostal = New System.Windows.Forms.Label()
        Me.txtAddressStartDatePostal = New System.Windows.Forms.TextBox()
        Me.lblPostcodePostal = New System.Windows.Forms.Label()
        Me.txtPostcodePostal = New System.Windows.Forms.TextBox()
        Me.lblStatePostal = New System.Windows.Forms.Label()
        Me.txtStatePostal = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtAddressStreet1Physical = New System.Windows.Forms.TextBox()
        Me.txtAddressPostalSuburb = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet1Physical = New System.Windows.Forms.Label()
        Me.lblAddressStreet2Postal = New System.Windows.Forms.Label()
        Me.txtAddressStreet2Physical = New System.Windows.Forms.TextBox()
        Me.txtAddressStreet2Postal = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet2Physical = New System.Windows.Forms.Label()
        Me.lblAddressStreet1Postal = New System.Windows.Forms.Label()
        Me.txtAddressPhysicalSuburb = New System.Windows.Forms.TextBox()
        Me.txtAddressStreet1Postal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtStatePhyiscal = New System.Windows.Forms.TextBox()
        Me.lblStatePhyiscal = New System.Windows.Forms.Label()
        Me.txtPostcodePhyiscal = New System.Windows.Forms.TextBox()
        Me.lblPostcodePhyiscal = New System.Windows.Forms.Label()
        Me.lblAddressEndDatePhysical = New System.Windows.Forms.Label()
        Me.txtAddressStartDatePhysical = New System.Windows.Forms.TextBox()
        Me.txtAddressEndDatePhysical = New System.Windows.Forms.TextBox()
        Me.lblAddressStartDatePhysical = New System.Windows.Forms.Label()
        Me.lblAddressPhysical = New System.Windows.Forms.Label()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.lblContactEmail = New System.Windows.Forms.Label()
        Me.txtContactMobile = New System.Windows.Forms.TextBox()
        Me.lblContactMobile = New System.Windows.Forms.Label()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.lblContactPhone = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabServiceDetails = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnSendServiceNotification = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumberOfPlaces = New System.Windows.Forms.TextBox()
        Me.btnUpdateServiceDetails = New System.Windows.Forms.Button()
        Me.btnUpdateContactAddresses = New System.Windows.Forms.Button()
        Me.tabManagement = New System.Windows.Forms.TabPage()
        Me.pnManagement = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblManagementName = New System.Windows.Forms.Label()
        Me.lblManagementType = New System.Windows.Forms.Label()
        Me.pnManagementType = New System.Windows.Forms.Panel()
        Me.rbManagementOrganisation = New System.Windows.Forms.RadioButton()
        Me.rbManagementIndividual = New System.Windows.Forms.RadioButton()
        Me.txtManagementName = New System.Windows.Forms.TextBox()
        Me.pnManagementOrganisation = New System.Windows.Forms.Panel()
        Me.txtManagementABRName = New System.Windows.Forms.TextBox()
        Me.txtManagementABN = New System.Windows.Forms.TextBox()
        Me.lblManagementABN = New System.Windows.Forms.Label()
        Me.lblManagementABRName = New System.Windows.Forms.Label()
        Me.lblManagementACN = New System.Windows.Forms.Label()
        Me.txtManagementACN = New System.Windows.Forms.TextBox()
        Me.pnManagementIndividual = New System.Windows.Forms.Panel()
        Me.lblManagementFirstName = New System.Windows.Forms.Label()
        Me.lblManagementLastName = New System.Windows.Forms.Label()
        Me.txtManagementLastName = New System.Windows.Forms.TextBox()
        Me.txtManagementFirstName = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblManagementEndDate = New System.Windows.Forms.Label()
        Me.lblManagementPhone = New System.Windows.Forms.Label()
        Me.lblManagementEmail = New System.Windows.Forms.Label()
        Me.txtManagementStartDate = New System.Windows.Forms.TextBox()
        Me.lblManagementArrangement = New System.Windows.Forms.Label()
        Me.lblManagementStartDate = New System.Windows.Forms.Label()
        Me.txtManagementArrangement = New System.Windows.Forms.TextBox()
        Me.txtManagementPhone = New System.Windows.Forms.TextBox()
        Me.txtManagementEmail = New System.Windows.Forms.TextBox()
        Me.txtManagementEndDate = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRemoveManagement = New System.Windows.Forms.Button()
        Me.btnAddManagement = New System.Windows.Forms.Button()
        Me.btnUpdateManagement = New System.Windows.Forms.Button()
        Me.tabFinancial = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.gdFees = New Janus.Windows.GridEX.GridEX()
        Me.btnUpdateFees = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.btnUpdateBankDetails = New System.Windows.Forms.Button()
        Me.txtFinancialsAccountName = New System.Windows.Forms.TextBox()
        Me.lblAccountNumber = New System.Windows.Forms.Label()
        Me.txtFinancialsAccountNumber = New System.Windows.Forms.TextBox()
        Me.txtFinancialsBSB = New System.Windows.Forms.TextBox()
        Me.lblFinancialsBSB = New System.Windows.Forms.Label()
        Me.tabOperationalDetails = New System.Windows.Forms.TabPage()
        Me.gboxTemporarilyCeasing = New System.Windows.Forms.GroupBox()
        Me.btnAddModifyTempCeasing = New System.Windows.Forms.Button()
        Me.gdxTempCeasings = New Janus.Windows.GridEX.GridEX()
        Me.tabSupportingDocuments = New System.Windows.Forms.TabPage()
        Me.tabACCSCapPercentage = New System.Windows.Forms.TabPage()
        Me.btnAccsRequestChange = New System.Windows.Forms.Button()
        Me.txtAccsListOfAgencies = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboxAccsReason = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAccsCapSupportingInformation = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAccsCapPercentage = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkAccsEndDate = New System.Windows.Forms.CheckBox()
        Me.dtpAccsCapEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpAccsCapStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.grdACCSCapPercentages = New Janus.Windows.GridEX.GridEX()
        Me.ctrlSupportingDocuments = New EVNEFEN.ucCCSSupportingDocuments()
        Me.TabControl1.SuspendLayout()
        Me.tabServiceDetails.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.tabManagement.SuspendLayout()
        Me.pnManagement.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnManagementType.SuspendLayout()
        Me.pnManagementOrganisation.SuspendLayout()
        Me.pnManagementIndividual.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabFinancial.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gdFees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.tabOperationalDetails.SuspendLayout()
        Me.gboxTemporarilyCeasing.SuspendLayout()
        CType(Me.gdxTempCeasings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSupportingDocuments.SuspendLayout()
        Me.tabACCSCapPercentage.SuspendLayout()
        CType(Me.grdACCSCapPercentages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblServiceID
        '
        Me.lblServiceID.AutoSize = True
        Me.lblServiceID.Location = New System.Drawing.Point(10, 10)
        Me.lblServiceID.Name = "lblServiceID"
        Me.lblServiceID.Size = New System.Drawing.Size(59, 13)
        Me.lblServiceID.TabIndex = 7
        Me.lblServiceID.Text = "Service ID:"
        '
        'txtServiceID
        '
        Me.txtServiceID.Location = New System.Drawing.Point(133, 6)
        Me.txtServiceID.Name = "txtServiceID"
        Me.txtServiceID.ReadOnly = True
        Me.txtServiceID.Size = New System.Drawing.Size(100, 22)
        Me.txtServiceID.TabIndex = 6
        '
        'lblServiceName
        '
        Me.lblServiceName.AutoSize = True
        Me.lblServiceName.Location = New System.Drawing.Point(10, 34)
        Me.lblServiceName.Name = "lblServiceName"
        Me.lblServiceName.Size = New System.Drawing.Size(77, 13)
        Me.lblServiceName.TabIndex = 8
        Me.lblServiceName.Text = "Service Name:"
        '
        'txtServiceName
        '
        Me.txtServiceName.Location = New System.Drawing.Point(133, 30)
        Me.txtServiceName.MaxLength = 120
        Me.txtServiceName.Name = "txtServiceName"
        Me.txtServiceName.Size = New System.Drawing.Size(475, 22)
        Me.txtServiceName.TabIndex = 9
        Me.txtServiceName.Tag = ""
        '
        'lblServiceStartDate
        '
        Me.lblServiceStartDate.AutoSize = True
        Me.lblServiceStartDate.Location = New System.Drawing.Point(253, 92)
        Me.lblServiceStartDate.Name = "lblServiceStartDate"
        Me.lblServiceStartDate.Size = New System.Drawing.Size(61, 13)
        Me.lblServiceStartDate.TabIndex = 10
        Me.lblServiceStartDate.Text = "Start Date:"
        '
        'txtServiceStartDate
        '
        Me.txtServiceStartDate.Location = New System.Drawing.Point(318, 88)
        Me.txtServiceStartDate.Name = "txtServiceStartDate"
        Me.txtServiceStartDate.ReadOnly = True
        Me.txtServiceStartDate.Size = New System.Drawing.Size(98, 22)
        Me.txtServiceStartDate.TabIndex = 11
        '
        'lblNumberOfWeeksPerYear
        '
        Me.lblNumberOfWeeksPerYear.AutoSize = True
        Me.lblNumberOfWeeksPerYear.Location = New System.Drawing.Point(10, 59)
        Me.lblNumberOfWeeksPerYear.Name = "lblNumberOfWeeksPerYear"
        Me.lblNumberOfWeeksPerYear.Size = New System.Drawing.Size(118, 13)
        Me.lblNumberOfWeeksPerYear.TabIndex = 14
        Me.lblNumberOfWeeksPerYear.Text = "Weeks Open Per Year:"
        '
        'txtWeeksPerYear
        '
        Me.txtWeeksPerYear.Location = New System.Drawing.Point(133, 55)
        Me.txtWeeksPerYear.MaxLength = 2
        Me.txtWeeksPerYear.Name = "txtWeeksPerYear"
        Me.txtWeeksPerYear.Size = New System.Drawing.Size(99, 22)
        Me.txtWeeksPerYear.TabIndex = 38
        '
        'butDownLoad
        '
        Me.butDownLoad.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDownLoad.Location = New System.Drawing.Point(679, 3)
        Me.butDownLoad.Name = "butDownLoad"
        Me.butDownLoad.Size = New System.Drawing.Size(172, 33)
        Me.butDownLoad.TabIndex = 74
        Me.butDownLoad.Text = "Download From CCS"
        Me.butDownLoad.UseVisualStyleBackColor = True
        '
        'txtServiceEndDate
        '
        Me.txtServiceEndDate.Location = New System.Drawing.Point(505, 88)
        Me.txtServiceEndDate.Name = "txtServiceEndDate"
        Me.txtServiceEndDate.ReadOnly = True
        Me.txtServiceEndDate.Size = New System.Drawing.Size(100, 22)
        Me.txtServiceEndDate.TabIndex = 77
        '
        'lblServiceEndDate
        '
        Me.lblServiceEndDate.AutoSize = True
        Me.lblServiceEndDate.Location = New System.Drawing.Point(439, 92)
        Me.lblServiceEndDate.Name = "lblServiceEndDate"
        Me.lblServiceEndDate.Size = New System.Drawing.Size(57, 13)
        Me.lblServiceEndDate.TabIndex = 76
        Me.lblServiceEndDate.Text = "End Date:"
        '
        'txtServiceType
        '
        Me.txtServiceType.Location = New System.Drawing.Point(318, 6)
        Me.txtServiceType.Name = "txtServiceType"
        Me.txtServiceType.ReadOnly = True
        Me.txtServiceType.Size = New System.Drawing.Size(290, 22)
        Me.txtServiceType.TabIndex = 81
        '
        'lblServiceType
        '
        Me.lblServiceType.AutoSize = True
        Me.lblServiceType.Location = New System.Drawing.Point(239, 9)
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Size = New System.Drawing.Size(71, 13)
        Me.lblServiceType.TabIndex = 80
        Me.lblServiceType.Text = "Service Type:"
        '
        'txtServiceRegistrationCode
        '
        Me.txtServiceRegistrationCode.Location = New System.Drawing.Point(133, 88)
        Me.txtServiceRegistrationCode.Name = "txtServiceRegistrationCode"
        Me.txtServiceRegistrationCode.ReadOnly = True
        Me.txtServiceRegistrationCode.Size = New System.Drawing.Size(99, 22)
        Me.txtServiceRegistrationCode.TabIndex = 83
        '
        'lblServiceRegistrationCode
        '
        Me.lblServiceRegistrationCode.AutoSize = True
        Me.lblServiceRegistrationCode.Location = New System.Drawing.Point(10, 92)
        Me.lblServiceRegistrationCode.Name = "lblServiceRegistrationCode"
        Me.lblServiceRegistrationCode.Size = New System.Drawing.Size(103, 13)
        Me.lblServiceRegistrationCode.TabIndex = 82
        Me.lblServiceRegistrationCode.Text = "Registration Code:"
        '
        'txtExemptionReason
        '
        Me.txtExemptionReason.Location = New System.Drawing.Point(133, 118)
        Me.txtExemptionReason.Name = "txtExemptionReason"
        Me.txtExemptionReason.ReadOnly = True
        Me.txtExemptionReason.Size = New System.Drawing.Size(474, 22)
        Me.txtExemptionReason.TabIndex = 85
        '
        'lblServiceRegistrationReason
        '
        Me.lblServiceRegistrationReason.AutoSize = True
        Me.lblServiceRegistrationReason.Location = New System.Drawing.Point(10, 122)
        Me.lblServiceRegistrationReason.Name = "lblServiceRegistrationReason"
        Me.lblServiceRegistrationReason.Size = New System.Drawing.Size(105, 13)
        Me.lblServiceRegistrationReason.TabIndex = 84
        Me.lblServiceRegistrationReason.Text = "Exemption Reason:"
        '
        'txtCCSApprovalEndDate
        '
        Me.txtCCSApprovalEndDate.Location = New System.Drawing.Point(505, 148)
        Me.txtCCSApprovalEndDate.Name = "txtCCSApprovalEndDate"
        Me.txtCCSApprovalEndDate.ReadOnly = True
        Me.txtCCSApprovalEndDate.Size = New System.Drawing.Size(100, 22)
        Me.txtCCSApprovalEndDate.TabIndex = 91
        '
        'lblCCSApprovalEndDate
        '
        Me.lblCCSApprovalEndDate.AutoSize = True
        Me.lblCCSApprovalEndDate.Location = New System.Drawing.Point(439, 152)
        Me.lblCCSApprovalEndDate.Name = "lblCCSApprovalEndDate"
        Me.lblCCSApprovalEndDate.Size = New System.Drawing.Size(57, 13)
        Me.lblCCSApprovalEndDate.TabIndex = 90
        Me.lblCCSApprovalEndDate.Text = "End Date:"
        '
        'txtCCSApprovalStartDate
        '
        Me.txtCCSApprovalStartDate.Location = New System.Drawing.Point(318, 148)
        Me.txtCCSApprovalStartDate.Name = "txtCCSApprovalStartDate"
        Me.txtCCSApprovalStartDate.ReadOnly = True
        Me.txtCCSApprovalStartDate.Size = New System.Drawing.Size(98, 22)
        Me.txtCCSApprovalStartDate.TabIndex = 89
        '
        'lblCCSApprovalStartDate
        '
        Me.lblCCSApprovalStartDate.AutoSize = True
        Me.lblCCSApprovalStartDate.Location = New System.Drawing.Point(251, 152)
        Me.lblCCSApprovalStartDate.Name = "lblCCSApprovalStartDate"
        Me.lblCCSApprovalStartDate.Size = New System.Drawing.Size(64, 13)
        Me.lblCCSApprovalStartDate.TabIndex = 88
        Me.lblCCSApprovalStartDate.Text = " Start Date:"
        '
        'txtCCSApprovalStatus
        '
        Me.txtCCSApprovalStatus.Location = New System.Drawing.Point(133, 148)
        Me.txtCCSApprovalStatus.Name = "txtCCSApprovalStatus"
        Me.txtCCSApprovalStatus.ReadOnly = True
        Me.txtCCSApprovalStatus.Size = New System.Drawing.Size(100, 22)
        Me.txtCCSApprovalStatus.TabIndex = 87
        '
        'lblCCSApprovalStatus
        '
        Me.lblCCSApprovalStatus.AutoSize = True
        Me.lblCCSApprovalStatus.Location = New System.Drawing.Point(10, 152)
        Me.lblCCSApprovalStatus.Name = "lblCCSApprovalStatus"
        Me.lblCCSApprovalStatus.Size = New System.Drawing.Size(114, 13)
        Me.lblCCSApprovalStatus.TabIndex = 86
        Me.lblCCSApprovalStatus.Text = "CCS Approval Status:"
        '
        'txtCCSApprovalReason
        '
        Me.txtCCSApprovalReason.Location = New System.Drawing.Point(133, 181)
        Me.txtCCSApprovalReason.Name = "txtCCSApprovalReason"
        Me.txtCCSApprovalReason.ReadOnly = True
        Me.txtCCSApprovalReason.Size = New System.Drawing.Size(473, 22)
        Me.txtCCSApprovalReason.TabIndex = 98
        '
        'lblCCSApprovalReason
        '
        Me.lblCCSApprovalReason.AutoSize = True
        Me.lblCCSApprovalReason.Location = New System.Drawing.Point(10, 185)
        Me.lblCCSApprovalReason.Name = "lblCCSApprovalReason"
        Me.lblCCSApprovalReason.Size = New System.Drawing.Size(120, 13)
        Me.lblCCSApprovalReason.TabIndex = 99
        Me.lblCCSApprovalReason.Text = "CCS Approval Reason:"
        '
        'lblAddressEndDatePostal
        '
        Me.lblAddressEndDatePostal.AutoSize = True
        Me.lblAddressEndDatePostal.Location = New System.Drawing.Point(677, 354)
        Me.lblAddressEndDatePostal.Name = "lblAddressEndDatePostal"
        Me.lblAddressEndDatePostal.Size = New System.Drawing.Size(57, 13)
        Me.lblAddressEndDatePostal.TabIndex = 129
        Me.lblAddressEndDatePostal.Text = "End Date:"
        '
        'txtAddressEndDatePostal
        '
        Me.txtAddressEndDatePostal.Location = New System.Drawing.Point(751, 351)
        Me.txtAddressEndDatePostal.Name = "txtAddressEndDatePostal"
        Me.txtAddressEndDatePostal.ReadOnly = True
        Me.txtAddressEndDatePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressEndDatePostal.TabIndex = 128
        '
        'lblAddressPostal
        '
        Me.lblAddressPostal.AutoSize = True
        Me.lblAddressPostal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressPostal.Location = New System.Drawing.Point(436, 233)
        Me.lblAddressPostal.Name = "lblAddressPostal"
        Me.lblAddressPostal.Size = New System.Drawing.Size(99, 13)
        Me.lblAddressPostal.TabIndex = 127
        Me.lblAddressPostal.Text = "Address (Postal)"
        '
        'lblAddressStartDatePostal
        '
        Me.lblAddressStartDatePostal.AutoSize = True
        Me.lblAddressStartDatePostal.Location = New System.Drawing.Point(436, 354)
        Me.lblAddressStartDatePostal.Name = "lblAddressStartDatePostal"
        Me.lblAddressStartDatePostal.Size = New System.Drawing.Size(105, 13)
        Me.lblAddressStartDatePostal.TabIndex = 126
        Me.lblAddressStartDatePostal.Text = "Address Start Date:"
        '
        'txtAddressStartDatePostal
        '
        Me.txtAddressStartDatePostal.Location = New System.Drawing.Point(551, 351)
        Me.txtAddressStartDatePostal.Name = "txtAddressStartDatePostal"
        Me.txtAddressStartDatePostal.ReadOnly = True
        Me.txtAddressStartDatePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressStartDatePostal.TabIndex = 125
        '
        'lblPostcodePostal
        '
        Me.lblPostcodePostal.AutoSize = True
        Me.lblPostcodePostal.Location = New System.Drawing.Point(677, 330)
        Me.lblPostcodePostal.Name = "lblPostcodePostal"
        Me.lblPostcodePostal.Size = New System.Drawing.Size(57, 13)
        Me.lblPostcodePostal.TabIndex = 124
        Me.lblPostcodePostal.Text = "Postcode:"
        '
        'txtPostcodePostal
        '
        Me.txtPostcodePostal.Location = New System.Drawing.Point(751, 327)
        Me.txtPostcodePostal.MaxLength = 4
        Me.txtPostcodePostal.Name = "txtPostcodePostal"
        Me.txtPostcodePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtPostcodePostal.TabIndex = 123
        '
        'lblStatePostal
        '
        Me.lblStatePostal.AutoSize = True
        Me.lblStatePostal.Location = New System.Drawing.Point(436, 330)
        Me.lblStatePostal.Name = "lblStatePostal"
        Me.lblStatePostal.Size = New System.Drawing.Size(36, 13)
        Me.lblStatePostal.TabIndex = 122
        Me.lblStatePostal.Text = "State:"
        '
        'txtStatePostal
        '
        Me.txtStatePostal.Location = New System.Drawing.Point(551, 327)
        Me.txtStatePostal.MaxLength = 3
        Me.txtStatePostal.Name = "txtStatePostal"
        Me.txtStatePostal.Size = New System.Drawing.Size(99, 22)
        Me.txtStatePostal.TabIndex = 121
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(436, 306)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 120
        Me.Label38.Text = "Suburb:"
        '
        'txtAddressStreet1Physical
        '
        Me.txtAddressStreet1Physical.Location = New System.Drawing.Point(136, 255)
        Me.txtAddressStreet1Physical.MaxLength = 60
        Me.txtAddressStreet1Physical.Name = "txtAddressStreet1Physical"
        Me.txtAddressStreet1Physical.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressStreet1Physical.TabIndex = 100
        '
        'txtAddressPostalSuburb
        '
        Me.txtAddressPostalSuburb.Location = New System.Drawing.Point(551, 303)
        Me.txtAddressPostalSuburb.MaxLength = 40
        Me.txtAddressPostalSuburb.Name = "txtAddressPostalSuburb"
        Me.txtAddressPostalSuburb.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressPostalSuburb.TabIndex = 119
        '
        'lblAddressStreet1Physical
        '
        Me.lblAddressStreet1Physical.AutoSize = True
        Me.lblAddressStreet1Physical.Location = New System.Drawing.Point(13, 258)
        Me.lblAddressStreet1Physical.Name = "lblAddressStreet1Physical"
        Me.lblAddressStreet1Physical.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet1Physical.TabIndex = 101
        Me.lblAddressStreet1Physical.Text = "Street 1:"
        '
        'lblAddressStreet2Postal
        '
        Me.lblAddressStreet2Postal.AutoSize = True
        Me.lblAddressStreet2Postal.Location = New System.Drawing.Point(436, 282)
        Me.lblAddressStreet2Postal.Name = "lblAddressStreet2Postal"
        Me.lblAddressStreet2Postal.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet2Postal.TabIndex = 118
        Me.lblAddressStreet2Postal.Text = "Street 2:"
        '
        'txtAddressStreet2Physical
        '
        Me.txtAddressStreet2Physical.Location = New System.Drawing.Point(136, 279)
        Me.txtAddressStreet2Physical.MaxLength = 40
        Me.txtAddressStreet2Physical.Name = "txtAddressStreet2Physical"
        Me.txtAddressStreet2Physical.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressStreet2Physical.TabIndex = 102
        '
        'txtAddressStreet2Postal
        '
        Me.txtAddressStreet2Postal.Location = New System.Drawing.Point(551, 279)
        Me.txtAddressStreet2Postal.MaxLength = 40
        Me.txtAddressStreet2Postal.Name = "txtAddressStreet2Postal"
        Me.txtAddressStreet2Postal.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressStreet2Postal.TabIndex = 117
        '
        'lblAddressStreet2Physical
        '
        Me.lblAddressStreet2Physical.AutoSize = True
        Me.lblAddressStreet2Physical.Location = New System.Drawing.Point(13, 282)
        Me.lblAddressStreet2Physical.Name = "lblAddressStreet2Physical"
        Me.lblAddressStreet2Physical.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet2Physical.TabIndex = 103
        Me.lblAddressStreet2Physical.Text = "Street 2:"
        '
        'lblAddressStreet1Postal
        '
        Me.lblAddressStreet1Postal.AutoSize = True
        Me.lblAddressStreet1Postal.Location = New System.Drawing.Point(436, 258)
        Me.lblAddressStreet1Postal.Name = "lblAddressStreet1Postal"
        Me.lblAddressStreet1Postal.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet1Postal.TabIndex = 116
        Me.lblAddressStreet1Postal.Text = "Street 1:"
        '
        'txtAddressPhysicalSuburb
        '
        Me.txtAddressPhysicalSuburb.Location = New System.Drawing.Point(136, 303)
        Me.txtAddressPhysicalSuburb.MaxLength = 40
        Me.txtAddressPhysicalSuburb.Name = "txtAddressPhysicalSuburb"
        Me.txtAddressPhysicalSuburb.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressPhysicalSuburb.TabIndex = 104
        '
        'txtAddressStreet1Postal
        '
        Me.txtAddressStreet1Postal.Location = New System.Drawing.Point(551, 255)
        Me.txtAddressStreet1Postal.MaxLength = 60
        Me.txtAddressStreet1Postal.Name = "txtAddressStreet1Postal"
        Me.txtAddressStreet1Postal.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressStreet1Postal.TabIndex = 115
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 306)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 105
        Me.Label12.Text = "Suburb:"
        '
        'txtStatePhyiscal
        '
        Me.txtStatePhyiscal.Location = New System.Drawing.Point(136, 327)
        Me.txtStatePhyiscal.MaxLength = 3
        Me.txtStatePhyiscal.Name = "txtStatePhyiscal"
        Me.txtStatePhyiscal.Size = New System.Drawing.Size(99, 22)
        Me.txtStatePhyiscal.TabIndex = 106
        '
        'lblStatePhyiscal
        '
        Me.lblStatePhyiscal.AutoSize = True
        Me.lblStatePhyiscal.Location = New System.Drawing.Point(13, 330)
        Me.lblStatePhyiscal.Name = "lblStatePhyiscal"
        Me.lblStatePhyiscal.Size = New System.Drawing.Size(36, 13)
        Me.lblStatePhyiscal.TabIndex = 107
        Me.lblStatePhyiscal.Text = "State:"
        '
        'txtPostcodePhyiscal
        '
        Me.txtPostcodePhyiscal.Location = New System.Drawing.Point(321, 327)
        Me.txtPostcodePhyiscal.MaxLength = 4
        Me.txtPostcodePhyiscal.Name = "txtPostcodePhyiscal"
        Me.txtPostcodePhyiscal.Size = New System.Drawing.Size(100, 22)
        Me.txtPostcodePhyiscal.TabIndex = 108
        '
        'lblPostcodePhyiscal
        '
        Me.lblPostcodePhyiscal.AutoSize = True
        Me.lblPostcodePhyiscal.Location = New System.Drawing.Point(255, 330)
        Me.lblPostcodePhyiscal.Name = "lblPostcodePhyiscal"
        Me.lblPostcodePhyiscal.Size = New System.Drawing.Size(57, 13)
        Me.lblPostcodePhyiscal.TabIndex = 109
        Me.lblPostcodePhyiscal.Text = "Postcode:"
        '
        'lblAddressEndDatePhysical
        '
        Me.lblAddressEndDatePhysical.AutoSize = True
        Me.lblAddressEndDatePhysical.Location = New System.Drawing.Point(255, 354)
        Me.lblAddressEndDatePhysical.Name = "lblAddressEndDatePhysical"
        Me.lblAddressEndDatePhysical.Size = New System.Drawing.Size(57, 13)
        Me.lblAddressEndDatePhysical.TabIndex = 114
        Me.lblAddressEndDatePhysical.Text = "End Date:"
        '
        'txtAddressStartDatePhysical
        '
        Me.txtAddressStartDatePhysical.Location = New System.Drawing.Point(136, 351)
        Me.txtAddressStartDatePhysical.Name = "txtAddressStartDatePhysical"
        Me.txtAddressStartDatePhysical.ReadOnly = True
        Me.txtAddressStartDatePhysical.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressStartDatePhysical.TabIndex = 110
        '
        'txtAddressEndDatePhysical
        '
        Me.txtAddressEndDatePhysical.Location = New System.Drawing.Point(321, 351)
        Me.txtAddressEndDatePhysical.Name = "txtAddressEndDatePhysical"
        Me.txtAddressEndDatePhysical.ReadOnly = True
        Me.txtAddressEndDatePhysical.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressEndDatePhysical.TabIndex = 113
        '
        'lblAddressStartDatePhysical
        '
        Me.lblAddressStartDatePhysical.AutoSize = True
        Me.lblAddressStartDatePhysical.Location = New System.Drawing.Point(13, 354)
        Me.lblAddressStartDatePhysical.Name = "lblAddressStartDatePhysical"
        Me.lblAddressStartDatePhysical.Size = New System.Drawing.Size(105, 13)
        Me.lblAddressStartDatePhysical.TabIndex = 111
        Me.lblAddressStartDatePhysical.Text = "Address Start Date:"
        '
        'lblAddressPhysical
        '
        Me.lblAddressPhysical.AutoSize = True
        Me.lblAddressPhysical.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressPhysical.Location = New System.Drawing.Point(13, 233)
        Me.lblAddressPhysical.Name = "lblAddressPhysical"
        Me.lblAddressPhysical.Size = New System.Drawing.Size(111, 13)
        Me.lblAddressPhysical.TabIndex = 112
        Me.lblAddressPhysical.Text = "Address (Physical)"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(136, 407)
        Me.txtContactEmail.MaxLength = 240
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(475, 22)
        Me.txtContactEmail.TabIndex = 131
        '
        'lblContactEmail
        '
        Me.lblContactEmail.AutoSize = True
        Me.lblContactEmail.Location = New System.Drawing.Point(13, 412)
        Me.lblContactEmail.Name = "lblContactEmail"
        Me.lblContactEmail.Size = New System.Drawing.Size(80, 13)
        Me.lblContactEmail.TabIndex = 130
        Me.lblContactEmail.Text = "Contact Email:"
        '
        'txtContactMobile
        '
        Me.txtContactMobile.Location = New System.Drawing.Point(320, 383)
        Me.txtContactMobile.MaxLength = 30
        Me.txtContactMobile.Name = "txtContactMobile"
        Me.txtContactMobile.Size = New System.Drawing.Size(100, 22)
        Me.txtContactMobile.TabIndex = 133
        '
        'lblContactMobile
        '
        Me.lblContactMobile.AutoSize = True
        Me.lblContactMobile.Location = New System.Drawing.Point(256, 388)
        Me.lblContactMobile.Name = "lblContactMobile"
        Me.lblContactMobile.Size = New System.Drawing.Size(46, 13)
        Me.lblContactMobile.TabIndex = 132
        Me.lblContactMobile.Text = "Mobile:"
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(136, 383)
        Me.txtContactPhone.MaxLength = 30
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(100, 22)
        Me.txtContactPhone.TabIndex = 137
        '
        'lblContactPhone
        '
        Me.lblContactPhone.AutoSize = True
        Me.lblContactPhone.Location = New System.Drawing.Point(13, 386)
        Me.lblContactPhone.Name = "lblContactPhone"
        Me.lblContactPhone.Size = New System.Drawing.Size(86, 13)
        Me.lblContactPhone.TabIndex = 136
        Me.lblContactPhone.Text = "Contact Phone:"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TabControl1.Controls.Add(Me.tabServiceDetails)
        Me.TabControl1.Controls.Add(Me.tabManagement)
        Me.TabControl1.Controls.Add(Me.tabFinancial)
        Me.TabControl1.Controls.Add(Me.tabOperationalDetails)
        Me.TabControl1.Controls.Add(Me.tabSupportingDocuments)
        Me.TabControl1.Controls.Add(Me.tabACCSCapPercentage)
        Me.TabControl1.Location = New System.Drawing.Point(10, 37)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(968, 574)
        Me.TabControl1.TabIndex = 138
        '
        'tabServiceDetails
        '
        Me.tabServiceDetails.Controls.Add(Me.Panel4)
        Me.tabServiceDetails.Controls.Add(Me.btnUpdateContactAddresses)
        Me.tabServiceDetails.Controls.Add(Me.txtContactPhone)
        Me.tabServiceDetails.Controls.Add(Me.txtContactEmail)
        Me.tabServiceDetails.Controls.Add(Me.lblContactEmail)
        Me.tabServiceDetails.Controls.Add(Me.txtContactMobile)
        Me.tabServiceDetails.Controls.Add(Me.lblContactPhone)
        Me.tabServiceDetails.Controls.Add(Me.lblContactMobile)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressEndDatePostal)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressEndDatePostal)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressPostal)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStartDatePostal)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStartDatePostal)
        Me.tabServiceDetails.Controls.Add(Me.lblPostcodePostal)
        Me.tabServiceDetails.Controls.Add(Me.txtPostcodePostal)
        Me.tabServiceDetails.Controls.Add(Me.lblStatePostal)
        Me.tabServiceDetails.Controls.Add(Me.txtStatePostal)
        Me.tabServiceDetails.Controls.Add(Me.Label38)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStreet1Physical)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressPostalSuburb)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStreet1Physical)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStreet2Postal)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStreet2Physical)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStreet2Postal)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStreet2Physical)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressPhysical)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStreet1Postal)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressStartDatePhysical)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressPhysicalSuburb)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressEndDatePhysical)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStreet1Postal)
        Me.tabServiceDetails.Controls.Add(Me.txtAddressStartDatePhysical)
        Me.tabServiceDetails.Controls.Add(Me.Label12)
        Me.tabServiceDetails.Controls.Add(Me.lblAddressEndDatePhysical)
        Me.tabServiceDetails.Controls.Add(Me.txtStatePhyiscal)
        Me.tabServiceDetails.Controls.Add(Me.lblPostcodePhyiscal)
        Me.tabServiceDetails.Controls.Add(Me.lblStatePhyiscal)
        Me.tabServiceDetails.Controls.Add(Me.txtPostcodePhyiscal)
        Me.tabServiceDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabServiceDetails.Name = "tabServiceDetails"
        Me.tabServiceDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabServiceDetails.Size = New System.Drawing.Size(960, 548)
        Me.tabServiceDetails.TabIndex = 0
        Me.tabServiceDetails.Text = "Service Details"
        Me.tabServiceDetails.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel4.Controls.Add(Me.btnSendServiceNotification)
        Me.Panel4.Controls.Add(Me.lblServiceID)
        Me.Panel4.Controls.Add(Me.txtCCSApprovalEndDate)
        Me.Panel4.Controls.Add(Me.lblCCSApprovalEndDate)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.txtCCSApprovalStartDate)
        Me.Panel4.Controls.Add(Me.txtNumberOfPlaces)
        Me.Panel4.Controls.Add(Me.lblCCSApprovalStartDate)
        Me.Panel4.Controls.Add(Me.btnUpdateServiceDetails)
        Me.Panel4.Controls.Add(Me.txtCCSApprovalReason)
        Me.Panel4.Controls.Add(Me.lblCCSApprovalReason)
        Me.Panel4.Controls.Add(Me.txtCCSApprovalStatus)
        Me.Panel4.Controls.Add(Me.lblCCSApprovalStatus)
        Me.Panel4.Controls.Add(Me.txtServiceID)
        Me.Panel4.Controls.Add(Me.txtServiceEndDate)
        Me.Panel4.Controls.Add(Me.lblServiceEndDate)
        Me.Panel4.Controls.Add(Me.txtServiceStartDate)
        Me.Panel4.Controls.Add(Me.lblServiceStartDate)
        Me.Panel4.Controls.Add(Me.txtServiceName)
        Me.Panel4.Controls.Add(Me.lblNumberOfWeeksPerYear)
        Me.Panel4.Controls.Add(Me.lblServiceName)
        Me.Panel4.Controls.Add(Me.txtWeeksPerYear)
        Me.Panel4.Controls.Add(Me.txtExemptionReason)
        Me.Panel4.Controls.Add(Me.lblServiceType)
        Me.Panel4.Controls.Add(Me.lblServiceRegistrationReason)
        Me.Panel4.Controls.Add(Me.txtServiceType)
        Me.Panel4.Controls.Add(Me.txtServiceRegistrationCode)
        Me.Panel4.Controls.Add(Me.lblServiceRegistrationCode)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(954, 217)
        Me.Panel4.TabIndex = 144
        '
        'btnSendServiceNotification
        '
        Me.btnSendServiceNotification.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendServiceNotification.Location = New System.Drawing.Point(623, 171)
        Me.btnSendServiceNotification.Name = "btnSendServiceNotification"
        Me.btnSendServiceNotification.Size = New System.Drawing.Size(157, 33)
        Me.btnSendServiceNotification.TabIndex = 144
        Me.btnSendServiceNotification.Text = "Send Notification"
        Me.btnSendServiceNotification.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(246, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "Number Of Places:"
        '
        'txtNumberOfPlaces
        '
        Me.txtNumberOfPlaces.Location = New System.Drawing.Point(348, 55)
        Me.txtNumberOfPlaces.MaxLength = 4
        Me.txtNumberOfPlaces.Name = "txtNumberOfPlaces"
        Me.txtNumberOfPlaces.Size = New System.Drawing.Size(99, 22)
        Me.txtNumberOfPlaces.TabIndex = 140
        '
        'btnUpdateServiceDetails
        '
        Me.btnUpdateServiceDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateServiceDetails.Location = New System.Drawing.Point(783, 171)
        Me.btnUpdateServiceDetails.Name = "btnUpdateServiceDetails"
        Me.btnUpdateServiceDetails.Size = New System.Drawing.Size(157, 33)
        Me.btnUpdateServiceDetails.TabIndex = 138
        Me.btnUpdateServiceDetails.Text = "Update Service Details"
        Me.btnUpdateServiceDetails.UseVisualStyleBackColor = True
        '
        'btnUpdateContactAddresses
        '
        Me.btnUpdateContactAddresses.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateContactAddresses.Location = New System.Drawing.Point(764, 396)
        Me.btnUpdateContactAddresses.Name = "btnUpdateContactAddresses"
        Me.btnUpdateContactAddresses.Size = New System.Drawing.Size(178, 33)
        Me.btnUpdateContactAddresses.TabIndex = 142
        Me.btnUpdateContactAddresses.Text = "Update Addreses and Contact"
        Me.btnUpdateContactAddresses.UseVisualStyleBackColor = True
        '
        'tabManagement
        '
        Me.tabManagement.Controls.Add(Me.pnManagement)
        Me.tabManagement.Controls.Add(Me.Panel1)
        Me.tabManagement.Location = New System.Drawing.Point(4, 22)
        Me.tabManagement.Name = "tabManagement"
        Me.tabManagement.Padding = New System.Windows.Forms.Padding(3)
        Me.tabManagement.Size = New System.Drawing.Size(960, 548)
        Me.tabManagement.TabIndex = 1
        Me.tabManagement.Text = "Management"
        Me.tabManagement.UseVisualStyleBackColor = True
        '
        'pnManagement
        '
        Me.pnManagement.Controls.Add(Me.Panel2)
        Me.pnManagement.Controls.Add(Me.pnManagementOrganisation)
        Me.pnManagement.Controls.Add(Me.pnManagementIndividual)
        Me.pnManagement.Controls.Add(Me.Panel3)
        Me.pnManagement.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnManagement.Location = New System.Drawing.Point(3, 46)
        Me.pnManagement.Name = "pnManagement"
        Me.pnManagement.Size = New System.Drawing.Size(954, 531)
        Me.pnManagement.TabIndex = 141
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblManagementName)
        Me.Panel2.Controls.Add(Me.lblManagementType)
        Me.Panel2.Controls.Add(Me.pnManagementType)
        Me.Panel2.Controls.Add(Me.txtManagementName)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(906, 61)
        Me.Panel2.TabIndex = 0
        '
        'lblManagementName
        '
        Me.lblManagementName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementName.AutoSize = True
        Me.lblManagementName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementName.Location = New System.Drawing.Point(9, 9)
        Me.lblManagementName.Name = "lblManagementName"
        Me.lblManagementName.Size = New System.Drawing.Size(80, 13)
        Me.lblManagementName.TabIndex = 111
        Me.lblManagementName.Text = "Management:"
        '
        'lblManagementType
        '
        Me.lblManagementType.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementType.AutoSize = True
        Me.lblManagementType.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementType.Location = New System.Drawing.Point(9, 37)
        Me.lblManagementType.Name = "lblManagementType"
        Me.lblManagementType.Size = New System.Drawing.Size(32, 13)
        Me.lblManagementType.TabIndex = 123
        Me.lblManagementType.Text = "Type"
        '
        'pnManagementType
        '
        Me.pnManagementType.Controls.Add(Me.rbManagementOrganisation)
        Me.pnManagementType.Controls.Add(Me.rbManagementIndividual)
        Me.pnManagementType.Location = New System.Drawing.Point(90, 33)
        Me.pnManagementType.Name = "pnManagementType"
        Me.pnManagementType.Size = New System.Drawing.Size(233, 24)
        Me.pnManagementType.TabIndex = 136
        '
        'rbManagementOrganisation
        '
        Me.rbManagementOrganisation.AutoSize = True
        Me.rbManagementOrganisation.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbManagementOrganisation.Location = New System.Drawing.Point(90, 3)
        Me.rbManagementOrganisation.Name = "rbManagementOrganisation"
        Me.rbManagementOrganisation.Size = New System.Drawing.Size(92, 17)
        Me.rbManagementOrganisation.TabIndex = 1
        Me.rbManagementOrganisation.TabStop = True
        Me.rbManagementOrganisation.Text = "Organisation"
        Me.rbManagementOrganisation.UseVisualStyleBackColor = True
        '
        'rbManagementIndividual
        '
        Me.rbManagementIndividual.AutoSize = True
        Me.rbManagementIndividual.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbManagementIndividual.Location = New System.Drawing.Point(8, 3)
        Me.rbManagementIndividual.Name = "rbManagementIndividual"
        Me.rbManagementIndividual.Size = New System.Drawing.Size(77, 17)
        Me.rbManagementIndividual.TabIndex = 0
        Me.rbManagementIndividual.TabStop = True
        Me.rbManagementIndividual.Text = "Individual"
        Me.rbManagementIndividual.UseVisualStyleBackColor = True
        '
        'txtManagementName
        '
        Me.txtManagementName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementName.Location = New System.Drawing.Point(97, 6)
        Me.txtManagementName.Name = "txtManagementName"
        Me.txtManagementName.Size = New System.Drawing.Size(690, 22)
        Me.txtManagementName.TabIndex = 0
        '
        'pnManagementOrganisation
        '
        Me.pnManagementOrganisation.Controls.Add(Me.txtManagementABRName)
        Me.pnManagementOrganisation.Controls.Add(Me.txtManagementABN)
        Me.pnManagementOrganisation.Controls.Add(Me.lblManagementABN)
        Me.pnManagementOrganisation.Controls.Add(Me.lblManagementABRName)
        Me.pnManagementOrganisation.Controls.Add(Me.lblManagementACN)
        Me.pnManagementOrganisation.Controls.Add(Me.txtManagementACN)
        Me.pnManagementOrganisation.Location = New System.Drawing.Point(3, 70)
        Me.pnManagementOrganisation.Name = "pnManagementOrganisation"
        Me.pnManagementOrganisation.Size = New System.Drawing.Size(906, 55)
        Me.pnManagementOrganisation.TabIndex = 138
        Me.pnManagementOrganisation.Visible = False
        '
        'txtManagementABRName
        '
        Me.txtManagementABRName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementABRName.Location = New System.Drawing.Point(97, 3)
        Me.txtManagementABRName.Name = "txtManagementABRName"
        Me.txtManagementABRName.Size = New System.Drawing.Size(690, 22)
        Me.txtManagementABRName.TabIndex = 1
        '
        'txtManagementABN
        '
        Me.txtManagementABN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementABN.Location = New System.Drawing.Point(97, 31)
        Me.txtManagementABN.Name = "txtManagementABN"
        Me.txtManagementABN.Size = New System.Drawing.Size(149, 22)
        Me.txtManagementABN.TabIndex = 2
        '
        'lblManagementABN
        '
        Me.lblManagementABN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementABN.AutoSize = True
        Me.lblManagementABN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementABN.Location = New System.Drawing.Point(9, 34)
        Me.lblManagementABN.Name = "lblManagementABN"
        Me.lblManagementABN.Size = New System.Drawing.Size(34, 13)
        Me.lblManagementABN.TabIndex = 117
        Me.lblManagementABN.Text = "ABN:"
        '
        'lblManagementABRName
        '
        Me.lblManagementABRName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementABRName.AutoSize = True
        Me.lblManagementABRName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementABRName.Location = New System.Drawing.Point(9, 6)
        Me.lblManagementABRName.Name = "lblManagementABRName"
        Me.lblManagementABRName.Size = New System.Drawing.Size(66, 13)
        Me.lblManagementABRName.TabIndex = 116
        Me.lblManagementABRName.Text = "ABR Name:"
        '
        'lblManagementACN
        '
        Me.lblManagementACN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementACN.AutoSize = True
        Me.lblManagementACN.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementACN.Location = New System.Drawing.Point(273, 34)
        Me.lblManagementACN.Name = "lblManagementACN"
        Me.lblManagementACN.Size = New System.Drawing.Size(34, 13)
        Me.lblManagementACN.TabIndex = 115
        Me.lblManagementACN.Text = "ACN:"
        '
        'txtManagementACN
        '
        Me.txtManagementACN.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementACN.Location = New System.Drawing.Point(333, 31)
        Me.txtManagementACN.Name = "txtManagementACN"
        Me.txtManagementACN.Size = New System.Drawing.Size(149, 22)
        Me.txtManagementACN.TabIndex = 3
        '
        'pnManagementIndividual
        '
        Me.pnManagementIndividual.Controls.Add(Me.lblManagementFirstName)
        Me.pnManagementIndividual.Controls.Add(Me.lblManagementLastName)
        Me.pnManagementIndividual.Controls.Add(Me.txtManagementLastName)
        Me.pnManagementIndividual.Controls.Add(Me.txtManagementFirstName)
        Me.pnManagementIndividual.Location = New System.Drawing.Point(3, 131)
        Me.pnManagementIndividual.Name = "pnManagementIndividual"
        Me.pnManagementIndividual.Size = New System.Drawing.Size(906, 27)
        Me.pnManagementIndividual.TabIndex = 137
        Me.pnManagementIndividual.Visible = False
        '
        'lblManagementFirstName
        '
        Me.lblManagementFirstName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementFirstName.AutoSize = True
        Me.lblManagementFirstName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementFirstName.Location = New System.Drawing.Point(9, 6)
        Me.lblManagementFirstName.Name = "lblManagementFirstName"
        Me.lblManagementFirstName.Size = New System.Drawing.Size(66, 13)
        Me.lblManagementFirstName.TabIndex = 121
        Me.lblManagementFirstName.Text = "First Name:"
        '
        'lblManagementLastName
        '
        Me.lblManagementLastName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementLastName.AutoSize = True
        Me.lblManagementLastName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementLastName.Location = New System.Drawing.Point(273, 6)
        Me.lblManagementLastName.Name = "lblManagementLastName"
        Me.lblManagementLastName.Size = New System.Drawing.Size(53, 13)
        Me.lblManagementLastName.TabIndex = 120
        Me.lblManagementLastName.Text = "Surname"
        '
        'txtManagementLastName
        '
        Me.txtManagementLastName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementLastName.Location = New System.Drawing.Point(333, 3)
        Me.txtManagementLastName.Name = "txtManagementLastName"
        Me.txtManagementLastName.Size = New System.Drawing.Size(149, 22)
        Me.txtManagementLastName.TabIndex = 6
        '
        'txtManagementFirstName
        '
        Me.txtManagementFirstName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementFirstName.Location = New System.Drawing.Point(97, 3)
        Me.txtManagementFirstName.Name = "txtManagementFirstName"
        Me.txtManagementFirstName.Size = New System.Drawing.Size(149, 22)
        Me.txtManagementFirstName.TabIndex = 5
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblManagementEndDate)
        Me.Panel3.Controls.Add(Me.lblManagementPhone)
        Me.Panel3.Controls.Add(Me.lblManagementEmail)
        Me.Panel3.Controls.Add(Me.txtManagementStartDate)
        Me.Panel3.Controls.Add(Me.lblManagementArrangement)
        Me.Panel3.Controls.Add(Me.lblManagementStartDate)
        Me.Panel3.Controls.Add(Me.txtManagementArrangement)
        Me.Panel3.Controls.Add(Me.txtManagementPhone)
        Me.Panel3.Controls.Add(Me.txtManagementEmail)
        Me.Panel3.Controls.Add(Me.txtManagementEndDate)
        Me.Panel3.Location = New System.Drawing.Point(3, 164)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(906, 329)
        Me.Panel3.TabIndex = 139
        '
        'lblManagementEndDate
        '
        Me.lblManagementEndDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementEndDate.AutoSize = True
        Me.lblManagementEndDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementEndDate.Location = New System.Drawing.Point(273, 302)
        Me.lblManagementEndDate.Name = "lblManagementEndDate"
        Me.lblManagementEndDate.Size = New System.Drawing.Size(57, 13)
        Me.lblManagementEndDate.TabIndex = 112
        Me.lblManagementEndDate.Text = "End Date:"
        '
        'lblManagementPhone
        '
        Me.lblManagementPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementPhone.AutoSize = True
        Me.lblManagementPhone.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementPhone.Location = New System.Drawing.Point(9, 6)
        Me.lblManagementPhone.Name = "lblManagementPhone"
        Me.lblManagementPhone.Size = New System.Drawing.Size(41, 13)
        Me.lblManagementPhone.TabIndex = 118
        Me.lblManagementPhone.Text = "Phone"
        '
        'lblManagementEmail
        '
        Me.lblManagementEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementEmail.AutoSize = True
        Me.lblManagementEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementEmail.Location = New System.Drawing.Point(9, 35)
        Me.lblManagementEmail.Name = "lblManagementEmail"
        Me.lblManagementEmail.Size = New System.Drawing.Size(38, 13)
        Me.lblManagementEmail.TabIndex = 113
        Me.lblManagementEmail.Text = "Email:"
        '
        'txtManagementStartDate
        '
        Me.txtManagementStartDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementStartDate.Location = New System.Drawing.Point(97, 299)
        Me.txtManagementStartDate.Name = "txtManagementStartDate"
        Me.txtManagementStartDate.ReadOnly = True
        Me.txtManagementStartDate.Size = New System.Drawing.Size(77, 22)
        Me.txtManagementStartDate.TabIndex = 4
        '
        'lblManagementArrangement
        '
        Me.lblManagementArrangement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementArrangement.AutoSize = True
        Me.lblManagementArrangement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementArrangement.Location = New System.Drawing.Point(9, 60)
        Me.lblManagementArrangement.Name = "lblManagementArrangement"
        Me.lblManagementArrangement.Size = New System.Drawing.Size(79, 13)
        Me.lblManagementArrangement.TabIndex = 114
        Me.lblManagementArrangement.Text = "Arrangement:"
        '
        'lblManagementStartDate
        '
        Me.lblManagementStartDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblManagementStartDate.AutoSize = True
        Me.lblManagementStartDate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManagementStartDate.Location = New System.Drawing.Point(9, 302)
        Me.lblManagementStartDate.Name = "lblManagementStartDate"
        Me.lblManagementStartDate.Size = New System.Drawing.Size(58, 13)
        Me.lblManagementStartDate.TabIndex = 122
        Me.lblManagementStartDate.Text = "Start Date"
        '
        'txtManagementArrangement
        '
        Me.txtManagementArrangement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementArrangement.Location = New System.Drawing.Point(97, 60)
        Me.txtManagementArrangement.MaxLength = 999999999
        Me.txtManagementArrangement.Multiline = True
        Me.txtManagementArrangement.Name = "txtManagementArrangement"
        Me.txtManagementArrangement.Size = New System.Drawing.Size(690, 233)
        Me.txtManagementArrangement.TabIndex = 10
        '
        'txtManagementPhone
        '
        Me.txtManagementPhone.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementPhone.Location = New System.Drawing.Point(97, 3)
        Me.txtManagementPhone.Name = "txtManagementPhone"
        Me.txtManagementPhone.Size = New System.Drawing.Size(149, 22)
        Me.txtManagementPhone.TabIndex = 7
        '
        'txtManagementEmail
        '
        Me.txtManagementEmail.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementEmail.Location = New System.Drawing.Point(97, 32)
        Me.txtManagementEmail.Name = "txtManagementEmail"
        Me.txtManagementEmail.Size = New System.Drawing.Size(690, 22)
        Me.txtManagementEmail.TabIndex = 9
        '
        'txtManagementEndDate
        '
        Me.txtManagementEndDate.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtManagementEndDate.Location = New System.Drawing.Point(333, 299)
        Me.txtManagementEndDate.Name = "txtManagementEndDate"
        Me.txtManagementEndDate.ReadOnly = True
        Me.txtManagementEndDate.Size = New System.Drawing.Size(77, 22)
        Me.txtManagementEndDate.TabIndex = 131
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRemoveManagement)
        Me.Panel1.Controls.Add(Me.btnAddManagement)
        Me.Panel1.Controls.Add(Me.btnUpdateManagement)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(954, 43)
        Me.Panel1.TabIndex = 140
        '
        'btnRemoveManagement
        '
        Me.btnRemoveManagement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnRemoveManagement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveManagement.Location = New System.Drawing.Point(481, 11)
        Me.btnRemoveManagement.Name = "btnRemoveManagement"
        Me.btnRemoveManagement.Size = New System.Drawing.Size(112, 23)
        Me.btnRemoveManagement.TabIndex = 2
        Me.btnRemoveManagement.Text = "Remove"
        Me.btnRemoveManagement.UseVisualStyleBackColor = True
        Me.btnRemoveManagement.Visible = False
        '
        'btnAddManagement
        '
        Me.btnAddManagement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddManagement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddManagement.Location = New System.Drawing.Point(244, 11)
        Me.btnAddManagement.Name = "btnAddManagement"
        Me.btnAddManagement.Size = New System.Drawing.Size(112, 23)
        Me.btnAddManagement.TabIndex = 0
        Me.btnAddManagement.Text = "Add"
        Me.btnAddManagement.UseVisualStyleBackColor = True
        '
        'btnUpdateManagement
        '
        Me.btnUpdateManagement.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnUpdateManagement.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateManagement.Location = New System.Drawing.Point(362, 11)
        Me.btnUpdateManagement.Name = "btnUpdateManagement"
        Me.btnUpdateManagement.Size = New System.Drawing.Size(112, 23)
        Me.btnUpdateManagement.TabIndex = 1
        Me.btnUpdateManagement.Text = "Update"
        Me.btnUpdateManagement.UseVisualStyleBackColor = True
        Me.btnUpdateManagement.Visible = False
        '
        'tabFinancial
        '
        Me.tabFinancial.Controls.Add(Me.GroupBox2)
        Me.tabFinancial.Controls.Add(Me.GroupBox1)
        Me.tabFinancial.Location = New System.Drawing.Point(4, 22)
        Me.tabFinancial.Name = "tabFinancial"
        Me.tabFinancial.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFinancial.Size = New System.Drawing.Size(960, 548)
        Me.tabFinancial.TabIndex = 2
        Me.tabFinancial.Text = "Financial"
        Me.tabFinancial.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.gdFees)
        Me.GroupBox2.Controls.Add(Me.btnUpdateFees)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(7, 110)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(604, 271)
        Me.GroupBox2.TabIndex = 41
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Service Fees"
        '
        'gdFees
        '
        Me.gdFees.AllowColumnDrag = False
        Me.gdFees.AlternatingColors = True
        gdFees_DesignTimeLayout.LayoutString = resources.GetString("gdFees_DesignTimeLayout.LayoutString")
        Me.gdFees.DesignTimeLayout = gdFees_DesignTimeLayout
        Me.gdFees.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gdFees.GroupByBoxVisible = False
        Me.gdFees.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gdFees.Location = New System.Drawing.Point(6, 21)
        Me.gdFees.Name = "gdFees"
        Me.gdFees.Size = New System.Drawing.Size(592, 203)
        Me.gdFees.TabIndex = 37
        Me.gdFees.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdFees.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnUpdateFees
        '
        Me.btnUpdateFees.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateFees.Location = New System.Drawing.Point(425, 230)
        Me.btnUpdateFees.Name = "btnUpdateFees"
        Me.btnUpdateFees.Size = New System.Drawing.Size(173, 33)
        Me.btnUpdateFees.TabIndex = 38
        Me.btnUpdateFees.Text = "Update Fees"
        Me.btnUpdateFees.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblAccountName)
        Me.GroupBox1.Controls.Add(Me.btnUpdateBankDetails)
        Me.GroupBox1.Controls.Add(Me.txtFinancialsAccountName)
        Me.GroupBox1.Controls.Add(Me.lblAccountNumber)
        Me.GroupBox1.Controls.Add(Me.txtFinancialsAccountNumber)
        Me.GroupBox1.Controls.Add(Me.txtFinancialsBSB)
        Me.GroupBox1.Controls.Add(Me.lblFinancialsBSB)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(7, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(604, 97)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Bank Details"
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.Location = New System.Drawing.Point(17, 18)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(87, 13)
        Me.lblAccountName.TabIndex = 7
        Me.lblAccountName.Text = "Account Name:"
        '
        'btnUpdateBankDetails
        '
        Me.btnUpdateBankDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateBankDetails.Location = New System.Drawing.Point(425, 53)
        Me.btnUpdateBankDetails.Name = "btnUpdateBankDetails"
        Me.btnUpdateBankDetails.Size = New System.Drawing.Size(173, 33)
        Me.btnUpdateBankDetails.TabIndex = 39
        Me.btnUpdateBankDetails.Text = "Update Bank Details"
        Me.btnUpdateBankDetails.UseVisualStyleBackColor = True
        '
        'txtFinancialsAccountName
        '
        Me.txtFinancialsAccountName.Location = New System.Drawing.Point(123, 15)
        Me.txtFinancialsAccountName.MaxLength = 255
        Me.txtFinancialsAccountName.Name = "txtFinancialsAccountName"
        Me.txtFinancialsAccountName.Size = New System.Drawing.Size(333, 22)
        Me.txtFinancialsAccountName.TabIndex = 6
        '
        'lblAccountNumber
        '
        Me.lblAccountNumber.AutoSize = True
        Me.lblAccountNumber.Location = New System.Drawing.Point(17, 43)
        Me.lblAccountNumber.Name = "lblAccountNumber"
        Me.lblAccountNumber.Size = New System.Drawing.Size(99, 13)
        Me.lblAccountNumber.TabIndex = 8
        Me.lblAccountNumber.Text = "Account Number:"
        '
        'txtFinancialsAccountNumber
        '
        Me.txtFinancialsAccountNumber.Location = New System.Drawing.Point(123, 40)
        Me.txtFinancialsAccountNumber.MaxLength = 9
        Me.txtFinancialsAccountNumber.Name = "txtFinancialsAccountNumber"
        Me.txtFinancialsAccountNumber.Size = New System.Drawing.Size(100, 22)
        Me.txtFinancialsAccountNumber.TabIndex = 9
        '
        'txtFinancialsBSB
        '
        Me.txtFinancialsBSB.Location = New System.Drawing.Point(123, 65)
        Me.txtFinancialsBSB.MaxLength = 6
        Me.txtFinancialsBSB.Name = "txtFinancialsBSB"
        Me.txtFinancialsBSB.Size = New System.Drawing.Size(100, 22)
        Me.txtFinancialsBSB.TabIndex = 10
        '
        'lblFinancialsBSB
        '
        Me.lblFinancialsBSB.AutoSize = True
        Me.lblFinancialsBSB.Location = New System.Drawing.Point(17, 68)
        Me.lblFinancialsBSB.Name = "lblFinancialsBSB"
        Me.lblFinancialsBSB.Size = New System.Drawing.Size(30, 13)
        Me.lblFinancialsBSB.TabIndex = 11
        Me.lblFinancialsBSB.Text = "BSB:"
        '
        'tabOperationalDetails
        '
        Me.tabOperationalDetails.Controls.Add(Me.gboxTemporarilyCeasing)
        Me.tabOperationalDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabOperationalDetails.Name = "tabOperationalDetails"
        Me.tabOperationalDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOperationalDetails.Size = New System.Drawing.Size(960, 548)
        Me.tabOperationalDetails.TabIndex = 4
        Me.tabOperationalDetails.Text = "Operational Details"
        Me.tabOperationalDetails.UseVisualStyleBackColor = True
        '
        'gboxTemporarilyCeasing
        '
        Me.gboxTemporarilyCeasing.Controls.Add(Me.btnAddModifyTempCeasing)
        Me.gboxTemporarilyCeasing.Controls.Add(Me.gdxTempCeasings)
        Me.gboxTemporarilyCeasing.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTemporarilyCeasing.Location = New System.Drawing.Point(7, 7)
        Me.gboxTemporarilyCeasing.Name = "gboxTemporarilyCeasing"
        Me.gboxTemporarilyCeasing.Size = New System.Drawing.Size(919, 233)
        Me.gboxTemporarilyCeasing.TabIndex = 0
        Me.gboxTemporarilyCeasing.TabStop = False
        Me.gboxTemporarilyCeasing.Text = "Temporarily Ceasing"
        '
        'btnAddModifyTempCeasing
        '
        Me.btnAddModifyTempCeasing.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnAddModifyTempCeasing.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddModifyTempCeasing.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddModifyTempCeasing.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnAddModifyTempCeasing.Location = New System.Drawing.Point(6, 24)
        Me.btnAddModifyTempCeasing.Name = "btnAddModifyTempCeasing"
        Me.btnAddModifyTempCeasing.Size = New System.Drawing.Size(196, 23)
        Me.btnAddModifyTempCeasing.TabIndex = 6
        Me.btnAddModifyTempCeasing.Text = "Add Notification"
        Me.btnAddModifyTempCeasing.UseVisualStyleBackColor = False
        '
        'gdxTempCeasings
        '
        gdxTempCeasings_DesignTimeLayout.LayoutString = resources.GetString("gdxTempCeasings_DesignTimeLayout.LayoutString")
        Me.gdxTempCeasings.DesignTimeLayout = gdxTempCeasings_DesignTimeLayout
        Me.gdxTempCeasings.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdxTempCeasings.GroupByBoxVisible = False
        Me.gdxTempCeasings.Location = New System.Drawing.Point(6, 54)
        Me.gdxTempCeasings.Name = "gdxTempCeasings"
        Me.gdxTempCeasings.Size = New System.Drawing.Size(892, 159)
        Me.gdxTempCeasings.TabIndex = 2
        Me.gdxTempCeasings.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabSupportingDocuments
        '
        Me.tabSupportingDocuments.Controls.Add(Me.ctrlSupportingDocuments)
        Me.tabSupportingDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tabSupportingDocuments.Name = "tabSupportingDocuments"
        Me.tabSupportingDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSupportingDocuments.Size = New System.Drawing.Size(960, 548)
        Me.tabSupportingDocuments.TabIndex = 3
        Me.tabSupportingDocuments.Text = "Supporting Documents"
        Me.tabSupportingDocuments.UseVisualStyleBackColor = True
        '
        'tabACCSCapPercentage
        '
        Me.tabACCSCapPercentage.Controls.Add(Me.grdACCSCapPercentages)
        Me.tabACCSCapPercentage.Controls.Add(Me.btnAccsRequestChange)
        Me.tabACCSCapPercentage.Controls.Add(Me.txtAccsListOfAgencies)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label9)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label8)
        Me.tabACCSCapPercentage.Controls.Add(Me.cboxAccsReason)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label7)
        Me.tabACCSCapPercentage.Controls.Add(Me.txtAccsCapSupportingInformation)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label6)
        Me.tabACCSCapPercentage.Controls.Add(Me.txtAccsCapPercentage)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label5)
        Me.tabACCSCapPercentage.Controls.Add(Me.chkAccsEndDate)
        Me.tabACCSCapPercentage.Controls.Add(Me.dtpAccsCapEndDate)
        Me.tabACCSCapPercentage.Controls.Add(Me.dtpAccsCapStartDate)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label4)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label3)
        Me.tabACCSCapPercentage.Controls.Add(Me.Label2)
        Me.tabACCSCapPercentage.Location = New System.Drawing.Point(4, 22)
        Me.tabACCSCapPercentage.Name = "tabACCSCapPercentage"
        Me.tabACCSCapPercentage.Padding = New System.Windows.Forms.Padding(3)
        Me.tabACCSCapPercentage.Size = New System.Drawing.Size(960, 548)
        Me.tabACCSCapPercentage.TabIndex = 5
        Me.tabACCSCapPercentage.Text = "ACCS Cap Percentage"
        Me.tabACCSCapPercentage.UseVisualStyleBackColor = True
        '
        'btnAccsRequestChange
        '
        Me.btnAccsRequestChange.BackColor = System.Drawing.Color.Lavender
        Me.btnAccsRequestChange.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAccsRequestChange.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccsRequestChange.Location = New System.Drawing.Point(135, 468)
        Me.btnAccsRequestChange.Name = "btnAccsRequestChange"
        Me.btnAccsRequestChange.Size = New System.Drawing.Size(183, 32)
        Me.btnAccsRequestChange.TabIndex = 15
        Me.btnAccsRequestChange.Text = "Request Change"
        Me.btnAccsRequestChange.UseVisualStyleBackColor = False
        '
        'txtAccsListOfAgencies
        '
        Me.txtAccsListOfAgencies.AcceptsReturn = True
        Me.txtAccsListOfAgencies.AllowDrop = True
        Me.txtAccsListOfAgencies.Location = New System.Drawing.Point(18, 294)
        Me.txtAccsListOfAgencies.MaxLength = 255
        Me.txtAccsListOfAgencies.Multiline = True
        Me.txtAccsListOfAgencies.Name = "txtAccsListOfAgencies"
        Me.txtAccsListOfAgencies.Size = New System.Drawing.Size(426, 154)
        Me.txtAccsListOfAgencies.TabIndex = 14
        Me.txtAccsListOfAgencies.WordWrap = False
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(326, 33)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Name of the agency with a formal or informal arrangement to provider child protec" &
    "tion or early intervention for."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 244)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(309, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "List of Agencies: (for multiple agencies, type one per line)"
        '
        'cboxAccsReason
        '
        Me.cboxAccsReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxAccsReason.FormattingEnabled = True
        Me.cboxAccsReason.Location = New System.Drawing.Point(18, 216)
        Me.cboxAccsReason.Name = "cboxAccsReason"
        Me.cboxAccsReason.Size = New System.Drawing.Size(214, 21)
        Me.cboxAccsReason.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 197)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 15)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Reason:"
        '
        'txtAccsCapSupportingInformation
        '
        Me.txtAccsCapSupportingInformation.Location = New System.Drawing.Point(18, 120)
        Me.txtAccsCapSupportingInformation.MaxLength = 255
        Me.txtAccsCapSupportingInformation.Multiline = True
        Me.txtAccsCapSupportingInformation.Name = "txtAccsCapSupportingInformation"
        Me.txtAccsCapSupportingInformation.Size = New System.Drawing.Size(426, 65)
        Me.txtAccsCapSupportingInformation.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(252, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Supporting Information: (max 255 characters)"
        '
        'txtAccsCapPercentage
        '
        Me.txtAccsCapPercentage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccsCapPercentage.HidePromptOnLeave = True
        Me.txtAccsCapPercentage.Location = New System.Drawing.Point(373, 68)
        Me.txtAccsCapPercentage.Mask = "000"
        Me.txtAccsCapPercentage.Name = "txtAccsCapPercentage"
        Me.txtAccsCapPercentage.Size = New System.Drawing.Size(66, 23)
        Me.txtAccsCapPercentage.TabIndex = 7
        Me.txtAccsCapPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(370, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(178, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Percentage (between 0 to 100%)"
        '
        'chkAccsEndDate
        '
        Me.chkAccsEndDate.AutoSize = True
        Me.chkAccsEndDate.Location = New System.Drawing.Point(185, 50)
        Me.chkAccsEndDate.Name = "chkAccsEndDate"
        Me.chkAccsEndDate.Size = New System.Drawing.Size(15, 14)
        Me.chkAccsEndDate.TabIndex = 5
        Me.chkAccsEndDate.UseVisualStyleBackColor = True
        '
        'dtpAccsCapEndDate
        '
        Me.dtpAccsCapEndDate.Enabled = False
        Me.dtpAccsCapEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAccsCapEndDate.Location = New System.Drawing.Point(185, 66)
        Me.dtpAccsCapEndDate.Name = "dtpAccsCapEndDate"
        Me.dtpAccsCapEndDate.Size = New System.Drawing.Size(97, 22)
        Me.dtpAccsCapEndDate.TabIndex = 4
        '
        'dtpAccsCapStartDate
        '
        Me.dtpAccsCapStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAccsCapStartDate.Location = New System.Drawing.Point(18, 67)
        Me.dtpAccsCapStartDate.Name = "dtpAccsCapStartDate"
        Me.dtpAccsCapStartDate.Size = New System.Drawing.Size(97, 22)
        Me.dtpAccsCapStartDate.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(204, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "End Date: (Sunday Date)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Start Date: (Monday Date)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Info
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(5)
        Me.Label2.Size = New System.Drawing.Size(529, 31)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Request a change to the ACCS Child Wellbeing cap percentage for a Service"
        '
        'grdACCSCapPercentages
        '
        grdACCSCapPercentages_DesignTimeLayout.LayoutString = resources.GetString("grdACCSCapPercentages_DesignTimeLayout.LayoutString")
        Me.grdACCSCapPercentages.DesignTimeLayout = grdACCSCapPercentages_DesignTimeLayout
        Me.grdACCSCapPercentages.GroupByBoxVisible = False
        Me.grdACCSCapPercentages.Location = New System.Drawing.Point(598, 8)
        Me.grdACCSCapPercentages.Name = "grdACCSCapPercentages"
        Me.grdACCSCapPercentages.Size = New System.Drawing.Size(314, 257)
        Me.grdACCSCapPercentages.TabIndex = 16
        Me.grdACCSCapPercentages.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdACCSCapPercentages.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdACCSCapPercentages.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdACCSCapPercentages.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'ctrlSupportingDocuments
        '
        Me.ctrlSupportingDocuments.AutoSize = True
        Me.ctrlSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlSupportingDocuments.IsUploadedDocumentsVisible = False
        Me.ctrlSupportingDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ctrlSupportingDocuments.Name = "ctrlSupportingDocuments"
        Me.ctrlSupportingDocuments.Size = New System.Drawing.Size(954, 542)
        Me.ctrlSupportingDocuments.TabIndex = 0
        '
        'frmCCSServiceDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(981, 618)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.butDownLoad)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCCSServiceDetails"
        Me.ShowIcon = False
        Me.Text = "CCS Service Details"
        Me.TabControl1.ResumeLayout(False)
        Me.tabServiceDetails.ResumeLayout(False)
        Me.tabServiceDetails.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.tabManagement.ResumeLayout(False)
        Me.pnManagement.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnManagementType.ResumeLayout(False)
        Me.pnManagementType.PerformLayout()
        Me.pnManagementOrganisation.ResumeLayout(False)
        Me.pnManagementOrganisation.PerformLayout()
        Me.pnManagementIndividual.ResumeLayout(False)
        Me.pnManagementIndividual.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.tabFinancial.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.gdFees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabOperationalDetails.ResumeLayout(False)
        Me.gboxTemporarilyCeasing.ResumeLayout(False)
        CType(Me.gdxTempCeasings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSupportingDocuments.ResumeLayout(False)
        Me.tabSupportingDocuments.PerformLayout()
        Me.tabACCSCapPercentage.ResumeLayout(False)
        Me.tabACCSCapPercentage.PerformLayout()
        CType(Me.grdACCSCapPercentages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
