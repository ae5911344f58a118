Partial Class frmCentreDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGeneral = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCentreName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSuburb = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.MaskedTextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMobile = New System.Windows.Forms.MaskedTextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.lblABN = New System.Windows.Forms.Label()
        Me.txtABN = New System.Windows.Forms.TextBox()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbCentreType = New System.Windows.Forms.ComboBox()
        Me.lblGroup = New System.Windows.Forms.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCurrentWeek = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtCentreGuid = New System.Windows.Forms.TextBox()
        Me.butCopyGuid = New System.Windows.Forms.Button()
        Me.butCreateNewGuid = New System.Windows.Forms.Button()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtGridColumnRatio = New System.Windows.Forms.TextBox()
        Me.lblMaxNumberOfChildren = New System.Windows.Forms.Label()
        Me.txtMaxNumberOfChildren = New System.Windows.Forms.TextBox()
        Me.lblOpeningTime = New System.Windows.Forms.Label()
        Me.txtOpeningTime = New System.Windows.Forms.MaskedTextBox()
        Me.lblClosingTime = New System.Windows.Forms.Label()
        Me.txtClosingTime = New System.Windows.Forms.MaskedTextBox()
        Me.lblSupportExpiryDate = New System.Windows.Forms.Label()
        Me.txtSupportExpiryDate = New System.Windows.Forms.TextBox()
        Me.lblKioskExpiryDate = New System.Windows.Forms.Label()
        Me.txtKioskExpiryDate = New System.Windows.Forms.TextBox()
        Me.chkUseBirthdayReminders = New System.Windows.Forms.CheckBox()
        Me.chkUseImmunisationReminders = New System.Windows.Forms.CheckBox()
        Me.chkUseFamilyReminders = New System.Windows.Forms.CheckBox()
        Me.lblUseTransport = New System.Windows.Forms.Label()
        Me.chkUseTransport = New System.Windows.Forms.CheckBox()
        Me.lblDisplayCCITSToolBar = New System.Windows.Forms.Label()
        Me.chkDisplayCCSToolBar = New System.Windows.Forms.CheckBox()
        Me.lblEstimateCCS = New System.Windows.Forms.Label()
        Me.chkEstimateCCS = New System.Windows.Forms.CheckBox()
        Me.chkBCPSupport = New System.Windows.Forms.CheckBox()
        Me.chkDisplayStateFunding = New System.Windows.Forms.CheckBox()
        Me.chkEnableThirdPartyPayments = New System.Windows.Forms.CheckBox()
        Me.chkEnableVerboseLog = New System.Windows.Forms.CheckBox()
        Me.btnBackgroundColor = New System.Windows.Forms.Button()
        Me.lblDatabaseVersion = New System.Windows.Forms.Label()
        Me.tpCCMS = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOrganizationID = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtPayeeID = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtPayeeName = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPayeePassword = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCCMSUserName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCCMSPassword = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtLDCApprID = New System.Windows.Forms.TextBox()
        Me.lblCCSStartWeek = New System.Windows.Forms.Label()
        Me.txtCCSStartWeek = New System.Windows.Forms.TextBox()
        Me.btnCheckCCMSv2Status = New System.Windows.Forms.Button()
        Me.tpInternetSettings = New System.Windows.Forms.TabPage()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.txtEmailAddressName = New System.Windows.Forms.TextBox()
        Me.chkUseKMAddress = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtEmailForAccountsDept = New System.Windows.Forms.TextBox()
        Me.gbEmailProxySettings = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtProxyUserName = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtProxyPassword = New System.Windows.Forms.TextBox()
        Me.lnkShowPasswordProxy = New System.Windows.Forms.LinkLabel()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnMailTypes = New System.Windows.Forms.Panel()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.rbtnMailTypeSmtp = New System.Windows.Forms.RadioButton()
        Me.rbtnMailTypeSendGrid = New System.Windows.Forms.RadioButton()
        Me.rbtnMailTypeKmMail = New System.Windows.Forms.RadioButton()
        Me.gbMailTypeSmtpServer = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtSMTPServer = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtSMTPPort = New System.Windows.Forms.TextBox()
        Me.chkSSL = New System.Windows.Forms.CheckBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtEmailUserName = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtEmailPassword = New System.Windows.Forms.TextBox()
        Me.lnkShowPassword_Email = New System.Windows.Forms.LinkLabel()
        Me.gbMailTypeSendGrid = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtSendGridApiKey = New System.Windows.Forms.TextBox()
        Me.btnSendTestEmail = New System.Windows.Forms.Button()
        Me.tpImages = New System.Windows.Forms.TabPage()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.pbFamilyStatement = New System.Windows.Forms.PictureBox()
        Me.btnLogoFamilyStatement = New System.Windows.Forms.Button()
        Me.btnClearLogoFamilyStatement = New System.Windows.Forms.Button()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.pbLoginScreen = New System.Windows.Forms.PictureBox()
        Me.btnLogoLogin = New System.Windows.Forms.Button()
        Me.btnClearLogoLogin = New System.Windows.Forms.Button()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.pbSignature = New System.Windows.Forms.PictureBox()
        Me.btnLogoSignature = New System.Windows.Forms.Button()
        Me.btnClearLogoSignature = New System.Windows.Forms.Button()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtSignatoryName = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtSignatoryPosition = New System.Windows.Forms.TextBox()
        Me.chkIncludeSignatureOnReports = New System.Windows.Forms.CheckBox()
        Me.tpKindyFunding = New System.Windows.Forms.TabPage()
        Me.lblKFundingScheme = New System.Windows.Forms.Label()
        Me.chkKFundingScheme = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtKFundingYearlyAmount = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtKFundingWeeksPerYear = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtKFundingDaysPerWeek = New System.Windows.Forms.TextBox()
        Me.lblAmountAllocatedPerDay = New System.Windows.Forms.Label()
        Me.txtKFundingAmountAllocatedPerSession = New System.Windows.Forms.TextBox()
        Me.lblAmountAllocatedPerWeek = New System.Windows.Forms.Label()
        Me.txtKFundingAmountAllocatedPerWeek = New System.Windows.Forms.TextBox()
        Me.butCalculator = New System.Windows.Forms.Button()
        Me.butClear = New System.Windows.Forms.Button()
        Me.tpIntegrations = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnPaymentTypes = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rbtnPayTypeDisabled = New System.Windows.Forms.RadioButton()
        Me.rbtnPayTypeEziDebit = New System.Windows.Forms.RadioButton()
        Me.rbtnPayTypeEzyPay = New System.Windows.Forms.RadioButton()
        Me.rbtnPayTypeChildcareEasyPay = New System.Windows.Forms.RadioButton()
        Me.gboxEziDebit = New System.Windows.Forms.GroupBox()
        Me.lblEziDebitKey = New System.Windows.Forms.Label()
        Me.txtEziDebitKey = New System.Windows.Forms.TextBox()
        Me.gboxEzyPay = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtEzyPayUsername = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtEzyPayPassword = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtEzyPayClientId = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtEzyPayClientSecret = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtEzyPayMerchantId = New System.Windows.Forms.TextBox()
        Me.gboxChildcareEasyPay = New System.Windows.Forms.GroupBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtChildcareEzyPayUsername = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtChildcareEzyPayPassword = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtChildcareEzyPayApikey = New System.Windows.Forms.TextBox()
        Me.lblYearWeekOptionForPaymentGateways = New System.Windows.Forms.Label()
        Me.chkYearWeekOptionForPaymentGateways = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpKioskOptions = New System.Windows.Forms.GroupBox()
        Me.lblKMKioskDigitalKey = New System.Windows.Forms.Label()
        Me.txtKMKioskDigitalKey = New System.Windows.Forms.TextBox()
        Me.grpBookings = New System.Windows.Forms.GroupBox()
        Me.lblOnlineEnrolmentsDitigalKey = New System.Windows.Forms.Label()
        Me.txtOnlineEnrolmentsDitigalKey = New System.Windows.Forms.TextBox()
        Me.lblWeeksUploadedOnlineBookings = New System.Windows.Forms.Label()
        Me.txtWeeksUploadedOnlineBookings = New System.Windows.Forms.TextBox()
        Me.lblWeeksUploadedKindyHub = New System.Windows.Forms.Label()
        Me.txtWeeksUploadedKindyHub = New System.Windows.Forms.TextBox()
        Me.btnClearOnlineData = New System.Windows.Forms.Button()
        Me.gbBPay = New System.Windows.Forms.GroupBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtBPayCode = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtBPayCustPrefix = New System.Windows.Forms.TextBox()
        Me.lblKindyHub = New System.Windows.Forms.Label()
        Me.chkKindyHub = New System.Windows.Forms.CheckBox()
        Me.lblEarlyWorks = New System.Windows.Forms.Label()
        Me.chkEarlyWorks = New System.Windows.Forms.CheckBox()
        Me.lblSEID = New System.Windows.Forms.Label()
        Me.txtNSWSEID = New System.Windows.Forms.TextBox()
        Me.FlowLayoutPanel7 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblQldClientKey = New System.Windows.Forms.Label()
        Me.txtQldClientKey = New System.Windows.Forms.TextBox()
        Me.lblQldSecretKey = New System.Windows.Forms.Label()
        Me.txtQldSecretKey = New System.Windows.Forms.TextBox()
        Me.lblQldAgreementNumber = New System.Windows.Forms.Label()
        Me.txtQldAgreementNumber = New System.Windows.Forms.TextBox()
        Me.lblBeneficiaryAccountNumber = New System.Windows.Forms.Label()
        Me.txtQldBeneficiaryAccountNumber = New System.Windows.Forms.TextBox()
        Me.lblProgramType = New System.Windows.Forms.Label()
        Me.txtQldProgramType = New System.Windows.Forms.TextBox()
        Me.lblKMAccount = New System.Windows.Forms.Label()
        Me.cboKMAccounts = New System.Windows.Forms.ComboBox()
        Me.txtQldAccountName = New System.Windows.Forms.TextBox()
        Me.butReadQKFSAccountDetails = New System.Windows.Forms.Button()
        Me.tpCCS = New System.Windows.Forms.TabPage()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtCCSProviderId = New System.Windows.Forms.TextBox()
        Me.lblServiceID = New System.Windows.Forms.Label()
        Me.txtServiceID = New System.Windows.Forms.TextBox()
        Me.lblServiceType = New System.Windows.Forms.Label()
        Me.txtServiceType = New System.Windows.Forms.TextBox()
        Me.chkTrainingMode = New System.Windows.Forms.CheckBox()
        Me.chkCCSTestEnvironment = New System.Windows.Forms.CheckBox()
        Me.FlowLayoutPanel6 = New System.Windows.Forms.FlowLayoutPanel()
        Me.gbCSSDeviceRegistration = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtCCSDeviceOrgId = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtCCSDeviceName = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtCCSDeviceActivationCode = New System.Windows.Forms.TextBox()
        Me.btnCCSRegisterDevice = New System.Windows.Forms.Button()
        Me.btnCCSRefreshDevice = New System.Windows.Forms.Button()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lblCCSDeviceRegStatus = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lblCCSDeviceOrgId = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblCCSDeviceName = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.lblCCSDeviceKeyExpiry = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblCCSDeviceExpiryOn = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblCCSPRODADeviceLastestUpdate = New System.Windows.Forms.Label()
        Me.lblCCSRegistrationResponse = New System.Windows.Forms.Label()
        Me.tpEziDebit = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtEziCustomerId = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtEziReference = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.rbBankAccount = New System.Windows.Forms.RadioButton()
        Me.rbCreditCard = New System.Windows.Forms.RadioButton()
        Me.gbBankDetails = New System.Windows.Forms.GroupBox()
        Me.txtBankAccName = New System.Windows.Forms.TextBox()
        Me.txtBSB = New System.Windows.Forms.TextBox()
        Me.txtBankAccNo = New System.Windows.Forms.TextBox()
        Me.gbCCDetails = New System.Windows.Forms.GroupBox()
        Me.txtCCName = New System.Windows.Forms.TextBox()
        Me.txtCCNo = New System.Windows.Forms.MaskedTextBox()
        Me.txtCCExpiryMonth = New System.Windows.Forms.MaskedTextBox()
        Me.txtCCExpiryYear = New System.Windows.Forms.MaskedTextBox()
        Me.btnCustomerPaymentUpload = New System.Windows.Forms.Button()
        Me.pnEziDebitStatusPanel = New System.Windows.Forms.Panel()
        Me.lblEziDebitStatus = New System.Windows.Forms.Label()
        Me.tpISS = New System.Windows.Forms.TabPage()
        Me.lblInclusionSupport = New System.Windows.Forms.Label()
        Me.chkEnableInclusionSupport = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tpGeneral.SuspendLayout()
        Me.tpCCMS.SuspendLayout()
        Me.tpInternetSettings.SuspendLayout()
        Me.gbEmailProxySettings.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.pnMailTypes.SuspendLayout()
        Me.gbMailTypeSmtpServer.SuspendLayout()
        Me.gbMailTypeSendGrid.SuspendLayout()
        Me.tpImages.SuspendLayout()
        Me.tpKindyFunding.SuspendLayout()
        Me.tpIntegrations.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.pnPaymentTypes.SuspendLayout()
        Me.gboxEziDebit.SuspendLayout()
        Me.gboxEzyPay.SuspendLayout()
        Me.gboxChildcareEasyPay.SuspendLayout()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.grpKioskOptions.SuspendLayout()
        Me.grpBookings.SuspendLayout()
        Me.gbBPay.SuspendLayout()
        Me.FlowLayoutPanel7.SuspendLayout()
        Me.tpCCS.SuspendLayout()
        Me.FlowLayoutPanel6.SuspendLayout()
        Me.gbCSSDeviceRegistration.SuspendLayout()
        Me.tpEziDebit.SuspendLayout()
        Me.gbBankDetails.SuspendLayout()
        Me.gbCCDetails.SuspendLayout()
        Me.pnEziDebitStatusPanel.SuspendLayout()
        Me.tpISS.SuspendLayout()
        Me.SuspendLayout()
        Me.TabControl1.Controls.Add(Me.tpGeneral)
        Me.TabControl1.Controls.Add(Me.tpCCMS)
        Me.TabControl1.Controls.Add(Me.tpInternetSettings)
        Me.TabControl1.Controls.Add(Me.tpImages)
        Me.TabControl1.Controls.Add(Me.tpKindyFunding)
        Me.TabControl1.Controls.Add(Me.tpIntegrations)
        Me.TabControl1.Controls.Add(Me.tpCCS)
        Me.TabControl1.Controls.Add(Me.tpEziDebit)
        Me.TabControl1.Controls.Add(Me.tpISS)
        Me.tpGeneral.Controls.Add(Me.Label1)
        Me.tpGeneral.Controls.Add(Me.txtCentreName)
        Me.tpGeneral.Controls.Add(Me.Label2)
        Me.tpGeneral.Controls.Add(Me.txtAddress1)
        Me.tpGeneral.Controls.Add(Me.Label3)
        Me.tpGeneral.Controls.Add(Me.txtSuburb)
        Me.tpGeneral.Controls.Add(Me.Label4)
        Me.tpGeneral.Controls.Add(Me.txtState)
        Me.tpGeneral.Controls.Add(Me.Label5)
        Me.tpGeneral.Controls.Add(Me.txtPostCode)
        Me.tpGeneral.Controls.Add(Me.Label18)
        Me.tpGeneral.Controls.Add(Me.txtPhone)
        Me.tpGeneral.Controls.Add(Me.Label19)
        Me.tpGeneral.Controls.Add(Me.txtMobile)
        Me.tpGeneral.Controls.Add(Me.Label69)
        Me.tpGeneral.Controls.Add(Me.txtFax)
        Me.tpGeneral.Controls.Add(Me.lblABN)
        Me.tpGeneral.Controls.Add(Me.txtABN)
        Me.tpGeneral.Controls.Add(Me.lblWebsite)
        Me.tpGeneral.Controls.Add(Me.txtWebsite)
        Me.tpGeneral.Controls.Add(Me.Label11)
        Me.tpGeneral.Controls.Add(Me.cmbCentreType)
        Me.tpGeneral.Controls.Add(Me.lblGroup)
        Me.tpGeneral.Controls.Add(Me.txtGroup)
        Me.tpGeneral.Controls.Add(Me.Label6)
        Me.tpGeneral.Controls.Add(Me.txtCurrentWeek)
        Me.tpGeneral.Controls.Add(Me.Label78)
        Me.tpGeneral.Controls.Add(Me.txtCentreGuid)
        Me.tpGeneral.Controls.Add(Me.butCopyGuid)
        Me.tpGeneral.Controls.Add(Me.butCreateNewGuid)
        Me.tpGeneral.Controls.Add(Me.Label52)
        Me.tpGeneral.Controls.Add(Me.txtGridColumnRatio)
        Me.tpGeneral.Controls.Add(Me.lblMaxNumberOfChildren)
        Me.tpGeneral.Controls.Add(Me.txtMaxNumberOfChildren)
        Me.tpGeneral.Controls.Add(Me.lblOpeningTime)
        Me.tpGeneral.Controls.Add(Me.txtOpeningTime)
        Me.tpGeneral.Controls.Add(Me.lblClosingTime)
        Me.tpGeneral.Controls.Add(Me.txtClosingTime)
        Me.tpGeneral.Controls.Add(Me.lblSupportExpiryDate)
        Me.tpGeneral.Controls.Add(Me.txtSupportExpiryDate)
        Me.tpGeneral.Controls.Add(Me.lblKioskExpiryDate)
        Me.tpGeneral.Controls.Add(Me.txtKioskExpiryDate)
        Me.tpGeneral.Controls.Add(Me.chkUseBirthdayReminders)
        Me.tpGeneral.Controls.Add(Me.chkUseImmunisationReminders)
        Me.tpGeneral.Controls.Add(Me.chkUseFamilyReminders)
        Me.tpGeneral.Controls.Add(Me.lblUseTransport)
        Me.tpGeneral.Controls.Add(Me.chkUseTransport)
        Me.tpGeneral.Controls.Add(Me.lblDisplayCCITSToolBar)
        Me.tpGeneral.Controls.Add(Me.chkDisplayCCSToolBar)
        Me.tpGeneral.Controls.Add(Me.lblEstimateCCS)
        Me.tpGeneral.Controls.Add(Me.chkEstimateCCS)
        Me.tpGeneral.Controls.Add(Me.chkBCPSupport)
        Me.tpGeneral.Controls.Add(Me.chkDisplayStateFunding)
        Me.tpGeneral.Controls.Add(Me.chkEnableThirdPartyPayments)
        Me.tpGeneral.Controls.Add(Me.chkEnableVerboseLog)
        Me.tpGeneral.Controls.Add(Me.btnBackgroundColor)
        Me.tpGeneral.Controls.Add(Me.lblDatabaseVersion)
        Me.tpCCMS.Controls.Add(Me.Label10)
        Me.tpCCMS.Controls.Add(Me.txtOrganizationID)
        Me.tpCCMS.Controls.Add(Me.Label12)
        Me.tpCCMS.Controls.Add(Me.txtPayeeID)
        Me.tpCCMS.Controls.Add(Me.Label23)
        Me.tpCCMS.Controls.Add(Me.txtPayeeName)
        Me.tpCCMS.Controls.Add(Me.Label24)
        Me.tpCCMS.Controls.Add(Me.txtPayeePassword)
        Me.tpCCMS.Controls.Add(Me.Label8)
        Me.tpCCMS.Controls.Add(Me.txtCCMSUserName)
        Me.tpCCMS.Controls.Add(Me.Label9)
        Me.tpCCMS.Controls.Add(Me.txtCCMSPassword)
        Me.tpCCMS.Controls.Add(Me.Label25)
        Me.tpCCMS.Controls.Add(Me.txtLDCApprID)
        Me.tpCCMS.Controls.Add(Me.lblCCSStartWeek)
        Me.tpCCMS.Controls.Add(Me.txtCCSStartWeek)
        Me.tpCCMS.Controls.Add(Me.btnCheckCCMSv2Status)
        Me.tpInternetSettings.Controls.Add(Me.Label26)
        Me.tpInternetSettings.Controls.Add(Me.txtEmailAddress)
        Me.tpInternetSettings.Controls.Add(Me.Label77)
        Me.tpInternetSettings.Controls.Add(Me.txtEmailAddressName)
        Me.tpInternetSettings.Controls.Add(Me.chkUseKMAddress)
        Me.tpInternetSettings.Controls.Add(Me.Label33)
        Me.tpInternetSettings.Controls.Add(Me.txtEmailForAccountsDept)
        Me.tpInternetSettings.Controls.Add(Me.gbEmailProxySettings)
        Me.tpInternetSettings.Controls.Add(Me.FlowLayoutPanel5)
        Me.gbEmailProxySettings.Controls.Add(Me.Label31)
        Me.gbEmailProxySettings.Controls.Add(Me.txtProxyUserName)
        Me.gbEmailProxySettings.Controls.Add(Me.Label32)
        Me.gbEmailProxySettings.Controls.Add(Me.txtProxyPassword)
        Me.gbEmailProxySettings.Controls.Add(Me.lnkShowPasswordProxy)
        Me.FlowLayoutPanel5.Controls.Add(Me.pnMailTypes)
        Me.FlowLayoutPanel5.Controls.Add(Me.gbMailTypeSmtpServer)
        Me.FlowLayoutPanel5.Controls.Add(Me.gbMailTypeSendGrid)
        Me.FlowLayoutPanel5.Controls.Add(Me.btnSendTestEmail)
        Me.pnMailTypes.Controls.Add(Me.Label72)
        Me.pnMailTypes.Controls.Add(Me.rbtnMailTypeSmtp)
        Me.pnMailTypes.Controls.Add(Me.rbtnMailTypeSendGrid)
        Me.pnMailTypes.Controls.Add(Me.rbtnMailTypeKmMail)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.Label27)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.txtSMTPServer)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.Label28)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.txtSMTPPort)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.chkSSL)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.Label29)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.txtEmailUserName)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.Label30)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.txtEmailPassword)
        Me.gbMailTypeSmtpServer.Controls.Add(Me.lnkShowPassword_Email)
        Me.gbMailTypeSendGrid.Controls.Add(Me.Label73)
        Me.gbMailTypeSendGrid.Controls.Add(Me.txtSendGridApiKey)
        Me.tpImages.Controls.Add(Me.Label44)
        Me.tpImages.Controls.Add(Me.pbFamilyStatement)
        Me.tpImages.Controls.Add(Me.btnLogoFamilyStatement)
        Me.tpImages.Controls.Add(Me.btnClearLogoFamilyStatement)
        Me.tpImages.Controls.Add(Me.Label45)
        Me.tpImages.Controls.Add(Me.pbLoginScreen)
        Me.tpImages.Controls.Add(Me.btnLogoLogin)
        Me.tpImages.Controls.Add(Me.btnClearLogoLogin)
        Me.tpImages.Controls.Add(Me.Label46)
        Me.tpImages.Controls.Add(Me.pbSignature)
        Me.tpImages.Controls.Add(Me.btnLogoSignature)
        Me.tpImages.Controls.Add(Me.btnClearLogoSignature)
        Me.tpImages.Controls.Add(Me.Label47)
        Me.tpImages.Controls.Add(Me.txtSignatoryName)
        Me.tpImages.Controls.Add(Me.Label48)
        Me.tpImages.Controls.Add(Me.txtSignatoryPosition)
        Me.tpImages.Controls.Add(Me.chkIncludeSignatureOnReports)
        Me.tpKindyFunding.Controls.Add(Me.lblKFundingScheme)
        Me.tpKindyFunding.Controls.Add(Me.chkKFundingScheme)
        Me.tpKindyFunding.Controls.Add(Me.Label20)
        Me.tpKindyFunding.Controls.Add(Me.txtKFundingYearlyAmount)
        Me.tpKindyFunding.Controls.Add(Me.Label21)
        Me.tpKindyFunding.Controls.Add(Me.txtKFundingWeeksPerYear)
        Me.tpKindyFunding.Controls.Add(Me.Label22)
        Me.tpKindyFunding.Controls.Add(Me.txtKFundingDaysPerWeek)
        Me.tpKindyFunding.Controls.Add(Me.lblAmountAllocatedPerDay)
        Me.tpKindyFunding.Controls.Add(Me.txtKFundingAmountAllocatedPerSession)
        Me.tpKindyFunding.Controls.Add(Me.lblAmountAllocatedPerWeek)
        Me.tpKindyFunding.Controls.Add(Me.txtKFundingAmountAllocatedPerWeek)
        Me.tpKindyFunding.Controls.Add(Me.butCalculator)
        Me.tpKindyFunding.Controls.Add(Me.butClear)
        Me.tpIntegrations.Controls.Add(Me.FlowLayoutPanel3)
        Me.tpIntegrations.Controls.Add(Me.lblYearWeekOptionForPaymentGateways)
        Me.tpIntegrations.Controls.Add(Me.chkYearWeekOptionForPaymentGateways)
        Me.tpIntegrations.Controls.Add(Me.FlowLayoutPanel4)
        Me.tpIntegrations.Controls.Add(Me.lblKindyHub)
        Me.tpIntegrations.Controls.Add(Me.chkKindyHub)
        Me.tpIntegrations.Controls.Add(Me.lblEarlyWorks)
        Me.tpIntegrations.Controls.Add(Me.chkEarlyWorks)
        Me.tpIntegrations.Controls.Add(Me.lblSEID)
        Me.tpIntegrations.Controls.Add(Me.txtNSWSEID)
        Me.tpIntegrations.Controls.Add(Me.FlowLayoutPanel7)
        Me.FlowLayoutPanel3.Controls.Add(Me.pnPaymentTypes)
        Me.FlowLayoutPanel3.Controls.Add(Me.gboxEziDebit)
        Me.FlowLayoutPanel3.Controls.Add(Me.gboxEzyPay)
        Me.FlowLayoutPanel3.Controls.Add(Me.gboxChildcareEasyPay)
        Me.pnPaymentTypes.Controls.Add(Me.Label17)
        Me.pnPaymentTypes.Controls.Add(Me.rbtnPayTypeDisabled)
        Me.pnPaymentTypes.Controls.Add(Me.rbtnPayTypeEziDebit)
        Me.pnPaymentTypes.Controls.Add(Me.rbtnPayTypeEzyPay)
        Me.pnPaymentTypes.Controls.Add(Me.rbtnPayTypeChildcareEasyPay)
        Me.gboxEziDebit.Controls.Add(Me.lblEziDebitKey)
        Me.gboxEziDebit.Controls.Add(Me.txtEziDebitKey)
        Me.gboxEzyPay.Controls.Add(Me.Label38)
        Me.gboxEzyPay.Controls.Add(Me.txtEzyPayUsername)
        Me.gboxEzyPay.Controls.Add(Me.Label39)
        Me.gboxEzyPay.Controls.Add(Me.txtEzyPayPassword)
        Me.gboxEzyPay.Controls.Add(Me.Label40)
        Me.gboxEzyPay.Controls.Add(Me.txtEzyPayClientId)
        Me.gboxEzyPay.Controls.Add(Me.Label41)
        Me.gboxEzyPay.Controls.Add(Me.txtEzyPayClientSecret)
        Me.gboxEzyPay.Controls.Add(Me.Label71)
        Me.gboxEzyPay.Controls.Add(Me.txtEzyPayMerchantId)
        Me.gboxChildcareEasyPay.Controls.Add(Me.Label76)
        Me.gboxChildcareEasyPay.Controls.Add(Me.txtChildcareEzyPayUsername)
        Me.gboxChildcareEasyPay.Controls.Add(Me.Label75)
        Me.gboxChildcareEasyPay.Controls.Add(Me.txtChildcareEzyPayPassword)
        Me.gboxChildcareEasyPay.Controls.Add(Me.Label74)
        Me.gboxChildcareEasyPay.Controls.Add(Me.txtChildcareEzyPayApikey)
        Me.FlowLayoutPanel4.Controls.Add(Me.grpKioskOptions)
        Me.FlowLayoutPanel4.Controls.Add(Me.grpBookings)
        Me.FlowLayoutPanel4.Controls.Add(Me.gbBPay)
        Me.grpKioskOptions.Controls.Add(Me.lblKMKioskDigitalKey)
        Me.grpKioskOptions.Controls.Add(Me.txtKMKioskDigitalKey)
        Me.grpBookings.Controls.Add(Me.lblOnlineEnrolmentsDitigalKey)
        Me.grpBookings.Controls.Add(Me.txtOnlineEnrolmentsDitigalKey)
        Me.grpBookings.Controls.Add(Me.lblWeeksUploadedOnlineBookings)
        Me.grpBookings.Controls.Add(Me.txtWeeksUploadedOnlineBookings)
        Me.grpBookings.Controls.Add(Me.lblWeeksUploadedKindyHub)
        Me.grpBookings.Controls.Add(Me.txtWeeksUploadedKindyHub)
        Me.grpBookings.Controls.Add(Me.btnClearOnlineData)
        Me.gbBPay.Controls.Add(Me.Label42)
        Me.gbBPay.Controls.Add(Me.txtBPayCode)
        Me.gbBPay.Controls.Add(Me.Label43)
        Me.gbBPay.Controls.Add(Me.txtBPayCustPrefix)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblQldClientKey)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldClientKey)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblQldSecretKey)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldSecretKey)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblQldAgreementNumber)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldAgreementNumber)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblBeneficiaryAccountNumber)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldBeneficiaryAccountNumber)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblProgramType)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldProgramType)
        Me.FlowLayoutPanel7.Controls.Add(Me.lblKMAccount)
        Me.FlowLayoutPanel7.Controls.Add(Me.cboKMAccounts)
        Me.FlowLayoutPanel7.Controls.Add(Me.txtQldAccountName)
        Me.FlowLayoutPanel7.Controls.Add(Me.butReadQKFSAccountDetails)
        Me.tpCCS.Controls.Add(Me.Label34)
        Me.tpCCS.Controls.Add(Me.txtCCSProviderId)
        Me.tpCCS.Controls.Add(Me.lblServiceID)
        Me.tpCCS.Controls.Add(Me.txtServiceID)
        Me.tpCCS.Controls.Add(Me.lblServiceType)
        Me.tpCCS.Controls.Add(Me.txtServiceType)
        Me.tpCCS.Controls.Add(Me.chkTrainingMode)
        Me.tpCCS.Controls.Add(Me.chkCCSTestEnvironment)
        Me.tpCCS.Controls.Add(Me.FlowLayoutPanel6)
        Me.FlowLayoutPanel6.Controls.Add(Me.gbCSSDeviceRegistration)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label65)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.txtCCSDeviceOrgId)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label67)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.txtCCSDeviceName)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label66)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.txtCCSDeviceActivationCode)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.btnCCSRegisterDevice)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.btnCCSRefreshDevice)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label64)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSDeviceRegStatus)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label63)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSDeviceOrgId)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label50)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSDeviceName)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label68)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSDeviceKeyExpiry)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label36)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSDeviceExpiryOn)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.Label37)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSPRODADeviceLastestUpdate)
        Me.gbCSSDeviceRegistration.Controls.Add(Me.lblCCSRegistrationResponse)
        Me.tpEziDebit.Controls.Add(Me.Label62)
        Me.tpEziDebit.Controls.Add(Me.txtEziCustomerId)
        Me.tpEziDebit.Controls.Add(Me.Label61)
        Me.tpEziDebit.Controls.Add(Me.txtEziReference)
        Me.tpEziDebit.Controls.Add(Me.Label60)
        Me.tpEziDebit.Controls.Add(Me.rbBankAccount)
        Me.tpEziDebit.Controls.Add(Me.rbCreditCard)
        Me.tpEziDebit.Controls.Add(Me.gbBankDetails)
        Me.tpEziDebit.Controls.Add(Me.gbCCDetails)
        Me.tpEziDebit.Controls.Add(Me.btnCustomerPaymentUpload)
        Me.tpEziDebit.Controls.Add(Me.pnEziDebitStatusPanel)
        Me.gbBankDetails.Controls.Add(Me.txtBankAccName)
        Me.gbBankDetails.Controls.Add(Me.txtBSB)
        Me.gbBankDetails.Controls.Add(Me.txtBankAccNo)
        Me.gbCCDetails.Controls.Add(Me.txtCCName)
        Me.gbCCDetails.Controls.Add(Me.txtCCNo)
        Me.gbCCDetails.Controls.Add(Me.txtCCExpiryMonth)
        Me.gbCCDetails.Controls.Add(Me.txtCCExpiryYear)
        Me.pnEziDebitStatusPanel.Controls.Add(Me.lblEziDebitStatus)
        Me.tpISS.Controls.Add(Me.lblInclusionSupport)
        Me.tpISS.Controls.Add(Me.chkEnableInclusionSupport)
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.Text = "Centre Name"
        Me.txtCentreName.Location = New System.Drawing.Point(156, 10)
        Me.txtCentreName.Name = "txtCentreName"
        Me.txtCentreName.Size = New System.Drawing.Size(250, 20)
        Me.Label2.Location = New System.Drawing.Point(6, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(145, 17)
        Me.Label2.Text = "Street"
        Me.txtAddress1.Location = New System.Drawing.Point(156, 36)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(250, 20)
        Me.Label3.Location = New System.Drawing.Point(6, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.Text = "Suburb"
        Me.txtSuburb.Location = New System.Drawing.Point(156, 62)
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(250, 20)
        Me.Label4.Location = New System.Drawing.Point(6, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(145, 17)
        Me.Label4.Text = "State"
        Me.txtState.Location = New System.Drawing.Point(156, 88)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(60, 20)
        Me.Label5.Location = New System.Drawing.Point(6, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 17)
        Me.Label5.Text = "Post Code"
        Me.txtPostCode.Location = New System.Drawing.Point(156, 114)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(60, 20)
        Me.Label18.Location = New System.Drawing.Point(6, 143)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 17)
        Me.Label18.Text = "Phone"
        Me.txtPhone.Location = New System.Drawing.Point(156, 140)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(140, 20)
        Me.Label19.Location = New System.Drawing.Point(6, 169)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(145, 17)
        Me.Label19.Text = "Mobile"
        Me.txtMobile.Location = New System.Drawing.Point(156, 166)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(140, 20)
        Me.Label69.Location = New System.Drawing.Point(6, 195)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(145, 17)
        Me.Label69.Text = "Fax"
        Me.txtFax.Location = New System.Drawing.Point(156, 192)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(140, 20)
        Me.lblABN.Location = New System.Drawing.Point(6, 221)
        Me.lblABN.Name = "lblABN"
        Me.lblABN.Size = New System.Drawing.Size(145, 17)
        Me.lblABN.Text = "ABN"
        Me.txtABN.Location = New System.Drawing.Point(156, 218)
        Me.txtABN.Name = "txtABN"
        Me.txtABN.Size = New System.Drawing.Size(140, 20)
        Me.lblWebsite.Location = New System.Drawing.Point(6, 247)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(145, 17)
        Me.lblWebsite.Text = "Website"
        Me.txtWebsite.Location = New System.Drawing.Point(156, 244)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(250, 20)
        Me.Label11.Location = New System.Drawing.Point(6, 273)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 17)
        Me.Label11.Text = "Centre Type"
        Me.cmbCentreType.Location = New System.Drawing.Point(156, 270)
        Me.cmbCentreType.Name = "cmbCentreType"
        Me.cmbCentreType.Size = New System.Drawing.Size(250, 21)
        Me.lblGroup.Location = New System.Drawing.Point(6, 300)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(145, 17)
        Me.lblGroup.Text = "Group Code"
        Me.txtGroup.Location = New System.Drawing.Point(156, 297)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(140, 20)
        Me.Label6.Location = New System.Drawing.Point(6, 326)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(145, 17)
        Me.Label6.Text = "Current Week"
        Me.txtCurrentWeek.Location = New System.Drawing.Point(156, 323)
        Me.txtCurrentWeek.Name = "txtCurrentWeek"
        Me.txtCurrentWeek.Size = New System.Drawing.Size(60, 20)
        Me.Label78.Location = New System.Drawing.Point(6, 352)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(145, 17)
        Me.Label78.Text = "Centre Guid"
        Me.txtCentreGuid.Location = New System.Drawing.Point(156, 349)
        Me.txtCentreGuid.Name = "txtCentreGuid"
        Me.txtCentreGuid.Size = New System.Drawing.Size(180, 20)
        Me.txtCentreGuid.ReadOnly = True
        Me.butCopyGuid.Location = New System.Drawing.Point(342, 349)
        Me.butCopyGuid.Name = "butCopyGuid"
        Me.butCopyGuid.Size = New System.Drawing.Size(42, 26)
        Me.butCopyGuid.Text = "Copy"
        Me.butCreateNewGuid.Location = New System.Drawing.Point(390, 349)
        Me.butCreateNewGuid.Name = "butCreateNewGuid"
        Me.butCreateNewGuid.Size = New System.Drawing.Size(42, 26)
        Me.butCreateNewGuid.Text = "New"
        Me.Label52.Location = New System.Drawing.Point(6, 378)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(145, 17)
        Me.Label52.Text = "Grid Column Ratio"
        Me.txtGridColumnRatio.Location = New System.Drawing.Point(156, 375)
        Me.txtGridColumnRatio.Name = "txtGridColumnRatio"
        Me.txtGridColumnRatio.Size = New System.Drawing.Size(60, 20)
        Me.lblMaxNumberOfChildren.Location = New System.Drawing.Point(6, 404)
        Me.lblMaxNumberOfChildren.Name = "lblMaxNumberOfChildren"
        Me.lblMaxNumberOfChildren.Size = New System.Drawing.Size(145, 17)
        Me.lblMaxNumberOfChildren.Text = "Max Number Of Children"
        Me.txtMaxNumberOfChildren.Location = New System.Drawing.Point(156, 401)
        Me.txtMaxNumberOfChildren.Name = "txtMaxNumberOfChildren"
        Me.txtMaxNumberOfChildren.Size = New System.Drawing.Size(60, 20)
        Me.lblOpeningTime.Location = New System.Drawing.Point(6, 430)
        Me.lblOpeningTime.Name = "lblOpeningTime"
        Me.lblOpeningTime.Size = New System.Drawing.Size(145, 17)
        Me.lblOpeningTime.Text = "Opening Time"
        Me.txtOpeningTime.Location = New System.Drawing.Point(156, 427)
        Me.txtOpeningTime.Name = "txtOpeningTime"
        Me.txtOpeningTime.Size = New System.Drawing.Size(60, 20)
        Me.txtOpeningTime.Mask = "00:00"
        Me.lblClosingTime.Location = New System.Drawing.Point(6, 456)
        Me.lblClosingTime.Name = "lblClosingTime"
        Me.lblClosingTime.Size = New System.Drawing.Size(145, 17)
        Me.lblClosingTime.Text = "Closing Time"
        Me.txtClosingTime.Location = New System.Drawing.Point(156, 453)
        Me.txtClosingTime.Name = "txtClosingTime"
        Me.txtClosingTime.Size = New System.Drawing.Size(60, 20)
        Me.txtClosingTime.Mask = "00:00"
        Me.lblSupportExpiryDate.Location = New System.Drawing.Point(6, 482)
        Me.lblSupportExpiryDate.Name = "lblSupportExpiryDate"
        Me.lblSupportExpiryDate.Size = New System.Drawing.Size(145, 17)
        Me.lblSupportExpiryDate.Text = "Support Expiry Date"
        Me.txtSupportExpiryDate.Location = New System.Drawing.Point(156, 479)
        Me.txtSupportExpiryDate.Name = "txtSupportExpiryDate"
        Me.txtSupportExpiryDate.Size = New System.Drawing.Size(100, 20)
        Me.txtSupportExpiryDate.ReadOnly = True
        Me.lblKioskExpiryDate.Location = New System.Drawing.Point(6, 508)
        Me.lblKioskExpiryDate.Name = "lblKioskExpiryDate"
        Me.lblKioskExpiryDate.Size = New System.Drawing.Size(145, 17)
        Me.lblKioskExpiryDate.Text = "Kiosk Expiry Date"
        Me.txtKioskExpiryDate.Location = New System.Drawing.Point(156, 505)
        Me.txtKioskExpiryDate.Name = "txtKioskExpiryDate"
        Me.txtKioskExpiryDate.Size = New System.Drawing.Size(100, 20)
        Me.txtKioskExpiryDate.ReadOnly = True
        Me.chkUseBirthdayReminders.Location = New System.Drawing.Point(446, 10)
        Me.chkUseBirthdayReminders.Name = "chkUseBirthdayReminders"
        Me.chkUseBirthdayReminders.Size = New System.Drawing.Size(250, 24)
        Me.chkUseBirthdayReminders.Text = "Use Birthday Reminders"
        Me.chkUseBirthdayReminders.UseVisualStyleBackColor = True
        Me.chkUseImmunisationReminders.Location = New System.Drawing.Point(446, 40)
        Me.chkUseImmunisationReminders.Name = "chkUseImmunisationReminders"
        Me.chkUseImmunisationReminders.Size = New System.Drawing.Size(250, 24)
        Me.chkUseImmunisationReminders.Text = "Use Immunisation Reminders"
        Me.chkUseImmunisationReminders.UseVisualStyleBackColor = True
        Me.chkUseFamilyReminders.Location = New System.Drawing.Point(446, 70)
        Me.chkUseFamilyReminders.Name = "chkUseFamilyReminders"
        Me.chkUseFamilyReminders.Size = New System.Drawing.Size(250, 24)
        Me.chkUseFamilyReminders.Text = "Use Family Reminders"
        Me.chkUseFamilyReminders.UseVisualStyleBackColor = True
        Me.lblUseTransport.Location = New System.Drawing.Point(446, 103)
        Me.lblUseTransport.Name = "lblUseTransport"
        Me.lblUseTransport.Size = New System.Drawing.Size(145, 17)
        Me.lblUseTransport.Text = "Use Transport Option"
        Me.chkUseTransport.Location = New System.Drawing.Point(596, 100)
        Me.chkUseTransport.Name = "chkUseTransport"
        Me.chkUseTransport.Size = New System.Drawing.Size(20, 20)
        Me.chkUseTransport.UseVisualStyleBackColor = True
        Me.lblDisplayCCITSToolBar.Location = New System.Drawing.Point(446, 129)
        Me.lblDisplayCCITSToolBar.Name = "lblDisplayCCITSToolBar"
        Me.lblDisplayCCITSToolBar.Size = New System.Drawing.Size(145, 17)
        Me.lblDisplayCCITSToolBar.Text = "Display CCS Tool Bar"
        Me.chkDisplayCCSToolBar.Location = New System.Drawing.Point(596, 126)
        Me.chkDisplayCCSToolBar.Name = "chkDisplayCCSToolBar"
        Me.chkDisplayCCSToolBar.Size = New System.Drawing.Size(20, 20)
        Me.chkDisplayCCSToolBar.UseVisualStyleBackColor = True
        Me.lblEstimateCCS.Location = New System.Drawing.Point(446, 155)
        Me.lblEstimateCCS.Name = "lblEstimateCCS"
        Me.lblEstimateCCS.Size = New System.Drawing.Size(145, 17)
        Me.lblEstimateCCS.Text = "Estimate CCS"
        Me.chkEstimateCCS.Location = New System.Drawing.Point(596, 152)
        Me.chkEstimateCCS.Name = "chkEstimateCCS"
        Me.chkEstimateCCS.Size = New System.Drawing.Size(20, 20)
        Me.chkEstimateCCS.UseVisualStyleBackColor = True
        Me.chkBCPSupport.Location = New System.Drawing.Point(446, 178)
        Me.chkBCPSupport.Name = "chkBCPSupport"
        Me.chkBCPSupport.Size = New System.Drawing.Size(250, 24)
        Me.chkBCPSupport.Text = "BCP Payments"
        Me.chkBCPSupport.UseVisualStyleBackColor = True
        Me.chkDisplayStateFunding.Location = New System.Drawing.Point(446, 208)
        Me.chkDisplayStateFunding.Name = "chkDisplayStateFunding"
        Me.chkDisplayStateFunding.Size = New System.Drawing.Size(250, 24)
        Me.chkDisplayStateFunding.Text = "Display State Funding"
        Me.chkDisplayStateFunding.UseVisualStyleBackColor = True
        Me.chkEnableThirdPartyPayments.Location = New System.Drawing.Point(446, 238)
        Me.chkEnableThirdPartyPayments.Name = "chkEnableThirdPartyPayments"
        Me.chkEnableThirdPartyPayments.Size = New System.Drawing.Size(250, 24)
        Me.chkEnableThirdPartyPayments.Text = "Enable Third Party Payments"
        Me.chkEnableThirdPartyPayments.UseVisualStyleBackColor = True
        Me.chkEnableVerboseLog.Location = New System.Drawing.Point(446, 268)
        Me.chkEnableVerboseLog.Name = "chkEnableVerboseLog"
        Me.chkEnableVerboseLog.Size = New System.Drawing.Size(250, 24)
        Me.chkEnableVerboseLog.Text = "Enable Verbose Log"
        Me.chkEnableVerboseLog.UseVisualStyleBackColor = True
        Me.btnBackgroundColor.Location = New System.Drawing.Point(446, 298)
        Me.btnBackgroundColor.Name = "btnBackgroundColor"
        Me.btnBackgroundColor.Size = New System.Drawing.Size(150, 26)
        Me.btnBackgroundColor.Text = "Background Colour"
        Me.lblDatabaseVersion.Location = New System.Drawing.Point(446, 330)
        Me.lblDatabaseVersion.Name = "lblDatabaseVersion"
        Me.lblDatabaseVersion.Size = New System.Drawing.Size(250, 20)
        Me.lblDatabaseVersion.Text = "Database Version"
        Me.tpGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpGeneral.Name = "tpGeneral"
        Me.tpGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGeneral.Size = New System.Drawing.Size(892, 606)
        Me.tpGeneral.Text = "General"
        Me.tpGeneral.AutoScroll = True
        Me.tpGeneral.UseVisualStyleBackColor = True
        Me.Label10.Location = New System.Drawing.Point(6, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(145, 17)
        Me.Label10.Text = "Organisation ID"
        Me.txtOrganizationID.Location = New System.Drawing.Point(156, 10)
        Me.txtOrganizationID.Name = "txtOrganizationID"
        Me.txtOrganizationID.Size = New System.Drawing.Size(250, 20)
        Me.Label12.Location = New System.Drawing.Point(6, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(145, 17)
        Me.Label12.Text = "Payee ID"
        Me.txtPayeeID.Location = New System.Drawing.Point(156, 36)
        Me.txtPayeeID.Name = "txtPayeeID"
        Me.txtPayeeID.Size = New System.Drawing.Size(250, 20)
        Me.Label23.Location = New System.Drawing.Point(6, 65)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(145, 17)
        Me.Label23.Text = "Payee Name"
        Me.txtPayeeName.Location = New System.Drawing.Point(156, 62)
        Me.txtPayeeName.Name = "txtPayeeName"
        Me.txtPayeeName.Size = New System.Drawing.Size(250, 20)
        Me.Label24.Location = New System.Drawing.Point(6, 91)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(145, 17)
        Me.Label24.Text = "Payee Password"
        Me.txtPayeePassword.Location = New System.Drawing.Point(156, 88)
        Me.txtPayeePassword.Name = "txtPayeePassword"
        Me.txtPayeePassword.Size = New System.Drawing.Size(250, 20)
        Me.txtPayeePassword.UseSystemPasswordChar = True
        Me.Label8.Location = New System.Drawing.Point(6, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 17)
        Me.Label8.Text = "CCMS User Name"
        Me.txtCCMSUserName.Location = New System.Drawing.Point(156, 114)
        Me.txtCCMSUserName.Name = "txtCCMSUserName"
        Me.txtCCMSUserName.Size = New System.Drawing.Size(250, 20)
        Me.Label9.Location = New System.Drawing.Point(6, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(145, 17)
        Me.Label9.Text = "CCMS Password"
        Me.txtCCMSPassword.Location = New System.Drawing.Point(156, 140)
        Me.txtCCMSPassword.Name = "txtCCMSPassword"
        Me.txtCCMSPassword.Size = New System.Drawing.Size(250, 20)
        Me.txtCCMSPassword.UseSystemPasswordChar = True
        Me.Label25.Location = New System.Drawing.Point(6, 169)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(145, 17)
        Me.Label25.Text = "LDC Approval ID"
        Me.txtLDCApprID.Location = New System.Drawing.Point(156, 166)
        Me.txtLDCApprID.Name = "txtLDCApprID"
        Me.txtLDCApprID.Size = New System.Drawing.Size(250, 20)
        Me.lblCCSStartWeek.Location = New System.Drawing.Point(6, 195)
        Me.lblCCSStartWeek.Name = "lblCCSStartWeek"
        Me.lblCCSStartWeek.Size = New System.Drawing.Size(145, 17)
        Me.lblCCSStartWeek.Text = "CCS Start Week"
        Me.txtCCSStartWeek.Location = New System.Drawing.Point(156, 192)
        Me.txtCCSStartWeek.Name = "txtCCSStartWeek"
        Me.txtCCSStartWeek.Size = New System.Drawing.Size(60, 20)
        Me.btnCheckCCMSv2Status.Location = New System.Drawing.Point(6, 218)
        Me.btnCheckCCMSv2Status.Name = "btnCheckCCMSv2Status"
        Me.btnCheckCCMSv2Status.Size = New System.Drawing.Size(150, 26)
        Me.btnCheckCCMSv2Status.Text = "Check CCMS Status"
        Me.tpCCMS.Location = New System.Drawing.Point(4, 22)
        Me.tpCCMS.Name = "tpCCMS"
        Me.tpCCMS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCCMS.Size = New System.Drawing.Size(892, 606)
        Me.tpCCMS.Text = "CCMS"
        Me.tpCCMS.AutoScroll = True
        Me.tpCCMS.UseVisualStyleBackColor = True
        Me.Label26.Location = New System.Drawing.Point(6, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(145, 17)
        Me.Label26.Text = "Email Address"
        Me.txtEmailAddress.Location = New System.Drawing.Point(156, 10)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(250, 20)
        Me.Label77.Location = New System.Drawing.Point(6, 39)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(145, 17)
        Me.Label77.Text = "Email Name"
        Me.txtEmailAddressName.Location = New System.Drawing.Point(156, 36)
        Me.txtEmailAddressName.Name = "txtEmailAddressName"
        Me.txtEmailAddressName.Size = New System.Drawing.Size(250, 20)
        Me.chkUseKMAddress.Location = New System.Drawing.Point(6, 62)
        Me.chkUseKMAddress.Name = "chkUseKMAddress"
        Me.chkUseKMAddress.Size = New System.Drawing.Size(250, 24)
        Me.chkUseKMAddress.Text = "Send from the DordaNia address"
        Me.chkUseKMAddress.UseVisualStyleBackColor = True
        Me.Label33.Location = New System.Drawing.Point(6, 95)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(145, 17)
        Me.Label33.Text = "Accounts Email"
        Me.txtEmailForAccountsDept.Location = New System.Drawing.Point(156, 92)
        Me.txtEmailForAccountsDept.Name = "txtEmailForAccountsDept"
        Me.txtEmailForAccountsDept.Size = New System.Drawing.Size(250, 20)
        Me.Label31.Location = New System.Drawing.Point(10, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(145, 17)
        Me.Label31.Text = "Proxy User Name"
        Me.txtProxyUserName.Location = New System.Drawing.Point(160, 20)
        Me.txtProxyUserName.Name = "txtProxyUserName"
        Me.txtProxyUserName.Size = New System.Drawing.Size(245, 20)
        Me.Label32.Location = New System.Drawing.Point(10, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(145, 17)
        Me.Label32.Text = "Proxy Password"
        Me.txtProxyPassword.Location = New System.Drawing.Point(160, 46)
        Me.txtProxyPassword.Name = "txtProxyPassword"
        Me.txtProxyPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtProxyPassword.UseSystemPasswordChar = True
        Me.lnkShowPasswordProxy.Location = New System.Drawing.Point(366, 46)
        Me.lnkShowPasswordProxy.Name = "lnkShowPasswordProxy"
        Me.lnkShowPasswordProxy.Size = New System.Drawing.Size(40, 20)
        Me.lnkShowPasswordProxy.Text = "Show"
        Me.gbEmailProxySettings.Location = New System.Drawing.Point(6, 118)
        Me.gbEmailProxySettings.Name = "gbEmailProxySettings"
        Me.gbEmailProxySettings.Size = New System.Drawing.Size(420, 80)
        Me.gbEmailProxySettings.Text = "Proxy"
        Me.Label72.Location = New System.Drawing.Point(10, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(90, 20)
        Me.Label72.Text = "Mail Service"
        Me.rbtnMailTypeSmtp.Location = New System.Drawing.Point(10, 29)
        Me.rbtnMailTypeSmtp.Name = "rbtnMailTypeSmtp"
        Me.rbtnMailTypeSmtp.Size = New System.Drawing.Size(160, 24)
        Me.rbtnMailTypeSmtp.Text = "SMTP Server"
        Me.rbtnMailTypeSmtp.UseVisualStyleBackColor = True
        Me.rbtnMailTypeSmtp.Tag = "MailService:Smtp"
        Me.rbtnMailTypeSendGrid.Location = New System.Drawing.Point(10, 53)
        Me.rbtnMailTypeSendGrid.Name = "rbtnMailTypeSendGrid"
        Me.rbtnMailTypeSendGrid.Size = New System.Drawing.Size(160, 24)
        Me.rbtnMailTypeSendGrid.Text = "SendGrid"
        Me.rbtnMailTypeSendGrid.UseVisualStyleBackColor = True
        Me.rbtnMailTypeSendGrid.Tag = "MailService:SendGridApi"
        Me.rbtnMailTypeKmMail.Location = New System.Drawing.Point(10, 77)
        Me.rbtnMailTypeKmMail.Name = "rbtnMailTypeKmMail"
        Me.rbtnMailTypeKmMail.Size = New System.Drawing.Size(160, 24)
        Me.rbtnMailTypeKmMail.Text = "DordaNia Mail"
        Me.rbtnMailTypeKmMail.UseVisualStyleBackColor = True
        Me.rbtnMailTypeKmMail.Tag = "MailServices:KmSendGridApi"
        Me.pnMailTypes.Location = New System.Drawing.Point(3, 3)
        Me.pnMailTypes.Name = "pnMailTypes"
        Me.pnMailTypes.Size = New System.Drawing.Size(410, 104)
        Me.Label27.Location = New System.Drawing.Point(10, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(145, 17)
        Me.Label27.Text = "SMTP Server"
        Me.txtSMTPServer.Location = New System.Drawing.Point(160, 20)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(235, 20)
        Me.Label28.Location = New System.Drawing.Point(10, 49)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(145, 17)
        Me.Label28.Text = "Port"
        Me.txtSMTPPort.Location = New System.Drawing.Point(160, 46)
        Me.txtSMTPPort.Name = "txtSMTPPort"
        Me.txtSMTPPort.Size = New System.Drawing.Size(60, 20)
        Me.chkSSL.Location = New System.Drawing.Point(10, 72)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(250, 24)
        Me.chkSSL.Text = "Use SSL"
        Me.chkSSL.UseVisualStyleBackColor = True
        Me.Label29.Location = New System.Drawing.Point(10, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(145, 17)
        Me.Label29.Text = "User Name"
        Me.txtEmailUserName.Location = New System.Drawing.Point(160, 102)
        Me.txtEmailUserName.Name = "txtEmailUserName"
        Me.txtEmailUserName.Size = New System.Drawing.Size(235, 20)
        Me.Label30.Location = New System.Drawing.Point(10, 131)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(145, 17)
        Me.Label30.Text = "Password"
        Me.txtEmailPassword.Location = New System.Drawing.Point(160, 128)
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.Size = New System.Drawing.Size(200, 20)
        Me.txtEmailPassword.UseSystemPasswordChar = True
        Me.lnkShowPassword_Email.Location = New System.Drawing.Point(366, 128)
        Me.lnkShowPassword_Email.Name = "lnkShowPassword_Email"
        Me.lnkShowPassword_Email.Size = New System.Drawing.Size(40, 20)
        Me.lnkShowPassword_Email.Text = "Show"
        Me.gbMailTypeSmtpServer.Location = New System.Drawing.Point(3, 113)
        Me.gbMailTypeSmtpServer.Name = "gbMailTypeSmtpServer"
        Me.gbMailTypeSmtpServer.Size = New System.Drawing.Size(410, 162)
        Me.gbMailTypeSmtpServer.Text = "SMTP Server"
        Me.Label73.Location = New System.Drawing.Point(10, 23)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(145, 17)
        Me.Label73.Text = "API Key"
        Me.txtSendGridApiKey.Location = New System.Drawing.Point(160, 20)
        Me.txtSendGridApiKey.Name = "txtSendGridApiKey"
        Me.txtSendGridApiKey.Size = New System.Drawing.Size(235, 20)
        Me.gbMailTypeSendGrid.Location = New System.Drawing.Point(3, 281)
        Me.gbMailTypeSendGrid.Name = "gbMailTypeSendGrid"
        Me.gbMailTypeSendGrid.Size = New System.Drawing.Size(410, 54)
        Me.gbMailTypeSendGrid.Text = "SendGrid"
        Me.btnSendTestEmail.Location = New System.Drawing.Point(3, 341)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Size = New System.Drawing.Size(150, 26)
        Me.btnSendTestEmail.Text = "Send Test Email"
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(446, 10)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(420, 379)
        Me.FlowLayoutPanel5.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel5.WrapContents = False
        Me.FlowLayoutPanel5.AutoSize = True
        Me.tpInternetSettings.Location = New System.Drawing.Point(4, 22)
        Me.tpInternetSettings.Name = "tpInternetSettings"
        Me.tpInternetSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tpInternetSettings.Size = New System.Drawing.Size(892, 606)
        Me.tpInternetSettings.Text = "Email"
        Me.tpInternetSettings.AutoScroll = True
        Me.tpInternetSettings.UseVisualStyleBackColor = True
        Me.Label44.Location = New System.Drawing.Point(6, 13)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(145, 17)
        Me.Label44.Text = "Family Statement Logo"
        Me.pbFamilyStatement.Location = New System.Drawing.Point(156, 10)
        Me.pbFamilyStatement.Name = "pbFamilyStatement"
        Me.pbFamilyStatement.Size = New System.Drawing.Size(100, 100)
        Me.pbFamilyStatement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnLogoFamilyStatement.Location = New System.Drawing.Point(266, 10)
        Me.btnLogoFamilyStatement.Name = "btnLogoFamilyStatement"
        Me.btnLogoFamilyStatement.Size = New System.Drawing.Size(80, 26)
        Me.btnLogoFamilyStatement.Text = "Browse"
        Me.btnClearLogoFamilyStatement.Location = New System.Drawing.Point(266, 42)
        Me.btnClearLogoFamilyStatement.Name = "btnClearLogoFamilyStatement"
        Me.btnClearLogoFamilyStatement.Size = New System.Drawing.Size(80, 26)
        Me.btnClearLogoFamilyStatement.Text = "Clear"
        Me.Label45.Location = New System.Drawing.Point(6, 123)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(145, 17)
        Me.Label45.Text = "Login Screen Image"
        Me.pbLoginScreen.Location = New System.Drawing.Point(156, 120)
        Me.pbLoginScreen.Name = "pbLoginScreen"
        Me.pbLoginScreen.Size = New System.Drawing.Size(100, 100)
        Me.pbLoginScreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnLogoLogin.Location = New System.Drawing.Point(266, 120)
        Me.btnLogoLogin.Name = "btnLogoLogin"
        Me.btnLogoLogin.Size = New System.Drawing.Size(80, 26)
        Me.btnLogoLogin.Text = "Browse"
        Me.btnClearLogoLogin.Location = New System.Drawing.Point(266, 152)
        Me.btnClearLogoLogin.Name = "btnClearLogoLogin"
        Me.btnClearLogoLogin.Size = New System.Drawing.Size(80, 26)
        Me.btnClearLogoLogin.Text = "Clear"
        Me.Label46.Location = New System.Drawing.Point(6, 233)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(145, 17)
        Me.Label46.Text = "Signature"
        Me.pbSignature.Location = New System.Drawing.Point(156, 230)
        Me.pbSignature.Name = "pbSignature"
        Me.pbSignature.Size = New System.Drawing.Size(100, 100)
        Me.pbSignature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnLogoSignature.Location = New System.Drawing.Point(266, 230)
        Me.btnLogoSignature.Name = "btnLogoSignature"
        Me.btnLogoSignature.Size = New System.Drawing.Size(80, 26)
        Me.btnLogoSignature.Text = "Browse"
        Me.btnClearLogoSignature.Location = New System.Drawing.Point(266, 262)
        Me.btnClearLogoSignature.Name = "btnClearLogoSignature"
        Me.btnClearLogoSignature.Size = New System.Drawing.Size(80, 26)
        Me.btnClearLogoSignature.Text = "Clear"
        Me.Label47.Location = New System.Drawing.Point(6, 343)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(145, 17)
        Me.Label47.Text = "Signatory Name"
        Me.txtSignatoryName.Location = New System.Drawing.Point(156, 340)
        Me.txtSignatoryName.Name = "txtSignatoryName"
        Me.txtSignatoryName.Size = New System.Drawing.Size(250, 20)
        Me.Label48.Location = New System.Drawing.Point(6, 369)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(145, 17)
        Me.Label48.Text = "Signatory Position"
        Me.txtSignatoryPosition.Location = New System.Drawing.Point(156, 366)
        Me.txtSignatoryPosition.Name = "txtSignatoryPosition"
        Me.txtSignatoryPosition.Size = New System.Drawing.Size(250, 20)
        Me.chkIncludeSignatureOnReports.Location = New System.Drawing.Point(6, 392)
        Me.chkIncludeSignatureOnReports.Name = "chkIncludeSignatureOnReports"
        Me.chkIncludeSignatureOnReports.Size = New System.Drawing.Size(250, 24)
        Me.chkIncludeSignatureOnReports.Text = "Include Signature On Reports"
        Me.chkIncludeSignatureOnReports.UseVisualStyleBackColor = True
        Me.tpImages.Location = New System.Drawing.Point(4, 22)
        Me.tpImages.Name = "tpImages"
        Me.tpImages.Padding = New System.Windows.Forms.Padding(3)
        Me.tpImages.Size = New System.Drawing.Size(892, 606)
        Me.tpImages.Text = "Images"
        Me.tpImages.AutoScroll = True
        Me.tpImages.UseVisualStyleBackColor = True
        Me.lblKFundingScheme.Location = New System.Drawing.Point(6, 13)
        Me.lblKFundingScheme.Name = "lblKFundingScheme"
        Me.lblKFundingScheme.Size = New System.Drawing.Size(145, 17)
        Me.lblKFundingScheme.Text = "Kindy Funding Scheme"
        Me.chkKFundingScheme.Location = New System.Drawing.Point(156, 10)
        Me.chkKFundingScheme.Name = "chkKFundingScheme"
        Me.chkKFundingScheme.Size = New System.Drawing.Size(20, 20)
        Me.chkKFundingScheme.UseVisualStyleBackColor = True
        Me.Label20.Location = New System.Drawing.Point(6, 39)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(145, 17)
        Me.Label20.Text = "Yearly Amount"
        Me.txtKFundingYearlyAmount.Location = New System.Drawing.Point(156, 36)
        Me.txtKFundingYearlyAmount.Name = "txtKFundingYearlyAmount"
        Me.txtKFundingYearlyAmount.Size = New System.Drawing.Size(100, 20)
        Me.Label21.Location = New System.Drawing.Point(6, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(145, 17)
        Me.Label21.Text = "Weeks Per Year"
        Me.txtKFundingWeeksPerYear.Location = New System.Drawing.Point(156, 62)
        Me.txtKFundingWeeksPerYear.Name = "txtKFundingWeeksPerYear"
        Me.txtKFundingWeeksPerYear.Size = New System.Drawing.Size(60, 20)
        Me.Label22.Location = New System.Drawing.Point(6, 91)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(145, 17)
        Me.Label22.Text = "Days Per Week"
        Me.txtKFundingDaysPerWeek.Location = New System.Drawing.Point(156, 88)
        Me.txtKFundingDaysPerWeek.Name = "txtKFundingDaysPerWeek"
        Me.txtKFundingDaysPerWeek.Size = New System.Drawing.Size(60, 20)
        Me.lblAmountAllocatedPerDay.Location = New System.Drawing.Point(6, 117)
        Me.lblAmountAllocatedPerDay.Name = "lblAmountAllocatedPerDay"
        Me.lblAmountAllocatedPerDay.Size = New System.Drawing.Size(145, 17)
        Me.lblAmountAllocatedPerDay.Text = "Amount Per Session"
        Me.txtKFundingAmountAllocatedPerSession.Location = New System.Drawing.Point(156, 114)
        Me.txtKFundingAmountAllocatedPerSession.Name = "txtKFundingAmountAllocatedPerSession"
        Me.txtKFundingAmountAllocatedPerSession.Size = New System.Drawing.Size(100, 20)
        Me.lblAmountAllocatedPerWeek.Location = New System.Drawing.Point(6, 143)
        Me.lblAmountAllocatedPerWeek.Name = "lblAmountAllocatedPerWeek"
        Me.lblAmountAllocatedPerWeek.Size = New System.Drawing.Size(145, 17)
        Me.lblAmountAllocatedPerWeek.Text = "Amount Per Week"
        Me.txtKFundingAmountAllocatedPerWeek.Location = New System.Drawing.Point(156, 140)
        Me.txtKFundingAmountAllocatedPerWeek.Name = "txtKFundingAmountAllocatedPerWeek"
        Me.txtKFundingAmountAllocatedPerWeek.Size = New System.Drawing.Size(100, 20)
        Me.butCalculator.Location = New System.Drawing.Point(6, 166)
        Me.butCalculator.Name = "butCalculator"
        Me.butCalculator.Size = New System.Drawing.Size(100, 26)
        Me.butCalculator.Text = "Calculate"
        Me.butClear.Location = New System.Drawing.Point(112, 166)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(100, 26)
        Me.butClear.Text = "Clear"
        Me.tpKindyFunding.Location = New System.Drawing.Point(4, 22)
        Me.tpKindyFunding.Name = "tpKindyFunding"
        Me.tpKindyFunding.Padding = New System.Windows.Forms.Padding(3)
        Me.tpKindyFunding.Size = New System.Drawing.Size(892, 606)
        Me.tpKindyFunding.Text = "Kindy Funding"
        Me.tpKindyFunding.AutoScroll = True
        Me.tpKindyFunding.UseVisualStyleBackColor = True
        Me.Label17.Location = New System.Drawing.Point(10, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 20)
        Me.Label17.Text = "Payment Gateway"
        Me.rbtnPayTypeDisabled.Location = New System.Drawing.Point(10, 29)
        Me.rbtnPayTypeDisabled.Name = "rbtnPayTypeDisabled"
        Me.rbtnPayTypeDisabled.Size = New System.Drawing.Size(160, 24)
        Me.rbtnPayTypeDisabled.Text = "Disabled"
        Me.rbtnPayTypeDisabled.UseVisualStyleBackColor = True
        Me.rbtnPayTypeDisabled.Tag = ""
        Me.rbtnPayTypeEziDebit.Location = New System.Drawing.Point(10, 53)
        Me.rbtnPayTypeEziDebit.Name = "rbtnPayTypeEziDebit"
        Me.rbtnPayTypeEziDebit.Size = New System.Drawing.Size(160, 24)
        Me.rbtnPayTypeEziDebit.Text = "EziDebit"
        Me.rbtnPayTypeEziDebit.UseVisualStyleBackColor = True
        Me.rbtnPayTypeEziDebit.Tag = "ezidebit"
        Me.rbtnPayTypeEzyPay.Location = New System.Drawing.Point(10, 77)
        Me.rbtnPayTypeEzyPay.Name = "rbtnPayTypeEzyPay"
        Me.rbtnPayTypeEzyPay.Size = New System.Drawing.Size(160, 24)
        Me.rbtnPayTypeEzyPay.Text = "EzyPay"
        Me.rbtnPayTypeEzyPay.UseVisualStyleBackColor = True
        Me.rbtnPayTypeEzyPay.Tag = "ezypay"
        Me.rbtnPayTypeChildcareEasyPay.Location = New System.Drawing.Point(10, 101)
        Me.rbtnPayTypeChildcareEasyPay.Name = "rbtnPayTypeChildcareEasyPay"
        Me.rbtnPayTypeChildcareEasyPay.Size = New System.Drawing.Size(160, 24)
        Me.rbtnPayTypeChildcareEasyPay.Text = "Childcare EasyPay"
        Me.rbtnPayTypeChildcareEasyPay.UseVisualStyleBackColor = True
        Me.rbtnPayTypeChildcareEasyPay.Tag = "childcare-easypay"
        Me.pnPaymentTypes.Location = New System.Drawing.Point(3, 3)
        Me.pnPaymentTypes.Name = "pnPaymentTypes"
        Me.pnPaymentTypes.Size = New System.Drawing.Size(410, 128)
        Me.lblEziDebitKey.Location = New System.Drawing.Point(10, 23)
        Me.lblEziDebitKey.Name = "lblEziDebitKey"
        Me.lblEziDebitKey.Size = New System.Drawing.Size(145, 17)
        Me.lblEziDebitKey.Text = "Digital Key"
        Me.txtEziDebitKey.Location = New System.Drawing.Point(160, 20)
        Me.txtEziDebitKey.Name = "txtEziDebitKey"
        Me.txtEziDebitKey.Size = New System.Drawing.Size(235, 20)
        Me.gboxEziDebit.Location = New System.Drawing.Point(3, 137)
        Me.gboxEziDebit.Name = "gboxEziDebit"
        Me.gboxEziDebit.Size = New System.Drawing.Size(410, 54)
        Me.gboxEziDebit.Text = "EziDebit"
        Me.Label38.Location = New System.Drawing.Point(10, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(145, 17)
        Me.Label38.Text = "Username"
        Me.txtEzyPayUsername.Location = New System.Drawing.Point(160, 20)
        Me.txtEzyPayUsername.Name = "txtEzyPayUsername"
        Me.txtEzyPayUsername.Size = New System.Drawing.Size(235, 20)
        Me.Label39.Location = New System.Drawing.Point(10, 49)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(145, 17)
        Me.Label39.Text = "Password"
        Me.txtEzyPayPassword.Location = New System.Drawing.Point(160, 46)
        Me.txtEzyPayPassword.Name = "txtEzyPayPassword"
        Me.txtEzyPayPassword.Size = New System.Drawing.Size(235, 20)
        Me.txtEzyPayPassword.UseSystemPasswordChar = True
        Me.Label40.Location = New System.Drawing.Point(10, 75)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(145, 17)
        Me.Label40.Text = "Client ID"
        Me.txtEzyPayClientId.Location = New System.Drawing.Point(160, 72)
        Me.txtEzyPayClientId.Name = "txtEzyPayClientId"
        Me.txtEzyPayClientId.Size = New System.Drawing.Size(235, 20)
        Me.Label41.Location = New System.Drawing.Point(10, 101)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(145, 17)
        Me.Label41.Text = "Client Secret"
        Me.txtEzyPayClientSecret.Location = New System.Drawing.Point(160, 98)
        Me.txtEzyPayClientSecret.Name = "txtEzyPayClientSecret"
        Me.txtEzyPayClientSecret.Size = New System.Drawing.Size(235, 20)
        Me.txtEzyPayClientSecret.UseSystemPasswordChar = True
        Me.Label71.Location = New System.Drawing.Point(10, 127)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(145, 17)
        Me.Label71.Text = "Merchant ID"
        Me.txtEzyPayMerchantId.Location = New System.Drawing.Point(160, 124)
        Me.txtEzyPayMerchantId.Name = "txtEzyPayMerchantId"
        Me.txtEzyPayMerchantId.Size = New System.Drawing.Size(235, 20)
        Me.gboxEzyPay.Location = New System.Drawing.Point(3, 197)
        Me.gboxEzyPay.Name = "gboxEzyPay"
        Me.gboxEzyPay.Size = New System.Drawing.Size(410, 158)
        Me.gboxEzyPay.Text = "EzyPay"
        Me.Label76.Location = New System.Drawing.Point(10, 23)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(145, 17)
        Me.Label76.Text = "Username"
        Me.txtChildcareEzyPayUsername.Location = New System.Drawing.Point(160, 20)
        Me.txtChildcareEzyPayUsername.Name = "txtChildcareEzyPayUsername"
        Me.txtChildcareEzyPayUsername.Size = New System.Drawing.Size(235, 20)
        Me.Label75.Location = New System.Drawing.Point(10, 49)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(145, 17)
        Me.Label75.Text = "Password"
        Me.txtChildcareEzyPayPassword.Location = New System.Drawing.Point(160, 46)
        Me.txtChildcareEzyPayPassword.Name = "txtChildcareEzyPayPassword"
        Me.txtChildcareEzyPayPassword.Size = New System.Drawing.Size(235, 20)
        Me.txtChildcareEzyPayPassword.UseSystemPasswordChar = True
        Me.Label74.Location = New System.Drawing.Point(10, 75)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(145, 17)
        Me.Label74.Text = "API Key"
        Me.txtChildcareEzyPayApikey.Location = New System.Drawing.Point(160, 72)
        Me.txtChildcareEzyPayApikey.Name = "txtChildcareEzyPayApikey"
        Me.txtChildcareEzyPayApikey.Size = New System.Drawing.Size(235, 20)
        Me.gboxChildcareEasyPay.Location = New System.Drawing.Point(3, 361)
        Me.gboxChildcareEasyPay.Name = "gboxChildcareEasyPay"
        Me.gboxChildcareEasyPay.Size = New System.Drawing.Size(410, 106)
        Me.gboxChildcareEasyPay.Text = "Childcare EasyPay"
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(6, 10)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(420, 479)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel3.WrapContents = False
        Me.FlowLayoutPanel3.AutoSize = True
        Me.lblYearWeekOptionForPaymentGateways.Location = New System.Drawing.Point(6, 498)
        Me.lblYearWeekOptionForPaymentGateways.Name = "lblYearWeekOptionForPaymentGateways"
        Me.lblYearWeekOptionForPaymentGateways.Size = New System.Drawing.Size(145, 17)
        Me.lblYearWeekOptionForPaymentGateways.Text = "Gateways Year Week"
        Me.chkYearWeekOptionForPaymentGateways.Location = New System.Drawing.Point(156, 495)
        Me.chkYearWeekOptionForPaymentGateways.Name = "chkYearWeekOptionForPaymentGateways"
        Me.chkYearWeekOptionForPaymentGateways.Size = New System.Drawing.Size(20, 20)
        Me.chkYearWeekOptionForPaymentGateways.UseVisualStyleBackColor = True
        Me.lblKMKioskDigitalKey.Location = New System.Drawing.Point(10, 23)
        Me.lblKMKioskDigitalKey.Name = "lblKMKioskDigitalKey"
        Me.lblKMKioskDigitalKey.Size = New System.Drawing.Size(145, 17)
        Me.lblKMKioskDigitalKey.Text = "Kiosk Digital Key"
        Me.txtKMKioskDigitalKey.Location = New System.Drawing.Point(160, 20)
        Me.txtKMKioskDigitalKey.Name = "txtKMKioskDigitalKey"
        Me.txtKMKioskDigitalKey.Size = New System.Drawing.Size(235, 20)
        Me.grpKioskOptions.Location = New System.Drawing.Point(3, 3)
        Me.grpKioskOptions.Name = "grpKioskOptions"
        Me.grpKioskOptions.Size = New System.Drawing.Size(410, 54)
        Me.grpKioskOptions.Text = "Kiosk"
        Me.lblOnlineEnrolmentsDitigalKey.Location = New System.Drawing.Point(10, 23)
        Me.lblOnlineEnrolmentsDitigalKey.Name = "lblOnlineEnrolmentsDitigalKey"
        Me.lblOnlineEnrolmentsDitigalKey.Size = New System.Drawing.Size(145, 17)
        Me.lblOnlineEnrolmentsDitigalKey.Text = "Online Enrolments Key"
        Me.txtOnlineEnrolmentsDitigalKey.Location = New System.Drawing.Point(160, 20)
        Me.txtOnlineEnrolmentsDitigalKey.Name = "txtOnlineEnrolmentsDitigalKey"
        Me.txtOnlineEnrolmentsDitigalKey.Size = New System.Drawing.Size(235, 20)
        Me.lblWeeksUploadedOnlineBookings.Location = New System.Drawing.Point(10, 49)
        Me.lblWeeksUploadedOnlineBookings.Name = "lblWeeksUploadedOnlineBookings"
        Me.lblWeeksUploadedOnlineBookings.Size = New System.Drawing.Size(145, 17)
        Me.lblWeeksUploadedOnlineBookings.Text = "Weeks (Online Bookings)"
        Me.txtWeeksUploadedOnlineBookings.Location = New System.Drawing.Point(160, 46)
        Me.txtWeeksUploadedOnlineBookings.Name = "txtWeeksUploadedOnlineBookings"
        Me.txtWeeksUploadedOnlineBookings.Size = New System.Drawing.Size(60, 20)
        Me.lblWeeksUploadedKindyHub.Location = New System.Drawing.Point(10, 75)
        Me.lblWeeksUploadedKindyHub.Name = "lblWeeksUploadedKindyHub"
        Me.lblWeeksUploadedKindyHub.Size = New System.Drawing.Size(145, 17)
        Me.lblWeeksUploadedKindyHub.Text = "Weeks (Kindy Hub)"
        Me.txtWeeksUploadedKindyHub.Location = New System.Drawing.Point(160, 72)
        Me.txtWeeksUploadedKindyHub.Name = "txtWeeksUploadedKindyHub"
        Me.txtWeeksUploadedKindyHub.Size = New System.Drawing.Size(60, 20)
        Me.btnClearOnlineData.Location = New System.Drawing.Point(10, 98)
        Me.btnClearOnlineData.Name = "btnClearOnlineData"
        Me.btnClearOnlineData.Size = New System.Drawing.Size(150, 26)
        Me.btnClearOnlineData.Text = "Clear Online Data"
        Me.grpBookings.Location = New System.Drawing.Point(3, 63)
        Me.grpBookings.Name = "grpBookings"
        Me.grpBookings.Size = New System.Drawing.Size(410, 138)
        Me.grpBookings.Text = "Online Bookings"
        Me.Label42.Location = New System.Drawing.Point(10, 23)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(145, 17)
        Me.Label42.Text = "Biller Code"
        Me.txtBPayCode.Location = New System.Drawing.Point(160, 20)
        Me.txtBPayCode.Name = "txtBPayCode"
        Me.txtBPayCode.Size = New System.Drawing.Size(235, 20)
        Me.Label43.Location = New System.Drawing.Point(10, 49)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(145, 17)
        Me.Label43.Text = "Customer Prefix"
        Me.txtBPayCustPrefix.Location = New System.Drawing.Point(160, 46)
        Me.txtBPayCustPrefix.Name = "txtBPayCustPrefix"
        Me.txtBPayCustPrefix.Size = New System.Drawing.Size(235, 20)
        Me.gbBPay.Location = New System.Drawing.Point(3, 207)
        Me.gbBPay.Name = "gbBPay"
        Me.gbBPay.Size = New System.Drawing.Size(410, 80)
        Me.gbBPay.Text = "BPay"
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(446, 10)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(420, 299)
        Me.FlowLayoutPanel4.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel4.WrapContents = False
        Me.FlowLayoutPanel4.AutoSize = True
        Me.lblKindyHub.Location = New System.Drawing.Point(446, 318)
        Me.lblKindyHub.Name = "lblKindyHub"
        Me.lblKindyHub.Size = New System.Drawing.Size(145, 17)
        Me.lblKindyHub.Text = "Kindy Hub"
        Me.chkKindyHub.Location = New System.Drawing.Point(596, 315)
        Me.chkKindyHub.Name = "chkKindyHub"
        Me.chkKindyHub.Size = New System.Drawing.Size(20, 20)
        Me.chkKindyHub.UseVisualStyleBackColor = True
        Me.lblEarlyWorks.Location = New System.Drawing.Point(446, 344)
        Me.lblEarlyWorks.Name = "lblEarlyWorks"
        Me.lblEarlyWorks.Size = New System.Drawing.Size(145, 17)
        Me.lblEarlyWorks.Text = "Early Works"
        Me.chkEarlyWorks.Location = New System.Drawing.Point(596, 341)
        Me.chkEarlyWorks.Name = "chkEarlyWorks"
        Me.chkEarlyWorks.Size = New System.Drawing.Size(20, 20)
        Me.chkEarlyWorks.UseVisualStyleBackColor = True
        Me.lblSEID.Location = New System.Drawing.Point(446, 370)
        Me.lblSEID.Name = "lblSEID"
        Me.lblSEID.Size = New System.Drawing.Size(145, 17)
        Me.lblSEID.Text = "NSW SEID"
        Me.txtNSWSEID.Location = New System.Drawing.Point(596, 367)
        Me.txtNSWSEID.Name = "txtNSWSEID"
        Me.txtNSWSEID.Size = New System.Drawing.Size(250, 20)
        Me.lblQldClientKey.Location = New System.Drawing.Point(3, 6)
        Me.lblQldClientKey.Name = "lblQldClientKey"
        Me.lblQldClientKey.Size = New System.Drawing.Size(145, 17)
        Me.lblQldClientKey.Text = "QKFS Client Key"
        Me.txtQldClientKey.Location = New System.Drawing.Point(153, 3)
        Me.txtQldClientKey.Name = "txtQldClientKey"
        Me.txtQldClientKey.Size = New System.Drawing.Size(245, 20)
        Me.lblQldSecretKey.Location = New System.Drawing.Point(3, 32)
        Me.lblQldSecretKey.Name = "lblQldSecretKey"
        Me.lblQldSecretKey.Size = New System.Drawing.Size(145, 17)
        Me.lblQldSecretKey.Text = "QKFS Secret Key"
        Me.txtQldSecretKey.Location = New System.Drawing.Point(153, 29)
        Me.txtQldSecretKey.Name = "txtQldSecretKey"
        Me.txtQldSecretKey.Size = New System.Drawing.Size(245, 20)
        Me.lblQldAgreementNumber.Location = New System.Drawing.Point(3, 58)
        Me.lblQldAgreementNumber.Name = "lblQldAgreementNumber"
        Me.lblQldAgreementNumber.Size = New System.Drawing.Size(145, 17)
        Me.lblQldAgreementNumber.Text = "Agreement Number"
        Me.txtQldAgreementNumber.Location = New System.Drawing.Point(153, 55)
        Me.txtQldAgreementNumber.Name = "txtQldAgreementNumber"
        Me.txtQldAgreementNumber.Size = New System.Drawing.Size(245, 20)
        Me.lblBeneficiaryAccountNumber.Location = New System.Drawing.Point(3, 84)
        Me.lblBeneficiaryAccountNumber.Name = "lblBeneficiaryAccountNumber"
        Me.lblBeneficiaryAccountNumber.Size = New System.Drawing.Size(145, 17)
        Me.lblBeneficiaryAccountNumber.Text = "Beneficiary Account"
        Me.txtQldBeneficiaryAccountNumber.Location = New System.Drawing.Point(153, 81)
        Me.txtQldBeneficiaryAccountNumber.Name = "txtQldBeneficiaryAccountNumber"
        Me.txtQldBeneficiaryAccountNumber.Size = New System.Drawing.Size(245, 20)
        Me.lblProgramType.Location = New System.Drawing.Point(3, 110)
        Me.lblProgramType.Name = "lblProgramType"
        Me.lblProgramType.Size = New System.Drawing.Size(145, 17)
        Me.lblProgramType.Text = "Program Type"
        Me.txtQldProgramType.Location = New System.Drawing.Point(153, 107)
        Me.txtQldProgramType.Name = "txtQldProgramType"
        Me.txtQldProgramType.Size = New System.Drawing.Size(60, 20)
        Me.lblKMAccount.Location = New System.Drawing.Point(3, 136)
        Me.lblKMAccount.Name = "lblKMAccount"
        Me.lblKMAccount.Size = New System.Drawing.Size(145, 17)
        Me.lblKMAccount.Text = "Account"
        Me.cboKMAccounts.Location = New System.Drawing.Point(153, 133)
        Me.cboKMAccounts.Name = "cboKMAccounts"
        Me.cboKMAccounts.Size = New System.Drawing.Size(245, 21)
        Me.txtQldAccountName.Location = New System.Drawing.Point(153, 160)
        Me.txtQldAccountName.Name = "txtQldAccountName"
        Me.txtQldAccountName.Size = New System.Drawing.Size(180, 20)
        Me.txtQldAccountName.ReadOnly = True
        Me.butReadQKFSAccountDetails.Location = New System.Drawing.Point(339, 160)
        Me.butReadQKFSAccountDetails.Name = "butReadQKFSAccountDetails"
        Me.butReadQKFSAccountDetails.Size = New System.Drawing.Size(60, 26)
        Me.butReadQKFSAccountDetails.Text = "Read"
        Me.FlowLayoutPanel7.Location = New System.Drawing.Point(446, 393)
        Me.FlowLayoutPanel7.Name = "FlowLayoutPanel7"
        Me.FlowLayoutPanel7.Size = New System.Drawing.Size(420, 192)
        Me.FlowLayoutPanel7.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel7.WrapContents = False
        Me.FlowLayoutPanel7.AutoSize = True
        Me.tpIntegrations.Location = New System.Drawing.Point(4, 22)
        Me.tpIntegrations.Name = "tpIntegrations"
        Me.tpIntegrations.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntegrations.Size = New System.Drawing.Size(892, 606)
        Me.tpIntegrations.Text = "Integrations"
        Me.tpIntegrations.AutoScroll = True
        Me.tpIntegrations.UseVisualStyleBackColor = True
        Me.Label34.Location = New System.Drawing.Point(6, 13)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(145, 17)
        Me.Label34.Text = "Provider ID"
        Me.txtCCSProviderId.Location = New System.Drawing.Point(156, 10)
        Me.txtCCSProviderId.Name = "txtCCSProviderId"
        Me.txtCCSProviderId.Size = New System.Drawing.Size(250, 20)
        Me.lblServiceID.Location = New System.Drawing.Point(6, 39)
        Me.lblServiceID.Name = "lblServiceID"
        Me.lblServiceID.Size = New System.Drawing.Size(145, 17)
        Me.lblServiceID.Text = "Service ID"
        Me.txtServiceID.Location = New System.Drawing.Point(156, 36)
        Me.txtServiceID.Name = "txtServiceID"
        Me.txtServiceID.Size = New System.Drawing.Size(250, 20)
        Me.lblServiceType.Location = New System.Drawing.Point(6, 65)
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Size = New System.Drawing.Size(145, 17)
        Me.lblServiceType.Text = "Service Type"
        Me.txtServiceType.Location = New System.Drawing.Point(156, 62)
        Me.txtServiceType.Name = "txtServiceType"
        Me.txtServiceType.Size = New System.Drawing.Size(250, 20)
        Me.chkTrainingMode.Location = New System.Drawing.Point(6, 88)
        Me.chkTrainingMode.Name = "chkTrainingMode"
        Me.chkTrainingMode.Size = New System.Drawing.Size(250, 24)
        Me.chkTrainingMode.Text = "Training Mode"
        Me.chkTrainingMode.UseVisualStyleBackColor = True
        Me.chkCCSTestEnvironment.Location = New System.Drawing.Point(6, 118)
        Me.chkCCSTestEnvironment.Name = "chkCCSTestEnvironment"
        Me.chkCCSTestEnvironment.Size = New System.Drawing.Size(250, 24)
        Me.chkCCSTestEnvironment.Text = "CCS Test Environment"
        Me.chkCCSTestEnvironment.UseVisualStyleBackColor = True
        Me.Label65.Location = New System.Drawing.Point(10, 23)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(145, 17)
        Me.Label65.Text = "PRODA Org ID"
        Me.txtCCSDeviceOrgId.Location = New System.Drawing.Point(160, 20)
        Me.txtCCSDeviceOrgId.Name = "txtCCSDeviceOrgId"
        Me.txtCCSDeviceOrgId.Size = New System.Drawing.Size(225, 20)
        Me.Label67.Location = New System.Drawing.Point(10, 49)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(145, 17)
        Me.Label67.Text = "Device Name"
        Me.txtCCSDeviceName.Location = New System.Drawing.Point(160, 46)
        Me.txtCCSDeviceName.Name = "txtCCSDeviceName"
        Me.txtCCSDeviceName.Size = New System.Drawing.Size(225, 20)
        Me.Label66.Location = New System.Drawing.Point(10, 75)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(145, 17)
        Me.Label66.Text = "Activation Code"
        Me.txtCCSDeviceActivationCode.Location = New System.Drawing.Point(160, 72)
        Me.txtCCSDeviceActivationCode.Name = "txtCCSDeviceActivationCode"
        Me.txtCCSDeviceActivationCode.Size = New System.Drawing.Size(225, 20)
        Me.btnCCSRegisterDevice.Location = New System.Drawing.Point(10, 98)
        Me.btnCCSRegisterDevice.Name = "btnCCSRegisterDevice"
        Me.btnCCSRegisterDevice.Size = New System.Drawing.Size(120, 26)
        Me.btnCCSRegisterDevice.Text = "Register Device"
        Me.btnCCSRefreshDevice.Location = New System.Drawing.Point(136, 98)
        Me.btnCCSRefreshDevice.Name = "btnCCSRefreshDevice"
        Me.btnCCSRefreshDevice.Size = New System.Drawing.Size(120, 26)
        Me.btnCCSRefreshDevice.Text = "Refresh Device Key"
        Me.Label64.Location = New System.Drawing.Point(10, 133)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(145, 17)
        Me.Label64.Text = "Registration Status"
        Me.lblCCSDeviceRegStatus.Location = New System.Drawing.Point(160, 133)
        Me.lblCCSDeviceRegStatus.Name = "lblCCSDeviceRegStatus"
        Me.lblCCSDeviceRegStatus.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSDeviceRegStatus.Text = ""
        Me.Label63.Location = New System.Drawing.Point(10, 155)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(145, 17)
        Me.Label63.Text = "Registered Org ID"
        Me.lblCCSDeviceOrgId.Location = New System.Drawing.Point(160, 155)
        Me.lblCCSDeviceOrgId.Name = "lblCCSDeviceOrgId"
        Me.lblCCSDeviceOrgId.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSDeviceOrgId.Text = ""
        Me.Label50.Location = New System.Drawing.Point(10, 177)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(145, 17)
        Me.Label50.Text = "Registered Device"
        Me.lblCCSDeviceName.Location = New System.Drawing.Point(160, 177)
        Me.lblCCSDeviceName.Name = "lblCCSDeviceName"
        Me.lblCCSDeviceName.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSDeviceName.Text = ""
        Me.Label68.Location = New System.Drawing.Point(10, 199)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(145, 17)
        Me.Label68.Text = "Key Expiry"
        Me.lblCCSDeviceKeyExpiry.Location = New System.Drawing.Point(160, 199)
        Me.lblCCSDeviceKeyExpiry.Name = "lblCCSDeviceKeyExpiry"
        Me.lblCCSDeviceKeyExpiry.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSDeviceKeyExpiry.Text = ""
        Me.Label36.Location = New System.Drawing.Point(10, 221)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(145, 17)
        Me.Label36.Text = "Device Expiry"
        Me.lblCCSDeviceExpiryOn.Location = New System.Drawing.Point(160, 221)
        Me.lblCCSDeviceExpiryOn.Name = "lblCCSDeviceExpiryOn"
        Me.lblCCSDeviceExpiryOn.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSDeviceExpiryOn.Text = ""
        Me.Label37.Location = New System.Drawing.Point(10, 243)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(145, 17)
        Me.Label37.Text = "Last Updated"
        Me.lblCCSPRODADeviceLastestUpdate.Location = New System.Drawing.Point(160, 243)
        Me.lblCCSPRODADeviceLastestUpdate.Name = "lblCCSPRODADeviceLastestUpdate"
        Me.lblCCSPRODADeviceLastestUpdate.Size = New System.Drawing.Size(240, 17)
        Me.lblCCSPRODADeviceLastestUpdate.Text = ""
        Me.lblCCSRegistrationResponse.Location = New System.Drawing.Point(10, 262)
        Me.lblCCSRegistrationResponse.Name = "lblCCSRegistrationResponse"
        Me.lblCCSRegistrationResponse.Size = New System.Drawing.Size(380, 20)
        Me.gbCSSDeviceRegistration.Location = New System.Drawing.Point(3, 3)
        Me.gbCSSDeviceRegistration.Name = "gbCSSDeviceRegistration"
        Me.gbCSSDeviceRegistration.Size = New System.Drawing.Size(400, 296)
        Me.gbCSSDeviceRegistration.Text = "PRODA Device"
        Me.FlowLayoutPanel6.Location = New System.Drawing.Point(446, 10)
        Me.FlowLayoutPanel6.Name = "FlowLayoutPanel6"
        Me.FlowLayoutPanel6.Size = New System.Drawing.Size(420, 311)
        Me.FlowLayoutPanel6.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel6.WrapContents = False
        Me.FlowLayoutPanel6.AutoSize = True
        Me.tpCCS.Location = New System.Drawing.Point(4, 22)
        Me.tpCCS.Name = "tpCCS"
        Me.tpCCS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCCS.Size = New System.Drawing.Size(892, 606)
        Me.tpCCS.Text = "CCS"
        Me.tpCCS.AutoScroll = True
        Me.tpCCS.UseVisualStyleBackColor = True
        Me.Label62.Location = New System.Drawing.Point(6, 13)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(145, 17)
        Me.Label62.Text = "Customer ID"
        Me.txtEziCustomerId.Location = New System.Drawing.Point(156, 10)
        Me.txtEziCustomerId.Name = "txtEziCustomerId"
        Me.txtEziCustomerId.Size = New System.Drawing.Size(250, 20)
        Me.txtEziCustomerId.ReadOnly = True
        Me.Label61.Location = New System.Drawing.Point(6, 39)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(145, 17)
        Me.Label61.Text = "Customer Reference"
        Me.txtEziReference.Location = New System.Drawing.Point(156, 36)
        Me.txtEziReference.Name = "txtEziReference"
        Me.txtEziReference.Size = New System.Drawing.Size(250, 20)
        Me.txtEziReference.ReadOnly = True
        Me.Label60.Location = New System.Drawing.Point(6, 65)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(145, 17)
        Me.Label60.Text = "Payment Method"
        Me.rbBankAccount.Location = New System.Drawing.Point(156, 62)
        Me.rbBankAccount.Name = "rbBankAccount"
        Me.rbBankAccount.Size = New System.Drawing.Size(100, 24)
        Me.rbBankAccount.Text = "Bank Account"
        Me.rbBankAccount.UseVisualStyleBackColor = True
        Me.rbCreditCard.Location = New System.Drawing.Point(262, 62)
        Me.rbCreditCard.Name = "rbCreditCard"
        Me.rbCreditCard.Size = New System.Drawing.Size(100, 24)
        Me.rbCreditCard.Text = "Credit Card"
        Me.rbCreditCard.UseVisualStyleBackColor = True
        Me.txtBankAccName.Location = New System.Drawing.Point(10, 20)
        Me.txtBankAccName.Name = "txtBankAccName"
        Me.txtBankAccName.Size = New System.Drawing.Size(250, 20)
        Me.txtBSB.Location = New System.Drawing.Point(10, 46)
        Me.txtBSB.Name = "txtBSB"
        Me.txtBSB.Size = New System.Drawing.Size(80, 20)
        Me.txtBankAccNo.Location = New System.Drawing.Point(10, 72)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Size = New System.Drawing.Size(150, 20)
        Me.gbBankDetails.Location = New System.Drawing.Point(6, 92)
        Me.gbBankDetails.Name = "gbBankDetails"
        Me.gbBankDetails.Size = New System.Drawing.Size(420, 106)
        Me.gbBankDetails.Text = "Bank Account (Name, BSB, Number)"
        Me.txtCCName.Location = New System.Drawing.Point(10, 20)
        Me.txtCCName.Name = "txtCCName"
        Me.txtCCName.Size = New System.Drawing.Size(250, 20)
        Me.txtCCNo.Location = New System.Drawing.Point(10, 46)
        Me.txtCCNo.Name = "txtCCNo"
        Me.txtCCNo.Size = New System.Drawing.Size(150, 20)
        Me.txtCCNo.Mask = "0000 0000 0000 0000"
        Me.txtCCExpiryMonth.Location = New System.Drawing.Point(10, 72)
        Me.txtCCExpiryMonth.Name = "txtCCExpiryMonth"
        Me.txtCCExpiryMonth.Size = New System.Drawing.Size(30, 20)
        Me.txtCCExpiryMonth.Mask = "00"
        Me.txtCCExpiryYear.Location = New System.Drawing.Point(46, 72)
        Me.txtCCExpiryYear.Name = "txtCCExpiryYear"
        Me.txtCCExpiryYear.Size = New System.Drawing.Size(50, 20)
        Me.txtCCExpiryYear.Mask = "0000"
        Me.gbCCDetails.Location = New System.Drawing.Point(6, 204)
        Me.gbCCDetails.Name = "gbCCDetails"
        Me.gbCCDetails.Size = New System.Drawing.Size(420, 112)
        Me.gbCCDetails.Text = "Credit Card (Name, Number, Expiry Month and Year)"
        Me.btnCustomerPaymentUpload.Location = New System.Drawing.Point(6, 322)
        Me.btnCustomerPaymentUpload.Name = "btnCustomerPaymentUpload"
        Me.btnCustomerPaymentUpload.Size = New System.Drawing.Size(180, 26)
        Me.btnCustomerPaymentUpload.Text = "Upload Payment Details"
        Me.lblEziDebitStatus.Location = New System.Drawing.Point(10, 3)
        Me.lblEziDebitStatus.Name = "lblEziDebitStatus"
        Me.lblEziDebitStatus.Size = New System.Drawing.Size(380, 20)
        Me.pnEziDebitStatusPanel.Location = New System.Drawing.Point(6, 354)
        Me.pnEziDebitStatusPanel.Name = "pnEziDebitStatusPanel"
        Me.pnEziDebitStatusPanel.Size = New System.Drawing.Size(420, 32)
        Me.tpEziDebit.Location = New System.Drawing.Point(4, 22)
        Me.tpEziDebit.Name = "tpEziDebit"
        Me.tpEziDebit.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEziDebit.Size = New System.Drawing.Size(892, 606)
        Me.tpEziDebit.Text = "DordaNia Account"
        Me.tpEziDebit.AutoScroll = True
        Me.tpEziDebit.UseVisualStyleBackColor = True
        Me.lblInclusionSupport.Location = New System.Drawing.Point(6, 13)
        Me.lblInclusionSupport.Name = "lblInclusionSupport"
        Me.lblInclusionSupport.Size = New System.Drawing.Size(145, 17)
        Me.lblInclusionSupport.Text = "Enable Inclusion Support"
        Me.chkEnableInclusionSupport.Location = New System.Drawing.Point(156, 10)
        Me.chkEnableInclusionSupport.Name = "chkEnableInclusionSupport"
        Me.chkEnableInclusionSupport.Size = New System.Drawing.Size(20, 20)
        Me.chkEnableInclusionSupport.UseVisualStyleBackColor = True
        Me.tpISS.Location = New System.Drawing.Point(4, 22)
        Me.tpISS.Name = "tpISS"
        Me.tpISS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpISS.Size = New System.Drawing.Size(892, 606)
        Me.tpISS.Text = "Inclusion Support"
        Me.tpISS.AutoScroll = True
        Me.tpISS.UseVisualStyleBackColor = True
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(900, 632)
        Me.btnSave.Location = New System.Drawing.Point(700, 646)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 30)
        Me.btnSave.Text = "Save"
        Me.btnClose.Location = New System.Drawing.Point(806, 646)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 30)
        Me.btnClose.Text = "Close"
        Me.cmbCentreType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCentreType.Items.AddRange(New Object() {"Long Day Care", "Outside School Hours Care", "Occasional Care", "Pre School", "Family Day Care", "Nanny"})
        Me.cboKMAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lnkShowPasswordProxy.TabStop = True
        Me.lnkShowPassword_Email.TabStop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(912, 684)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmCentreDetails"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Centre Details"
        Me.tpISS.ResumeLayout(False)
        Me.tpISS.PerformLayout()
        Me.pnEziDebitStatusPanel.ResumeLayout(False)
        Me.pnEziDebitStatusPanel.PerformLayout()
        Me.gbCCDetails.ResumeLayout(False)
        Me.gbCCDetails.PerformLayout()
        Me.gbBankDetails.ResumeLayout(False)
        Me.gbBankDetails.PerformLayout()
        Me.tpEziDebit.ResumeLayout(False)
        Me.tpEziDebit.PerformLayout()
        Me.gbCSSDeviceRegistration.ResumeLayout(False)
        Me.gbCSSDeviceRegistration.PerformLayout()
        Me.FlowLayoutPanel6.ResumeLayout(False)
        Me.FlowLayoutPanel6.PerformLayout()
        Me.tpCCS.ResumeLayout(False)
        Me.tpCCS.PerformLayout()
        Me.FlowLayoutPanel7.ResumeLayout(False)
        Me.FlowLayoutPanel7.PerformLayout()
        Me.gbBPay.ResumeLayout(False)
        Me.gbBPay.PerformLayout()
        Me.grpBookings.ResumeLayout(False)
        Me.grpBookings.PerformLayout()
        Me.grpKioskOptions.ResumeLayout(False)
        Me.grpKioskOptions.PerformLayout()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.gboxChildcareEasyPay.ResumeLayout(False)
        Me.gboxChildcareEasyPay.PerformLayout()
        Me.gboxEzyPay.ResumeLayout(False)
        Me.gboxEzyPay.PerformLayout()
        Me.gboxEziDebit.ResumeLayout(False)
        Me.gboxEziDebit.PerformLayout()
        Me.pnPaymentTypes.ResumeLayout(False)
        Me.pnPaymentTypes.PerformLayout()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.tpIntegrations.ResumeLayout(False)
        Me.tpIntegrations.PerformLayout()
        Me.tpKindyFunding.ResumeLayout(False)
        Me.tpKindyFunding.PerformLayout()
        Me.tpImages.ResumeLayout(False)
        Me.tpImages.PerformLayout()
        Me.gbMailTypeSendGrid.ResumeLayout(False)
        Me.gbMailTypeSendGrid.PerformLayout()
        Me.gbMailTypeSmtpServer.ResumeLayout(False)
        Me.gbMailTypeSmtpServer.PerformLayout()
        Me.pnMailTypes.ResumeLayout(False)
        Me.pnMailTypes.PerformLayout()
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.FlowLayoutPanel5.PerformLayout()
        Me.gbEmailProxySettings.ResumeLayout(False)
        Me.gbEmailProxySettings.PerformLayout()
        Me.tpInternetSettings.ResumeLayout(False)
        Me.tpInternetSettings.PerformLayout()
        Me.tpCCMS.ResumeLayout(False)
        Me.tpCCMS.PerformLayout()
        Me.tpGeneral.ResumeLayout(False)
        Me.tpGeneral.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabControl1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
