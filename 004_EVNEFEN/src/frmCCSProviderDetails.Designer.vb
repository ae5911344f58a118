<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSProviderDetails
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtProviderID = New System.Windows.Forms.TextBox()
        Me.lblProviderID = New System.Windows.Forms.Label()
        Me.lblProviderNameLegal = New System.Windows.Forms.Label()
        Me.txtProviderNameLegal = New System.Windows.Forms.TextBox()
        Me.lblProviderABN = New System.Windows.Forms.Label()
        Me.txtProviderABN = New System.Windows.Forms.TextBox()
        Me.lblProviderEntityType = New System.Windows.Forms.Label()
        Me.txtProviderEntityType = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblProviderApprovalNumber = New System.Windows.Forms.Label()
        Me.txtProviderApprovalNumber = New System.Windows.Forms.TextBox()
        Me.lblAddressStartDatePhysical = New System.Windows.Forms.Label()
        Me.txtAddressStartDatePhysical = New System.Windows.Forms.TextBox()
        Me.lblPostcodePhyiscal = New System.Windows.Forms.Label()
        Me.txtPostcodePhyiscal = New System.Windows.Forms.TextBox()
        Me.lblStatePhyiscal = New System.Windows.Forms.Label()
        Me.txtStatePhyiscal = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAddressPhysicalSuburb = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet2Physical = New System.Windows.Forms.Label()
        Me.txtAddressStreet2Physical = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet1Physical = New System.Windows.Forms.Label()
        Me.txtAddressStreet1Physical = New System.Windows.Forms.TextBox()
        Me.lblAddressPhysical = New System.Windows.Forms.Label()
        Me.lblAddressEndDatePhysical = New System.Windows.Forms.Label()
        Me.txtAddressEndDatePhysical = New System.Windows.Forms.TextBox()
        Me.lblUHE = New System.Windows.Forms.Label()
        Me.butDownLoad = New System.Windows.Forms.Button()
        Me.lblProviderNameTrading = New System.Windows.Forms.Label()
        Me.txtProviderNameTrading = New System.Windows.Forms.TextBox()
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
        Me.txtAddressPostalSuburb = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet2Postal = New System.Windows.Forms.Label()
        Me.txtAddressStreet2Postal = New System.Windows.Forms.TextBox()
        Me.lblAddressStreet1Postal = New System.Windows.Forms.Label()
        Me.txtAddressStreet1Postal = New System.Windows.Forms.TextBox()
        Me.dgvCCSApprovals = New System.Windows.Forms.DataGridView()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.startDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.endDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvUHE = New System.Windows.Forms.DataGridView()
        Me.UHE_ABN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UHE_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UHE_ACN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UHE_StartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UHE_EndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblPartnerDetails = New System.Windows.Forms.Label()
        Me.dgvPartnerDetails = New System.Windows.Forms.DataGridView()
        Me.PartnerType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnerLegalEntity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnersSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnersMiddleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnersFirstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnersPersonID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnewsABN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PartnersACN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabProviderDetails = New System.Windows.Forms.TabControl()
        Me.tabProvider = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.txtContactMobile = New System.Windows.Forms.TextBox()
        Me.txtContactPhone = New System.Windows.Forms.TextBox()
        Me.chkContactUseForAllServices = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkIsCharitable = New System.Windows.Forms.RadioButton()
        Me.chkIsForProfit = New System.Windows.Forms.RadioButton()
        Me.tabFinancial = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnUpdateFinancialDetails = New System.Windows.Forms.Button()
        Me.chkFinancialUseAccountForAllServices = New System.Windows.Forms.CheckBox()
        Me.txtFinancialAccountName = New System.Windows.Forms.TextBox()
        Me.txtFinancialAccountNumber = New System.Windows.Forms.MaskedTextBox()
        Me.txtFinancialAccountBSB = New System.Windows.Forms.MaskedTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tabService = New System.Windows.Forms.TabPage()
        Me.dgvServiceDetails = New System.Windows.Forms.DataGridView()
        Me.lblServiceDetails = New System.Windows.Forms.Label()
        Me.tabSupportingDocuments = New System.Windows.Forms.TabPage()
        Me.ctrlSupportingDocuments = New EVNEFEN.ucCCSSupportingDocuments()
        Me.btnUpdateProvider = New System.Windows.Forms.Button()
        Me.dialogSupportingDocument = New System.Windows.Forms.OpenFileDialog()
        Me.CCSApprovalStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.serviceID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddTemporarilyCeasing = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.dgvCCSApprovals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvUHE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPartnerDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProviderDetails.SuspendLayout()
        Me.tabProvider.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabFinancial.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.tabService.SuspendLayout()
        CType(Me.dgvServiceDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSupportingDocuments.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtProviderID
        '
        Me.txtProviderID.Location = New System.Drawing.Point(169, 10)
        Me.txtProviderID.Name = "txtProviderID"
        Me.txtProviderID.ReadOnly = True
        Me.txtProviderID.Size = New System.Drawing.Size(100, 22)
        Me.txtProviderID.TabIndex = 0
        '
        'lblProviderID
        '
        Me.lblProviderID.AutoSize = True
        Me.lblProviderID.Location = New System.Drawing.Point(6, 13)
        Me.lblProviderID.Name = "lblProviderID"
        Me.lblProviderID.Size = New System.Drawing.Size(66, 13)
        Me.lblProviderID.TabIndex = 5
        Me.lblProviderID.Text = "Provider ID:"
        '
        'lblProviderNameLegal
        '
        Me.lblProviderNameLegal.AutoSize = True
        Me.lblProviderNameLegal.Location = New System.Drawing.Point(6, 37)
        Me.lblProviderNameLegal.Name = "lblProviderNameLegal"
        Me.lblProviderNameLegal.Size = New System.Drawing.Size(120, 13)
        Me.lblProviderNameLegal.TabIndex = 7
        Me.lblProviderNameLegal.Text = "Provider Name (Legal):"
        '
        'txtProviderNameLegal
        '
        Me.txtProviderNameLegal.Location = New System.Drawing.Point(169, 34)
        Me.txtProviderNameLegal.Name = "txtProviderNameLegal"
        Me.txtProviderNameLegal.Size = New System.Drawing.Size(767, 22)
        Me.txtProviderNameLegal.TabIndex = 6
        '
        'lblProviderABN
        '
        Me.lblProviderABN.AutoSize = True
        Me.lblProviderABN.Location = New System.Drawing.Point(6, 112)
        Me.lblProviderABN.Name = "lblProviderABN"
        Me.lblProviderABN.Size = New System.Drawing.Size(77, 13)
        Me.lblProviderABN.TabIndex = 11
        Me.lblProviderABN.Text = "Provider ABN:"
        '
        'txtProviderABN
        '
        Me.txtProviderABN.Location = New System.Drawing.Point(169, 109)
        Me.txtProviderABN.Name = "txtProviderABN"
        Me.txtProviderABN.ReadOnly = True
        Me.txtProviderABN.Size = New System.Drawing.Size(100, 22)
        Me.txtProviderABN.TabIndex = 10
        '
        'lblProviderEntityType
        '
        Me.lblProviderEntityType.AutoSize = True
        Me.lblProviderEntityType.ForeColor = System.Drawing.Color.Black
        Me.lblProviderEntityType.Location = New System.Drawing.Point(6, 86)
        Me.lblProviderEntityType.Name = "lblProviderEntityType"
        Me.lblProviderEntityType.Size = New System.Drawing.Size(109, 13)
        Me.lblProviderEntityType.TabIndex = 9
        Me.lblProviderEntityType.Text = "Provider Entity Type:"
        '
        'txtProviderEntityType
        '
        Me.txtProviderEntityType.Location = New System.Drawing.Point(169, 83)
        Me.txtProviderEntityType.Name = "txtProviderEntityType"
        Me.txtProviderEntityType.ReadOnly = True
        Me.txtProviderEntityType.Size = New System.Drawing.Size(286, 22)
        Me.txtProviderEntityType.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(137, 17)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "CCS Approval Status:"
        '
        'lblProviderApprovalNumber
        '
        Me.lblProviderApprovalNumber.AutoSize = True
        Me.lblProviderApprovalNumber.Location = New System.Drawing.Point(716, 87)
        Me.lblProviderApprovalNumber.Name = "lblProviderApprovalNumber"
        Me.lblProviderApprovalNumber.Size = New System.Drawing.Size(118, 13)
        Me.lblProviderApprovalNumber.TabIndex = 17
        Me.lblProviderApprovalNumber.Text = "ACECQA Registration:"
        '
        'txtProviderApprovalNumber
        '
        Me.txtProviderApprovalNumber.Location = New System.Drawing.Point(836, 84)
        Me.txtProviderApprovalNumber.Name = "txtProviderApprovalNumber"
        Me.txtProviderApprovalNumber.ReadOnly = True
        Me.txtProviderApprovalNumber.Size = New System.Drawing.Size(100, 22)
        Me.txtProviderApprovalNumber.TabIndex = 16
        '
        'lblAddressStartDatePhysical
        '
        Me.lblAddressStartDatePhysical.AutoSize = True
        Me.lblAddressStartDatePhysical.Location = New System.Drawing.Point(6, 342)
        Me.lblAddressStartDatePhysical.Name = "lblAddressStartDatePhysical"
        Me.lblAddressStartDatePhysical.Size = New System.Drawing.Size(105, 13)
        Me.lblAddressStartDatePhysical.TabIndex = 35
        Me.lblAddressStartDatePhysical.Text = "Address Start Date:"
        '
        'txtAddressStartDatePhysical
        '
        Me.txtAddressStartDatePhysical.Location = New System.Drawing.Point(169, 339)
        Me.txtAddressStartDatePhysical.Name = "txtAddressStartDatePhysical"
        Me.txtAddressStartDatePhysical.ReadOnly = True
        Me.txtAddressStartDatePhysical.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressStartDatePhysical.TabIndex = 34
        '
        'lblPostcodePhyiscal
        '
        Me.lblPostcodePhyiscal.AutoSize = True
        Me.lblPostcodePhyiscal.Location = New System.Drawing.Point(275, 318)
        Me.lblPostcodePhyiscal.Name = "lblPostcodePhyiscal"
        Me.lblPostcodePhyiscal.Size = New System.Drawing.Size(57, 13)
        Me.lblPostcodePhyiscal.TabIndex = 33
        Me.lblPostcodePhyiscal.Text = "Postcode:"
        '
        'txtPostcodePhyiscal
        '
        Me.txtPostcodePhyiscal.Location = New System.Drawing.Point(355, 315)
        Me.txtPostcodePhyiscal.Name = "txtPostcodePhyiscal"
        Me.txtPostcodePhyiscal.Size = New System.Drawing.Size(100, 22)
        Me.txtPostcodePhyiscal.TabIndex = 32
        '
        'lblStatePhyiscal
        '
        Me.lblStatePhyiscal.AutoSize = True
        Me.lblStatePhyiscal.Location = New System.Drawing.Point(6, 318)
        Me.lblStatePhyiscal.Name = "lblStatePhyiscal"
        Me.lblStatePhyiscal.Size = New System.Drawing.Size(36, 13)
        Me.lblStatePhyiscal.TabIndex = 31
        Me.lblStatePhyiscal.Text = "State:"
        '
        'txtStatePhyiscal
        '
        Me.txtStatePhyiscal.Location = New System.Drawing.Point(169, 315)
        Me.txtStatePhyiscal.Name = "txtStatePhyiscal"
        Me.txtStatePhyiscal.Size = New System.Drawing.Size(99, 22)
        Me.txtStatePhyiscal.TabIndex = 30
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 294)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Suburb:"
        '
        'txtAddressPhysicalSuburb
        '
        Me.txtAddressPhysicalSuburb.Location = New System.Drawing.Point(169, 291)
        Me.txtAddressPhysicalSuburb.Name = "txtAddressPhysicalSuburb"
        Me.txtAddressPhysicalSuburb.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressPhysicalSuburb.TabIndex = 28
        '
        'lblAddressStreet2Physical
        '
        Me.lblAddressStreet2Physical.AutoSize = True
        Me.lblAddressStreet2Physical.Location = New System.Drawing.Point(6, 270)
        Me.lblAddressStreet2Physical.Name = "lblAddressStreet2Physical"
        Me.lblAddressStreet2Physical.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet2Physical.TabIndex = 27
        Me.lblAddressStreet2Physical.Text = "Street 2:"
        '
        'txtAddressStreet2Physical
        '
        Me.txtAddressStreet2Physical.Location = New System.Drawing.Point(169, 267)
        Me.txtAddressStreet2Physical.Name = "txtAddressStreet2Physical"
        Me.txtAddressStreet2Physical.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressStreet2Physical.TabIndex = 26
        '
        'lblAddressStreet1Physical
        '
        Me.lblAddressStreet1Physical.AutoSize = True
        Me.lblAddressStreet1Physical.Location = New System.Drawing.Point(6, 246)
        Me.lblAddressStreet1Physical.Name = "lblAddressStreet1Physical"
        Me.lblAddressStreet1Physical.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet1Physical.TabIndex = 25
        Me.lblAddressStreet1Physical.Text = "Street 1:"
        '
        'txtAddressStreet1Physical
        '
        Me.txtAddressStreet1Physical.Location = New System.Drawing.Point(169, 243)
        Me.txtAddressStreet1Physical.Name = "txtAddressStreet1Physical"
        Me.txtAddressStreet1Physical.Size = New System.Drawing.Size(286, 22)
        Me.txtAddressStreet1Physical.TabIndex = 24
        '
        'lblAddressPhysical
        '
        Me.lblAddressPhysical.AutoSize = True
        Me.lblAddressPhysical.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressPhysical.Location = New System.Drawing.Point(6, 219)
        Me.lblAddressPhysical.Name = "lblAddressPhysical"
        Me.lblAddressPhysical.Size = New System.Drawing.Size(121, 17)
        Me.lblAddressPhysical.TabIndex = 36
        Me.lblAddressPhysical.Text = "Address (Physical)"
        '
        'lblAddressEndDatePhysical
        '
        Me.lblAddressEndDatePhysical.AutoSize = True
        Me.lblAddressEndDatePhysical.Location = New System.Drawing.Point(275, 342)
        Me.lblAddressEndDatePhysical.Name = "lblAddressEndDatePhysical"
        Me.lblAddressEndDatePhysical.Size = New System.Drawing.Size(57, 13)
        Me.lblAddressEndDatePhysical.TabIndex = 39
        Me.lblAddressEndDatePhysical.Text = "End Date:"
        '
        'txtAddressEndDatePhysical
        '
        Me.txtAddressEndDatePhysical.Location = New System.Drawing.Point(355, 339)
        Me.txtAddressEndDatePhysical.Name = "txtAddressEndDatePhysical"
        Me.txtAddressEndDatePhysical.ReadOnly = True
        Me.txtAddressEndDatePhysical.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressEndDatePhysical.TabIndex = 38
        '
        'lblUHE
        '
        Me.lblUHE.AutoSize = True
        Me.lblUHE.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUHE.Location = New System.Drawing.Point(13, 150)
        Me.lblUHE.Name = "lblUHE"
        Me.lblUHE.Size = New System.Drawing.Size(159, 17)
        Me.lblUHE.TabIndex = 60
        Me.lblUHE.Text = "Ultimate Holding Entity:"
        '
        'butDownLoad
        '
        Me.butDownLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDownLoad.Location = New System.Drawing.Point(768, 5)
        Me.butDownLoad.Name = "butDownLoad"
        Me.butDownLoad.Size = New System.Drawing.Size(172, 35)
        Me.butDownLoad.TabIndex = 73
        Me.butDownLoad.Text = "Download From CCS"
        Me.butDownLoad.UseVisualStyleBackColor = True
        '
        'lblProviderNameTrading
        '
        Me.lblProviderNameTrading.AutoSize = True
        Me.lblProviderNameTrading.Location = New System.Drawing.Point(6, 62)
        Me.lblProviderNameTrading.Name = "lblProviderNameTrading"
        Me.lblProviderNameTrading.Size = New System.Drawing.Size(131, 13)
        Me.lblProviderNameTrading.TabIndex = 75
        Me.lblProviderNameTrading.Text = "Provider Name (Trading):"
        '
        'txtProviderNameTrading
        '
        Me.txtProviderNameTrading.Location = New System.Drawing.Point(169, 58)
        Me.txtProviderNameTrading.Name = "txtProviderNameTrading"
        Me.txtProviderNameTrading.Size = New System.Drawing.Size(767, 22)
        Me.txtProviderNameTrading.TabIndex = 76
        '
        'lblAddressEndDatePostal
        '
        Me.lblAddressEndDatePostal.AutoSize = True
        Me.lblAddressEndDatePostal.Location = New System.Drawing.Point(762, 342)
        Me.lblAddressEndDatePostal.Name = "lblAddressEndDatePostal"
        Me.lblAddressEndDatePostal.Size = New System.Drawing.Size(57, 13)
        Me.lblAddressEndDatePostal.TabIndex = 91
        Me.lblAddressEndDatePostal.Text = "End Date:"
        '
        'txtAddressEndDatePostal
        '
        Me.txtAddressEndDatePostal.Location = New System.Drawing.Point(836, 339)
        Me.txtAddressEndDatePostal.Name = "txtAddressEndDatePostal"
        Me.txtAddressEndDatePostal.ReadOnly = True
        Me.txtAddressEndDatePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressEndDatePostal.TabIndex = 90
        '
        'lblAddressPostal
        '
        Me.lblAddressPostal.AutoSize = True
        Me.lblAddressPostal.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddressPostal.Location = New System.Drawing.Point(521, 219)
        Me.lblAddressPostal.Name = "lblAddressPostal"
        Me.lblAddressPostal.Size = New System.Drawing.Size(109, 17)
        Me.lblAddressPostal.TabIndex = 89
        Me.lblAddressPostal.Text = "Address (Postal)"
        '
        'lblAddressStartDatePostal
        '
        Me.lblAddressStartDatePostal.AutoSize = True
        Me.lblAddressStartDatePostal.Location = New System.Drawing.Point(521, 342)
        Me.lblAddressStartDatePostal.Name = "lblAddressStartDatePostal"
        Me.lblAddressStartDatePostal.Size = New System.Drawing.Size(105, 13)
        Me.lblAddressStartDatePostal.TabIndex = 88
        Me.lblAddressStartDatePostal.Text = "Address Start Date:"
        '
        'txtAddressStartDatePostal
        '
        Me.txtAddressStartDatePostal.Location = New System.Drawing.Point(636, 339)
        Me.txtAddressStartDatePostal.Name = "txtAddressStartDatePostal"
        Me.txtAddressStartDatePostal.ReadOnly = True
        Me.txtAddressStartDatePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtAddressStartDatePostal.TabIndex = 87
        '
        'lblPostcodePostal
        '
        Me.lblPostcodePostal.AutoSize = True
        Me.lblPostcodePostal.Location = New System.Drawing.Point(762, 318)
        Me.lblPostcodePostal.Name = "lblPostcodePostal"
        Me.lblPostcodePostal.Size = New System.Drawing.Size(57, 13)
        Me.lblPostcodePostal.TabIndex = 86
        Me.lblPostcodePostal.Text = "Postcode:"
        '
        'txtPostcodePostal
        '
        Me.txtPostcodePostal.Location = New System.Drawing.Point(836, 315)
        Me.txtPostcodePostal.Name = "txtPostcodePostal"
        Me.txtPostcodePostal.Size = New System.Drawing.Size(100, 22)
        Me.txtPostcodePostal.TabIndex = 85
        '
        'lblStatePostal
        '
        Me.lblStatePostal.AutoSize = True
        Me.lblStatePostal.Location = New System.Drawing.Point(521, 318)
        Me.lblStatePostal.Name = "lblStatePostal"
        Me.lblStatePostal.Size = New System.Drawing.Size(36, 13)
        Me.lblStatePostal.TabIndex = 84
        Me.lblStatePostal.Text = "State:"
        '
        'txtStatePostal
        '
        Me.txtStatePostal.Location = New System.Drawing.Point(636, 315)
        Me.txtStatePostal.Name = "txtStatePostal"
        Me.txtStatePostal.Size = New System.Drawing.Size(99, 22)
        Me.txtStatePostal.TabIndex = 83
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(521, 294)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 13)
        Me.Label38.TabIndex = 82
        Me.Label38.Text = "Suburb:"
        '
        'txtAddressPostalSuburb
        '
        Me.txtAddressPostalSuburb.Location = New System.Drawing.Point(636, 291)
        Me.txtAddressPostalSuburb.Name = "txtAddressPostalSuburb"
        Me.txtAddressPostalSuburb.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressPostalSuburb.TabIndex = 81
        '
        'lblAddressStreet2Postal
        '
        Me.lblAddressStreet2Postal.AutoSize = True
        Me.lblAddressStreet2Postal.Location = New System.Drawing.Point(521, 270)
        Me.lblAddressStreet2Postal.Name = "lblAddressStreet2Postal"
        Me.lblAddressStreet2Postal.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet2Postal.TabIndex = 80
        Me.lblAddressStreet2Postal.Text = "Street 2:"
        '
        'txtAddressStreet2Postal
        '
        Me.txtAddressStreet2Postal.Location = New System.Drawing.Point(636, 267)
        Me.txtAddressStreet2Postal.Name = "txtAddressStreet2Postal"
        Me.txtAddressStreet2Postal.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressStreet2Postal.TabIndex = 79
        '
        'lblAddressStreet1Postal
        '
        Me.lblAddressStreet1Postal.AutoSize = True
        Me.lblAddressStreet1Postal.Location = New System.Drawing.Point(521, 246)
        Me.lblAddressStreet1Postal.Name = "lblAddressStreet1Postal"
        Me.lblAddressStreet1Postal.Size = New System.Drawing.Size(49, 13)
        Me.lblAddressStreet1Postal.TabIndex = 78
        Me.lblAddressStreet1Postal.Text = "Street 1:"
        '
        'txtAddressStreet1Postal
        '
        Me.txtAddressStreet1Postal.Location = New System.Drawing.Point(636, 243)
        Me.txtAddressStreet1Postal.Name = "txtAddressStreet1Postal"
        Me.txtAddressStreet1Postal.Size = New System.Drawing.Size(300, 22)
        Me.txtAddressStreet1Postal.TabIndex = 77
        '
        'dgvCCSApprovals
        '
        Me.dgvCCSApprovals.AllowUserToAddRows = False
        Me.dgvCCSApprovals.AllowUserToDeleteRows = False
        Me.dgvCCSApprovals.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCCSApprovals.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.status, Me.reason, Me.startDate, Me.endDate})
        Me.dgvCCSApprovals.Location = New System.Drawing.Point(169, 141)
        Me.dgvCCSApprovals.MultiSelect = False
        Me.dgvCCSApprovals.Name = "dgvCCSApprovals"
        Me.dgvCCSApprovals.ReadOnly = True
        Me.dgvCCSApprovals.RowHeadersVisible = False
        Me.dgvCCSApprovals.Size = New System.Drawing.Size(766, 72)
        Me.dgvCCSApprovals.TabIndex = 92
        '
        'status
        '
        Me.status.DataPropertyName = "status"
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        Me.status.ReadOnly = True
        '
        'reason
        '
        Me.reason.DataPropertyName = "reason"
        Me.reason.HeaderText = "Reason"
        Me.reason.Name = "reason"
        Me.reason.ReadOnly = True
        Me.reason.Width = 300
        '
        'startDate
        '
        Me.startDate.DataPropertyName = "startDate"
        Me.startDate.HeaderText = "Start Date"
        Me.startDate.Name = "startDate"
        Me.startDate.ReadOnly = True
        '
        'endDate
        '
        Me.endDate.DataPropertyName = "endDate"
        Me.endDate.HeaderText = "End Date"
        Me.endDate.Name = "endDate"
        Me.endDate.ReadOnly = True
        '
        'dgvUHE
        '
        Me.dgvUHE.AllowUserToAddRows = False
        Me.dgvUHE.AllowUserToDeleteRows = False
        Me.dgvUHE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUHE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UHE_ABN, Me.UHE_Name, Me.UHE_ACN, Me.UHE_StartDate, Me.UHE_EndDate})
        Me.dgvUHE.Location = New System.Drawing.Point(179, 150)
        Me.dgvUHE.Name = "dgvUHE"
        Me.dgvUHE.RowHeadersVisible = False
        Me.dgvUHE.Size = New System.Drawing.Size(767, 94)
        Me.dgvUHE.TabIndex = 95
        '
        'UHE_ABN
        '
        Me.UHE_ABN.DataPropertyName = "abn"
        Me.UHE_ABN.HeaderText = "ABN"
        Me.UHE_ABN.Name = "UHE_ABN"
        Me.UHE_ABN.ReadOnly = True
        '
        'UHE_Name
        '
        Me.UHE_Name.DataPropertyName = "name"
        Me.UHE_Name.HeaderText = "Name"
        Me.UHE_Name.Name = "UHE_Name"
        Me.UHE_Name.ReadOnly = True
        Me.UHE_Name.Width = 300
        '
        'UHE_ACN
        '
        Me.UHE_ACN.DataPropertyName = "acn"
        Me.UHE_ACN.HeaderText = "ACN"
        Me.UHE_ACN.Name = "UHE_ACN"
        Me.UHE_ACN.ReadOnly = True
        '
        'UHE_StartDate
        '
        Me.UHE_StartDate.DataPropertyName = "startDate"
        Me.UHE_StartDate.HeaderText = "Start Date"
        Me.UHE_StartDate.Name = "UHE_StartDate"
        Me.UHE_StartDate.ReadOnly = True
        '
        'UHE_EndDate
        '
        Me.UHE_EndDate.DataPropertyName = "endDate"
        Me.UHE_EndDate.HeaderText = "End Date"
        Me.UHE_EndDate.Name = "UHE_EndDate"
        Me.UHE_EndDate.ReadOnly = True
        '
        'lblPartnerDetails
        '
        Me.lblPartnerDetails.AutoSize = True
        Me.lblPartnerDetails.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerDetails.Location = New System.Drawing.Point(13, 253)
        Me.lblPartnerDetails.Name = "lblPartnerDetails"
        Me.lblPartnerDetails.Size = New System.Drawing.Size(104, 17)
        Me.lblPartnerDetails.TabIndex = 96
        Me.lblPartnerDetails.Text = "Partner Details:"
        '
        'dgvPartnerDetails
        '
        Me.dgvPartnerDetails.AllowUserToAddRows = False
        Me.dgvPartnerDetails.AllowUserToDeleteRows = False
        Me.dgvPartnerDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPartnerDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PartnerType, Me.PartnerLegalEntity, Me.PartnersSurname, Me.PartnersMiddleName, Me.PartnersFirstName, Me.PartnersPersonID, Me.PartnewsABN, Me.PartnersACN})
        Me.dgvPartnerDetails.Location = New System.Drawing.Point(179, 250)
        Me.dgvPartnerDetails.Name = "dgvPartnerDetails"
        Me.dgvPartnerDetails.RowHeadersVisible = False
        Me.dgvPartnerDetails.Size = New System.Drawing.Size(767, 94)
        Me.dgvPartnerDetails.TabIndex = 98
        '
        'PartnerType
        '
        Me.PartnerType.DataPropertyName = "type"
        Me.PartnerType.HeaderText = "Type"
        Me.PartnerType.Name = "PartnerType"
        Me.PartnerType.ReadOnly = True
        '
        'PartnerLegalEntity
        '
        Me.PartnerLegalEntity.DataPropertyName = "legalEntity"
        Me.PartnerLegalEntity.HeaderText = "Legal Entity"
        Me.PartnerLegalEntity.Name = "PartnerLegalEntity"
        Me.PartnerLegalEntity.ReadOnly = True
        '
        'PartnersSurname
        '
        Me.PartnersSurname.DataPropertyName = "name"
        Me.PartnersSurname.HeaderText = "Surname"
        Me.PartnersSurname.Name = "PartnersSurname"
        Me.PartnersSurname.ReadOnly = True
        '
        'PartnersMiddleName
        '
        Me.PartnersMiddleName.DataPropertyName = "middleName"
        Me.PartnersMiddleName.HeaderText = "Middle Name"
        Me.PartnersMiddleName.Name = "PartnersMiddleName"
        Me.PartnersMiddleName.ReadOnly = True
        '
        'PartnersFirstName
        '
        Me.PartnersFirstName.DataPropertyName = "firstName"
        Me.PartnersFirstName.HeaderText = "First Name"
        Me.PartnersFirstName.Name = "PartnersFirstName"
        Me.PartnersFirstName.ReadOnly = True
        '
        'PartnersPersonID
        '
        Me.PartnersPersonID.DataPropertyName = "personid"
        Me.PartnersPersonID.HeaderText = "Person ID"
        Me.PartnersPersonID.Name = "PartnersPersonID"
        Me.PartnersPersonID.ReadOnly = True
        '
        'PartnewsABN
        '
        Me.PartnewsABN.DataPropertyName = "abn"
        Me.PartnewsABN.HeaderText = "ABN"
        Me.PartnewsABN.Name = "PartnewsABN"
        Me.PartnewsABN.ReadOnly = True
        Me.PartnewsABN.Width = 50
        '
        'PartnersACN
        '
        Me.PartnersACN.DataPropertyName = "acn"
        Me.PartnersACN.HeaderText = "ACN"
        Me.PartnersACN.Name = "PartnersACN"
        Me.PartnersACN.ReadOnly = True
        Me.PartnersACN.Width = 50
        '
        'tabProviderDetails
        '
        Me.tabProviderDetails.Controls.Add(Me.tabProvider)
        Me.tabProviderDetails.Controls.Add(Me.tabFinancial)
        Me.tabProviderDetails.Controls.Add(Me.tabService)
        Me.tabProviderDetails.Controls.Add(Me.tabSupportingDocuments)
        Me.tabProviderDetails.Location = New System.Drawing.Point(12, 41)
        Me.tabProviderDetails.Name = "tabProviderDetails"
        Me.tabProviderDetails.SelectedIndex = 0
        Me.tabProviderDetails.Size = New System.Drawing.Size(965, 569)
        Me.tabProviderDetails.TabIndex = 99
        '
        'tabProvider
        '
        Me.tabProvider.Controls.Add(Me.GroupBox1)
        Me.tabProvider.Controls.Add(Me.Panel1)
        Me.tabProvider.Controls.Add(Me.lblProviderID)
        Me.tabProvider.Controls.Add(Me.txtProviderID)
        Me.tabProvider.Controls.Add(Me.txtProviderNameLegal)
        Me.tabProvider.Controls.Add(Me.lblProviderNameLegal)
        Me.tabProvider.Controls.Add(Me.txtProviderEntityType)
        Me.tabProvider.Controls.Add(Me.lblProviderEntityType)
        Me.tabProvider.Controls.Add(Me.txtProviderABN)
        Me.tabProvider.Controls.Add(Me.dgvCCSApprovals)
        Me.tabProvider.Controls.Add(Me.lblProviderABN)
        Me.tabProvider.Controls.Add(Me.lblAddressEndDatePostal)
        Me.tabProvider.Controls.Add(Me.txtAddressEndDatePostal)
        Me.tabProvider.Controls.Add(Me.lblAddressPostal)
        Me.tabProvider.Controls.Add(Me.lblProviderApprovalNumber)
        Me.tabProvider.Controls.Add(Me.lblAddressStartDatePostal)
        Me.tabProvider.Controls.Add(Me.txtAddressStartDatePostal)
        Me.tabProvider.Controls.Add(Me.lblPostcodePostal)
        Me.tabProvider.Controls.Add(Me.lblProviderNameTrading)
        Me.tabProvider.Controls.Add(Me.txtPostcodePostal)
        Me.tabProvider.Controls.Add(Me.txtProviderNameTrading)
        Me.tabProvider.Controls.Add(Me.lblStatePostal)
        Me.tabProvider.Controls.Add(Me.txtProviderApprovalNumber)
        Me.tabProvider.Controls.Add(Me.txtStatePostal)
        Me.tabProvider.Controls.Add(Me.Label5)
        Me.tabProvider.Controls.Add(Me.Label38)
        Me.tabProvider.Controls.Add(Me.txtAddressStreet1Physical)
        Me.tabProvider.Controls.Add(Me.txtAddressPostalSuburb)
        Me.tabProvider.Controls.Add(Me.lblAddressStreet1Physical)
        Me.tabProvider.Controls.Add(Me.lblAddressStreet2Postal)
        Me.tabProvider.Controls.Add(Me.txtAddressStreet2Physical)
        Me.tabProvider.Controls.Add(Me.txtAddressStreet2Postal)
        Me.tabProvider.Controls.Add(Me.lblAddressStreet2Physical)
        Me.tabProvider.Controls.Add(Me.lblAddressStreet1Postal)
        Me.tabProvider.Controls.Add(Me.txtAddressPhysicalSuburb)
        Me.tabProvider.Controls.Add(Me.txtAddressStreet1Postal)
        Me.tabProvider.Controls.Add(Me.Label12)
        Me.tabProvider.Controls.Add(Me.txtStatePhyiscal)
        Me.tabProvider.Controls.Add(Me.lblStatePhyiscal)
        Me.tabProvider.Controls.Add(Me.txtPostcodePhyiscal)
        Me.tabProvider.Controls.Add(Me.lblPostcodePhyiscal)
        Me.tabProvider.Controls.Add(Me.lblAddressEndDatePhysical)
        Me.tabProvider.Controls.Add(Me.txtAddressStartDatePhysical)
        Me.tabProvider.Controls.Add(Me.txtAddressEndDatePhysical)
        Me.tabProvider.Controls.Add(Me.lblAddressStartDatePhysical)
        Me.tabProvider.Controls.Add(Me.lblAddressPhysical)
        Me.tabProvider.Location = New System.Drawing.Point(4, 22)
        Me.tabProvider.Name = "tabProvider"
        Me.tabProvider.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProvider.Size = New System.Drawing.Size(957, 543)
        Me.tabProvider.TabIndex = 0
        Me.tabProvider.Text = "Providers Details"
        Me.tabProvider.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtContactEmail)
        Me.GroupBox1.Controls.Add(Me.txtContactMobile)
        Me.GroupBox1.Controls.Add(Me.txtContactPhone)
        Me.GroupBox1.Controls.Add(Me.chkContactUseForAllServices)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 367)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(933, 95)
        Me.GroupBox1.TabIndex = 100
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Contact Details"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(63, 55)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(207, 25)
        Me.txtContactEmail.TabIndex = 6
        '
        'txtContactMobile
        '
        Me.txtContactMobile.Location = New System.Drawing.Point(332, 24)
        Me.txtContactMobile.Name = "txtContactMobile"
        Me.txtContactMobile.Size = New System.Drawing.Size(207, 25)
        Me.txtContactMobile.TabIndex = 5
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(63, 24)
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(207, 25)
        Me.txtContactPhone.TabIndex = 4
        '
        'chkContactUseForAllServices
        '
        Me.chkContactUseForAllServices.AutoSize = True
        Me.chkContactUseForAllServices.Location = New System.Drawing.Point(276, 57)
        Me.chkContactUseForAllServices.Name = "chkContactUseForAllServices"
        Me.chkContactUseForAllServices.Size = New System.Drawing.Size(139, 21)
        Me.chkContactUseForAllServices.TabIndex = 3
        Me.chkContactUseForAllServices.Text = "Use for all services"
        Me.chkContactUseForAllServices.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 17)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "E-mail:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(275, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Mobile:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Phone:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkIsCharitable)
        Me.Panel1.Controls.Add(Me.chkIsForProfit)
        Me.Panel1.Location = New System.Drawing.Point(467, 83)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(243, 24)
        Me.Panel1.TabIndex = 95
        '
        'chkIsCharitable
        '
        Me.chkIsCharitable.AutoSize = True
        Me.chkIsCharitable.Location = New System.Drawing.Point(129, 3)
        Me.chkIsCharitable.Name = "chkIsCharitable"
        Me.chkIsCharitable.Size = New System.Drawing.Size(89, 17)
        Me.chkIsCharitable.TabIndex = 94
        Me.chkIsCharitable.TabStop = True
        Me.chkIsCharitable.Text = "Is Charitable"
        Me.chkIsCharitable.UseVisualStyleBackColor = True
        '
        'chkIsForProfit
        '
        Me.chkIsForProfit.AutoSize = True
        Me.chkIsForProfit.Location = New System.Drawing.Point(33, 3)
        Me.chkIsForProfit.Name = "chkIsForProfit"
        Me.chkIsForProfit.Size = New System.Drawing.Size(84, 17)
        Me.chkIsForProfit.TabIndex = 93
        Me.chkIsForProfit.TabStop = True
        Me.chkIsForProfit.Text = "Is For Profit"
        Me.chkIsForProfit.UseVisualStyleBackColor = True
        '
        'tabFinancial
        '
        Me.tabFinancial.Controls.Add(Me.GroupBox2)
        Me.tabFinancial.Controls.Add(Me.dgvPartnerDetails)
        Me.tabFinancial.Controls.Add(Me.lblPartnerDetails)
        Me.tabFinancial.Controls.Add(Me.lblUHE)
        Me.tabFinancial.Controls.Add(Me.dgvUHE)
        Me.tabFinancial.Location = New System.Drawing.Point(4, 22)
        Me.tabFinancial.Name = "tabFinancial"
        Me.tabFinancial.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFinancial.Size = New System.Drawing.Size(957, 543)
        Me.tabFinancial.TabIndex = 1
        Me.tabFinancial.Text = "Financial Details"
        Me.tabFinancial.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnUpdateFinancialDetails)
        Me.GroupBox2.Controls.Add(Me.chkFinancialUseAccountForAllServices)
        Me.GroupBox2.Controls.Add(Me.txtFinancialAccountName)
        Me.GroupBox2.Controls.Add(Me.txtFinancialAccountNumber)
        Me.GroupBox2.Controls.Add(Me.txtFinancialAccountBSB)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(933, 138)
        Me.GroupBox2.TabIndex = 100
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Financial Details"
        '
        'btnUpdateFinancialDetails
        '
        Me.btnUpdateFinancialDetails.Location = New System.Drawing.Point(550, 100)
        Me.btnUpdateFinancialDetails.Name = "btnUpdateFinancialDetails"
        Me.btnUpdateFinancialDetails.Size = New System.Drawing.Size(216, 23)
        Me.btnUpdateFinancialDetails.TabIndex = 8
        Me.btnUpdateFinancialDetails.Text = "Update Financial Details"
        Me.btnUpdateFinancialDetails.UseVisualStyleBackColor = True
        '
        'chkFinancialUseAccountForAllServices
        '
        Me.chkFinancialUseAccountForAllServices.AutoSize = True
        Me.chkFinancialUseAccountForAllServices.Location = New System.Drawing.Point(391, 100)
        Me.chkFinancialUseAccountForAllServices.Name = "chkFinancialUseAccountForAllServices"
        Me.chkFinancialUseAccountForAllServices.Size = New System.Drawing.Size(139, 21)
        Me.chkFinancialUseAccountForAllServices.TabIndex = 7
        Me.chkFinancialUseAccountForAllServices.Text = "Use for all services"
        Me.chkFinancialUseAccountForAllServices.UseVisualStyleBackColor = True
        '
        'txtFinancialAccountName
        '
        Me.txtFinancialAccountName.Location = New System.Drawing.Point(9, 96)
        Me.txtFinancialAccountName.Name = "txtFinancialAccountName"
        Me.txtFinancialAccountName.Size = New System.Drawing.Size(365, 25)
        Me.txtFinancialAccountName.TabIndex = 6
        '
        'txtFinancialAccountNumber
        '
        Me.txtFinancialAccountNumber.Location = New System.Drawing.Point(139, 41)
        Me.txtFinancialAccountNumber.Mask = "000000000"
        Me.txtFinancialAccountNumber.Name = "txtFinancialAccountNumber"
        Me.txtFinancialAccountNumber.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtFinancialAccountNumber.Size = New System.Drawing.Size(100, 25)
        Me.txtFinancialAccountNumber.TabIndex = 5
        Me.txtFinancialAccountNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFinancialAccountBSB
        '
        Me.txtFinancialAccountBSB.Location = New System.Drawing.Point(9, 41)
        Me.txtFinancialAccountBSB.Mask = "000000"
        Me.txtFinancialAccountBSB.Name = "txtFinancialAccountBSB"
        Me.txtFinancialAccountBSB.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtFinancialAccountBSB.Size = New System.Drawing.Size(100, 25)
        Me.txtFinancialAccountBSB.TabIndex = 4
        Me.txtFinancialAccountBSB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(101, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Account Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(136, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Account Number:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 17)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "BSB:"
        '
        'tabService
        '
        Me.tabService.Controls.Add(Me.dgvServiceDetails)
        Me.tabService.Controls.Add(Me.lblServiceDetails)
        Me.tabService.Location = New System.Drawing.Point(4, 22)
        Me.tabService.Name = "tabService"
        Me.tabService.Size = New System.Drawing.Size(957, 543)
        Me.tabService.TabIndex = 2
        Me.tabService.Text = "Service Details"
        Me.tabService.UseVisualStyleBackColor = True
        '
        'dgvServiceDetails
        '
        Me.dgvServiceDetails.AllowUserToAddRows = False
        Me.dgvServiceDetails.AllowUserToDeleteRows = False
        Me.dgvServiceDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvServiceDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CCSApprovalStatus, Me.ServiceName, Me.serviceID, Me.AddTemporarilyCeasing})
        Me.dgvServiceDetails.Location = New System.Drawing.Point(169, 13)
        Me.dgvServiceDetails.Name = "dgvServiceDetails"
        Me.dgvServiceDetails.RowHeadersVisible = False
        Me.dgvServiceDetails.Size = New System.Drawing.Size(767, 274)
        Me.dgvServiceDetails.TabIndex = 100
        '
        'lblServiceDetails
        '
        Me.lblServiceDetails.AutoSize = True
        Me.lblServiceDetails.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceDetails.Location = New System.Drawing.Point(7, 16)
        Me.lblServiceDetails.Name = "lblServiceDetails"
        Me.lblServiceDetails.Size = New System.Drawing.Size(99, 17)
        Me.lblServiceDetails.TabIndex = 99
        Me.lblServiceDetails.Text = "Service Details"
        '
        'tabSupportingDocuments
        '
        Me.tabSupportingDocuments.Controls.Add(Me.ctrlSupportingDocuments)
        Me.tabSupportingDocuments.Location = New System.Drawing.Point(4, 22)
        Me.tabSupportingDocuments.Name = "tabSupportingDocuments"
        Me.tabSupportingDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSupportingDocuments.Size = New System.Drawing.Size(957, 543)
        Me.tabSupportingDocuments.TabIndex = 3
        Me.tabSupportingDocuments.Text = "Supporting Documents"
        Me.tabSupportingDocuments.UseVisualStyleBackColor = True
        '
        'ctrlSupportingDocuments
        '
        Me.ctrlSupportingDocuments.AutoSize = True
        Me.ctrlSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlSupportingDocuments.IsUploadedDocumentsVisible = False
        Me.ctrlSupportingDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ctrlSupportingDocuments.Name = "ctrlSupportingDocuments"
        Me.ctrlSupportingDocuments.Size = New System.Drawing.Size(951, 537)
        Me.ctrlSupportingDocuments.TabIndex = 0
        '
        'btnUpdateProvider
        '
        Me.btnUpdateProvider.Enabled = False
        Me.btnUpdateProvider.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateProvider.Location = New System.Drawing.Point(579, 5)
        Me.btnUpdateProvider.Name = "btnUpdateProvider"
        Me.btnUpdateProvider.Size = New System.Drawing.Size(172, 35)
        Me.btnUpdateProvider.TabIndex = 101
        Me.btnUpdateProvider.Text = "Update Provider To CCS"
        Me.btnUpdateProvider.UseVisualStyleBackColor = True
        '
        'dialogSupportingDocument
        '
        Me.dialogSupportingDocument.Filter = "PDF files (*.pdf)|*.pdf|Images Files (png, tiff, jpg)|*.png;*.jpg;*jpeg;*tiff"
        Me.dialogSupportingDocument.Title = "Select the supporting document"
        '
        'CCSApprovalStatus
        '
        Me.CCSApprovalStatus.DataPropertyName = "CCSApprovalStatus"
        Me.CCSApprovalStatus.HeaderText = "Approval Status"
        Me.CCSApprovalStatus.Name = "CCSApprovalStatus"
        Me.CCSApprovalStatus.ReadOnly = True
        '
        'ServiceName
        '
        Me.ServiceName.DataPropertyName = "name"
        Me.ServiceName.HeaderText = "Name"
        Me.ServiceName.Name = "ServiceName"
        Me.ServiceName.ReadOnly = True
        Me.ServiceName.Width = 300
        '
        'serviceID
        '
        Me.serviceID.DataPropertyName = "serviceID"
        Me.serviceID.HeaderText = "Service ID"
        Me.serviceID.Name = "serviceID"
        '
        'AddTemporarilyCeasing
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "Add Temporarily Ceasing"
        Me.AddTemporarilyCeasing.DefaultCellStyle = DataGridViewCellStyle1
        Me.AddTemporarilyCeasing.HeaderText = "Temporarily Ceasing"
        Me.AddTemporarilyCeasing.Name = "AddTemporarilyCeasing"
        Me.AddTemporarilyCeasing.Text = "Add Temporarily Ceasing"
        Me.AddTemporarilyCeasing.Width = 150
        '
        'frmCCSProviderDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 622)
        Me.Controls.Add(Me.btnUpdateProvider)
        Me.Controls.Add(Me.tabProviderDetails)
        Me.Controls.Add(Me.butDownLoad)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSProviderDetails"
        Me.ShowIcon = False
        Me.Text = "CCS Provider Details"
        CType(Me.dgvCCSApprovals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvUHE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPartnerDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProviderDetails.ResumeLayout(False)
        Me.tabProvider.ResumeLayout(False)
        Me.tabProvider.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabFinancial.ResumeLayout(False)
        Me.tabFinancial.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.tabService.ResumeLayout(False)
        Me.tabService.PerformLayout()
        CType(Me.dgvServiceDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSupportingDocuments.ResumeLayout(False)
        Me.tabSupportingDocuments.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtProviderID As System.Windows.Forms.TextBox
    Friend WithEvents lblProviderID As System.Windows.Forms.Label
    Friend WithEvents lblProviderNameLegal As System.Windows.Forms.Label
    Friend WithEvents txtProviderNameLegal As System.Windows.Forms.TextBox
    Friend WithEvents lblProviderABN As System.Windows.Forms.Label
    Friend WithEvents txtProviderABN As System.Windows.Forms.TextBox
    Friend WithEvents lblProviderEntityType As System.Windows.Forms.Label
    Friend WithEvents txtProviderEntityType As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblProviderApprovalNumber As System.Windows.Forms.Label
    Friend WithEvents txtProviderApprovalNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressStartDatePhysical As System.Windows.Forms.Label
    Friend WithEvents txtAddressStartDatePhysical As System.Windows.Forms.TextBox
    Friend WithEvents lblPostcodePhyiscal As System.Windows.Forms.Label
    Friend WithEvents txtPostcodePhyiscal As System.Windows.Forms.TextBox
    Friend WithEvents lblStatePhyiscal As System.Windows.Forms.Label
    Friend WithEvents txtStatePhyiscal As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAddressPhysicalSuburb As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressStreet2Physical As System.Windows.Forms.Label
    Friend WithEvents txtAddressStreet2Physical As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressStreet1Physical As System.Windows.Forms.Label
    Friend WithEvents txtAddressStreet1Physical As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressPhysical As System.Windows.Forms.Label
    Friend WithEvents lblAddressEndDatePhysical As System.Windows.Forms.Label
    Friend WithEvents txtAddressEndDatePhysical As System.Windows.Forms.TextBox
    Friend WithEvents lblUHE As System.Windows.Forms.Label
    Friend WithEvents butDownLoad As System.Windows.Forms.Button
    Friend WithEvents lblProviderNameTrading As System.Windows.Forms.Label
    Friend WithEvents txtProviderNameTrading As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressEndDatePostal As System.Windows.Forms.Label
    Friend WithEvents txtAddressEndDatePostal As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressPostal As System.Windows.Forms.Label
    Friend WithEvents lblAddressStartDatePostal As System.Windows.Forms.Label
    Friend WithEvents txtAddressStartDatePostal As System.Windows.Forms.TextBox
    Friend WithEvents lblPostcodePostal As System.Windows.Forms.Label
    Friend WithEvents txtPostcodePostal As System.Windows.Forms.TextBox
    Friend WithEvents lblStatePostal As System.Windows.Forms.Label
    Friend WithEvents txtStatePostal As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtAddressPostalSuburb As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressStreet2Postal As System.Windows.Forms.Label
    Friend WithEvents txtAddressStreet2Postal As System.Windows.Forms.TextBox
    Friend WithEvents lblAddressStreet1Postal As System.Windows.Forms.Label
    Friend WithEvents txtAddressStreet1Postal As System.Windows.Forms.TextBox
    Friend WithEvents dgvCCSApprovals As System.Windows.Forms.DataGridView
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents endDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvUHE As System.Windows.Forms.DataGridView
    Friend WithEvents lblPartnerDetails As System.Windows.Forms.Label
    Friend WithEvents dgvPartnerDetails As System.Windows.Forms.DataGridView
    Friend WithEvents tabProviderDetails As System.Windows.Forms.TabControl
    Friend WithEvents tabProvider As System.Windows.Forms.TabPage
    Friend WithEvents tabFinancial As System.Windows.Forms.TabPage
    Friend WithEvents tabService As System.Windows.Forms.TabPage
    Friend WithEvents dgvServiceDetails As System.Windows.Forms.DataGridView
    Friend WithEvents lblServiceDetails As System.Windows.Forms.Label
    Friend WithEvents PartnerType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnerLegalEntity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnersSurname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnersMiddleName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnersFirstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnersPersonID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnewsABN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PartnersACN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UHE_ABN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UHE_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UHE_ACN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UHE_StartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UHE_EndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnUpdateProvider As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkIsCharitable As System.Windows.Forms.RadioButton
    Friend WithEvents chkIsForProfit As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtContactMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents chkContactUseForAllServices As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkFinancialUseAccountForAllServices As System.Windows.Forms.CheckBox
    Friend WithEvents txtFinancialAccountName As System.Windows.Forms.TextBox
    Friend WithEvents txtFinancialAccountNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtFinancialAccountBSB As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnUpdateFinancialDetails As System.Windows.Forms.Button
    Friend WithEvents tabSupportingDocuments As System.Windows.Forms.TabPage
    Friend WithEvents dialogSupportingDocument As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctrlSupportingDocuments As EVNEFEN.ucCCSSupportingDocuments
    Friend WithEvents CCSApprovalStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceName As DataGridViewTextBoxColumn
    Friend WithEvents serviceID As DataGridViewTextBoxColumn
    Friend WithEvents AddTemporarilyCeasing As DataGridViewButtonColumn
End Class
