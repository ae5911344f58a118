Partial Class frmQKFSAcquittal2024
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQKFSAcquittal2024))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.QKFSSetup = New System.Windows.Forms.TabControl()
        Me.tpForescasts = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.chkUseTestLink2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtForecastGuid = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblUploadComplete = New System.Windows.Forms.Label()
        Me.lblReturnMessage = New System.Windows.Forms.Label()
        Me.chkUseTestLink1 = New System.Windows.Forms.CheckBox()
        Me.butSendAcquittal2 = New System.Windows.Forms.Button()
        Me.butSendAcquittal1 = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtForecastServiceType = New System.Windows.Forms.TextBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.butRemoveProgramToForecast = New System.Windows.Forms.Button()
        Me.butAddProgramToForecast = New System.Windows.Forms.Button()
        Me.lblIncludeProgram = New System.Windows.Forms.Label()
        Me.cboAddProgram = New System.Windows.Forms.ComboBox()
        Me.dgvDisplayProgramsForecast = New System.Windows.Forms.DataGridView()
        Me.ProgramName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QKFSForecastProgramsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QKFSProgramGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtForecastStatus = New System.Windows.Forms.TextBox()
        Me.lblForecastStatus = New System.Windows.Forms.Label()
        Me.txtForecastDescription = New System.Windows.Forms.TextBox()
        Me.lblForecastDescription = New System.Windows.Forms.Label()
        Me.lblSoftware = New System.Windows.Forms.Label()
        Me.txtSoftware = New System.Windows.Forms.TextBox()
        Me.lblForecastType = New System.Windows.Forms.Label()
        Me.txtForecastName = New System.Windows.Forms.TextBox()
        Me.lblForecastName = New System.Windows.Forms.Label()
        Me.dgvForecasts = New System.Windows.Forms.DataGridView()
        Me.QKFSForecastsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForecastName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Year = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForcastPeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YourDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartYearWeek = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndYearWeek = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpTerms = New System.Windows.Forms.TabPage()
        Me.butCreateProgramDays = New System.Windows.Forms.Button()
        Me.lblSelectForecast = New System.Windows.Forms.Label()
        Me.cboForecastsTerms = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dgvQKFSProgramsTerms = New System.Windows.Forms.DataGridView()
        Me.QKFSProgramName_Terms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QKFSProgramsGuidForTerms = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butSaveWeek = New System.Windows.Forms.Button()
        Me.gbxDays = New System.Windows.Forms.GroupBox()
        Me.lblSelectAProgramMessage = New System.Windows.Forms.Label()
        Me.gridexQKFSProgramDays = New Janus.Windows.GridEX.GridEX()
        Me.but3 = New System.Windows.Forms.Button()
        Me.but4 = New System.Windows.Forms.Button()
        Me.but2 = New System.Windows.Forms.Button()
        Me.but1 = New System.Windows.Forms.Button()
        Me.but0 = New System.Windows.Forms.Button()
        Me.tpPrograms = New System.Windows.Forms.TabPage()
        Me.dtpEndTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartTime = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtProgramHours = New System.Windows.Forms.TextBox()
        Me.lblProgramHours = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtprogramUnknownKFSPlus = New System.Windows.Forms.TextBox()
        Me.txtprogramUnknownFTB = New System.Windows.Forms.TextBox()
        Me.txtprogramKnownEnrolments = New System.Windows.Forms.TextBox()
        Me.txtprogramUnknownEnrolments = New System.Windows.Forms.TextBox()
        Me.txtprogramOutOfPocketFee = New System.Windows.Forms.TextBox()
        Me.lblprogramUnknownFTB = New System.Windows.Forms.Label()
        Me.lblprogramUnknownKfsPlus = New System.Windows.Forms.Label()
        Me.lblCost = New System.Windows.Forms.Label()
        Me.lblUnknownEnrolments = New System.Windows.Forms.Label()
        Me.lblKnownEnrolments = New System.Windows.Forms.Label()
        Me.txtProgramID = New System.Windows.Forms.TextBox()
        Me.lblProgramID = New System.Windows.Forms.Label()
        Me.butNewProgram = New System.Windows.Forms.Button()
        Me.butDeleteProgram = New System.Windows.Forms.Button()
        Me.butSaveProgram = New System.Windows.Forms.Button()
        Me.dgvQKFSPrograms = New System.Windows.Forms.DataGridView()
        Me.QKFSProgramsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgramID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgramHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.programOutOfPocketFee3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgramStartTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProgramFinishTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.programKnownEnrolments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.programUnknownEnrolments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.programUnknownKfsPlus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.programUnknownFtb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpProgramEnrolments = New System.Windows.Forms.TabPage()
        Me.lblSelectAProgram = New System.Windows.Forms.Label()
        Me.butAutoFillChildren = New System.Windows.Forms.Button()
        Me.butRefreshEnrolments = New System.Windows.Forms.Button()
        Me.dgvDisplayProgramsEnrolments = New System.Windows.Forms.DataGridView()
        Me.ProgramID_Teachers = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblSelectForecastEnrolments = New System.Windows.Forms.Label()
        Me.cboForecastsEnrolments = New System.Windows.Forms.ComboBox()
        Me.butRemoveChildFromProgram = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblAddChildToList = New System.Windows.Forms.Label()
        Me.cboChildren = New System.Windows.Forms.ComboBox()
        Me.butAddChild = New System.Windows.Forms.Button()
        Me.lblChildrenForEnroments = New System.Windows.Forms.Label()
        Me.dgvQKFSEnrolmentsAllocation = New System.Windows.Forms.DataGridView()
        Me.RC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildsFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildsDOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildrensGuid = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.QKFSProgramEnrolmentsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForecastLodged = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpProgramTeachers = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.butRemoveTeacher = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTeachers = New System.Windows.Forms.ComboBox()
        Me.butAddTeacher = New System.Windows.Forms.Button()
        Me.dgvQKFSProgramsTeachers = New System.Windows.Forms.DataGridView()
        Me.Program = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dgvQKFSTeachersAllocated = New System.Windows.Forms.DataGridView()
        Me.TeacherFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.teacherQualificationDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CentreEmployeesGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QKFSProgramTeachersGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpLog = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.tpData = New System.Windows.Forms.TabPage()
        Me.txtJson = New System.Windows.Forms.TextBox()
        Me.tpSpacer = New System.Windows.Forms.TabPage()
        Me.tpQuery = New System.Windows.Forms.TabPage()
        Me.txtForecastDetail = New System.Windows.Forms.TextBox()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.ForecastID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Forecast_Year = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForecastPeriod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForecastCreatedAt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ForecastStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YourDescription_Forecast = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butQueryForecasts = New System.Windows.Forms.Button()
        Me.tpResults = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblTotalQFunding = New System.Windows.Forms.Label()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.DgvChildSummaries = New System.Windows.Forms.DataGridView()
        Me.DgvPrograms = New System.Windows.Forms.DataGridView()
        Me.DgvForecastResult = New System.Windows.Forms.DataGridView()
        Me.btnQueryForecastResult = New System.Windows.Forms.Button()
        Me.BindingSource_Forecasts = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource_Programs = New System.Windows.Forms.BindingSource(Me.components)
        Me.ChkSyncCCSEntitlements = New System.Windows.Forms.CheckBox()
        Me.QKFSSetup.SuspendLayout()
        Me.tpForescasts.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDisplayProgramsForecast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvForecasts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTerms.SuspendLayout()
        CType(Me.dgvQKFSProgramsTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDays.SuspendLayout()
        CType(Me.gridexQKFSProgramDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPrograms.SuspendLayout()
        CType(Me.dgvQKFSPrograms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProgramEnrolments.SuspendLayout()
        CType(Me.dgvDisplayProgramsEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvQKFSEnrolmentsAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProgramTeachers.SuspendLayout()
        CType(Me.dgvQKFSProgramsTeachers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvQKFSTeachersAllocated, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpLog.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpData.SuspendLayout()
        Me.tpQuery.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpResults.SuspendLayout()
        CType(Me.DgvChildSummaries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvPrograms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DgvForecastResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource_Forecasts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource_Programs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'QKFSSetup
        '
        Me.QKFSSetup.Controls.Add(Me.tpForescasts)
        Me.QKFSSetup.Controls.Add(Me.tpTerms)
        Me.QKFSSetup.Controls.Add(Me.tpPrograms)
        Me.QKFSSetup.Controls.Add(Me.tpProgramEnrolments)
        Me.QKFSSetup.Controls.Add(Me.tpProgramTeachers)
        Me.QKFSSetup.Controls.Add(Me.tpLog)
        Me.QKFSSetup.Controls.Add(Me.tpData)
        Me.QKFSSetup.Controls.Add(Me.tpSpacer)
        Me.QKFSSetup.Controls.Add(Me.tpQuery)
        Me.QKFSSetup.Controls.Add(Me.tpResults)
        Me.QKFSSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QKFSSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QKFSSetup.Location = New System.Drawing.Point(0, 0)
        Me.QKFSSetup.Name = "QKFSSetup"
        Me.QKFSSetup.SelectedIndex = 0
        Me.QKFSSetup.Size = New System.Drawing.Size(864, 534)
        Me.QKFSSetup.TabIndex = 2
        '
        'tpForescasts
        '
        Me.tpForescasts.Controls.Add(Me.ChkSyncCCSEntitlements)
        Me.tpForescasts.Controls.Add(Me.Button2)
        Me.tpForescasts.Controls.Add(Me.chkUseTestLink2)
        Me.tpForescasts.Controls.Add(Me.Button1)
        Me.tpForescasts.Controls.Add(Me.txtForecastGuid)
        Me.tpForescasts.Controls.Add(Me.PictureBox1)
        Me.tpForescasts.Controls.Add(Me.lblUploadComplete)
        Me.tpForescasts.Controls.Add(Me.lblReturnMessage)
        Me.tpForescasts.Controls.Add(Me.chkUseTestLink1)
        Me.tpForescasts.Controls.Add(Me.butSendAcquittal2)
        Me.tpForescasts.Controls.Add(Me.butSendAcquittal1)
        Me.tpForescasts.Controls.Add(Me.Label11)
        Me.tpForescasts.Controls.Add(Me.txtForecastServiceType)
        Me.tpForescasts.Controls.Add(Me.lblEndDate)
        Me.tpForescasts.Controls.Add(Me.lblStartDate)
        Me.tpForescasts.Controls.Add(Me.txtEndYW)
        Me.tpForescasts.Controls.Add(Me.txtStartYW)
        Me.tpForescasts.Controls.Add(Me.Label9)
        Me.tpForescasts.Controls.Add(Me.Label10)
        Me.tpForescasts.Controls.Add(Me.butRemoveProgramToForecast)
        Me.tpForescasts.Controls.Add(Me.butAddProgramToForecast)
        Me.tpForescasts.Controls.Add(Me.lblIncludeProgram)
        Me.tpForescasts.Controls.Add(Me.cboAddProgram)
        Me.tpForescasts.Controls.Add(Me.dgvDisplayProgramsForecast)
        Me.tpForescasts.Controls.Add(Me.txtForecastStatus)
        Me.tpForescasts.Controls.Add(Me.lblForecastStatus)
        Me.tpForescasts.Controls.Add(Me.txtForecastDescription)
        Me.tpForescasts.Controls.Add(Me.lblForecastDescription)
        Me.tpForescasts.Controls.Add(Me.lblSoftware)
        Me.tpForescasts.Controls.Add(Me.txtSoftware)
        Me.tpForescasts.Controls.Add(Me.lblForecastType)
        Me.tpForescasts.Controls.Add(Me.txtForecastName)
        Me.tpForescasts.Controls.Add(Me.lblForecastName)
        Me.tpForescasts.Controls.Add(Me.dgvForecasts)
        Me.tpForescasts.Location = New System.Drawing.Point(4, 26)
        Me.tpForescasts.Name = "tpForescasts"
        Me.tpForescasts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpForescasts.Size = New System.Drawing.Size(856, 504)
        Me.tpForescasts.TabIndex = 0
        Me.tpForescasts.Text = "Acquittals"
        Me.tpForescasts.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(748, 364)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 121
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'chkUseTestLink2
        '
        Me.chkUseTestLink2.AutoSize = True
        Me.chkUseTestLink2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseTestLink2.Location = New System.Drawing.Point(706, 248)
        Me.chkUseTestLink2.Name = "chkUseTestLink2"
        Me.chkUseTestLink2.Size = New System.Drawing.Size(126, 21)
        Me.chkUseTestLink2.TabIndex = 120
        Me.chkUseTestLink2.Text = "Use Test Link 2"
        Me.chkUseTestLink2.UseVisualStyleBackColor = True
        Me.chkUseTestLink2.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(311, 316)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(42, 21)
        Me.Button1.TabIndex = 119
        Me.Button1.Text = "Copy"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'txtForecastGuid
        '
        Me.txtForecastGuid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForecastGuid.Location = New System.Drawing.Point(12, 315)
        Me.txtForecastGuid.Name = "txtForecastGuid"
        Me.txtForecastGuid.Size = New System.Drawing.Size(293, 21)
        Me.txtForecastGuid.TabIndex = 118
        Me.txtForecastGuid.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.QGrants_2
        Me.PictureBox1.Location = New System.Drawing.Point(748, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(91, 34)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 117
        Me.PictureBox1.TabStop = False
        '
        'lblUploadComplete
        '
        Me.lblUploadComplete.AutoSize = True
        Me.lblUploadComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUploadComplete.Location = New System.Drawing.Point(380, 313)
        Me.lblUploadComplete.Name = "lblUploadComplete"
        Me.lblUploadComplete.Size = New System.Drawing.Size(132, 20)
        Me.lblUploadComplete.TabIndex = 116
        Me.lblUploadComplete.Text = "Upload Complete"
        Me.lblUploadComplete.Visible = False
        '
        'lblReturnMessage
        '
        Me.lblReturnMessage.AutoSize = True
        Me.lblReturnMessage.ForeColor = System.Drawing.Color.Red
        Me.lblReturnMessage.Location = New System.Drawing.Point(381, 256)
        Me.lblReturnMessage.Name = "lblReturnMessage"
        Me.lblReturnMessage.Size = New System.Drawing.Size(112, 17)
        Me.lblReturnMessage.TabIndex = 114
        Me.lblReturnMessage.Text = "Return Message"
        Me.lblReturnMessage.Visible = False
        '
        'chkUseTestLink1
        '
        Me.chkUseTestLink1.AutoSize = True
        Me.chkUseTestLink1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseTestLink1.Location = New System.Drawing.Point(706, 226)
        Me.chkUseTestLink1.Name = "chkUseTestLink1"
        Me.chkUseTestLink1.Size = New System.Drawing.Size(126, 21)
        Me.chkUseTestLink1.TabIndex = 113
        Me.chkUseTestLink1.Text = "Use Test Link 1"
        Me.chkUseTestLink1.UseVisualStyleBackColor = True
        Me.chkUseTestLink1.Visible = False
        '
        'butSendAcquittal2
        '
        Me.butSendAcquittal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSendAcquittal2.Image = My.Resources.Resources.account_icon
        Me.butSendAcquittal2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSendAcquittal2.Location = New System.Drawing.Point(372, 275)
        Me.butSendAcquittal2.Name = "butSendAcquittal2"
        Me.butSendAcquittal2.Size = New System.Drawing.Size(309, 35)
        Me.butSendAcquittal2.TabIndex = 112
        Me.butSendAcquittal2.Text = "Lodge Acquittal"
        Me.butSendAcquittal2.UseVisualStyleBackColor = True
        Me.butSendAcquittal2.Visible = False
        '
        'butSendAcquittal1
        '
        Me.butSendAcquittal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSendAcquittal1.Image = My.Resources.Resources.account_icon
        Me.butSendAcquittal1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSendAcquittal1.Location = New System.Drawing.Point(376, 219)
        Me.butSendAcquittal1.Name = "butSendAcquittal1"
        Me.butSendAcquittal1.Size = New System.Drawing.Size(309, 35)
        Me.butSendAcquittal1.TabIndex = 111
        Me.butSendAcquittal1.Text = "Validate Acquittal"
        Me.butSendAcquittal1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(15, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(105, 16)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "QKFS Programs"
        '
        'txtForecastServiceType
        '
        Me.txtForecastServiceType.BackColor = System.Drawing.SystemColors.Info
        Me.txtForecastServiceType.Enabled = False
        Me.txtForecastServiceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtForecastServiceType.Location = New System.Drawing.Point(457, 61)
        Me.txtForecastServiceType.Name = "txtForecastServiceType"
        Me.txtForecastServiceType.Size = New System.Drawing.Size(224, 22)
        Me.txtForecastServiceType.TabIndex = 80
        Me.txtForecastServiceType.Text = " Long Day Care"
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(501, 112)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(62, 16)
        Me.lblEndDate.TabIndex = 79
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(501, 89)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(62, 16)
        Me.lblStartDate.TabIndex = 78
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.BackColor = System.Drawing.SystemColors.Info
        Me.txtEndYW.Enabled = False
        Me.txtEndYW.Location = New System.Drawing.Point(457, 111)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(38, 23)
        Me.txtEndYW.TabIndex = 77
        '
        'txtStartYW
        '
        Me.txtStartYW.BackColor = System.Drawing.SystemColors.Info
        Me.txtStartYW.Enabled = False
        Me.txtStartYW.Location = New System.Drawing.Point(457, 88)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(38, 23)
        Me.txtStartYW.TabIndex = 76
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(378, 112)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 16)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "To"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(378, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 16)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "From"
        '
        'butRemoveProgramToForecast
        '
        Me.butRemoveProgramToForecast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemoveProgramToForecast.Location = New System.Drawing.Point(6, 439)
        Me.butRemoveProgramToForecast.Name = "butRemoveProgramToForecast"
        Me.butRemoveProgramToForecast.Size = New System.Drawing.Size(315, 36)
        Me.butRemoveProgramToForecast.TabIndex = 73
        Me.butRemoveProgramToForecast.Text = "Remove Program to Forecast"
        Me.butRemoveProgramToForecast.UseVisualStyleBackColor = True
        '
        'butAddProgramToForecast
        '
        Me.butAddProgramToForecast.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddProgramToForecast.Location = New System.Drawing.Point(366, 439)
        Me.butAddProgramToForecast.Name = "butAddProgramToForecast"
        Me.butAddProgramToForecast.Size = New System.Drawing.Size(315, 36)
        Me.butAddProgramToForecast.TabIndex = 72
        Me.butAddProgramToForecast.Text = "Add Program to Forecast"
        Me.butAddProgramToForecast.UseVisualStyleBackColor = True
        '
        'lblIncludeProgram
        '
        Me.lblIncludeProgram.AutoSize = True
        Me.lblIncludeProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncludeProgram.Location = New System.Drawing.Point(369, 371)
        Me.lblIncludeProgram.Name = "lblIncludeProgram"
        Me.lblIncludeProgram.Size = New System.Drawing.Size(158, 16)
        Me.lblIncludeProgram.TabIndex = 71
        Me.lblIncludeProgram.Text = "Add Program to Forecast"
        '
        'cboAddProgram
        '
        Me.cboAddProgram.FormattingEnabled = True
        Me.cboAddProgram.Location = New System.Drawing.Point(372, 390)
        Me.cboAddProgram.Name = "cboAddProgram"
        Me.cboAddProgram.Size = New System.Drawing.Size(315, 25)
        Me.cboAddProgram.TabIndex = 70
        '
        'dgvDisplayProgramsForecast
        '
        Me.dgvDisplayProgramsForecast.AllowUserToAddRows = False
        Me.dgvDisplayProgramsForecast.AllowUserToDeleteRows = False
        Me.dgvDisplayProgramsForecast.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisplayProgramsForecast.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgramName, Me.QKFSForecastProgramsGuid, Me.QKFSProgramGuid})
        Me.dgvDisplayProgramsForecast.Location = New System.Drawing.Point(10, 340)
        Me.dgvDisplayProgramsForecast.MultiSelect = False
        Me.dgvDisplayProgramsForecast.Name = "dgvDisplayProgramsForecast"
        Me.dgvDisplayProgramsForecast.ReadOnly = True
        Me.dgvDisplayProgramsForecast.RowHeadersVisible = False
        Me.dgvDisplayProgramsForecast.RowHeadersWidth = 51
        Me.dgvDisplayProgramsForecast.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisplayProgramsForecast.Size = New System.Drawing.Size(330, 91)
        Me.dgvDisplayProgramsForecast.TabIndex = 69
        '
        'ProgramName
        '
        Me.ProgramName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ProgramName.DataPropertyName = "QKFSProgramName"
        Me.ProgramName.Frozen = True
        Me.ProgramName.HeaderText = "Program"
        Me.ProgramName.MinimumWidth = 6
        Me.ProgramName.Name = "ProgramName"
        Me.ProgramName.ReadOnly = True
        Me.ProgramName.Width = 327
        '
        'QKFSForecastProgramsGuid
        '
        Me.QKFSForecastProgramsGuid.DataPropertyName = "QKFSForecastProgramsGuid"
        Me.QKFSForecastProgramsGuid.HeaderText = "QKFSForecastProgramsGuid"
        Me.QKFSForecastProgramsGuid.MinimumWidth = 6
        Me.QKFSForecastProgramsGuid.Name = "QKFSForecastProgramsGuid"
        Me.QKFSForecastProgramsGuid.ReadOnly = True
        Me.QKFSForecastProgramsGuid.Visible = False
        Me.QKFSForecastProgramsGuid.Width = 125
        '
        'QKFSProgramGuid
        '
        Me.QKFSProgramGuid.DataPropertyName = "QKFSProgramGuid"
        Me.QKFSProgramGuid.HeaderText = "QKFSProgramGuid"
        Me.QKFSProgramGuid.Name = "QKFSProgramGuid"
        Me.QKFSProgramGuid.ReadOnly = True
        Me.QKFSProgramGuid.Visible = False
        '
        'txtForecastStatus
        '
        Me.txtForecastStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtForecastStatus.Enabled = False
        Me.txtForecastStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtForecastStatus.Location = New System.Drawing.Point(457, 137)
        Me.txtForecastStatus.Name = "txtForecastStatus"
        Me.txtForecastStatus.Size = New System.Drawing.Size(224, 22)
        Me.txtForecastStatus.TabIndex = 68
        '
        'lblForecastStatus
        '
        Me.lblForecastStatus.AutoSize = True
        Me.lblForecastStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblForecastStatus.Location = New System.Drawing.Point(373, 141)
        Me.lblForecastStatus.Name = "lblForecastStatus"
        Me.lblForecastStatus.Size = New System.Drawing.Size(68, 16)
        Me.lblForecastStatus.TabIndex = 67
        Me.lblForecastStatus.Text = "Submitted"
        '
        'txtForecastDescription
        '
        Me.txtForecastDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtForecastDescription.Location = New System.Drawing.Point(457, 165)
        Me.txtForecastDescription.Name = "txtForecastDescription"
        Me.txtForecastDescription.Size = New System.Drawing.Size(224, 22)
        Me.txtForecastDescription.TabIndex = 66
        '
        'lblForecastDescription
        '
        Me.lblForecastDescription.AutoSize = True
        Me.lblForecastDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblForecastDescription.Location = New System.Drawing.Point(373, 169)
        Me.lblForecastDescription.Name = "lblForecastDescription"
        Me.lblForecastDescription.Size = New System.Drawing.Size(76, 16)
        Me.lblForecastDescription.TabIndex = 65
        Me.lblForecastDescription.Text = "Description"
        '
        'lblSoftware
        '
        Me.lblSoftware.AutoSize = True
        Me.lblSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblSoftware.Location = New System.Drawing.Point(373, 41)
        Me.lblSoftware.Name = "lblSoftware"
        Me.lblSoftware.Size = New System.Drawing.Size(60, 16)
        Me.lblSoftware.TabIndex = 59
        Me.lblSoftware.Text = "Software"
        '
        'txtSoftware
        '
        Me.txtSoftware.BackColor = System.Drawing.SystemColors.Info
        Me.txtSoftware.Enabled = False
        Me.txtSoftware.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtSoftware.Location = New System.Drawing.Point(457, 38)
        Me.txtSoftware.Name = "txtSoftware"
        Me.txtSoftware.Size = New System.Drawing.Size(224, 22)
        Me.txtSoftware.TabIndex = 58
        Me.txtSoftware.Text = "DordaNia"
        '
        'lblForecastType
        '
        Me.lblForecastType.AutoSize = True
        Me.lblForecastType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblForecastType.Location = New System.Drawing.Point(373, 67)
        Me.lblForecastType.Name = "lblForecastType"
        Me.lblForecastType.Size = New System.Drawing.Size(40, 16)
        Me.lblForecastType.TabIndex = 53
        Me.lblForecastType.Text = "Type"
        '
        'txtForecastName
        '
        Me.txtForecastName.BackColor = System.Drawing.SystemColors.Info
        Me.txtForecastName.Enabled = False
        Me.txtForecastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtForecastName.Location = New System.Drawing.Point(457, 13)
        Me.txtForecastName.Name = "txtForecastName"
        Me.txtForecastName.Size = New System.Drawing.Size(224, 22)
        Me.txtForecastName.TabIndex = 52
        '
        'lblForecastName
        '
        Me.lblForecastName.AutoSize = True
        Me.lblForecastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblForecastName.Location = New System.Drawing.Point(373, 16)
        Me.lblForecastName.Name = "lblForecastName"
        Me.lblForecastName.Size = New System.Drawing.Size(64, 16)
        Me.lblForecastName.TabIndex = 51
        Me.lblForecastName.Text = "Forecast:"
        '
        'dgvForecasts
        '
        Me.dgvForecasts.AllowUserToAddRows = False
        Me.dgvForecasts.AllowUserToDeleteRows = False
        Me.dgvForecasts.ColumnHeadersHeight = 29
        Me.dgvForecasts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QKFSForecastsGuid, Me.ForecastName, Me.Year, Me.ForcastPeriod, Me.Type, Me.YourDescription, Me.StartYearWeek, Me.EndYearWeek, Me.Status})
        Me.dgvForecasts.Location = New System.Drawing.Point(10, 5)
        Me.dgvForecasts.Name = "dgvForecasts"
        Me.dgvForecasts.ReadOnly = True
        Me.dgvForecasts.RowHeadersVisible = False
        Me.dgvForecasts.RowHeadersWidth = 51
        Me.dgvForecasts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvForecasts.Size = New System.Drawing.Size(330, 305)
        Me.dgvForecasts.TabIndex = 0
        '
        'QKFSForecastsGuid
        '
        Me.QKFSForecastsGuid.DataPropertyName = "QKFSForecastsGuid"
        Me.QKFSForecastsGuid.HeaderText = "ForecastGuid"
        Me.QKFSForecastsGuid.MinimumWidth = 6
        Me.QKFSForecastsGuid.Name = "QKFSForecastsGuid"
        Me.QKFSForecastsGuid.ReadOnly = True
        Me.QKFSForecastsGuid.Visible = False
        Me.QKFSForecastsGuid.Width = 125
        '
        'ForecastName
        '
        Me.ForecastName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ForecastName.DataPropertyName = "ForecastName"
        Me.ForecastName.HeaderText = "Name"
        Me.ForecastName.MinimumWidth = 6
        Me.ForecastName.Name = "ForecastName"
        Me.ForecastName.ReadOnly = True
        '
        'Year
        '
        Me.Year.DataPropertyName = "Year"
        Me.Year.HeaderText = "Year"
        Me.Year.MinimumWidth = 6
        Me.Year.Name = "Year"
        Me.Year.ReadOnly = True
        Me.Year.Visible = False
        Me.Year.Width = 125
        '
        'ForcastPeriod
        '
        Me.ForcastPeriod.DataPropertyName = "Period"
        Me.ForcastPeriod.HeaderText = "Period"
        Me.ForcastPeriod.MinimumWidth = 6
        Me.ForcastPeriod.Name = "ForcastPeriod"
        Me.ForcastPeriod.ReadOnly = True
        Me.ForcastPeriod.Visible = False
        Me.ForcastPeriod.Width = 125
        '
        'Type
        '
        Me.Type.DataPropertyName = "Type"
        Me.Type.HeaderText = "Type"
        Me.Type.MinimumWidth = 6
        Me.Type.Name = "Type"
        Me.Type.ReadOnly = True
        Me.Type.Visible = False
        Me.Type.Width = 125
        '
        'YourDescription
        '
        Me.YourDescription.DataPropertyName = "YourDescription"
        Me.YourDescription.HeaderText = "Description"
        Me.YourDescription.MinimumWidth = 6
        Me.YourDescription.Name = "YourDescription"
        Me.YourDescription.ReadOnly = True
        Me.YourDescription.Visible = False
        Me.YourDescription.Width = 125
        '
        'StartYearWeek
        '
        Me.StartYearWeek.DataPropertyName = "StartYearWeek"
        Me.StartYearWeek.HeaderText = "From"
        Me.StartYearWeek.MinimumWidth = 6
        Me.StartYearWeek.Name = "StartYearWeek"
        Me.StartYearWeek.ReadOnly = True
        Me.StartYearWeek.Visible = False
        Me.StartYearWeek.Width = 125
        '
        'EndYearWeek
        '
        Me.EndYearWeek.DataPropertyName = "EndYearWeek"
        Me.EndYearWeek.HeaderText = "To"
        Me.EndYearWeek.MinimumWidth = 6
        Me.EndYearWeek.Name = "EndYearWeek"
        Me.EndYearWeek.ReadOnly = True
        Me.EndYearWeek.Visible = False
        Me.EndYearWeek.Width = 125
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.MinimumWidth = 6
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Visible = False
        Me.Status.Width = 125
        '
        'tpTerms
        '
        Me.tpTerms.Controls.Add(Me.butCreateProgramDays)
        Me.tpTerms.Controls.Add(Me.lblSelectForecast)
        Me.tpTerms.Controls.Add(Me.cboForecastsTerms)
        Me.tpTerms.Controls.Add(Me.Label8)
        Me.tpTerms.Controls.Add(Me.dgvQKFSProgramsTerms)
        Me.tpTerms.Controls.Add(Me.butSaveWeek)
        Me.tpTerms.Controls.Add(Me.gbxDays)
        Me.tpTerms.Controls.Add(Me.but3)
        Me.tpTerms.Controls.Add(Me.but4)
        Me.tpTerms.Controls.Add(Me.but2)
        Me.tpTerms.Controls.Add(Me.but1)
        Me.tpTerms.Controls.Add(Me.but0)
        Me.tpTerms.Location = New System.Drawing.Point(4, 26)
        Me.tpTerms.Name = "tpTerms"
        Me.tpTerms.Size = New System.Drawing.Size(856, 504)
        Me.tpTerms.TabIndex = 7
        Me.tpTerms.Text = "Terms"
        Me.tpTerms.UseVisualStyleBackColor = True
        '
        'butCreateProgramDays
        '
        Me.butCreateProgramDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCreateProgramDays.Image = My.Resources.Resources.account_icon
        Me.butCreateProgramDays.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butCreateProgramDays.Location = New System.Drawing.Point(408, 444)
        Me.butCreateProgramDays.Name = "butCreateProgramDays"
        Me.butCreateProgramDays.Size = New System.Drawing.Size(230, 35)
        Me.butCreateProgramDays.TabIndex = 149
        Me.butCreateProgramDays.Text = "Create Program Days"
        Me.butCreateProgramDays.UseVisualStyleBackColor = True
        Me.butCreateProgramDays.Visible = False
        '
        'lblSelectForecast
        '
        Me.lblSelectForecast.AutoSize = True
        Me.lblSelectForecast.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectForecast.Location = New System.Drawing.Point(10, 15)
        Me.lblSelectForecast.Name = "lblSelectForecast"
        Me.lblSelectForecast.Size = New System.Drawing.Size(112, 18)
        Me.lblSelectForecast.TabIndex = 148
        Me.lblSelectForecast.Text = "Select Forecast"
        '
        'cboForecastsTerms
        '
        Me.cboForecastsTerms.FormattingEnabled = True
        Me.cboForecastsTerms.Location = New System.Drawing.Point(10, 35)
        Me.cboForecastsTerms.Name = "cboForecastsTerms"
        Me.cboForecastsTerms.Size = New System.Drawing.Size(256, 25)
        Me.cboForecastsTerms.TabIndex = 147
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 16)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "QKFS Programs"
        '
        'dgvQKFSProgramsTerms
        '
        Me.dgvQKFSProgramsTerms.AllowUserToAddRows = False
        Me.dgvQKFSProgramsTerms.AllowUserToDeleteRows = False
        Me.dgvQKFSProgramsTerms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvQKFSProgramsTerms.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QKFSProgramName_Terms, Me.QKFSProgramsGuidForTerms})
        Me.dgvQKFSProgramsTerms.Location = New System.Drawing.Point(10, 80)
        Me.dgvQKFSProgramsTerms.MultiSelect = False
        Me.dgvQKFSProgramsTerms.Name = "dgvQKFSProgramsTerms"
        Me.dgvQKFSProgramsTerms.ReadOnly = True
        Me.dgvQKFSProgramsTerms.RowHeadersVisible = False
        Me.dgvQKFSProgramsTerms.RowHeadersWidth = 51
        Me.dgvQKFSProgramsTerms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQKFSProgramsTerms.Size = New System.Drawing.Size(256, 200)
        Me.dgvQKFSProgramsTerms.TabIndex = 145
        '
        'QKFSProgramName_Terms
        '
        Me.QKFSProgramName_Terms.DataPropertyName = "QKFSProgramName"
        Me.QKFSProgramName_Terms.HeaderText = "Program"
        Me.QKFSProgramName_Terms.MinimumWidth = 6
        Me.QKFSProgramName_Terms.Name = "QKFSProgramName_Terms"
        Me.QKFSProgramName_Terms.ReadOnly = True
        Me.QKFSProgramName_Terms.Width = 253
        '
        'QKFSProgramsGuidForTerms
        '
        Me.QKFSProgramsGuidForTerms.DataPropertyName = "QKFSProgramGuid"
        Me.QKFSProgramsGuidForTerms.HeaderText = "QKFS Programs Guid"
        Me.QKFSProgramsGuidForTerms.MinimumWidth = 6
        Me.QKFSProgramsGuidForTerms.Name = "QKFSProgramsGuidForTerms"
        Me.QKFSProgramsGuidForTerms.ReadOnly = True
        Me.QKFSProgramsGuidForTerms.Visible = False
        Me.QKFSProgramsGuidForTerms.Width = 125
        '
        'butSaveWeek
        '
        Me.butSaveWeek.Image = My.Resources.Resources.diskette_write_24
        Me.butSaveWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butSaveWeek.Location = New System.Drawing.Point(291, 444)
        Me.butSaveWeek.Name = "butSaveWeek"
        Me.butSaveWeek.Size = New System.Drawing.Size(91, 45)
        Me.butSaveWeek.TabIndex = 144
        Me.butSaveWeek.Text = "Save"
        Me.butSaveWeek.UseVisualStyleBackColor = True
        '
        'gbxDays
        '
        Me.gbxDays.Controls.Add(Me.lblSelectAProgramMessage)
        Me.gbxDays.Controls.Add(Me.gridexQKFSProgramDays)
        Me.gbxDays.Location = New System.Drawing.Point(291, 25)
        Me.gbxDays.Name = "gbxDays"
        Me.gbxDays.Size = New System.Drawing.Size(397, 356)
        Me.gbxDays.TabIndex = 138
        Me.gbxDays.TabStop = False
        '
        'lblSelectAProgramMessage
        '
        Me.lblSelectAProgramMessage.AutoSize = True
        Me.lblSelectAProgramMessage.Location = New System.Drawing.Point(114, 175)
        Me.lblSelectAProgramMessage.Name = "lblSelectAProgramMessage"
        Me.lblSelectAProgramMessage.Size = New System.Drawing.Size(139, 17)
        Me.lblSelectAProgramMessage.TabIndex = 150
        Me.lblSelectAProgramMessage.Text = "Click onto a Program"
        Me.lblSelectAProgramMessage.Visible = False
        '
        'gridexQKFSProgramDays
        '
        Me.gridexQKFSProgramDays.AllowCardSizing = False
        Me.gridexQKFSProgramDays.AllowColumnDrag = False
        Me.gridexQKFSProgramDays.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridexQKFSProgramDays.AutomaticSort = False
        Me.gridexQKFSProgramDays.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        GridEXLayout1.LayoutString = resources.GetString("gridexQKFSProgramDays_DesignTimeLayout.LayoutString")
        Me.gridexQKFSProgramDays.DesignTimeLayout = GridEXLayout1
        Me.gridexQKFSProgramDays.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.gridexQKFSProgramDays.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.gridexQKFSProgramDays.GroupByBoxVisible = False
        Me.gridexQKFSProgramDays.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridexQKFSProgramDays.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridexQKFSProgramDays.Location = New System.Drawing.Point(6, 15)
        Me.gridexQKFSProgramDays.Name = "gridexQKFSProgramDays"
        Me.gridexQKFSProgramDays.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.gridexQKFSProgramDays.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.gridexQKFSProgramDays.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridexQKFSProgramDays.Size = New System.Drawing.Size(370, 335)
        Me.gridexQKFSProgramDays.TabIndex = 110
        Me.gridexQKFSProgramDays.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'but3
        '
        Me.but3.BackColor = System.Drawing.Color.Yellow
        Me.but3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but3.Location = New System.Drawing.Point(535, 388)
        Me.but3.Name = "but3"
        Me.but3.Size = New System.Drawing.Size(70, 50)
        Me.but3.TabIndex = 143
        Me.but3.Text = "3 - Pupil Free"
        Me.but3.UseVisualStyleBackColor = False
        '
        'but4
        '
        Me.but4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.but4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but4.Location = New System.Drawing.Point(619, 388)
        Me.but4.Name = "but4"
        Me.but4.Size = New System.Drawing.Size(70, 50)
        Me.but4.TabIndex = 142
        Me.but4.Text = "4 - Public Holiday"
        Me.but4.UseVisualStyleBackColor = False
        '
        'but2
        '
        Me.but2.BackColor = System.Drawing.Color.Red
        Me.but2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but2.Location = New System.Drawing.Point(444, 388)
        Me.but2.Name = "but2"
        Me.but2.Size = New System.Drawing.Size(85, 50)
        Me.but2.TabIndex = 141
        Me.but2.Text = "2 - Cancelled"
        Me.but2.UseVisualStyleBackColor = False
        '
        'but1
        '
        Me.but1.BackColor = System.Drawing.Color.GreenYellow
        Me.but1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but1.Location = New System.Drawing.Point(368, 388)
        Me.but1.Name = "but1"
        Me.but1.Size = New System.Drawing.Size(70, 50)
        Me.but1.TabIndex = 140
        Me.but1.Text = "1 - With Program"
        Me.but1.UseVisualStyleBackColor = False
        '
        'but0
        '
        Me.but0.BackColor = System.Drawing.Color.Transparent
        Me.but0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.but0.Location = New System.Drawing.Point(291, 388)
        Me.but0.Name = "but0"
        Me.but0.Size = New System.Drawing.Size(70, 50)
        Me.but0.TabIndex = 139
        Me.but0.Text = "0 - No Program"
        Me.but0.UseVisualStyleBackColor = False
        '
        'tpPrograms
        '
        Me.tpPrograms.Controls.Add(Me.dtpEndTime)
        Me.tpPrograms.Controls.Add(Me.dtpStartTime)
        Me.tpPrograms.Controls.Add(Me.Label13)
        Me.tpPrograms.Controls.Add(Me.Label14)
        Me.tpPrograms.Controls.Add(Me.txtProgramHours)
        Me.tpPrograms.Controls.Add(Me.lblProgramHours)
        Me.tpPrograms.Controls.Add(Me.Label2)
        Me.tpPrograms.Controls.Add(Me.txtprogramUnknownKFSPlus)
        Me.tpPrograms.Controls.Add(Me.txtprogramUnknownFTB)
        Me.tpPrograms.Controls.Add(Me.txtprogramKnownEnrolments)
        Me.tpPrograms.Controls.Add(Me.txtprogramUnknownEnrolments)
        Me.tpPrograms.Controls.Add(Me.txtprogramOutOfPocketFee)
        Me.tpPrograms.Controls.Add(Me.lblprogramUnknownFTB)
        Me.tpPrograms.Controls.Add(Me.lblprogramUnknownKfsPlus)
        Me.tpPrograms.Controls.Add(Me.lblCost)
        Me.tpPrograms.Controls.Add(Me.lblUnknownEnrolments)
        Me.tpPrograms.Controls.Add(Me.lblKnownEnrolments)
        Me.tpPrograms.Controls.Add(Me.txtProgramID)
        Me.tpPrograms.Controls.Add(Me.lblProgramID)
        Me.tpPrograms.Controls.Add(Me.butNewProgram)
        Me.tpPrograms.Controls.Add(Me.butDeleteProgram)
        Me.tpPrograms.Controls.Add(Me.butSaveProgram)
        Me.tpPrograms.Controls.Add(Me.dgvQKFSPrograms)
        Me.tpPrograms.Location = New System.Drawing.Point(4, 26)
        Me.tpPrograms.Name = "tpPrograms"
        Me.tpPrograms.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPrograms.Size = New System.Drawing.Size(856, 504)
        Me.tpPrograms.TabIndex = 3
        Me.tpPrograms.Text = "Programs"
        Me.tpPrograms.UseVisualStyleBackColor = True
        '
        'dtpEndTime
        '
        Me.dtpEndTime.CustomFormat = "HH:mm"
        Me.dtpEndTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEndTime.Location = New System.Drawing.Point(408, 80)
        Me.dtpEndTime.Name = "dtpEndTime"
        Me.dtpEndTime.ShowUpDown = True
        Me.dtpEndTime.Size = New System.Drawing.Size(78, 23)
        Me.dtpEndTime.TabIndex = 117
        Me.dtpEndTime.Value = New Date(2024, 1, 8, 11, 21, 1, 0)
        '
        'dtpStartTime
        '
        Me.dtpStartTime.CustomFormat = "HH:mm"
        Me.dtpStartTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStartTime.Location = New System.Drawing.Point(408, 54)
        Me.dtpStartTime.Name = "dtpStartTime"
        Me.dtpStartTime.ShowUpDown = True
        Me.dtpStartTime.Size = New System.Drawing.Size(78, 23)
        Me.dtpStartTime.TabIndex = 116
        Me.dtpStartTime.Value = New Date(2024, 1, 8, 11, 20, 46, 0)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(300, 85)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 17)
        Me.Label13.TabIndex = 115
        Me.Label13.Text = "Finish"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(300, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 17)
        Me.Label14.TabIndex = 114
        Me.Label14.Text = "Start"
        '
        'txtProgramHours
        '
        Me.txtProgramHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtProgramHours.Location = New System.Drawing.Point(408, 109)
        Me.txtProgramHours.MaxLength = 4
        Me.txtProgramHours.Name = "txtProgramHours"
        Me.txtProgramHours.Size = New System.Drawing.Size(78, 22)
        Me.txtProgramHours.TabIndex = 109
        '
        'lblProgramHours
        '
        Me.lblProgramHours.AutoSize = True
        Me.lblProgramHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblProgramHours.Location = New System.Drawing.Point(300, 112)
        Me.lblProgramHours.Name = "lblProgramHours"
        Me.lblProgramHours.Size = New System.Drawing.Size(99, 16)
        Me.lblProgramHours.TabIndex = 108
        Me.lblProgramHours.Text = "Program Hours"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 16)
        Me.Label2.TabIndex = 107
        Me.Label2.Text = "QKFS Programs"
        '
        'txtprogramUnknownKFSPlus
        '
        Me.txtprogramUnknownKFSPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtprogramUnknownKFSPlus.Location = New System.Drawing.Point(454, 245)
        Me.txtprogramUnknownKFSPlus.MaxLength = 4
        Me.txtprogramUnknownKFSPlus.Name = "txtprogramUnknownKFSPlus"
        Me.txtprogramUnknownKFSPlus.Size = New System.Drawing.Size(66, 22)
        Me.txtprogramUnknownKFSPlus.TabIndex = 94
        Me.txtprogramUnknownKFSPlus.Visible = False
        '
        'txtprogramUnknownFTB
        '
        Me.txtprogramUnknownFTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtprogramUnknownFTB.Location = New System.Drawing.Point(454, 269)
        Me.txtprogramUnknownFTB.MaxLength = 4
        Me.txtprogramUnknownFTB.Name = "txtprogramUnknownFTB"
        Me.txtprogramUnknownFTB.Size = New System.Drawing.Size(66, 22)
        Me.txtprogramUnknownFTB.TabIndex = 93
        Me.txtprogramUnknownFTB.Visible = False
        '
        'txtprogramKnownEnrolments
        '
        Me.txtprogramKnownEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtprogramKnownEnrolments.Location = New System.Drawing.Point(454, 174)
        Me.txtprogramKnownEnrolments.MaxLength = 4
        Me.txtprogramKnownEnrolments.Name = "txtprogramKnownEnrolments"
        Me.txtprogramKnownEnrolments.Size = New System.Drawing.Size(66, 22)
        Me.txtprogramKnownEnrolments.TabIndex = 92
        Me.txtprogramKnownEnrolments.Visible = False
        '
        'txtprogramUnknownEnrolments
        '
        Me.txtprogramUnknownEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtprogramUnknownEnrolments.Location = New System.Drawing.Point(454, 220)
        Me.txtprogramUnknownEnrolments.MaxLength = 4
        Me.txtprogramUnknownEnrolments.Name = "txtprogramUnknownEnrolments"
        Me.txtprogramUnknownEnrolments.Size = New System.Drawing.Size(66, 22)
        Me.txtprogramUnknownEnrolments.TabIndex = 91
        Me.txtprogramUnknownEnrolments.Visible = False
        '
        'txtprogramOutOfPocketFee
        '
        Me.txtprogramOutOfPocketFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtprogramOutOfPocketFee.Location = New System.Drawing.Point(408, 137)
        Me.txtprogramOutOfPocketFee.MaxLength = 6
        Me.txtprogramOutOfPocketFee.Name = "txtprogramOutOfPocketFee"
        Me.txtprogramOutOfPocketFee.Size = New System.Drawing.Size(78, 22)
        Me.txtprogramOutOfPocketFee.TabIndex = 84
        Me.txtprogramOutOfPocketFee.Visible = False
        '
        'lblprogramUnknownFTB
        '
        Me.lblprogramUnknownFTB.AutoSize = True
        Me.lblprogramUnknownFTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblprogramUnknownFTB.Location = New System.Drawing.Point(300, 272)
        Me.lblprogramUnknownFTB.Name = "lblprogramUnknownFTB"
        Me.lblprogramUnknownFTB.Size = New System.Drawing.Size(92, 16)
        Me.lblprogramUnknownFTB.TabIndex = 79
        Me.lblprogramUnknownFTB.Text = "Unknown FTB"
        Me.lblprogramUnknownFTB.Visible = False
        '
        'lblprogramUnknownKfsPlus
        '
        Me.lblprogramUnknownKfsPlus.AutoSize = True
        Me.lblprogramUnknownKfsPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblprogramUnknownKfsPlus.Location = New System.Drawing.Point(300, 248)
        Me.lblprogramUnknownKfsPlus.Name = "lblprogramUnknownKfsPlus"
        Me.lblprogramUnknownKfsPlus.Size = New System.Drawing.Size(120, 16)
        Me.lblprogramUnknownKfsPlus.TabIndex = 78
        Me.lblprogramUnknownKfsPlus.Text = "Unknown KFS Plus"
        Me.lblprogramUnknownKfsPlus.Visible = False
        '
        'lblCost
        '
        Me.lblCost.AutoSize = True
        Me.lblCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblCost.Location = New System.Drawing.Point(300, 143)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(35, 16)
        Me.lblCost.TabIndex = 77
        Me.lblCost.Text = "Cost"
        Me.lblCost.Visible = False
        '
        'lblUnknownEnrolments
        '
        Me.lblUnknownEnrolments.AutoSize = True
        Me.lblUnknownEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblUnknownEnrolments.Location = New System.Drawing.Point(300, 223)
        Me.lblUnknownEnrolments.Name = "lblUnknownEnrolments"
        Me.lblUnknownEnrolments.Size = New System.Drawing.Size(133, 16)
        Me.lblUnknownEnrolments.TabIndex = 76
        Me.lblUnknownEnrolments.Text = "Unknown Enrolments"
        Me.lblUnknownEnrolments.Visible = False
        '
        'lblKnownEnrolments
        '
        Me.lblKnownEnrolments.AutoSize = True
        Me.lblKnownEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblKnownEnrolments.Location = New System.Drawing.Point(300, 180)
        Me.lblKnownEnrolments.Name = "lblKnownEnrolments"
        Me.lblKnownEnrolments.Size = New System.Drawing.Size(117, 16)
        Me.lblKnownEnrolments.TabIndex = 75
        Me.lblKnownEnrolments.Text = "Known Enrolments"
        Me.lblKnownEnrolments.Visible = False
        '
        'txtProgramID
        '
        Me.txtProgramID.BackColor = System.Drawing.SystemColors.Window
        Me.txtProgramID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.txtProgramID.Location = New System.Drawing.Point(408, 29)
        Me.txtProgramID.Name = "txtProgramID"
        Me.txtProgramID.Size = New System.Drawing.Size(210, 22)
        Me.txtProgramID.TabIndex = 74
        '
        'lblProgramID
        '
        Me.lblProgramID.AutoSize = True
        Me.lblProgramID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.lblProgramID.Location = New System.Drawing.Point(297, 30)
        Me.lblProgramID.Name = "lblProgramID"
        Me.lblProgramID.Size = New System.Drawing.Size(60, 16)
        Me.lblProgramID.TabIndex = 73
        Me.lblProgramID.Text = "Program"
        '
        'butNewProgram
        '
        Me.butNewProgram.Image = My.Resources.Resources.add_24
        Me.butNewProgram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butNewProgram.Location = New System.Drawing.Point(10, 213)
        Me.butNewProgram.Name = "butNewProgram"
        Me.butNewProgram.Size = New System.Drawing.Size(85, 35)
        Me.butNewProgram.TabIndex = 70
        Me.butNewProgram.Text = "New"
        Me.butNewProgram.UseVisualStyleBackColor = True
        '
        'butDeleteProgram
        '
        Me.butDeleteProgram.Image = My.Resources.Resources.deletered
        Me.butDeleteProgram.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butDeleteProgram.Location = New System.Drawing.Point(206, 211)
        Me.butDeleteProgram.Name = "butDeleteProgram"
        Me.butDeleteProgram.Size = New System.Drawing.Size(85, 35)
        Me.butDeleteProgram.TabIndex = 72
        Me.butDeleteProgram.Text = "Delete"
        Me.butDeleteProgram.UseVisualStyleBackColor = True
        '
        'butSaveProgram
        '
        Me.butSaveProgram.Image = My.Resources.Resources.diskette_write_24
        Me.butSaveProgram.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.butSaveProgram.Location = New System.Drawing.Point(101, 211)
        Me.butSaveProgram.Name = "butSaveProgram"
        Me.butSaveProgram.Size = New System.Drawing.Size(85, 35)
        Me.butSaveProgram.TabIndex = 71
        Me.butSaveProgram.Text = "Save"
        Me.butSaveProgram.UseVisualStyleBackColor = True
        '
        'dgvQKFSPrograms
        '
        Me.dgvQKFSPrograms.AllowUserToAddRows = False
        Me.dgvQKFSPrograms.AllowUserToDeleteRows = False
        Me.dgvQKFSPrograms.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvQKFSPrograms.ColumnHeadersHeight = 29
        Me.dgvQKFSPrograms.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QKFSProgramsGuid, Me.ProgramID, Me.ProgramHours, Me.programOutOfPocketFee3, Me.ProgramStartTime, Me.ProgramFinishTime, Me.programKnownEnrolments, Me.programUnknownEnrolments, Me.programUnknownKfsPlus, Me.programUnknownFtb})
        Me.dgvQKFSPrograms.Location = New System.Drawing.Point(10, 30)
        Me.dgvQKFSPrograms.MultiSelect = False
        Me.dgvQKFSPrograms.Name = "dgvQKFSPrograms"
        Me.dgvQKFSPrograms.ReadOnly = True
        Me.dgvQKFSPrograms.RowHeadersVisible = False
        Me.dgvQKFSPrograms.RowHeadersWidth = 51
        Me.dgvQKFSPrograms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQKFSPrograms.Size = New System.Drawing.Size(281, 181)
        Me.dgvQKFSPrograms.TabIndex = 69
        '
        'QKFSProgramsGuid
        '
        Me.QKFSProgramsGuid.DataPropertyName = "QKFSProgramsGuid"
        Me.QKFSProgramsGuid.HeaderText = "Programs Guid"
        Me.QKFSProgramsGuid.MinimumWidth = 6
        Me.QKFSProgramsGuid.Name = "QKFSProgramsGuid"
        Me.QKFSProgramsGuid.ReadOnly = True
        Me.QKFSProgramsGuid.Visible = False
        '
        'ProgramID
        '
        Me.ProgramID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProgramID.DataPropertyName = "ProgramID"
        Me.ProgramID.HeaderText = "Program"
        Me.ProgramID.MinimumWidth = 6
        Me.ProgramID.Name = "ProgramID"
        Me.ProgramID.ReadOnly = True
        '
        'ProgramHours
        '
        Me.ProgramHours.DataPropertyName = "ProgramHours"
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ProgramHours.DefaultCellStyle = DataGridViewCellStyle1
        Me.ProgramHours.HeaderText = "Hours"
        Me.ProgramHours.Name = "ProgramHours"
        Me.ProgramHours.ReadOnly = True
        '
        'programOutOfPocketFee3
        '
        Me.programOutOfPocketFee3.DataPropertyName = "programOutOfPocketFee"
        Me.programOutOfPocketFee3.HeaderText = "Cost"
        Me.programOutOfPocketFee3.MinimumWidth = 6
        Me.programOutOfPocketFee3.Name = "programOutOfPocketFee3"
        Me.programOutOfPocketFee3.ReadOnly = True
        Me.programOutOfPocketFee3.Visible = False
        '
        'ProgramStartTime
        '
        Me.ProgramStartTime.DataPropertyName = "ProgramStartTime"
        DataGridViewCellStyle2.Format = "t"
        Me.ProgramStartTime.DefaultCellStyle = DataGridViewCellStyle2
        Me.ProgramStartTime.HeaderText = "Start"
        Me.ProgramStartTime.Name = "ProgramStartTime"
        Me.ProgramStartTime.ReadOnly = True
        '
        'ProgramFinishTime
        '
        Me.ProgramFinishTime.DataPropertyName = "ProgramFinishTime"
        DataGridViewCellStyle3.Format = "t"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.ProgramFinishTime.DefaultCellStyle = DataGridViewCellStyle3
        Me.ProgramFinishTime.HeaderText = "Finish"
        Me.ProgramFinishTime.Name = "ProgramFinishTime"
        Me.ProgramFinishTime.ReadOnly = True
        '
        'programKnownEnrolments
        '
        Me.programKnownEnrolments.DataPropertyName = "programKnownEnrolments"
        Me.programKnownEnrolments.HeaderText = "Known Enrolments"
        Me.programKnownEnrolments.MinimumWidth = 6
        Me.programKnownEnrolments.Name = "programKnownEnrolments"
        Me.programKnownEnrolments.ReadOnly = True
        Me.programKnownEnrolments.Visible = False
        '
        'programUnknownEnrolments
        '
        Me.programUnknownEnrolments.DataPropertyName = "programUnknownEnrolments"
        Me.programUnknownEnrolments.HeaderText = "Unknown Enrolments"
        Me.programUnknownEnrolments.MinimumWidth = 6
        Me.programUnknownEnrolments.Name = "programUnknownEnrolments"
        Me.programUnknownEnrolments.ReadOnly = True
        Me.programUnknownEnrolments.Visible = False
        '
        'programUnknownKfsPlus
        '
        Me.programUnknownKfsPlus.DataPropertyName = "programUnknownKfsPlus"
        Me.programUnknownKfsPlus.HeaderText = " Unknown KFS Plus"
        Me.programUnknownKfsPlus.MinimumWidth = 6
        Me.programUnknownKfsPlus.Name = "programUnknownKfsPlus"
        Me.programUnknownKfsPlus.ReadOnly = True
        Me.programUnknownKfsPlus.Visible = False
        '
        'programUnknownFtb
        '
        Me.programUnknownFtb.DataPropertyName = "programUnknownFtb"
        Me.programUnknownFtb.HeaderText = "Unknown FTB"
        Me.programUnknownFtb.MinimumWidth = 6
        Me.programUnknownFtb.Name = "programUnknownFtb"
        Me.programUnknownFtb.ReadOnly = True
        Me.programUnknownFtb.Visible = False
        '
        'tpProgramEnrolments
        '
        Me.tpProgramEnrolments.Controls.Add(Me.lblSelectAProgram)
        Me.tpProgramEnrolments.Controls.Add(Me.butAutoFillChildren)
        Me.tpProgramEnrolments.Controls.Add(Me.butRefreshEnrolments)
        Me.tpProgramEnrolments.Controls.Add(Me.dgvDisplayProgramsEnrolments)
        Me.tpProgramEnrolments.Controls.Add(Me.lblSelectForecastEnrolments)
        Me.tpProgramEnrolments.Controls.Add(Me.cboForecastsEnrolments)
        Me.tpProgramEnrolments.Controls.Add(Me.butRemoveChildFromProgram)
        Me.tpProgramEnrolments.Controls.Add(Me.Label1)
        Me.tpProgramEnrolments.Controls.Add(Me.lblAddChildToList)
        Me.tpProgramEnrolments.Controls.Add(Me.cboChildren)
        Me.tpProgramEnrolments.Controls.Add(Me.butAddChild)
        Me.tpProgramEnrolments.Controls.Add(Me.lblChildrenForEnroments)
        Me.tpProgramEnrolments.Controls.Add(Me.dgvQKFSEnrolmentsAllocation)
        Me.tpProgramEnrolments.Location = New System.Drawing.Point(4, 26)
        Me.tpProgramEnrolments.Name = "tpProgramEnrolments"
        Me.tpProgramEnrolments.Size = New System.Drawing.Size(856, 504)
        Me.tpProgramEnrolments.TabIndex = 4
        Me.tpProgramEnrolments.Text = "Enrolments"
        Me.tpProgramEnrolments.UseVisualStyleBackColor = True
        '
        'lblSelectAProgram
        '
        Me.lblSelectAProgram.AutoSize = True
        Me.lblSelectAProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectAProgram.Location = New System.Drawing.Point(301, 82)
        Me.lblSelectAProgram.Name = "lblSelectAProgram"
        Me.lblSelectAProgram.Size = New System.Drawing.Size(112, 16)
        Me.lblSelectAProgram.TabIndex = 155
        Me.lblSelectAProgram.Text = "Select a Program"
        '
        'butAutoFillChildren
        '
        Me.butAutoFillChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAutoFillChildren.Location = New System.Drawing.Point(619, 194)
        Me.butAutoFillChildren.Name = "butAutoFillChildren"
        Me.butAutoFillChildren.Size = New System.Drawing.Size(221, 31)
        Me.butAutoFillChildren.TabIndex = 154
        Me.butAutoFillChildren.Text = "Auto Fill Children"
        Me.butAutoFillChildren.UseVisualStyleBackColor = True
        '
        'butRefreshEnrolments
        '
        Me.butRefreshEnrolments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butRefreshEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefreshEnrolments.Location = New System.Drawing.Point(274, 454)
        Me.butRefreshEnrolments.Name = "butRefreshEnrolments"
        Me.butRefreshEnrolments.Size = New System.Drawing.Size(296, 31)
        Me.butRefreshEnrolments.TabIndex = 153
        Me.butRefreshEnrolments.Text = "Refresh Grid"
        Me.butRefreshEnrolments.UseVisualStyleBackColor = True
        '
        'dgvDisplayProgramsEnrolments
        '
        Me.dgvDisplayProgramsEnrolments.AllowUserToAddRows = False
        Me.dgvDisplayProgramsEnrolments.AllowUserToDeleteRows = False
        Me.dgvDisplayProgramsEnrolments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisplayProgramsEnrolments.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProgramID_Teachers, Me.DataGridViewTextBoxColumn2})
        Me.dgvDisplayProgramsEnrolments.Location = New System.Drawing.Point(16, 103)
        Me.dgvDisplayProgramsEnrolments.MultiSelect = False
        Me.dgvDisplayProgramsEnrolments.Name = "dgvDisplayProgramsEnrolments"
        Me.dgvDisplayProgramsEnrolments.ReadOnly = True
        Me.dgvDisplayProgramsEnrolments.RowHeadersVisible = False
        Me.dgvDisplayProgramsEnrolments.RowHeadersWidth = 51
        Me.dgvDisplayProgramsEnrolments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisplayProgramsEnrolments.Size = New System.Drawing.Size(241, 122)
        Me.dgvDisplayProgramsEnrolments.TabIndex = 152
        '
        'ProgramID_Teachers
        '
        Me.ProgramID_Teachers.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProgramID_Teachers.DataPropertyName = "QKFSProgramName"
        Me.ProgramID_Teachers.HeaderText = "Program"
        Me.ProgramID_Teachers.MinimumWidth = 6
        Me.ProgramID_Teachers.Name = "ProgramID_Teachers"
        Me.ProgramID_Teachers.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "QKFSProgramGuid"
        Me.DataGridViewTextBoxColumn2.HeaderText = "QKFSProgramGuid"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'lblSelectForecastEnrolments
        '
        Me.lblSelectForecastEnrolments.AutoSize = True
        Me.lblSelectForecastEnrolments.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectForecastEnrolments.Location = New System.Drawing.Point(16, 10)
        Me.lblSelectForecastEnrolments.Name = "lblSelectForecastEnrolments"
        Me.lblSelectForecastEnrolments.Size = New System.Drawing.Size(112, 18)
        Me.lblSelectForecastEnrolments.TabIndex = 150
        Me.lblSelectForecastEnrolments.Text = "Select Forecast"
        '
        'cboForecastsEnrolments
        '
        Me.cboForecastsEnrolments.FormattingEnabled = True
        Me.cboForecastsEnrolments.Location = New System.Drawing.Point(16, 30)
        Me.cboForecastsEnrolments.Name = "cboForecastsEnrolments"
        Me.cboForecastsEnrolments.Size = New System.Drawing.Size(241, 25)
        Me.cboForecastsEnrolments.TabIndex = 149
        '
        'butRemoveChildFromProgram
        '
        Me.butRemoveChildFromProgram.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemoveChildFromProgram.Location = New System.Drawing.Point(619, 103)
        Me.butRemoveChildFromProgram.Name = "butRemoveChildFromProgram"
        Me.butRemoveChildFromProgram.Size = New System.Drawing.Size(221, 31)
        Me.butRemoveChildFromProgram.TabIndex = 18
        Me.butRemoveChildFromProgram.Text = "Remove Child from Program"
        Me.butRemoveChildFromProgram.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.Label1.Location = New System.Drawing.Point(16, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 18)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Select  Program"
        '
        'lblAddChildToList
        '
        Me.lblAddChildToList.AutoSize = True
        Me.lblAddChildToList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddChildToList.Location = New System.Drawing.Point(619, 10)
        Me.lblAddChildToList.Name = "lblAddChildToList"
        Me.lblAddChildToList.Size = New System.Drawing.Size(198, 16)
        Me.lblAddChildToList.TabIndex = 8
        Me.lblAddChildToList.Text = "Add Child To Selected Program"
        '
        'cboChildren
        '
        Me.cboChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboChildren.FormattingEnabled = True
        Me.cboChildren.Location = New System.Drawing.Point(619, 30)
        Me.cboChildren.Name = "cboChildren"
        Me.cboChildren.Size = New System.Drawing.Size(235, 24)
        Me.cboChildren.TabIndex = 7
        '
        'butAddChild
        '
        Me.butAddChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddChild.Location = New System.Drawing.Point(619, 59)
        Me.butAddChild.Name = "butAddChild"
        Me.butAddChild.Size = New System.Drawing.Size(221, 30)
        Me.butAddChild.TabIndex = 6
        Me.butAddChild.Text = "Add Child to Program"
        Me.butAddChild.UseVisualStyleBackColor = True
        '
        'lblChildrenForEnroments
        '
        Me.lblChildrenForEnroments.AutoSize = True
        Me.lblChildrenForEnroments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildrenForEnroments.Location = New System.Drawing.Point(276, 10)
        Me.lblChildrenForEnroments.Name = "lblChildrenForEnroments"
        Me.lblChildrenForEnroments.Size = New System.Drawing.Size(113, 16)
        Me.lblChildrenForEnroments.TabIndex = 4
        Me.lblChildrenForEnroments.Text = "QKFS Enrolments"
        '
        'dgvQKFSEnrolmentsAllocation
        '
        Me.dgvQKFSEnrolmentsAllocation.AllowUserToAddRows = False
        Me.dgvQKFSEnrolmentsAllocation.AllowUserToDeleteRows = False
        Me.dgvQKFSEnrolmentsAllocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvQKFSEnrolmentsAllocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvQKFSEnrolmentsAllocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RC, Me.ChildsFullName, Me.ChildsDOB, Me.ChildrensGuid, Me.QKFSProgramEnrolmentsGuid, Me.ForecastLodged})
        Me.dgvQKFSEnrolmentsAllocation.Location = New System.Drawing.Point(274, 30)
        Me.dgvQKFSEnrolmentsAllocation.Name = "dgvQKFSEnrolmentsAllocation"
        Me.dgvQKFSEnrolmentsAllocation.ReadOnly = True
        Me.dgvQKFSEnrolmentsAllocation.RowHeadersVisible = False
        Me.dgvQKFSEnrolmentsAllocation.RowHeadersWidth = 51
        Me.dgvQKFSEnrolmentsAllocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQKFSEnrolmentsAllocation.Size = New System.Drawing.Size(339, 418)
        Me.dgvQKFSEnrolmentsAllocation.TabIndex = 1
        '
        'RC
        '
        Me.RC.DataPropertyName = "RC"
        Me.RC.HeaderText = ""
        Me.RC.Name = "RC"
        Me.RC.ReadOnly = True
        Me.RC.Width = 40
        '
        'ChildsFullName
        '
        Me.ChildsFullName.DataPropertyName = "ChildsFullName"
        Me.ChildsFullName.HeaderText = "Child"
        Me.ChildsFullName.MinimumWidth = 6
        Me.ChildsFullName.Name = "ChildsFullName"
        Me.ChildsFullName.ReadOnly = True
        Me.ChildsFullName.Width = 180
        '
        'ChildsDOB
        '
        Me.ChildsDOB.DataPropertyName = "ChildsDOB"
        Me.ChildsDOB.HeaderText = "DOB"
        Me.ChildsDOB.MinimumWidth = 6
        Me.ChildsDOB.Name = "ChildsDOB"
        Me.ChildsDOB.ReadOnly = True
        Me.ChildsDOB.Width = 90
        '
        'ChildrensGuid
        '
        Me.ChildrensGuid.HeaderText = "ChildGuid"
        Me.ChildrensGuid.MinimumWidth = 6
        Me.ChildrensGuid.Name = "ChildrensGuid"
        Me.ChildrensGuid.ReadOnly = True
        Me.ChildrensGuid.Visible = False
        Me.ChildrensGuid.Width = 125
        '
        'QKFSProgramEnrolmentsGuid
        '
        Me.QKFSProgramEnrolmentsGuid.DataPropertyName = "QKFSProgramEnrolmentsGuid"
        Me.QKFSProgramEnrolmentsGuid.HeaderText = "QKFSProgramEnrolmentsGuid"
        Me.QKFSProgramEnrolmentsGuid.MinimumWidth = 6
        Me.QKFSProgramEnrolmentsGuid.Name = "QKFSProgramEnrolmentsGuid"
        Me.QKFSProgramEnrolmentsGuid.ReadOnly = True
        Me.QKFSProgramEnrolmentsGuid.Visible = False
        Me.QKFSProgramEnrolmentsGuid.Width = 125
        '
        'ForecastLodged
        '
        Me.ForecastLodged.DataPropertyName = "ForecastLodged"
        Me.ForecastLodged.HeaderText = "ForecastLodged"
        Me.ForecastLodged.Name = "ForecastLodged"
        Me.ForecastLodged.ReadOnly = True
        '
        'tpProgramTeachers
        '
        Me.tpProgramTeachers.Controls.Add(Me.Label12)
        Me.tpProgramTeachers.Controls.Add(Me.butRemoveTeacher)
        Me.tpProgramTeachers.Controls.Add(Me.Label3)
        Me.tpProgramTeachers.Controls.Add(Me.Label4)
        Me.tpProgramTeachers.Controls.Add(Me.cboTeachers)
        Me.tpProgramTeachers.Controls.Add(Me.butAddTeacher)
        Me.tpProgramTeachers.Controls.Add(Me.dgvQKFSProgramsTeachers)
        Me.tpProgramTeachers.Controls.Add(Me.Label5)
        Me.tpProgramTeachers.Controls.Add(Me.dgvQKFSTeachersAllocated)
        Me.tpProgramTeachers.Location = New System.Drawing.Point(4, 26)
        Me.tpProgramTeachers.Name = "tpProgramTeachers"
        Me.tpProgramTeachers.Size = New System.Drawing.Size(856, 504)
        Me.tpProgramTeachers.TabIndex = 6
        Me.tpProgramTeachers.Text = "Teachers"
        Me.tpProgramTeachers.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(603, 266)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(216, 54)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Teacher Qualifications entered in ""Setting / Centre Employees"""
        '
        'butRemoveTeacher
        '
        Me.butRemoveTeacher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemoveTeacher.Location = New System.Drawing.Point(279, 400)
        Me.butRemoveTeacher.Name = "butRemoveTeacher"
        Me.butRemoveTeacher.Size = New System.Drawing.Size(291, 31)
        Me.butRemoveTeacher.TabIndex = 17
        Me.butRemoveTeacher.Text = "Remove Teacher from Program"
        Me.butRemoveTeacher.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 16)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "QKFS Programs"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(600, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(219, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Add Teacher To Selected Program"
        '
        'cboTeachers
        '
        Me.cboTeachers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeachers.FormattingEnabled = True
        Me.cboTeachers.Location = New System.Drawing.Point(600, 30)
        Me.cboTeachers.Name = "cboTeachers"
        Me.cboTeachers.Size = New System.Drawing.Size(235, 24)
        Me.cboTeachers.TabIndex = 14
        '
        'butAddTeacher
        '
        Me.butAddTeacher.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.butAddTeacher.FlatAppearance.BorderSize = 5
        Me.butAddTeacher.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.butAddTeacher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddTeacher.Location = New System.Drawing.Point(600, 60)
        Me.butAddTeacher.Name = "butAddTeacher"
        Me.butAddTeacher.Size = New System.Drawing.Size(219, 30)
        Me.butAddTeacher.TabIndex = 13
        Me.butAddTeacher.Text = "Add Teacher to Program"
        Me.butAddTeacher.UseVisualStyleBackColor = True
        '
        'dgvQKFSProgramsTeachers
        '
        Me.dgvQKFSProgramsTeachers.AllowUserToAddRows = False
        Me.dgvQKFSProgramsTeachers.AllowUserToDeleteRows = False
        Me.dgvQKFSProgramsTeachers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvQKFSProgramsTeachers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Program, Me.DataGridViewTextBoxColumn9})
        Me.dgvQKFSProgramsTeachers.Location = New System.Drawing.Point(10, 30)
        Me.dgvQKFSProgramsTeachers.MultiSelect = False
        Me.dgvQKFSProgramsTeachers.Name = "dgvQKFSProgramsTeachers"
        Me.dgvQKFSProgramsTeachers.ReadOnly = True
        Me.dgvQKFSProgramsTeachers.RowHeadersVisible = False
        Me.dgvQKFSProgramsTeachers.RowHeadersWidth = 51
        Me.dgvQKFSProgramsTeachers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQKFSProgramsTeachers.Size = New System.Drawing.Size(220, 200)
        Me.dgvQKFSProgramsTeachers.TabIndex = 12
        '
        'Program
        '
        Me.Program.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Program.DataPropertyName = "ProgramID"
        Me.Program.HeaderText = "Program"
        Me.Program.Name = "Program"
        Me.Program.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "QKFSProgramsGuid"
        Me.DataGridViewTextBoxColumn9.HeaderText = "QKFS Programs Guid"
        Me.DataGridViewTextBoxColumn9.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(276, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 16)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Teachers"
        '
        'dgvQKFSTeachersAllocated
        '
        Me.dgvQKFSTeachersAllocated.AllowUserToAddRows = False
        Me.dgvQKFSTeachersAllocated.AllowUserToDeleteRows = False
        Me.dgvQKFSTeachersAllocated.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvQKFSTeachersAllocated.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TeacherFullName, Me.teacherQualificationDescription, Me.CentreEmployeesGuid, Me.QKFSProgramTeachersGuid})
        Me.dgvQKFSTeachersAllocated.Location = New System.Drawing.Point(279, 30)
        Me.dgvQKFSTeachersAllocated.Name = "dgvQKFSTeachersAllocated"
        Me.dgvQKFSTeachersAllocated.ReadOnly = True
        Me.dgvQKFSTeachersAllocated.RowHeadersVisible = False
        Me.dgvQKFSTeachersAllocated.RowHeadersWidth = 51
        Me.dgvQKFSTeachersAllocated.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQKFSTeachersAllocated.Size = New System.Drawing.Size(291, 360)
        Me.dgvQKFSTeachersAllocated.TabIndex = 10
        '
        'TeacherFullName
        '
        Me.TeacherFullName.DataPropertyName = "TeacherFullName"
        Me.TeacherFullName.HeaderText = "Teacher"
        Me.TeacherFullName.MinimumWidth = 6
        Me.TeacherFullName.Name = "TeacherFullName"
        Me.TeacherFullName.ReadOnly = True
        Me.TeacherFullName.Width = 180
        '
        'teacherQualificationDescription
        '
        Me.teacherQualificationDescription.DataPropertyName = "teacherQualificationDescription"
        Me.teacherQualificationDescription.HeaderText = "Qualifications"
        Me.teacherQualificationDescription.MinimumWidth = 6
        Me.teacherQualificationDescription.Name = "teacherQualificationDescription"
        Me.teacherQualificationDescription.ReadOnly = True
        Me.teacherQualificationDescription.Width = 125
        '
        'CentreEmployeesGuid
        '
        Me.CentreEmployeesGuid.DataPropertyName = "CentreEmployeesGuid"
        Me.CentreEmployeesGuid.HeaderText = " Employees Guid"
        Me.CentreEmployeesGuid.MinimumWidth = 6
        Me.CentreEmployeesGuid.Name = "CentreEmployeesGuid"
        Me.CentreEmployeesGuid.ReadOnly = True
        Me.CentreEmployeesGuid.Visible = False
        Me.CentreEmployeesGuid.Width = 125
        '
        'QKFSProgramTeachersGuid
        '
        Me.QKFSProgramTeachersGuid.DataPropertyName = "QKFSProgramTeachersGuid"
        Me.QKFSProgramTeachersGuid.HeaderText = "QKFSProgramTeachers"
        Me.QKFSProgramTeachersGuid.MinimumWidth = 6
        Me.QKFSProgramTeachersGuid.Name = "QKFSProgramTeachersGuid"
        Me.QKFSProgramTeachersGuid.ReadOnly = True
        Me.QKFSProgramTeachersGuid.Visible = False
        Me.QKFSProgramTeachersGuid.Width = 125
        '
        'tpLog
        '
        Me.tpLog.Controls.Add(Me.Label7)
        Me.tpLog.Controls.Add(Me.Label6)
        Me.tpLog.Controls.Add(Me.DataGridView2)
        Me.tpLog.Controls.Add(Me.DataGridView1)
        Me.tpLog.Location = New System.Drawing.Point(4, 26)
        Me.tpLog.Name = "tpLog"
        Me.tpLog.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLog.Size = New System.Drawing.Size(856, 504)
        Me.tpLog.TabIndex = 8
        Me.tpLog.Text = "Log"
        Me.tpLog.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 259)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 17)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Results From Body"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(142, 17)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Results From Header"
        '
        'DataGridView2
        '
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(22, 279)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersWidth = 51
        Me.DataGridView2.Size = New System.Drawing.Size(800, 188)
        Me.DataGridView2.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(22, 33)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 51
        Me.DataGridView1.Size = New System.Drawing.Size(800, 215)
        Me.DataGridView1.TabIndex = 1
        '
        'tpData
        '
        Me.tpData.Controls.Add(Me.txtJson)
        Me.tpData.Location = New System.Drawing.Point(4, 26)
        Me.tpData.Name = "tpData"
        Me.tpData.Size = New System.Drawing.Size(856, 504)
        Me.tpData.TabIndex = 9
        Me.tpData.Text = "Data"
        Me.tpData.UseVisualStyleBackColor = True
        '
        'txtJson
        '
        Me.txtJson.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJson.Location = New System.Drawing.Point(28, 20)
        Me.txtJson.Multiline = True
        Me.txtJson.Name = "txtJson"
        Me.txtJson.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtJson.Size = New System.Drawing.Size(785, 449)
        Me.txtJson.TabIndex = 0
        '
        'tpSpacer
        '
        Me.tpSpacer.Location = New System.Drawing.Point(4, 26)
        Me.tpSpacer.Name = "tpSpacer"
        Me.tpSpacer.Size = New System.Drawing.Size(856, 504)
        Me.tpSpacer.TabIndex = 11
        Me.tpSpacer.UseVisualStyleBackColor = True
        '
        'tpQuery
        '
        Me.tpQuery.Controls.Add(Me.txtForecastDetail)
        Me.tpQuery.Controls.Add(Me.DataGridView3)
        Me.tpQuery.Controls.Add(Me.butQueryForecasts)
        Me.tpQuery.Location = New System.Drawing.Point(4, 26)
        Me.tpQuery.Name = "tpQuery"
        Me.tpQuery.Size = New System.Drawing.Size(856, 504)
        Me.tpQuery.TabIndex = 10
        Me.tpQuery.Text = "Query"
        Me.tpQuery.UseVisualStyleBackColor = True
        '
        'txtForecastDetail
        '
        Me.txtForecastDetail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtForecastDetail.Location = New System.Drawing.Point(20, 232)
        Me.txtForecastDetail.Multiline = True
        Me.txtForecastDetail.Name = "txtForecastDetail"
        Me.txtForecastDetail.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtForecastDetail.Size = New System.Drawing.Size(795, 253)
        Me.txtForecastDetail.TabIndex = 2
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ForecastID, Me.Forecast_Year, Me.ForecastPeriod, Me.ForecastCreatedAt, Me.ForecastStatus, Me.YourDescription_Forecast})
        Me.DataGridView3.Location = New System.Drawing.Point(20, 56)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowHeadersWidth = 51
        Me.DataGridView3.Size = New System.Drawing.Size(794, 150)
        Me.DataGridView3.TabIndex = 1
        '
        'ForecastID
        '
        Me.ForecastID.HeaderText = "ForecastID"
        Me.ForecastID.MinimumWidth = 6
        Me.ForecastID.Name = "ForecastID"
        Me.ForecastID.ReadOnly = True
        Me.ForecastID.Visible = False
        Me.ForecastID.Width = 125
        '
        'Forecast_Year
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Forecast_Year.DefaultCellStyle = DataGridViewCellStyle4
        Me.Forecast_Year.HeaderText = "Year"
        Me.Forecast_Year.MinimumWidth = 6
        Me.Forecast_Year.Name = "Forecast_Year"
        Me.Forecast_Year.ReadOnly = True
        Me.Forecast_Year.Width = 70
        '
        'ForecastPeriod
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ForecastPeriod.DefaultCellStyle = DataGridViewCellStyle5
        Me.ForecastPeriod.HeaderText = "Term"
        Me.ForecastPeriod.MinimumWidth = 6
        Me.ForecastPeriod.Name = "ForecastPeriod"
        Me.ForecastPeriod.ReadOnly = True
        Me.ForecastPeriod.Width = 70
        '
        'ForecastCreatedAt
        '
        Me.ForecastCreatedAt.HeaderText = "Created On"
        Me.ForecastCreatedAt.MinimumWidth = 6
        Me.ForecastCreatedAt.Name = "ForecastCreatedAt"
        Me.ForecastCreatedAt.ReadOnly = True
        Me.ForecastCreatedAt.Width = 125
        '
        'ForecastStatus
        '
        Me.ForecastStatus.HeaderText = "Status"
        Me.ForecastStatus.MinimumWidth = 6
        Me.ForecastStatus.Name = "ForecastStatus"
        Me.ForecastStatus.ReadOnly = True
        Me.ForecastStatus.Width = 125
        '
        'YourDescription_Forecast
        '
        Me.YourDescription_Forecast.HeaderText = "Description"
        Me.YourDescription_Forecast.Name = "YourDescription_Forecast"
        Me.YourDescription_Forecast.ReadOnly = True
        Me.YourDescription_Forecast.Width = 200
        '
        'butQueryForecasts
        '
        Me.butQueryForecasts.Location = New System.Drawing.Point(20, 16)
        Me.butQueryForecasts.Name = "butQueryForecasts"
        Me.butQueryForecasts.Size = New System.Drawing.Size(144, 34)
        Me.butQueryForecasts.TabIndex = 0
        Me.butQueryForecasts.Text = "Query Forecasts"
        Me.butQueryForecasts.UseVisualStyleBackColor = True
        '
        'tpResults
        '
        Me.tpResults.Controls.Add(Me.Label15)
        Me.tpResults.Controls.Add(Me.Label17)
        Me.tpResults.Controls.Add(Me.lblTotalQFunding)
        Me.tpResults.Controls.Add(Me.butPrint)
        Me.tpResults.Controls.Add(Me.DgvChildSummaries)
        Me.tpResults.Controls.Add(Me.DgvPrograms)
        Me.tpResults.Controls.Add(Me.DgvForecastResult)
        Me.tpResults.Controls.Add(Me.btnQueryForecastResult)
        Me.tpResults.Location = New System.Drawing.Point(4, 26)
        Me.tpResults.Margin = New System.Windows.Forms.Padding(2)
        Me.tpResults.Name = "tpResults"
        Me.tpResults.Size = New System.Drawing.Size(856, 504)
        Me.tpResults.TabIndex = 12
        Me.tpResults.Text = "Results"
        Me.tpResults.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 200)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(201, 17)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Programs in Selected Acquittal"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 17)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Acquittals"
        '
        'lblTotalQFunding
        '
        Me.lblTotalQFunding.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalQFunding.AutoSize = True
        Me.lblTotalQFunding.Location = New System.Drawing.Point(479, 472)
        Me.lblTotalQFunding.Name = "lblTotalQFunding"
        Me.lblTotalQFunding.Size = New System.Drawing.Size(102, 17)
        Me.lblTotalQFunding.TabIndex = 6
        Me.lblTotalQFunding.Text = "Total Qfunding"
        Me.lblTotalQFunding.Visible = False
        '
        'butPrint
        '
        Me.butPrint.Location = New System.Drawing.Point(20, 431)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(109, 33)
        Me.butPrint.TabIndex = 5
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        Me.butPrint.Visible = False
        '
        'DgvChildSummaries
        '
        Me.DgvChildSummaries.AllowUserToAddRows = False
        Me.DgvChildSummaries.AllowUserToDeleteRows = False
        Me.DgvChildSummaries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DgvChildSummaries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvChildSummaries.Location = New System.Drawing.Point(482, 40)
        Me.DgvChildSummaries.Margin = New System.Windows.Forms.Padding(2)
        Me.DgvChildSummaries.Name = "DgvChildSummaries"
        Me.DgvChildSummaries.ReadOnly = True
        Me.DgvChildSummaries.RowHeadersVisible = False
        Me.DgvChildSummaries.RowHeadersWidth = 51
        Me.DgvChildSummaries.RowTemplate.Height = 24
        Me.DgvChildSummaries.Size = New System.Drawing.Size(301, 424)
        Me.DgvChildSummaries.TabIndex = 4
        Me.DgvChildSummaries.Visible = False
        '
        'DgvPrograms
        '
        Me.DgvPrograms.AllowUserToAddRows = False
        Me.DgvPrograms.AllowUserToDeleteRows = False
        Me.DgvPrograms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvPrograms.Location = New System.Drawing.Point(20, 220)
        Me.DgvPrograms.Margin = New System.Windows.Forms.Padding(2)
        Me.DgvPrograms.Name = "DgvPrograms"
        Me.DgvPrograms.ReadOnly = True
        Me.DgvPrograms.RowHeadersVisible = False
        Me.DgvPrograms.RowHeadersWidth = 51
        Me.DgvPrograms.RowTemplate.Height = 24
        Me.DgvPrograms.Size = New System.Drawing.Size(328, 93)
        Me.DgvPrograms.TabIndex = 3
        Me.DgvPrograms.Visible = False
        '
        'DgvForecastResult
        '
        Me.DgvForecastResult.AllowUserToAddRows = False
        Me.DgvForecastResult.AllowUserToDeleteRows = False
        Me.DgvForecastResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvForecastResult.Location = New System.Drawing.Point(20, 70)
        Me.DgvForecastResult.Margin = New System.Windows.Forms.Padding(2)
        Me.DgvForecastResult.Name = "DgvForecastResult"
        Me.DgvForecastResult.ReadOnly = True
        Me.DgvForecastResult.RowHeadersVisible = False
        Me.DgvForecastResult.RowHeadersWidth = 100
        Me.DgvForecastResult.RowTemplate.Height = 24
        Me.DgvForecastResult.Size = New System.Drawing.Size(430, 120)
        Me.DgvForecastResult.TabIndex = 1
        Me.DgvForecastResult.Visible = False
        '
        'btnQueryForecastResult
        '
        Me.btnQueryForecastResult.Location = New System.Drawing.Point(20, 10)
        Me.btnQueryForecastResult.Margin = New System.Windows.Forms.Padding(2)
        Me.btnQueryForecastResult.Name = "btnQueryForecastResult"
        Me.btnQueryForecastResult.Size = New System.Drawing.Size(191, 34)
        Me.btnQueryForecastResult.TabIndex = 0
        Me.btnQueryForecastResult.Text = "Query Acquittals"
        Me.btnQueryForecastResult.UseVisualStyleBackColor = True
        '
        'ChkSyncCCSEntitlements
        '
        Me.ChkSyncCCSEntitlements.AutoSize = True
        Me.ChkSyncCCSEntitlements.Location = New System.Drawing.Point(457, 193)
        Me.ChkSyncCCSEntitlements.Name = "ChkSyncCCSEntitlements"
        Me.ChkSyncCCSEntitlements.Size = New System.Drawing.Size(217, 21)
        Me.ChkSyncCCSEntitlements.TabIndex = 122
        Me.ChkSyncCCSEntitlements.Text = "Synchronise CCS Entitlements"
        Me.ChkSyncCCSEntitlements.UseVisualStyleBackColor = True
        '
        'frmQKFSAcquittal2024
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 534)
        Me.Controls.Add(Me.QKFSSetup)
        Me.Name = "frmQKFSAcquittal2024"
        Me.Text = "QKFS Acquittal"
        Me.QKFSSetup.ResumeLayout(False)
        Me.tpForescasts.ResumeLayout(False)
        Me.tpForescasts.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDisplayProgramsForecast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvForecasts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTerms.ResumeLayout(False)
        Me.tpTerms.PerformLayout()
        CType(Me.dgvQKFSProgramsTerms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDays.ResumeLayout(False)
        Me.gbxDays.PerformLayout()
        CType(Me.gridexQKFSProgramDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpPrograms.ResumeLayout(False)
        Me.tpPrograms.PerformLayout()
        CType(Me.dgvQKFSPrograms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProgramEnrolments.ResumeLayout(False)
        Me.tpProgramEnrolments.PerformLayout()
        CType(Me.dgvDisplayProgramsEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvQKFSEnrolmentsAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProgramTeachers.ResumeLayout(False)
        Me.tpProgramTeachers.PerformLayout()
        CType(Me.dgvQKFSProgramsTeachers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvQKFSTeachersAllocated, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLog.ResumeLayout(False)
        Me.tpLog.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpData.ResumeLayout(False)
        Me.tpData.PerformLayout()
        Me.tpQuery.ResumeLayout(False)
        Me.tpQuery.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpResults.ResumeLayout(False)
        Me.tpResults.PerformLayout()
        CType(Me.DgvChildSummaries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvPrograms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DgvForecastResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource_Forecasts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource_Programs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
