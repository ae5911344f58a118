Partial Class frmChildren
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim grdEnrolments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChildren))
        Dim gdxImmLog_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gdxImmunisations_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdBookings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPersonal = New System.Windows.Forms.TabPage()
        Me.butCopyChildGuid = New System.Windows.Forms.Button()
        Me.lblDisplayChildGuid = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkIsSchoolAge = New System.Windows.Forms.CheckBox()
        Me.chkNotEstimateFeeRelief = New System.Windows.Forms.CheckBox()
        Me.chkIsEligibleForPreSchoolHours = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtEstimatedHours = New System.Windows.Forms.TextBox()
        Me.txtEstimatedPercentage = New System.Windows.Forms.TextBox()
        Me.gbChildDetails = New System.Windows.Forms.GroupBox()
        Me.chkEarlyWorks = New System.Windows.Forms.CheckBox()
        Me.txtChildsPhone = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.chkNonEnglish = New System.Windows.Forms.CheckBox()
        Me.chkDisabilities = New System.Windows.Forms.CheckBox()
        Me.chkCourtOrderInPlace = New System.Windows.Forms.CheckBox()
        Me.chkSocialMedia = New System.Windows.Forms.CheckBox()
        Me.chkObservations = New System.Windows.Forms.CheckBox()
        Me.chkStartStrong = New System.Windows.Forms.CheckBox()
        Me.cmbChildGroups = New System.Windows.Forms.ComboBox()
        Me.lblChildGroup = New System.Windows.Forms.Label()
        Me.chkKindyHubFlag = New System.Windows.Forms.CheckBox()
        Me.cmbSchool = New System.Windows.Forms.ComboBox()
        Me.lblSchool = New System.Windows.Forms.Label()
        Me.lblNonEnglish = New System.Windows.Forms.Label()
        Me.lblDisabilities = New System.Windows.Forms.Label()
        Me.cmbNonEnglish = New System.Windows.Forms.ComboBox()
        Me.cmbDisabilities = New System.Windows.Forms.ComboBox()
        Me.butToday = New System.Windows.Forms.Button()
        Me.txtEnrolmentLastUpdated = New System.Windows.Forms.TextBox()
        Me.lblEnrolmentLastUpdated = New System.Windows.Forms.Label()
        Me.cmbReligion = New System.Windows.Forms.ComboBox()
        Me.grpAttendance = New System.Windows.Forms.GroupBox()
        Me.lblLastDay = New System.Windows.Forms.Label()
        Me.lblFirstDay = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.grpMaleFemale = New System.Windows.Forms.GroupBox()
        Me.rdoNotStated = New System.Windows.Forms.RadioButton()
        Me.rdoNonBinary = New System.Windows.Forms.RadioButton()
        Me.rdoFemale = New System.Windows.Forms.RadioButton()
        Me.rdoMale = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblChildsAge = New System.Windows.Forms.Label()
        Me.lblCRNTick = New System.Windows.Forms.Label()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.cmbIndigenous = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbFamily = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.txtChildFirstname = New System.Windows.Forms.TextBox()
        Me.txtChildSurname = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabEnrolments = New System.Windows.Forms.TabPage()
        Me.grdEnrolments = New Janus.Windows.GridEX.GridEX()
        Me.TabWaitingList = New System.Windows.Forms.TabPage()
        Me.dtpWaitingListRequired = New System.Windows.Forms.DateTimePicker()
        Me.dtpWaitingListApplied = New System.Windows.Forms.DateTimePicker()
        Me.txtDateRequired = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDateApplied = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtWaitListComments = New System.Windows.Forms.TextBox()
        Me.btnWaitListAdd = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DayName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassSessionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblWaitingListUnsaved = New System.Windows.Forms.Label()
        Me.cmbPriority = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabHealth = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAllergies = New System.Windows.Forms.TextBox()
        Me.txtMedication = New System.Windows.Forms.TextBox()
        Me.TabImm = New System.Windows.Forms.TabPage()
        Me.butPrintImmLog = New System.Windows.Forms.Button()
        Me.gdxImmLog = New Janus.Windows.GridEX.GridEX()
        Me.butPrintImmRecord = New System.Windows.Forms.Button()
        Me.txtImmWarning = New System.Windows.Forms.TextBox()
        Me.lblImmNotes = New System.Windows.Forms.Label()
        Me.txtImmNotes = New System.Windows.Forms.TextBox()
        Me.butClearImm = New System.Windows.Forms.Button()
        Me.gdxImmunisations = New Janus.Windows.GridEX.GridEX()
        Me.lblImmunisationCurrentAge = New System.Windows.Forms.Label()
        Me.TabNotes = New System.Windows.Forms.TabPage()
        Me.lblChildGuid = New System.Windows.Forms.Label()
        Me.lblFamilyGuid = New System.Windows.Forms.Label()
        Me.txtChildGuid = New System.Windows.Forms.TextBox()
        Me.txtFamilyGuid = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.TabTransport = New System.Windows.Forms.TabPage()
        Me.grpTransportComment = New System.Windows.Forms.GroupBox()
        Me.lblTransportComment = New System.Windows.Forms.Label()
        Me.txtTransportRollComment = New System.Windows.Forms.TextBox()
        Me.KmGroupBox1 = New EVNEFEN.KMGroupBox()
        Me.btnBookingInsert = New System.Windows.Forms.Button()
        Me.btnBookingDelete = New System.Windows.Forms.Button()
        Me.grdBookings = New Janus.Windows.GridEX.GridEX()
        Me.TabQKFS = New System.Windows.Forms.TabPage()
        Me.lblTransitionToSchool = New System.Windows.Forms.Label()
        Me.cboQKFS_TransitionSchoolType = New System.Windows.Forms.ComboBox()
        Me.cboQKFS_TemporaryResidentVisa = New System.Windows.Forms.ComboBox()
        Me.chkQKFS_TemporaryResidentVisa = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDisplayPercentage = New System.Windows.Forms.TextBox()
        Me.txtChildAccsStartDate = New System.Windows.Forms.TextBox()
        Me.lblChildAccsStartDate = New System.Windows.Forms.Label()
        Me.txtchildFormalProtectionCareStartDate = New System.Windows.Forms.TextBox()
        Me.lblchildFormalProtectionCareStartDate = New System.Windows.Forms.Label()
        Me.lblParentGapFeeIfAny = New System.Windows.Forms.Label()
        Me.txtchildKinshipCareStartDate = New System.Windows.Forms.TextBox()
        Me.lblchildKinshipCareStartDate = New System.Windows.Forms.Label()
        Me.txtchildDiscretionaryStartDate = New System.Windows.Forms.TextBox()
        Me.lblchildDiscretionaryStartDate = New System.Windows.Forms.Label()
        Me.txtchildDeptVeteranAffairsCardStartDate = New System.Windows.Forms.TextBox()
        Me.lblchildDeptVeteranAffairsCardStartDate = New System.Windows.Forms.Label()
        Me.txtChildHealthCareCardStartDate = New System.Windows.Forms.TextBox()
        Me.lblchildHealthCareCardStartDate = New System.Windows.Forms.Label()
        Me.chkQKFS_ChildFamilyTaxBenefitB = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_ChildFamilyTaxBenefitA = New System.Windows.Forms.CheckBox()
        Me.chkChildDeptVeteranAffairsCard = New System.Windows.Forms.CheckBox()
        Me.chkChildHealthCareCard = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_childFormalProtectionCare = New System.Windows.Forms.CheckBox()
        Me.cboQKFS_RefugeeOrHumanitarianVisa = New System.Windows.Forms.ComboBox()
        Me.lblQKFSDailyAmount = New System.Windows.Forms.Label()
        Me.txtQKFSDailyAmount = New System.Windows.Forms.TextBox()
        Me.chkQKFS_RefugeeOrHumanitarianVisa = New System.Windows.Forms.CheckBox()
        Me.lblQKFS_Heading = New System.Windows.Forms.Label()
        Me.chkQKFS_ChildRepeating = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_Discretionary = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_MultiBrithChild = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_KinshipCare = New System.Windows.Forms.CheckBox()
        Me.chkQKFS_Include = New System.Windows.Forms.CheckBox()
        Me.chkQKFSACCS = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ChildName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildrenGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.butBond = New System.Windows.Forms.Button()
        Me.FaCSIAEntlAdjustCPOFR1 = New CCMSCPOFRInterface.FaCSIAEntlAdjustCPOFR()
        Me.butCopyToNewCentre = New System.Windows.Forms.Button()
        Me.butLookup = New System.Windows.Forms.Button()
        Me.butRestore = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.TabPersonal.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbChildDetails.SuspendLayout()
        Me.grpAttendance.SuspendLayout()
        Me.grpMaleFemale.SuspendLayout()
        Me.TabEnrolments.SuspendLayout()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabWaitingList.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabHealth.SuspendLayout()
        Me.TabImm.SuspendLayout()
        CType(Me.gdxImmLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdxImmunisations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabNotes.SuspendLayout()
        Me.TabTransport.SuspendLayout()
        Me.grpTransportComment.SuspendLayout()
        Me.KmGroupBox1.SuspendLayout()
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabQKFS.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPersonal)
        Me.TabControl1.Controls.Add(Me.TabEnrolments)
        Me.TabControl1.Controls.Add(Me.TabWaitingList)
        Me.TabControl1.Controls.Add(Me.TabHealth)
        Me.TabControl1.Controls.Add(Me.TabImm)
        Me.TabControl1.Controls.Add(Me.TabNotes)
        Me.TabControl1.Controls.Add(Me.TabTransport)
        Me.TabControl1.Controls.Add(Me.TabQKFS)
        Me.TabControl1.Location = New System.Drawing.Point(245, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(848, 476)
        Me.TabControl1.TabIndex = 0
        '
        'TabPersonal
        '
        Me.TabPersonal.Controls.Add(Me.butCopyChildGuid)
        Me.TabPersonal.Controls.Add(Me.lblDisplayChildGuid)
        Me.TabPersonal.Controls.Add(Me.GroupBox1)
        Me.TabPersonal.Controls.Add(Me.gbChildDetails)
        Me.TabPersonal.Location = New System.Drawing.Point(4, 22)
        Me.TabPersonal.Name = "TabPersonal"
        Me.TabPersonal.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPersonal.Size = New System.Drawing.Size(840, 450)
        Me.TabPersonal.TabIndex = 0
        Me.TabPersonal.Text = "Personal"
        Me.TabPersonal.UseVisualStyleBackColor = True
        '
        'butCopyChildGuid
        '
        Me.butCopyChildGuid.Location = New System.Drawing.Point(777, 3)
        Me.butCopyChildGuid.Name = "butCopyChildGuid"
        Me.butCopyChildGuid.Size = New System.Drawing.Size(60, 23)
        Me.butCopyChildGuid.TabIndex = 41
        Me.butCopyChildGuid.Text = "Copy"
        Me.butCopyChildGuid.UseVisualStyleBackColor = True
        '
        'lblDisplayChildGuid
        '
        Me.lblDisplayChildGuid.AutoSize = True
        Me.lblDisplayChildGuid.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblDisplayChildGuid.Location = New System.Drawing.Point(543, 3)
        Me.lblDisplayChildGuid.Name = "lblDisplayChildGuid"
        Me.lblDisplayChildGuid.Size = New System.Drawing.Size(29, 13)
        Me.lblDisplayChildGuid.TabIndex = 39
        Me.lblDisplayChildGuid.Text = "Guid"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkIsSchoolAge)
        Me.GroupBox1.Controls.Add(Me.chkNotEstimateFeeRelief)
        Me.GroupBox1.Controls.Add(Me.chkIsEligibleForPreSchoolHours)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtEstimatedHours)
        Me.GroupBox1.Controls.Add(Me.txtEstimatedPercentage)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 355)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(772, 53)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fortnightly Fee Relief Estimates"
        '
        'chkIsSchoolAge
        '
        Me.chkIsSchoolAge.AutoSize = True
        Me.chkIsSchoolAge.Location = New System.Drawing.Point(496, 23)
        Me.chkIsSchoolAge.Name = "chkIsSchoolAge"
        Me.chkIsSchoolAge.Size = New System.Drawing.Size(81, 17)
        Me.chkIsSchoolAge.TabIndex = 39
        Me.chkIsSchoolAge.Text = "School Age"
        Me.chkIsSchoolAge.UseVisualStyleBackColor = True
        Me.chkIsSchoolAge.Visible = False
        '
        'chkNotEstimateFeeRelief
        '
        Me.chkNotEstimateFeeRelief.AutoSize = True
        Me.chkNotEstimateFeeRelief.Location = New System.Drawing.Point(605, 24)
        Me.chkNotEstimateFeeRelief.Name = "chkNotEstimateFeeRelief"
        Me.chkNotEstimateFeeRelief.Size = New System.Drawing.Size(160, 17)
        Me.chkNotEstimateFeeRelief.TabIndex = 35
        Me.chkNotEstimateFeeRelief.Text = "Do NOT Estimate Fee Relief"
        Me.chkNotEstimateFeeRelief.UseVisualStyleBackColor = True
        '
        'chkIsEligibleForPreSchoolHours
        '
        Me.chkIsEligibleForPreSchoolHours.AutoSize = True
        Me.chkIsEligibleForPreSchoolHours.Enabled = False
        Me.chkIsEligibleForPreSchoolHours.Location = New System.Drawing.Point(336, 24)
        Me.chkIsEligibleForPreSchoolHours.Name = "chkIsEligibleForPreSchoolHours"
        Me.chkIsEligibleForPreSchoolHours.Size = New System.Drawing.Size(145, 17)
        Me.chkIsEligibleForPreSchoolHours.TabIndex = 34
        Me.chkIsEligibleForPreSchoolHours.Text = "Pre School Hours Eligible"
        Me.chkIsEligibleForPreSchoolHours.UseVisualStyleBackColor = True
        Me.chkIsEligibleForPreSchoolHours.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(161, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(94, 13)
        Me.Label23.TabIndex = 33
        Me.Label23.Text = "Max Eligible Hours"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 32
        Me.Label22.Text = "Percentage"
        '
        'txtEstimatedHours
        '
        Me.txtEstimatedHours.Location = New System.Drawing.Point(261, 22)
        Me.txtEstimatedHours.Name = "txtEstimatedHours"
        Me.txtEstimatedHours.Size = New System.Drawing.Size(62, 20)
        Me.txtEstimatedHours.TabIndex = 6
        '
        'txtEstimatedPercentage
        '
        Me.txtEstimatedPercentage.Location = New System.Drawing.Point(93, 23)
        Me.txtEstimatedPercentage.Name = "txtEstimatedPercentage"
        Me.txtEstimatedPercentage.Size = New System.Drawing.Size(62, 20)
        Me.txtEstimatedPercentage.TabIndex = 5
        '
        'gbChildDetails
        '
        Me.gbChildDetails.Controls.Add(Me.chkEarlyWorks)
        Me.gbChildDetails.Controls.Add(Me.txtChildsPhone)
        Me.gbChildDetails.Controls.Add(Me.Label13)
        Me.gbChildDetails.Controls.Add(Me.chkNonEnglish)
        Me.gbChildDetails.Controls.Add(Me.chkDisabilities)
        Me.gbChildDetails.Controls.Add(Me.chkCourtOrderInPlace)
        Me.gbChildDetails.Controls.Add(Me.chkSocialMedia)
        Me.gbChildDetails.Controls.Add(Me.chkObservations)
        Me.gbChildDetails.Controls.Add(Me.chkStartStrong)
        Me.gbChildDetails.Controls.Add(Me.cmbChildGroups)
        Me.gbChildDetails.Controls.Add(Me.lblChildGroup)
        Me.gbChildDetails.Controls.Add(Me.chkKindyHubFlag)
        Me.gbChildDetails.Controls.Add(Me.cmbSchool)
        Me.gbChildDetails.Controls.Add(Me.lblSchool)
        Me.gbChildDetails.Controls.Add(Me.lblNonEnglish)
        Me.gbChildDetails.Controls.Add(Me.lblDisabilities)
        Me.gbChildDetails.Controls.Add(Me.cmbNonEnglish)
        Me.gbChildDetails.Controls.Add(Me.cmbDisabilities)
        Me.gbChildDetails.Controls.Add(Me.butToday)
        Me.gbChildDetails.Controls.Add(Me.txtEnrolmentLastUpdated)
        Me.gbChildDetails.Controls.Add(Me.lblEnrolmentLastUpdated)
        Me.gbChildDetails.Controls.Add(Me.cmbReligion)
        Me.gbChildDetails.Controls.Add(Me.grpAttendance)
        Me.gbChildDetails.Controls.Add(Me.grpMaleFemale)
        Me.gbChildDetails.Controls.Add(Me.Label10)
        Me.gbChildDetails.Controls.Add(Me.lblChildsAge)
        Me.gbChildDetails.Controls.Add(Me.lblCRNTick)
        Me.gbChildDetails.Controls.Add(Me.chkActive)
        Me.gbChildDetails.Controls.Add(Me.cmbIndigenous)
        Me.gbChildDetails.Controls.Add(Me.Label6)
        Me.gbChildDetails.Controls.Add(Me.cmbFamily)
        Me.gbChildDetails.Controls.Add(Me.Label1)
        Me.gbChildDetails.Controls.Add(Me.txtDOB)
        Me.gbChildDetails.Controls.Add(Me.txtCRN)
        Me.gbChildDetails.Controls.Add(Me.txtChildFirstname)
        Me.gbChildDetails.Controls.Add(Me.txtChildSurname)
        Me.gbChildDetails.Controls.Add(Me.Label5)
        Me.gbChildDetails.Controls.Add(Me.Label4)
        Me.gbChildDetails.Controls.Add(Me.Label3)
        Me.gbChildDetails.Controls.Add(Me.Label2)
        Me.gbChildDetails.Location = New System.Drawing.Point(16, 17)
        Me.gbChildDetails.Name = "gbChildDetails"
        Me.gbChildDetails.Size = New System.Drawing.Size(772, 332)
        Me.gbChildDetails.TabIndex = 0
        Me.gbChildDetails.TabStop = False
        Me.gbChildDetails.Text = "Child"
        '
        'chkEarlyWorks
        '
        Me.chkEarlyWorks.AutoSize = True
        Me.chkEarlyWorks.Location = New System.Drawing.Point(418, 201)
        Me.chkEarlyWorks.Name = "chkEarlyWorks"
        Me.chkEarlyWorks.Size = New System.Drawing.Size(83, 17)
        Me.chkEarlyWorks.TabIndex = 50
        Me.chkEarlyWorks.Text = "Early Works"
        Me.chkEarlyWorks.UseVisualStyleBackColor = True
        Me.chkEarlyWorks.Visible = False
        '
        'txtChildsPhone
        '
        Me.txtChildsPhone.Location = New System.Drawing.Point(93, 168)
        Me.txtChildsPhone.MaxLength = 10
        Me.txtChildsPhone.Name = "txtChildsPhone"
        Me.txtChildsPhone.Size = New System.Drawing.Size(95, 20)
        Me.txtChildsPhone.TabIndex = 48
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 171)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 49
        Me.Label13.Text = "Phone"
        '
        'chkNonEnglish
        '
        Me.chkNonEnglish.AutoSize = True
        Me.chkNonEnglish.Location = New System.Drawing.Point(93, 236)
        Me.chkNonEnglish.Name = "chkNonEnglish"
        Me.chkNonEnglish.Size = New System.Drawing.Size(192, 17)
        Me.chkNonEnglish.TabIndex = 47
        Me.chkNonEnglish.Text = "Non English Speaking Background"
        Me.chkNonEnglish.UseVisualStyleBackColor = True
        '
        'chkDisabilities
        '
        Me.chkDisabilities.AutoSize = True
        Me.chkDisabilities.Location = New System.Drawing.Point(93, 214)
        Me.chkDisabilities.Name = "chkDisabilities"
        Me.chkDisabilities.Size = New System.Drawing.Size(160, 17)
        Me.chkDisabilities.TabIndex = 46
        Me.chkDisabilities.Text = "Has a Diagnosed Disabilities"
        Me.chkDisabilities.UseVisualStyleBackColor = True
        '
        'chkCourtOrderInPlace
        '
        Me.chkCourtOrderInPlace.AutoSize = True
        Me.chkCourtOrderInPlace.Location = New System.Drawing.Point(93, 299)
        Me.chkCourtOrderInPlace.Name = "chkCourtOrderInPlace"
        Me.chkCourtOrderInPlace.Size = New System.Drawing.Size(135, 17)
        Me.chkCourtOrderInPlace.TabIndex = 45
        Me.chkCourtOrderInPlace.Text = "Has Active Court Order"
        Me.chkCourtOrderInPlace.UseVisualStyleBackColor = True
        '
        'chkSocialMedia
        '
        Me.chkSocialMedia.AutoSize = True
        Me.chkSocialMedia.Location = New System.Drawing.Point(93, 278)
        Me.chkSocialMedia.Name = "chkSocialMedia"
        Me.chkSocialMedia.Size = New System.Drawing.Size(188, 17)
        Me.chkSocialMedia.TabIndex = 44
        Me.chkSocialMedia.Text = "Allow Photos/Videos Social Media"
        Me.chkSocialMedia.UseVisualStyleBackColor = True
        '
        'chkObservations
        '
        Me.chkObservations.AutoSize = True
        Me.chkObservations.Location = New System.Drawing.Point(93, 256)
        Me.chkObservations.Name = "chkObservations"
        Me.chkObservations.Size = New System.Drawing.Size(204, 17)
        Me.chkObservations.TabIndex = 43
        Me.chkObservations.Text = "Allow Photos/Videos for Observations"
        Me.chkObservations.UseVisualStyleBackColor = True
        '
        'chkStartStrong
        '
        Me.chkStartStrong.AutoSize = True
        Me.chkStartStrong.Location = New System.Drawing.Point(418, 178)
        Me.chkStartStrong.Name = "chkStartStrong"
        Me.chkStartStrong.Size = New System.Drawing.Size(79, 17)
        Me.chkStartStrong.TabIndex = 42
        Me.chkStartStrong.Text = "Start Stong"
        Me.chkStartStrong.UseVisualStyleBackColor = True
        Me.chkStartStrong.Visible = False
        '
        'cmbChildGroups
        '
        Me.cmbChildGroups.FormattingEnabled = True
        Me.cmbChildGroups.Location = New System.Drawing.Point(496, 133)
        Me.cmbChildGroups.Name = "cmbChildGroups"
        Me.cmbChildGroups.Size = New System.Drawing.Size(147, 21)
        Me.cmbChildGroups.TabIndex = 41
        '
        'lblChildGroup
        '
        Me.lblChildGroup.AutoSize = True
        Me.lblChildGroup.Location = New System.Drawing.Point(416, 133)
        Me.lblChildGroup.Name = "lblChildGroup"
        Me.lblChildGroup.Size = New System.Drawing.Size(67, 13)
        Me.lblChildGroup.TabIndex = 40
        Me.lblChildGroup.Text = "Child Groups"
        '
        'chkKindyHubFlag
        '
        Me.chkKindyHubFlag.AutoSize = True
        Me.chkKindyHubFlag.Location = New System.Drawing.Point(418, 158)
        Me.chkKindyHubFlag.Name = "chkKindyHubFlag"
        Me.chkKindyHubFlag.Size = New System.Drawing.Size(75, 17)
        Me.chkKindyHubFlag.TabIndex = 39
        Me.chkKindyHubFlag.Text = "Kindy Hub"
        Me.chkKindyHubFlag.UseVisualStyleBackColor = True
        Me.chkKindyHubFlag.Visible = False
        '
        'cmbSchool
        '
        Me.cmbSchool.FormattingEnabled = True
        Me.cmbSchool.Location = New System.Drawing.Point(93, 100)
        Me.cmbSchool.Name = "cmbSchool"
        Me.cmbSchool.Size = New System.Drawing.Size(270, 21)
        Me.cmbSchool.TabIndex = 38
        '
        'lblSchool
        '
        Me.lblSchool.AutoSize = True
        Me.lblSchool.Location = New System.Drawing.Point(8, 107)
        Me.lblSchool.Name = "lblSchool"
        Me.lblSchool.Size = New System.Drawing.Size(40, 13)
        Me.lblSchool.TabIndex = 37
        Me.lblSchool.Text = "School"
        '
        'lblNonEnglish
        '
        Me.lblNonEnglish.AutoSize = True
        Me.lblNonEnglish.Location = New System.Drawing.Point(493, 267)
        Me.lblNonEnglish.Name = "lblNonEnglish"
        Me.lblNonEnglish.Size = New System.Drawing.Size(173, 13)
        Me.lblNonEnglish.TabIndex = 36
        Me.lblNonEnglish.Text = "Non English Speaking Background"
        Me.lblNonEnglish.Visible = False
        '
        'lblDisabilities
        '
        Me.lblDisabilities.AutoSize = True
        Me.lblDisabilities.Location = New System.Drawing.Point(494, 294)
        Me.lblDisabilities.Name = "lblDisabilities"
        Me.lblDisabilities.Size = New System.Drawing.Size(141, 13)
        Me.lblDisabilities.TabIndex = 35
        Me.lblDisabilities.Text = "Has a Diagnosed Disabilities"
        Me.lblDisabilities.Visible = False
        '
        'cmbNonEnglish
        '
        Me.cmbNonEnglish.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbNonEnglish.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbNonEnglish.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNonEnglish.FormattingEnabled = True
        Me.cmbNonEnglish.Items.AddRange(New Object() {"", "No", "Yes"})
        Me.cmbNonEnglish.Location = New System.Drawing.Point(686, 265)
        Me.cmbNonEnglish.MaxLength = 50
        Me.cmbNonEnglish.Name = "cmbNonEnglish"
        Me.cmbNonEnglish.Size = New System.Drawing.Size(80, 21)
        Me.cmbNonEnglish.Sorted = True
        Me.cmbNonEnglish.TabIndex = 34
        Me.cmbNonEnglish.Visible = False
        '
        'cmbDisabilities
        '
        Me.cmbDisabilities.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbDisabilities.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDisabilities.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDisabilities.FormattingEnabled = True
        Me.cmbDisabilities.Items.AddRange(New Object() {"", "No", "Yes"})
        Me.cmbDisabilities.Location = New System.Drawing.Point(685, 290)
        Me.cmbDisabilities.MaxLength = 50
        Me.cmbDisabilities.Name = "cmbDisabilities"
        Me.cmbDisabilities.Size = New System.Drawing.Size(80, 21)
        Me.cmbDisabilities.Sorted = True
        Me.cmbDisabilities.TabIndex = 33
        Me.cmbDisabilities.Visible = False
        '
        'butToday
        '
        Me.butToday.Location = New System.Drawing.Point(649, 106)
        Me.butToday.Name = "butToday"
        Me.butToday.Size = New System.Drawing.Size(56, 22)
        Me.butToday.TabIndex = 9
        Me.butToday.Text = "Today"
        Me.butToday.UseVisualStyleBackColor = True
        '
        'txtEnrolmentLastUpdated
        '
        Me.txtEnrolmentLastUpdated.Location = New System.Drawing.Point(553, 106)
        Me.txtEnrolmentLastUpdated.Name = "txtEnrolmentLastUpdated"
        Me.txtEnrolmentLastUpdated.Size = New System.Drawing.Size(85, 20)
        Me.txtEnrolmentLastUpdated.TabIndex = 10
        '
        'lblEnrolmentLastUpdated
        '
        Me.lblEnrolmentLastUpdated.AutoSize = True
        Me.lblEnrolmentLastUpdated.Location = New System.Drawing.Point(416, 108)
        Me.lblEnrolmentLastUpdated.Name = "lblEnrolmentLastUpdated"
        Me.lblEnrolmentLastUpdated.Size = New System.Drawing.Size(121, 13)
        Me.lblEnrolmentLastUpdated.TabIndex = 32
        Me.lblEnrolmentLastUpdated.Text = "Enrolment Last Updated"
        '
        'cmbReligion
        '
        Me.cmbReligion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbReligion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbReligion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbReligion.FormattingEnabled = True
        Me.cmbReligion.Location = New System.Drawing.Point(93, 145)
        Me.cmbReligion.MaxLength = 50
        Me.cmbReligion.Name = "cmbReligion"
        Me.cmbReligion.Size = New System.Drawing.Size(270, 21)
        Me.cmbReligion.Sorted = True
        Me.cmbReligion.TabIndex = 6
        '
        'grpAttendance
        '
        Me.grpAttendance.Controls.Add(Me.lblLastDay)
        Me.grpAttendance.Controls.Add(Me.lblFirstDay)
        Me.grpAttendance.Controls.Add(Me.Label9)
        Me.grpAttendance.Controls.Add(Me.Label8)
        Me.grpAttendance.Location = New System.Drawing.Point(530, 16)
        Me.grpAttendance.Name = "grpAttendance"
        Me.grpAttendance.Size = New System.Drawing.Size(191, 68)
        Me.grpAttendance.TabIndex = 12
        Me.grpAttendance.TabStop = False
        Me.grpAttendance.Text = "Attendance"
        '
        'lblLastDay
        '
        Me.lblLastDay.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLastDay.Location = New System.Drawing.Point(89, 38)
        Me.lblLastDay.Name = "lblLastDay"
        Me.lblLastDay.Size = New System.Drawing.Size(85, 20)
        Me.lblLastDay.TabIndex = 1
        '
        'lblFirstDay
        '
        Me.lblFirstDay.BackColor = System.Drawing.SystemColors.Info
        Me.lblFirstDay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFirstDay.Location = New System.Drawing.Point(89, 14)
        Me.lblFirstDay.Name = "lblFirstDay"
        Me.lblFirstDay.Size = New System.Drawing.Size(85, 20)
        Me.lblFirstDay.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Latest Day"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "First Day"
        '
        'grpMaleFemale
        '
        Me.grpMaleFemale.Controls.Add(Me.rdoNotStated)
        Me.grpMaleFemale.Controls.Add(Me.rdoNonBinary)
        Me.grpMaleFemale.Controls.Add(Me.rdoFemale)
        Me.grpMaleFemale.Controls.Add(Me.rdoMale)
        Me.grpMaleFemale.Location = New System.Drawing.Point(386, 6)
        Me.grpMaleFemale.Name = "grpMaleFemale"
        Me.grpMaleFemale.Size = New System.Drawing.Size(111, 87)
        Me.grpMaleFemale.TabIndex = 8
        Me.grpMaleFemale.TabStop = False
        '
        'rdoNotStated
        '
        Me.rdoNotStated.AutoSize = True
        Me.rdoNotStated.Location = New System.Drawing.Point(14, 61)
        Me.rdoNotStated.Name = "rdoNotStated"
        Me.rdoNotStated.Size = New System.Drawing.Size(76, 17)
        Me.rdoNotStated.TabIndex = 3
        Me.rdoNotStated.TabStop = True
        Me.rdoNotStated.Text = "Not Stated"
        Me.rdoNotStated.UseVisualStyleBackColor = True
        '
        'rdoNonBinary
        '
        Me.rdoNonBinary.AutoSize = True
        Me.rdoNonBinary.Location = New System.Drawing.Point(15, 44)
        Me.rdoNonBinary.Name = "rdoNonBinary"
        Me.rdoNonBinary.Size = New System.Drawing.Size(77, 17)
        Me.rdoNonBinary.TabIndex = 2
        Me.rdoNonBinary.TabStop = True
        Me.rdoNonBinary.Text = "Non Binary"
        Me.rdoNonBinary.UseVisualStyleBackColor = True
        '
        'rdoFemale
        '
        Me.rdoFemale.AutoSize = True
        Me.rdoFemale.Location = New System.Drawing.Point(15, 28)
        Me.rdoFemale.Name = "rdoFemale"
        Me.rdoFemale.Size = New System.Drawing.Size(59, 17)
        Me.rdoFemale.TabIndex = 1
        Me.rdoFemale.TabStop = True
        Me.rdoFemale.Text = "Female"
        Me.rdoFemale.UseVisualStyleBackColor = True
        '
        'rdoMale
        '
        Me.rdoMale.AutoSize = True
        Me.rdoMale.Location = New System.Drawing.Point(15, 11)
        Me.rdoMale.Name = "rdoMale"
        Me.rdoMale.Size = New System.Drawing.Size(48, 17)
        Me.rdoMale.TabIndex = 0
        Me.rdoMale.TabStop = True
        Me.rdoMale.Text = "Male"
        Me.rdoMale.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Religion"
        '
        'lblChildsAge
        '
        Me.lblChildsAge.AutoSize = True
        Me.lblChildsAge.Location = New System.Drawing.Point(299, 80)
        Me.lblChildsAge.Name = "lblChildsAge"
        Me.lblChildsAge.Size = New System.Drawing.Size(57, 13)
        Me.lblChildsAge.TabIndex = 7
        Me.lblChildsAge.Text = "Childs Age"
        Me.lblChildsAge.Visible = False
        '
        'lblCRNTick
        '
        Me.lblCRNTick.AutoSize = True
        Me.lblCRNTick.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCRNTick.Location = New System.Drawing.Point(192, 82)
        Me.lblCRNTick.Name = "lblCRNTick"
        Me.lblCRNTick.Size = New System.Drawing.Size(0, 12)
        Me.lblCRNTick.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.lblCRNTick, "Valid check digit")
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Location = New System.Drawing.Point(418, 236)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(56, 17)
        Me.chkActive.TabIndex = 7
        Me.chkActive.Text = "Active"
        Me.chkActive.UseVisualStyleBackColor = True
        Me.chkActive.Visible = False
        '
        'cmbIndigenous
        '
        Me.cmbIndigenous.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbIndigenous.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbIndigenous.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIndigenous.FormattingEnabled = True
        Me.cmbIndigenous.Items.AddRange(New Object() {"Leave Blank", "Aboriginal not TS Islander", "TS Islander not Aboriginal", "Aboriginal and TS Islander", "Not Aboriginal nor TS Islander"})
        Me.cmbIndigenous.Location = New System.Drawing.Point(93, 123)
        Me.cmbIndigenous.Name = "cmbIndigenous"
        Me.cmbIndigenous.Size = New System.Drawing.Size(270, 21)
        Me.cmbIndigenous.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Indigenous"
        '
        'cmbFamily
        '
        Me.cmbFamily.FormattingEnabled = True
        Me.cmbFamily.Location = New System.Drawing.Point(93, 13)
        Me.cmbFamily.Name = "cmbFamily"
        Me.cmbFamily.Size = New System.Drawing.Size(270, 21)
        Me.cmbFamily.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Family"
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(231, 77)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(62, 20)
        Me.txtDOB.TabIndex = 4
        '
        'txtCRN
        '
        Me.txtCRN.Location = New System.Drawing.Point(93, 77)
        Me.txtCRN.MaxLength = 10
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(85, 20)
        Me.txtCRN.TabIndex = 3
        '
        'txtChildFirstname
        '
        Me.txtChildFirstname.Location = New System.Drawing.Point(93, 56)
        Me.txtChildFirstname.Name = "txtChildFirstname"
        Me.txtChildFirstname.Size = New System.Drawing.Size(155, 20)
        Me.txtChildFirstname.TabIndex = 2
        '
        'txtChildSurname
        '
        Me.txtChildSurname.AcceptsReturn = True
        Me.txtChildSurname.Location = New System.Drawing.Point(93, 35)
        Me.txtChildSurname.Name = "txtChildSurname"
        Me.txtChildSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtChildSurname.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(198, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "DOB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "CRN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Surname"
        '
        'TabEnrolments
        '
        Me.TabEnrolments.Controls.Add(Me.grdEnrolments)
        Me.TabEnrolments.Location = New System.Drawing.Point(4, 22)
        Me.TabEnrolments.Name = "TabEnrolments"
        Me.TabEnrolments.Size = New System.Drawing.Size(840, 450)
        Me.TabEnrolments.TabIndex = 8
        Me.TabEnrolments.Text = "Enrolments"
        Me.TabEnrolments.UseVisualStyleBackColor = True
        '
        'grdEnrolments
        '
        grdEnrolments_DesignTimeLayout.LayoutString = resources.GetString("grdEnrolments_DesignTimeLayout.LayoutString")
        Me.grdEnrolments.DesignTimeLayout = grdEnrolments_DesignTimeLayout
        Me.grdEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdEnrolments.GroupByBoxVisible = False
        Me.grdEnrolments.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEnrolments.Location = New System.Drawing.Point(8, 18)
        Me.grdEnrolments.Name = "grdEnrolments"
        Me.grdEnrolments.Size = New System.Drawing.Size(829, 123)
        Me.grdEnrolments.TabIndex = 41
        Me.grdEnrolments.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEnrolments.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEnrolments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TabWaitingList
        '
        Me.TabWaitingList.Controls.Add(Me.dtpWaitingListRequired)
        Me.TabWaitingList.Controls.Add(Me.dtpWaitingListApplied)
        Me.TabWaitingList.Controls.Add(Me.txtDateRequired)
        Me.TabWaitingList.Controls.Add(Me.Label7)
        Me.TabWaitingList.Controls.Add(Me.txtDateApplied)
        Me.TabWaitingList.Controls.Add(Me.Label18)
        Me.TabWaitingList.Controls.Add(Me.txtWaitListComments)
        Me.TabWaitingList.Controls.Add(Me.btnWaitListAdd)
        Me.TabWaitingList.Controls.Add(Me.DataGridView3)
        Me.TabWaitingList.Controls.Add(Me.lblWaitingListUnsaved)
        Me.TabWaitingList.Controls.Add(Me.cmbPriority)
        Me.TabWaitingList.Controls.Add(Me.Label17)
        Me.TabWaitingList.Controls.Add(Me.Label11)
        Me.TabWaitingList.Location = New System.Drawing.Point(4, 22)
        Me.TabWaitingList.Name = "TabWaitingList"
        Me.TabWaitingList.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabWaitingList.Size = New System.Drawing.Size(840, 450)
        Me.TabWaitingList.TabIndex = 4
        Me.TabWaitingList.Text = "Waiting List"
        Me.TabWaitingList.UseVisualStyleBackColor = True
        '
        'dtpWaitingListRequired
        '
        Me.dtpWaitingListRequired.Location = New System.Drawing.Point(205, 45)
        Me.dtpWaitingListRequired.Name = "dtpWaitingListRequired"
        Me.dtpWaitingListRequired.Size = New System.Drawing.Size(18, 20)
        Me.dtpWaitingListRequired.TabIndex = 12
        '
        'dtpWaitingListApplied
        '
        Me.dtpWaitingListApplied.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpWaitingListApplied.Location = New System.Drawing.Point(205, 19)
        Me.dtpWaitingListApplied.Name = "dtpWaitingListApplied"
        Me.dtpWaitingListApplied.Size = New System.Drawing.Size(18, 20)
        Me.dtpWaitingListApplied.TabIndex = 11
        '
        'txtDateRequired
        '
        Me.txtDateRequired.Location = New System.Drawing.Point(113, 45)
        Me.txtDateRequired.Name = "txtDateRequired"
        Me.txtDateRequired.Size = New System.Drawing.Size(86, 20)
        Me.txtDateRequired.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Required From"
        '
        'txtDateApplied
        '
        Me.txtDateApplied.Location = New System.Drawing.Point(113, 19)
        Me.txtDateApplied.Name = "txtDateApplied"
        Me.txtDateApplied.Size = New System.Drawing.Size(86, 20)
        Me.txtDateApplied.TabIndex = 2
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(28, 325)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Comments"
        '
        'txtWaitListComments
        '
        Me.txtWaitListComments.Location = New System.Drawing.Point(31, 344)
        Me.txtWaitListComments.MaxLength = 200
        Me.txtWaitListComments.Multiline = True
        Me.txtWaitListComments.Name = "txtWaitListComments"
        Me.txtWaitListComments.Size = New System.Drawing.Size(641, 94)
        Me.txtWaitListComments.TabIndex = 9
        '
        'btnWaitListAdd
        '
        Me.btnWaitListAdd.Location = New System.Drawing.Point(678, 97)
        Me.btnWaitListAdd.Name = "btnWaitListAdd"
        Me.btnWaitListAdd.Size = New System.Drawing.Size(96, 47)
        Me.btnWaitListAdd.TabIndex = 10
        Me.btnWaitListAdd.Text = "Add/Modify Days Required"
        Me.btnWaitListAdd.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DayName, Me.ClassSessionName, Me.TOC})
        Me.DataGridView3.Location = New System.Drawing.Point(31, 97)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowHeadersWidth = 51
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(641, 225)
        Me.DataGridView3.TabIndex = 7
        '
        'DayName
        '
        Me.DayName.DataPropertyName = "DayName"
        Me.DayName.HeaderText = "Day"
        Me.DayName.MinimumWidth = 6
        Me.DayName.Name = "DayName"
        Me.DayName.ReadOnly = True
        Me.DayName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DayName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DayName.Width = 125
        '
        'ClassSessionName
        '
        Me.ClassSessionName.DataPropertyName = "ClassSessionName"
        Me.ClassSessionName.HeaderText = "Class/Session"
        Me.ClassSessionName.MinimumWidth = 6
        Me.ClassSessionName.Name = "ClassSessionName"
        Me.ClassSessionName.ReadOnly = True
        Me.ClassSessionName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ClassSessionName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ClassSessionName.Width = 320
        '
        'TOC
        '
        Me.TOC.DataPropertyName = "TOC"
        Me.TOC.HeaderText = "TOC"
        Me.TOC.MinimumWidth = 6
        Me.TOC.Name = "TOC"
        Me.TOC.ReadOnly = True
        Me.TOC.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TOC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TOC.Visible = False
        Me.TOC.Width = 60
        '
        'lblWaitingListUnsaved
        '
        Me.lblWaitingListUnsaved.AutoSize = True
        Me.lblWaitingListUnsaved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWaitingListUnsaved.Location = New System.Drawing.Point(28, 5)
        Me.lblWaitingListUnsaved.Name = "lblWaitingListUnsaved"
        Me.lblWaitingListUnsaved.Size = New System.Drawing.Size(357, 13)
        Me.lblWaitingListUnsaved.TabIndex = 0
        Me.lblWaitingListUnsaved.Text = "Please save new child record before modifying the waiting list"
        '
        'cmbPriority
        '
        Me.cmbPriority.FormattingEnabled = True
        Me.cmbPriority.Location = New System.Drawing.Point(113, 71)
        Me.cmbPriority.Name = "cmbPriority"
        Me.cmbPriority.Size = New System.Drawing.Size(337, 21)
        Me.cmbPriority.TabIndex = 6
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(28, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(38, 13)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Priority"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(28, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Date Applied"
        '
        'TabHealth
        '
        Me.TabHealth.Controls.Add(Me.Label20)
        Me.TabHealth.Controls.Add(Me.Label19)
        Me.TabHealth.Controls.Add(Me.txtAllergies)
        Me.TabHealth.Controls.Add(Me.txtMedication)
        Me.TabHealth.Location = New System.Drawing.Point(4, 22)
        Me.TabHealth.Name = "TabHealth"
        Me.TabHealth.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabHealth.Size = New System.Drawing.Size(840, 450)
        Me.TabHealth.TabIndex = 5
        Me.TabHealth.Text = "Health"
        Me.TabHealth.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(52, 242)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 19)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Allergies"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(52, 40)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(70, 19)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Medication"
        '
        'txtAllergies
        '
        Me.txtAllergies.Location = New System.Drawing.Point(55, 264)
        Me.txtAllergies.Multiline = True
        Me.txtAllergies.Name = "txtAllergies"
        Me.txtAllergies.Size = New System.Drawing.Size(582, 156)
        Me.txtAllergies.TabIndex = 1
        '
        'txtMedication
        '
        Me.txtMedication.Location = New System.Drawing.Point(55, 62)
        Me.txtMedication.Multiline = True
        Me.txtMedication.Name = "txtMedication"
        Me.txtMedication.Size = New System.Drawing.Size(582, 150)
        Me.txtMedication.TabIndex = 0
        '
        'TabImm
        '
        Me.TabImm.Controls.Add(Me.butPrintImmLog)
        Me.TabImm.Controls.Add(Me.gdxImmLog)
        Me.TabImm.Controls.Add(Me.butPrintImmRecord)
        Me.TabImm.Controls.Add(Me.txtImmWarning)
        Me.TabImm.Controls.Add(Me.lblImmNotes)
        Me.TabImm.Controls.Add(Me.txtImmNotes)
        Me.TabImm.Controls.Add(Me.butClearImm)
        Me.TabImm.Controls.Add(Me.gdxImmunisations)
        Me.TabImm.Controls.Add(Me.lblImmunisationCurrentAge)
        Me.TabImm.Location = New System.Drawing.Point(4, 22)
        Me.TabImm.Name = "TabImm"
        Me.TabImm.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabImm.Size = New System.Drawing.Size(840, 450)
        Me.TabImm.TabIndex = 3
        Me.TabImm.Text = "Immunisation"
        Me.TabImm.UseVisualStyleBackColor = True
        '
        'butPrintImmLog
        '
        Me.butPrintImmLog.Location = New System.Drawing.Point(731, 6)
        Me.butPrintImmLog.Name = "butPrintImmLog"
        Me.butPrintImmLog.Size = New System.Drawing.Size(86, 23)
        Me.butPrintImmLog.TabIndex = 20
        Me.butPrintImmLog.Text = "Print Imm Log"
        Me.butPrintImmLog.UseVisualStyleBackColor = True
        '
        'gdxImmLog
        '
        gdxImmLog_DesignTimeLayout.LayoutString = resources.GetString("gdxImmLog_DesignTimeLayout.LayoutString")
        Me.gdxImmLog.DesignTimeLayout = gdxImmLog_DesignTimeLayout
        Me.gdxImmLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gdxImmLog.GroupByBoxVisible = False
        Me.gdxImmLog.Location = New System.Drawing.Point(485, 31)
        Me.gdxImmLog.Name = "gdxImmLog"
        Me.gdxImmLog.Size = New System.Drawing.Size(332, 162)
        Me.gdxImmLog.TabIndex = 19
        '
        'butPrintImmRecord
        '
        Me.butPrintImmRecord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butPrintImmRecord.Location = New System.Drawing.Point(659, 418)
        Me.butPrintImmRecord.Name = "butPrintImmRecord"
        Me.butPrintImmRecord.Size = New System.Drawing.Size(161, 30)
        Me.butPrintImmRecord.TabIndex = 18
        Me.butPrintImmRecord.Text = "Print or Email Imm Record"
        Me.butPrintImmRecord.UseVisualStyleBackColor = True
        '
        'txtImmWarning
        '
        Me.txtImmWarning.BackColor = System.Drawing.Color.Red
        Me.txtImmWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImmWarning.Location = New System.Drawing.Point(485, 129)
        Me.txtImmWarning.Multiline = True
        Me.txtImmWarning.Name = "txtImmWarning"
        Me.txtImmWarning.Size = New System.Drawing.Size(174, 26)
        Me.txtImmWarning.TabIndex = 17
        Me.txtImmWarning.Text = "Imm Age Exceeds Child Age"
        Me.txtImmWarning.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtImmWarning.Visible = False
        '
        'lblImmNotes
        '
        Me.lblImmNotes.AutoSize = True
        Me.lblImmNotes.Location = New System.Drawing.Point(479, 202)
        Me.lblImmNotes.Name = "lblImmNotes"
        Me.lblImmNotes.Size = New System.Drawing.Size(99, 13)
        Me.lblImmNotes.TabIndex = 16
        Me.lblImmNotes.Text = "Immunisation Notes"
        '
        'txtImmNotes
        '
        Me.txtImmNotes.Location = New System.Drawing.Point(482, 218)
        Me.txtImmNotes.Multiline = True
        Me.txtImmNotes.Name = "txtImmNotes"
        Me.txtImmNotes.Size = New System.Drawing.Size(335, 197)
        Me.txtImmNotes.TabIndex = 15
        '
        'butClearImm
        '
        Me.butClearImm.Location = New System.Drawing.Point(316, 418)
        Me.butClearImm.Name = "butClearImm"
        Me.butClearImm.Size = New System.Drawing.Size(160, 30)
        Me.butClearImm.TabIndex = 14
        Me.butClearImm.Text = "Clear All Immunisation Details"
        Me.butClearImm.UseVisualStyleBackColor = True
        '
        'gdxImmunisations
        '
        gdxImmunisations_DesignTimeLayout.LayoutString = resources.GetString("gdxImmunisations_DesignTimeLayout.LayoutString")
        Me.gdxImmunisations.DesignTimeLayout = gdxImmunisations_DesignTimeLayout
        Me.gdxImmunisations.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gdxImmunisations.GroupByBoxVisible = False
        Me.gdxImmunisations.Location = New System.Drawing.Point(6, 6)
        Me.gdxImmunisations.Name = "gdxImmunisations"
        Me.gdxImmunisations.Size = New System.Drawing.Size(470, 409)
        Me.gdxImmunisations.TabIndex = 13
        '
        'lblImmunisationCurrentAge
        '
        Me.lblImmunisationCurrentAge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImmunisationCurrentAge.ForeColor = System.Drawing.Color.Blue
        Me.lblImmunisationCurrentAge.Location = New System.Drawing.Point(482, 6)
        Me.lblImmunisationCurrentAge.Name = "lblImmunisationCurrentAge"
        Me.lblImmunisationCurrentAge.Size = New System.Drawing.Size(243, 22)
        Me.lblImmunisationCurrentAge.TabIndex = 11
        Me.lblImmunisationCurrentAge.Text = "Child Age"
        '
        'TabNotes
        '
        Me.TabNotes.Controls.Add(Me.lblChildGuid)
        Me.TabNotes.Controls.Add(Me.lblFamilyGuid)
        Me.TabNotes.Controls.Add(Me.txtChildGuid)
        Me.TabNotes.Controls.Add(Me.txtFamilyGuid)
        Me.TabNotes.Controls.Add(Me.txtNotes)
        Me.TabNotes.Location = New System.Drawing.Point(4, 22)
        Me.TabNotes.Name = "TabNotes"
        Me.TabNotes.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabNotes.Size = New System.Drawing.Size(840, 450)
        Me.TabNotes.TabIndex = 2
        Me.TabNotes.Text = "Notes"
        Me.TabNotes.UseVisualStyleBackColor = True
        '
        'lblChildGuid
        '
        Me.lblChildGuid.AutoSize = True
        Me.lblChildGuid.Location = New System.Drawing.Point(594, 87)
        Me.lblChildGuid.Name = "lblChildGuid"
        Me.lblChildGuid.Size = New System.Drawing.Size(55, 13)
        Me.lblChildGuid.TabIndex = 4
        Me.lblChildGuid.Text = "Child Guid"
        Me.lblChildGuid.Visible = False
        '
        'lblFamilyGuid
        '
        Me.lblFamilyGuid.AutoSize = True
        Me.lblFamilyGuid.Location = New System.Drawing.Point(594, 37)
        Me.lblFamilyGuid.Name = "lblFamilyGuid"
        Me.lblFamilyGuid.Size = New System.Drawing.Size(61, 13)
        Me.lblFamilyGuid.TabIndex = 3
        Me.lblFamilyGuid.Text = "Family Guid"
        Me.lblFamilyGuid.Visible = False
        '
        'txtChildGuid
        '
        Me.txtChildGuid.Location = New System.Drawing.Point(594, 103)
        Me.txtChildGuid.Name = "txtChildGuid"
        Me.txtChildGuid.Size = New System.Drawing.Size(240, 20)
        Me.txtChildGuid.TabIndex = 2
        '
        'txtFamilyGuid
        '
        Me.txtFamilyGuid.Location = New System.Drawing.Point(594, 53)
        Me.txtFamilyGuid.Name = "txtFamilyGuid"
        Me.txtFamilyGuid.Size = New System.Drawing.Size(240, 20)
        Me.txtFamilyGuid.TabIndex = 1
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(6, 19)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(582, 423)
        Me.txtNotes.TabIndex = 0
        '
        'TabTransport
        '
        Me.TabTransport.Controls.Add(Me.grpTransportComment)
        Me.TabTransport.Controls.Add(Me.KmGroupBox1)
        Me.TabTransport.Location = New System.Drawing.Point(4, 22)
        Me.TabTransport.Name = "TabTransport"
        Me.TabTransport.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabTransport.Size = New System.Drawing.Size(840, 450)
        Me.TabTransport.TabIndex = 6
        Me.TabTransport.Text = "Transport"
        Me.TabTransport.UseVisualStyleBackColor = True
        '
        'grpTransportComment
        '
        Me.grpTransportComment.Controls.Add(Me.lblTransportComment)
        Me.grpTransportComment.Controls.Add(Me.txtTransportRollComment)
        Me.grpTransportComment.Location = New System.Drawing.Point(15, 273)
        Me.grpTransportComment.Name = "grpTransportComment"
        Me.grpTransportComment.Size = New System.Drawing.Size(817, 120)
        Me.grpTransportComment.TabIndex = 5
        Me.grpTransportComment.TabStop = False
        Me.grpTransportComment.Text = "Transport Report Comment"
        '
        'lblTransportComment
        '
        Me.lblTransportComment.AutoSize = True
        Me.lblTransportComment.Location = New System.Drawing.Point(30, 41)
        Me.lblTransportComment.Name = "lblTransportComment"
        Me.lblTransportComment.Size = New System.Drawing.Size(183, 13)
        Me.lblTransportComment.TabIndex = 1
        Me.lblTransportComment.Text = "Comment to appear on Transport Roll"
        '
        'txtTransportRollComment
        '
        Me.txtTransportRollComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransportRollComment.Location = New System.Drawing.Point(33, 57)
        Me.txtTransportRollComment.Name = "txtTransportRollComment"
        Me.txtTransportRollComment.Size = New System.Drawing.Size(210, 22)
        Me.txtTransportRollComment.TabIndex = 0
        '
        'KmGroupBox1
        '
        Me.KmGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KmGroupBox1.Controls.Add(Me.btnBookingInsert)
        Me.KmGroupBox1.Controls.Add(Me.btnBookingDelete)
        Me.KmGroupBox1.Controls.Add(Me.grdBookings)
        Me.KmGroupBox1.HeaderColor = System.Drawing.Color.LightSkyBlue
        Me.KmGroupBox1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KmGroupBox1.IsTransparent = False
        Me.KmGroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.KmGroupBox1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.KmGroupBox1.Name = "KmGroupBox1"
        Me.KmGroupBox1.Size = New System.Drawing.Size(830, 211)
        Me.KmGroupBox1.TabIndex = 4
        Me.KmGroupBox1.Text = "School Transport Bookings"
        '
        'btnBookingInsert
        '
        Me.btnBookingInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookingInsert.Location = New System.Drawing.Point(10, 183)
        Me.btnBookingInsert.Name = "btnBookingInsert"
        Me.btnBookingInsert.Size = New System.Drawing.Size(75, 23)
        Me.btnBookingInsert.TabIndex = 22
        Me.btnBookingInsert.Text = "Insert"
        Me.btnBookingInsert.UseVisualStyleBackColor = True
        '
        'btnBookingDelete
        '
        Me.btnBookingDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookingDelete.Location = New System.Drawing.Point(91, 183)
        Me.btnBookingDelete.Name = "btnBookingDelete"
        Me.btnBookingDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnBookingDelete.TabIndex = 23
        Me.btnBookingDelete.Text = "Delete"
        Me.btnBookingDelete.UseVisualStyleBackColor = True
        '
        'grdBookings
        '
        Me.grdBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        grdBookings_DesignTimeLayout.LayoutString = resources.GetString("grdBookings_DesignTimeLayout.LayoutString")
        Me.grdBookings.DesignTimeLayout = grdBookings_DesignTimeLayout
        Me.grdBookings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdBookings.GroupByBoxVisible = False
        Me.grdBookings.Location = New System.Drawing.Point(3, 26)
        Me.grdBookings.Name = "grdBookings"
        Me.grdBookings.Size = New System.Drawing.Size(824, 151)
        Me.grdBookings.TabIndex = 2
        '
        'TabQKFS
        '
        Me.TabQKFS.Controls.Add(Me.lblTransitionToSchool)
        Me.TabQKFS.Controls.Add(Me.cboQKFS_TransitionSchoolType)
        Me.TabQKFS.Controls.Add(Me.cboQKFS_TemporaryResidentVisa)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_TemporaryResidentVisa)
        Me.TabQKFS.Controls.Add(Me.Label12)
        Me.TabQKFS.Controls.Add(Me.txtDisplayPercentage)
        Me.TabQKFS.Controls.Add(Me.txtChildAccsStartDate)
        Me.TabQKFS.Controls.Add(Me.lblChildAccsStartDate)
        Me.TabQKFS.Controls.Add(Me.txtchildFormalProtectionCareStartDate)
        Me.TabQKFS.Controls.Add(Me.lblchildFormalProtectionCareStartDate)
        Me.TabQKFS.Controls.Add(Me.lblParentGapFeeIfAny)
        Me.TabQKFS.Controls.Add(Me.txtchildKinshipCareStartDate)
        Me.TabQKFS.Controls.Add(Me.lblchildKinshipCareStartDate)
        Me.TabQKFS.Controls.Add(Me.txtchildDiscretionaryStartDate)
        Me.TabQKFS.Controls.Add(Me.lblchildDiscretionaryStartDate)
        Me.TabQKFS.Controls.Add(Me.txtchildDeptVeteranAffairsCardStartDate)
        Me.TabQKFS.Controls.Add(Me.lblchildDeptVeteranAffairsCardStartDate)
        Me.TabQKFS.Controls.Add(Me.txtChildHealthCareCardStartDate)
        Me.TabQKFS.Controls.Add(Me.lblchildHealthCareCardStartDate)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_ChildFamilyTaxBenefitB)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_ChildFamilyTaxBenefitA)
        Me.TabQKFS.Controls.Add(Me.chkChildDeptVeteranAffairsCard)
        Me.TabQKFS.Controls.Add(Me.chkChildHealthCareCard)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_childFormalProtectionCare)
        Me.TabQKFS.Controls.Add(Me.cboQKFS_RefugeeOrHumanitarianVisa)
        Me.TabQKFS.Controls.Add(Me.lblQKFSDailyAmount)
        Me.TabQKFS.Controls.Add(Me.txtQKFSDailyAmount)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_RefugeeOrHumanitarianVisa)
        Me.TabQKFS.Controls.Add(Me.lblQKFS_Heading)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_ChildRepeating)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_Discretionary)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_MultiBrithChild)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_KinshipCare)
        Me.TabQKFS.Controls.Add(Me.chkQKFS_Include)
        Me.TabQKFS.Controls.Add(Me.chkQKFSACCS)
        Me.TabQKFS.Location = New System.Drawing.Point(4, 22)
        Me.TabQKFS.Name = "TabQKFS"
        Me.TabQKFS.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabQKFS.Size = New System.Drawing.Size(840, 450)
        Me.TabQKFS.TabIndex = 7
        Me.TabQKFS.Text = "QKFS"
        Me.TabQKFS.UseVisualStyleBackColor = True
        '
        'lblTransitionToSchool
        '
        Me.lblTransitionToSchool.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblTransitionToSchool.Location = New System.Drawing.Point(37, 126)
        Me.lblTransitionToSchool.Name = "lblTransitionToSchool"
        Me.lblTransitionToSchool.Size = New System.Drawing.Size(147, 16)
        Me.lblTransitionToSchool.TabIndex = 55
        Me.lblTransitionToSchool.Text = "Transition School Type"
        '
        'cboQKFS_TransitionSchoolType
        '
        Me.cboQKFS_TransitionSchoolType.FormattingEnabled = True
        Me.cboQKFS_TransitionSchoolType.Items.AddRange(New Object() {"", "State", "Independent", "Catholic"})
        Me.cboQKFS_TransitionSchoolType.Location = New System.Drawing.Point(259, 126)
        Me.cboQKFS_TransitionSchoolType.Name = "cboQKFS_TransitionSchoolType"
        Me.cboQKFS_TransitionSchoolType.Size = New System.Drawing.Size(361, 21)
        Me.cboQKFS_TransitionSchoolType.TabIndex = 54
        '
        'cboQKFS_TemporaryResidentVisa
        '
        Me.cboQKFS_TemporaryResidentVisa.FormattingEnabled = True
        Me.cboQKFS_TemporaryResidentVisa.Items.AddRange(New Object() {"27 = CLASS_188 Business Innovation and Investment (Provisional) (subclass 188)", "28 = CLASS_300 Prospective Marriage (subclass 300)", "29 = CLASS_309 Partner (Provisional) (subclass 309)", "30 = CLASS_400 Temporary Work (Short Stay Activity) (subclass 400)", "31 = CLASS_403 Temporary Work (International Relations) (subclass 403)", "32 = CLASS_407 Training (subclass 407)", "33 = CLASS_408 Temporary Activity (subclass 408)", "34 = CLASS_444 Special Category Visa (subclass 444)", "35 = CLASS_445 Dependent Child (subclass 445)", "36 = CLASS_461 New Zealand Citizen Family Responsibility (Temporary) (subclass 461)", "37 = CLASS_476 Skilled - Recognised Graduate (subclass 476)", "38 = CLASS_482 Temporary Skill Shortage (Previously 457) (subclass 482)", "39 = CLASS_485 Temporary Graduate (subclass 485)", "40 = CLASS_489 Skilled Regional (Provisional) (subclass 489)", "41 = CLASS_491 Skilled Work Regional (Provisional) (subclass 491)", "42 = CLASS_494 Skilled Employer Sponsored Regional (Provisional) (subclass 494)", "43 = CLASS_500 Student (Exchange student) (subclass 500)", "44 = CLASS-500 Student (Parent primary visa holder) (subclass 500)", "45 = CLASS_820 Spouse (subclass 820)", "46 = CLASS_870 Sponsored Parent (Temporary) (subclass 870)", "47 = CLASS_884 Contributory Aged Parent (subclass 884)", "48 = CLASS_988 Maritime Crew (subclass 988)"})
        Me.cboQKFS_TemporaryResidentVisa.Location = New System.Drawing.Point(259, 193)
        Me.cboQKFS_TemporaryResidentVisa.Name = "cboQKFS_TemporaryResidentVisa"
        Me.cboQKFS_TemporaryResidentVisa.Size = New System.Drawing.Size(361, 21)
        Me.cboQKFS_TemporaryResidentVisa.TabIndex = 53
        Me.cboQKFS_TemporaryResidentVisa.Visible = False
        '
        'chkQKFS_TemporaryResidentVisa
        '
        Me.chkQKFS_TemporaryResidentVisa.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_TemporaryResidentVisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQKFS_TemporaryResidentVisa.Location = New System.Drawing.Point(40, 193)
        Me.chkQKFS_TemporaryResidentVisa.Name = "chkQKFS_TemporaryResidentVisa"
        Me.chkQKFS_TemporaryResidentVisa.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_TemporaryResidentVisa.TabIndex = 52
        Me.chkQKFS_TemporaryResidentVisa.Text = "Temporary Resident         "
        Me.ToolTip1.SetToolTip(Me.chkQKFS_TemporaryResidentVisa, "Is the child a refugee or humanitarian visa holder?")
        Me.chkQKFS_TemporaryResidentVisa.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(221, 289)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "CCS %"
        Me.Label12.Visible = False
        '
        'txtDisplayPercentage
        '
        Me.txtDisplayPercentage.Enabled = False
        Me.txtDisplayPercentage.Location = New System.Drawing.Point(266, 286)
        Me.txtDisplayPercentage.Name = "txtDisplayPercentage"
        Me.txtDisplayPercentage.Size = New System.Drawing.Size(60, 20)
        Me.txtDisplayPercentage.TabIndex = 50
        Me.txtDisplayPercentage.Visible = False
        '
        'txtChildAccsStartDate
        '
        Me.txtChildAccsStartDate.Location = New System.Drawing.Point(311, 75)
        Me.txtChildAccsStartDate.Name = "txtChildAccsStartDate"
        Me.txtChildAccsStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtChildAccsStartDate.TabIndex = 49
        Me.txtChildAccsStartDate.Visible = False
        '
        'lblChildAccsStartDate
        '
        Me.lblChildAccsStartDate.AutoSize = True
        Me.lblChildAccsStartDate.Location = New System.Drawing.Point(250, 80)
        Me.lblChildAccsStartDate.Name = "lblChildAccsStartDate"
        Me.lblChildAccsStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblChildAccsStartDate.TabIndex = 48
        Me.lblChildAccsStartDate.Text = "Start Date"
        Me.lblChildAccsStartDate.Visible = False
        '
        'txtchildFormalProtectionCareStartDate
        '
        Me.txtchildFormalProtectionCareStartDate.Location = New System.Drawing.Point(737, 320)
        Me.txtchildFormalProtectionCareStartDate.Name = "txtchildFormalProtectionCareStartDate"
        Me.txtchildFormalProtectionCareStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtchildFormalProtectionCareStartDate.TabIndex = 47
        Me.txtchildFormalProtectionCareStartDate.Visible = False
        '
        'lblchildFormalProtectionCareStartDate
        '
        Me.lblchildFormalProtectionCareStartDate.AutoSize = True
        Me.lblchildFormalProtectionCareStartDate.Location = New System.Drawing.Point(676, 323)
        Me.lblchildFormalProtectionCareStartDate.Name = "lblchildFormalProtectionCareStartDate"
        Me.lblchildFormalProtectionCareStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblchildFormalProtectionCareStartDate.TabIndex = 46
        Me.lblchildFormalProtectionCareStartDate.Text = "Start Date"
        Me.lblchildFormalProtectionCareStartDate.Visible = False
        '
        'lblParentGapFeeIfAny
        '
        Me.lblParentGapFeeIfAny.AutoSize = True
        Me.lblParentGapFeeIfAny.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParentGapFeeIfAny.Location = New System.Drawing.Point(679, 40)
        Me.lblParentGapFeeIfAny.Name = "lblParentGapFeeIfAny"
        Me.lblParentGapFeeIfAny.Size = New System.Drawing.Size(131, 15)
        Me.lblParentGapFeeIfAny.TabIndex = 45
        Me.lblParentGapFeeIfAny.Text = "Parent Gap Fee - If Any"
        Me.lblParentGapFeeIfAny.Visible = False
        '
        'txtchildKinshipCareStartDate
        '
        Me.txtchildKinshipCareStartDate.Location = New System.Drawing.Point(737, 343)
        Me.txtchildKinshipCareStartDate.Name = "txtchildKinshipCareStartDate"
        Me.txtchildKinshipCareStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtchildKinshipCareStartDate.TabIndex = 43
        Me.txtchildKinshipCareStartDate.Visible = False
        '
        'lblchildKinshipCareStartDate
        '
        Me.lblchildKinshipCareStartDate.AutoSize = True
        Me.lblchildKinshipCareStartDate.Location = New System.Drawing.Point(676, 346)
        Me.lblchildKinshipCareStartDate.Name = "lblchildKinshipCareStartDate"
        Me.lblchildKinshipCareStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblchildKinshipCareStartDate.TabIndex = 42
        Me.lblchildKinshipCareStartDate.Text = "Start Date"
        Me.lblchildKinshipCareStartDate.Visible = False
        '
        'txtchildDiscretionaryStartDate
        '
        Me.txtchildDiscretionaryStartDate.Location = New System.Drawing.Point(733, 414)
        Me.txtchildDiscretionaryStartDate.Name = "txtchildDiscretionaryStartDate"
        Me.txtchildDiscretionaryStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtchildDiscretionaryStartDate.TabIndex = 41
        Me.txtchildDiscretionaryStartDate.Visible = False
        '
        'lblchildDiscretionaryStartDate
        '
        Me.lblchildDiscretionaryStartDate.AutoSize = True
        Me.lblchildDiscretionaryStartDate.Location = New System.Drawing.Point(672, 417)
        Me.lblchildDiscretionaryStartDate.Name = "lblchildDiscretionaryStartDate"
        Me.lblchildDiscretionaryStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblchildDiscretionaryStartDate.TabIndex = 40
        Me.lblchildDiscretionaryStartDate.Text = "Start Date"
        Me.lblchildDiscretionaryStartDate.Visible = False
        '
        'txtchildDeptVeteranAffairsCardStartDate
        '
        Me.txtchildDeptVeteranAffairsCardStartDate.Location = New System.Drawing.Point(737, 366)
        Me.txtchildDeptVeteranAffairsCardStartDate.Name = "txtchildDeptVeteranAffairsCardStartDate"
        Me.txtchildDeptVeteranAffairsCardStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtchildDeptVeteranAffairsCardStartDate.TabIndex = 37
        Me.txtchildDeptVeteranAffairsCardStartDate.Visible = False
        '
        'lblchildDeptVeteranAffairsCardStartDate
        '
        Me.lblchildDeptVeteranAffairsCardStartDate.AutoSize = True
        Me.lblchildDeptVeteranAffairsCardStartDate.Location = New System.Drawing.Point(676, 370)
        Me.lblchildDeptVeteranAffairsCardStartDate.Name = "lblchildDeptVeteranAffairsCardStartDate"
        Me.lblchildDeptVeteranAffairsCardStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblchildDeptVeteranAffairsCardStartDate.TabIndex = 36
        Me.lblchildDeptVeteranAffairsCardStartDate.Text = "Start Date"
        Me.lblchildDeptVeteranAffairsCardStartDate.Visible = False
        '
        'txtChildHealthCareCardStartDate
        '
        Me.txtChildHealthCareCardStartDate.Location = New System.Drawing.Point(737, 297)
        Me.txtChildHealthCareCardStartDate.Name = "txtChildHealthCareCardStartDate"
        Me.txtChildHealthCareCardStartDate.Size = New System.Drawing.Size(87, 20)
        Me.txtChildHealthCareCardStartDate.TabIndex = 35
        Me.txtChildHealthCareCardStartDate.Visible = False
        '
        'lblchildHealthCareCardStartDate
        '
        Me.lblchildHealthCareCardStartDate.AutoSize = True
        Me.lblchildHealthCareCardStartDate.Location = New System.Drawing.Point(676, 302)
        Me.lblchildHealthCareCardStartDate.Name = "lblchildHealthCareCardStartDate"
        Me.lblchildHealthCareCardStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblchildHealthCareCardStartDate.TabIndex = 34
        Me.lblchildHealthCareCardStartDate.Text = "Start Date"
        Me.lblchildHealthCareCardStartDate.Visible = False
        '
        'chkQKFS_ChildFamilyTaxBenefitB
        '
        Me.chkQKFS_ChildFamilyTaxBenefitB.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_ChildFamilyTaxBenefitB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_ChildFamilyTaxBenefitB.Location = New System.Drawing.Point(37, 313)
        Me.chkQKFS_ChildFamilyTaxBenefitB.Name = "chkQKFS_ChildFamilyTaxBenefitB"
        Me.chkQKFS_ChildFamilyTaxBenefitB.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_ChildFamilyTaxBenefitB.TabIndex = 33
        Me.chkQKFS_ChildFamilyTaxBenefitB.Text = "Family Tax Benefit B          "
        Me.ToolTip1.SetToolTip(Me.chkQKFS_ChildFamilyTaxBenefitB, "Does the child's parent/carer/guardian receive Family Tax Benefit Part A?")
        Me.chkQKFS_ChildFamilyTaxBenefitB.UseVisualStyleBackColor = True
        Me.chkQKFS_ChildFamilyTaxBenefitB.Visible = False
        '
        'chkQKFS_ChildFamilyTaxBenefitA
        '
        Me.chkQKFS_ChildFamilyTaxBenefitA.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_ChildFamilyTaxBenefitA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_ChildFamilyTaxBenefitA.Location = New System.Drawing.Point(37, 287)
        Me.chkQKFS_ChildFamilyTaxBenefitA.Name = "chkQKFS_ChildFamilyTaxBenefitA"
        Me.chkQKFS_ChildFamilyTaxBenefitA.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_ChildFamilyTaxBenefitA.TabIndex = 32
        Me.chkQKFS_ChildFamilyTaxBenefitA.Text = "Family Tax Benefit A          "
        Me.ToolTip1.SetToolTip(Me.chkQKFS_ChildFamilyTaxBenefitA, "Does the child's parent/carer/guardian receive Family Tax Benefit Part A?")
        Me.chkQKFS_ChildFamilyTaxBenefitA.UseVisualStyleBackColor = True
        Me.chkQKFS_ChildFamilyTaxBenefitA.Visible = False
        '
        'chkChildDeptVeteranAffairsCard
        '
        Me.chkChildDeptVeteranAffairsCard.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChildDeptVeteranAffairsCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkChildDeptVeteranAffairsCard.Location = New System.Drawing.Point(455, 366)
        Me.chkChildDeptVeteranAffairsCard.Name = "chkChildDeptVeteranAffairsCard"
        Me.chkChildDeptVeteranAffairsCard.Size = New System.Drawing.Size(180, 20)
        Me.chkChildDeptVeteranAffairsCard.TabIndex = 30
        Me.chkChildDeptVeteranAffairsCard.Text = "Veteran Affairs Card   "
        Me.chkChildDeptVeteranAffairsCard.UseVisualStyleBackColor = True
        Me.chkChildDeptVeteranAffairsCard.Visible = False
        '
        'chkChildHealthCareCard
        '
        Me.chkChildHealthCareCard.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChildHealthCareCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkChildHealthCareCard.Location = New System.Drawing.Point(455, 297)
        Me.chkChildHealthCareCard.Name = "chkChildHealthCareCard"
        Me.chkChildHealthCareCard.Size = New System.Drawing.Size(180, 20)
        Me.chkChildHealthCareCard.TabIndex = 28
        Me.chkChildHealthCareCard.Text = "Health Care Card        "
        Me.chkChildHealthCareCard.UseVisualStyleBackColor = True
        Me.chkChildHealthCareCard.Visible = False
        '
        'chkQKFS_childFormalProtectionCare
        '
        Me.chkQKFS_childFormalProtectionCare.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_childFormalProtectionCare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_childFormalProtectionCare.Location = New System.Drawing.Point(455, 320)
        Me.chkQKFS_childFormalProtectionCare.Name = "chkQKFS_childFormalProtectionCare"
        Me.chkQKFS_childFormalProtectionCare.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_childFormalProtectionCare.TabIndex = 26
        Me.chkQKFS_childFormalProtectionCare.Text = "In Protection Care       "
        Me.chkQKFS_childFormalProtectionCare.UseVisualStyleBackColor = True
        Me.chkQKFS_childFormalProtectionCare.Visible = False
        '
        'cboQKFS_RefugeeOrHumanitarianVisa
        '
        Me.cboQKFS_RefugeeOrHumanitarianVisa.FormattingEnabled = True
        Me.cboQKFS_RefugeeOrHumanitarianVisa.Items.AddRange(New Object() {"", "1 = CLASS_200 Refugee Visa (subclass 200)", "2 = CLASS_201 In-country Special Humanitarian Visa (subclass 201)", "3 = CLASS_203 Emergency Rescue Visa (subclass 203)", "4 = CLASS_204 Woman at Risk Visa (subclass 204)", "5 = CLASS_202 Global Special Humanitarian Program Visa (subclass 202)", "6 = CLASS_785 Temporary Protection Visa (subclass 785)", "7 = CLASS_790 Safe Haven Enterprise Visa (subclass 790)", "8 = CLASS_866 Protection Visa (subclass 866)", "9 = CLASS_50_1 051 Bridging Visa E (subclasses 050-051)", "10 = CLASS_10 Bridging Visa A (BVA) (subclass 010)", "11 = CLASS_20 Bridging Visa B (BVB) (subclass 020)", "12 = CLASS_30 Bridging Visa C (BVC) (subclass 030)", "13 = CLASS_449 Temporary Humanitarian Stay (subclass 449)", "14 = CLASS_100 Partner (Migrant) Visa (subclass 100)", "15 = CLASS_216 Ahmadi (subclass 216)", "16 = CLASS_211 Burmese in Burma (subclass 211)", "17 = CLASS_213 Burmese in Thailand (subclass 213)", "18 = CLASS_209 Citizens of the Former Yugoslavia (Displaced Persons) (209)", "19 = CLASS_448 Kosovar Safe Haven (Temporary) (subclass 448)", "20 = CLASS_451 Secondary Movement and Relocation (Temporary) (subclass 451)", "21 = CLASS_447 Secondary Movement Offshore Entry (Temporary) (subclass 447)", "22 = CLASS_215 Sri-Lankan (Special Assistance) (subclass 215)", "23 = CLASS_212 Sudanese (subclass 212)", "24 = CLASS_786 Temporary (Humanitarian Concern) (subclass 786)", "25 = CLASS_800 Territorial Asylum (Residence) (subclass 800)", "26 = CLASS_695 Return Pending (Repealed) (subclass 695)"})
        Me.cboQKFS_RefugeeOrHumanitarianVisa.Location = New System.Drawing.Point(259, 166)
        Me.cboQKFS_RefugeeOrHumanitarianVisa.Name = "cboQKFS_RefugeeOrHumanitarianVisa"
        Me.cboQKFS_RefugeeOrHumanitarianVisa.Size = New System.Drawing.Size(361, 21)
        Me.cboQKFS_RefugeeOrHumanitarianVisa.TabIndex = 24
        Me.cboQKFS_RefugeeOrHumanitarianVisa.Visible = False
        '
        'lblQKFSDailyAmount
        '
        Me.lblQKFSDailyAmount.AutoSize = True
        Me.lblQKFSDailyAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSDailyAmount.Location = New System.Drawing.Point(550, 41)
        Me.lblQKFSDailyAmount.Name = "lblQKFSDailyAmount"
        Me.lblQKFSDailyAmount.Size = New System.Drawing.Size(49, 15)
        Me.lblQKFSDailyAmount.TabIndex = 23
        Me.lblQKFSDailyAmount.Text = "Amount"
        Me.lblQKFSDailyAmount.Visible = False
        '
        'txtQKFSDailyAmount
        '
        Me.txtQKFSDailyAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQKFSDailyAmount.Location = New System.Drawing.Point(605, 38)
        Me.txtQKFSDailyAmount.Name = "txtQKFSDailyAmount"
        Me.txtQKFSDailyAmount.Size = New System.Drawing.Size(54, 22)
        Me.txtQKFSDailyAmount.TabIndex = 22
        Me.txtQKFSDailyAmount.Visible = False
        '
        'chkQKFS_RefugeeOrHumanitarianVisa
        '
        Me.chkQKFS_RefugeeOrHumanitarianVisa.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_RefugeeOrHumanitarianVisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQKFS_RefugeeOrHumanitarianVisa.Location = New System.Drawing.Point(40, 166)
        Me.chkQKFS_RefugeeOrHumanitarianVisa.Name = "chkQKFS_RefugeeOrHumanitarianVisa"
        Me.chkQKFS_RefugeeOrHumanitarianVisa.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_RefugeeOrHumanitarianVisa.TabIndex = 19
        Me.chkQKFS_RefugeeOrHumanitarianVisa.Text = "Refugee Or Humanitarian"
        Me.ToolTip1.SetToolTip(Me.chkQKFS_RefugeeOrHumanitarianVisa, "Is the child a refugee or humanitarian visa holder?")
        Me.chkQKFS_RefugeeOrHumanitarianVisa.UseVisualStyleBackColor = True
        '
        'lblQKFS_Heading
        '
        Me.lblQKFS_Heading.AutoSize = True
        Me.lblQKFS_Heading.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFS_Heading.Location = New System.Drawing.Point(28, 10)
        Me.lblQKFS_Heading.Name = "lblQKFS_Heading"
        Me.lblQKFS_Heading.Size = New System.Drawing.Size(417, 24)
        Me.lblQKFS_Heading.TabIndex = 17
        Me.lblQKFS_Heading.Text = "Queensland Kindergarten Funding Scheme"
        '
        'chkQKFS_ChildRepeating
        '
        Me.chkQKFS_ChildRepeating.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_ChildRepeating.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_ChildRepeating.Location = New System.Drawing.Point(40, 99)
        Me.chkQKFS_ChildRepeating.Name = "chkQKFS_ChildRepeating"
        Me.chkQKFS_ChildRepeating.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_ChildRepeating.TabIndex = 16
        Me.chkQKFS_ChildRepeating.Text = "Child Repeating                  "
        Me.chkQKFS_ChildRepeating.UseVisualStyleBackColor = True
        '
        'chkQKFS_Discretionary
        '
        Me.chkQKFS_Discretionary.AutoSize = True
        Me.chkQKFS_Discretionary.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_Discretionary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_Discretionary.Location = New System.Drawing.Point(512, 414)
        Me.chkQKFS_Discretionary.Name = "chkQKFS_Discretionary"
        Me.chkQKFS_Discretionary.Size = New System.Drawing.Size(154, 20)
        Me.chkQKFS_Discretionary.TabIndex = 15
        Me.chkQKFS_Discretionary.Text = "Child Discretionary     "
        Me.chkQKFS_Discretionary.UseVisualStyleBackColor = True
        Me.chkQKFS_Discretionary.Visible = False
        '
        'chkQKFS_MultiBrithChild
        '
        Me.chkQKFS_MultiBrithChild.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_MultiBrithChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_MultiBrithChild.Location = New System.Drawing.Point(37, 262)
        Me.chkQKFS_MultiBrithChild.Name = "chkQKFS_MultiBrithChild"
        Me.chkQKFS_MultiBrithChild.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_MultiBrithChild.TabIndex = 14
        Me.chkQKFS_MultiBrithChild.Text = "Multi Birth Child (3+)            "
        Me.chkQKFS_MultiBrithChild.UseVisualStyleBackColor = True
        Me.chkQKFS_MultiBrithChild.Visible = False
        '
        'chkQKFS_KinshipCare
        '
        Me.chkQKFS_KinshipCare.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_KinshipCare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_KinshipCare.Location = New System.Drawing.Point(455, 343)
        Me.chkQKFS_KinshipCare.Name = "chkQKFS_KinshipCare"
        Me.chkQKFS_KinshipCare.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_KinshipCare.TabIndex = 13
        Me.chkQKFS_KinshipCare.Text = "Kinship Care                 "
        Me.chkQKFS_KinshipCare.UseVisualStyleBackColor = True
        Me.chkQKFS_KinshipCare.Visible = False
        '
        'chkQKFS_Include
        '
        Me.chkQKFS_Include.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFS_Include.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFS_Include.Location = New System.Drawing.Point(40, 50)
        Me.chkQKFS_Include.Name = "chkQKFS_Include"
        Me.chkQKFS_Include.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFS_Include.TabIndex = 12
        Me.chkQKFS_Include.Text = "QKFS Eligible               "
        Me.chkQKFS_Include.UseVisualStyleBackColor = True
        '
        'chkQKFSACCS
        '
        Me.chkQKFSACCS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQKFSACCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.chkQKFSACCS.Location = New System.Drawing.Point(40, 75)
        Me.chkQKFSACCS.Name = "chkQKFSACCS"
        Me.chkQKFSACCS.Size = New System.Drawing.Size(180, 20)
        Me.chkQKFSACCS.TabIndex = 10
        Me.chkQKFSACCS.Text = "Receiving ACCS         "
        Me.chkQKFSACCS.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnSave.Location = New System.Drawing.Point(823, 494)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.deletered
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDelete.Location = New System.Drawing.Point(1004, 494)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(914, 494)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 35)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Image = My.Resources.Resources.add_24
        Me.btnAddNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddNew.Location = New System.Drawing.Point(732, 494)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 1
        Me.btnAddNew.Text = "New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildName, Me.ChildrenGuid, Me.ChildID})
        Me.DataGridView1.Location = New System.Drawing.Point(-3, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(244, 530)
        Me.DataGridView1.TabIndex = 28
        '
        'ChildName
        '
        Me.ChildName.DataPropertyName = "ChildName"
        Me.ChildName.HeaderText = "Child Name"
        Me.ChildName.MinimumWidth = 6
        Me.ChildName.Name = "ChildName"
        Me.ChildName.ReadOnly = True
        Me.ChildName.Width = 240
        '
        'ChildrenGuid
        '
        Me.ChildrenGuid.HeaderText = "Guid"
        Me.ChildrenGuid.MinimumWidth = 6
        Me.ChildrenGuid.Name = "ChildrenGuid"
        Me.ChildrenGuid.Width = 125
        '
        'ChildID
        '
        Me.ChildID.HeaderText = "ID"
        Me.ChildID.MinimumWidth = 6
        Me.ChildID.Name = "ChildID"
        Me.ChildID.Width = 125
        '
        'butBond
        '
        Me.butBond.Location = New System.Drawing.Point(338, 501)
        Me.butBond.Name = "butBond"
        Me.butBond.Size = New System.Drawing.Size(75, 23)
        Me.butBond.TabIndex = 0
        Me.butBond.Text = "Bond"
        Me.butBond.UseVisualStyleBackColor = True
        '
        'FaCSIAEntlAdjustCPOFR1
        '
        Me.FaCSIAEntlAdjustCPOFR1.Credentials = Nothing
        Me.FaCSIAEntlAdjustCPOFR1.RequireMtom = False
        Me.FaCSIAEntlAdjustCPOFR1.Url = "http://tobedetermined/"
        Me.FaCSIAEntlAdjustCPOFR1.UseDefaultCredentials = False
        '
        'butCopyToNewCentre
        '
        Me.butCopyToNewCentre.Image = CType(resources.GetObject("butCopyToNewCentre.Image"), System.Drawing.Image)
        Me.butCopyToNewCentre.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butCopyToNewCentre.Location = New System.Drawing.Point(549, 495)
        Me.butCopyToNewCentre.Name = "butCopyToNewCentre"
        Me.butCopyToNewCentre.Size = New System.Drawing.Size(137, 35)
        Me.butCopyToNewCentre.TabIndex = 30
        Me.butCopyToNewCentre.Text = "    Transfer to         Another Centre"
        Me.butCopyToNewCentre.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.butCopyToNewCentre.UseVisualStyleBackColor = True
        Me.butCopyToNewCentre.Visible = False
        '
        'butLookup
        '
        Me.butLookup.BackgroundImage = My.Resources.Resources.search_512
        Me.butLookup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.butLookup.Location = New System.Drawing.Point(257, 489)
        Me.butLookup.Name = "butLookup"
        Me.butLookup.Size = New System.Drawing.Size(34, 40)
        Me.butLookup.TabIndex = 31
        Me.butLookup.UseVisualStyleBackColor = True
        '
        'butRestore
        '
        Me.butRestore.Image = CType(resources.GetObject("butRestore.Image"), System.Drawing.Image)
        Me.butRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butRestore.Location = New System.Drawing.Point(439, 495)
        Me.butRestore.Name = "butRestore"
        Me.butRestore.Size = New System.Drawing.Size(104, 35)
        Me.butRestore.TabIndex = 32
        Me.butRestore.Text = "Restore"
        Me.butRestore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.butRestore.UseVisualStyleBackColor = True
        Me.butRestore.Visible = False
        '
        'frmChildren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 551)
        Me.Controls.Add(Me.butRestore)
        Me.Controls.Add(Me.butLookup)
        Me.Controls.Add(Me.butCopyToNewCentre)
        Me.Controls.Add(Me.butBond)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.btnClose)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmChildren"
        Me.Text = "Children"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPersonal.ResumeLayout(False)
        Me.TabPersonal.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbChildDetails.ResumeLayout(False)
        Me.gbChildDetails.PerformLayout()
        Me.grpAttendance.ResumeLayout(False)
        Me.grpAttendance.PerformLayout()
        Me.grpMaleFemale.ResumeLayout(False)
        Me.grpMaleFemale.PerformLayout()
        Me.TabEnrolments.ResumeLayout(False)
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabWaitingList.ResumeLayout(False)
        Me.TabWaitingList.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabHealth.ResumeLayout(False)
        Me.TabHealth.PerformLayout()
        Me.TabImm.ResumeLayout(False)
        Me.TabImm.PerformLayout()
        CType(Me.gdxImmLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdxImmunisations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabNotes.ResumeLayout(False)
        Me.TabNotes.PerformLayout()
        Me.TabTransport.ResumeLayout(False)
        Me.grpTransportComment.ResumeLayout(False)
        Me.grpTransportComment.PerformLayout()
        Me.KmGroupBox1.ResumeLayout(False)
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabQKFS.ResumeLayout(False)
        Me.TabQKFS.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
