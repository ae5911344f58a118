Partial Class frmNSWStartStrong
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim UB_gridexSSAllocation_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNSWStartStrong))
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim UB_GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim UB_GridCSVFile_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.TabNSWStartStrong = New System.Windows.Forms.TabControl()
        Me.TabWeeklyProcess = New System.Windows.Forms.TabPage()
        Me.butValidate = New System.Windows.Forms.Button()
        Me.lblGatheringData = New System.Windows.Forms.Label()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.lblUpdateComplete = New System.Windows.Forms.Label()
        Me.lblMaxAllocation = New System.Windows.Forms.Label()
        Me.butProcess = New System.Windows.Forms.Button()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.gridexSSAllocation = New Janus.Windows.GridEX.GridEX()
        Me.TabChildren = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dgvChildren3YearOlds = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAgeAsAt = New System.Windows.Forms.Label()
        Me.dtpAsAt = New System.Windows.Forms.DateTimePicker()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dgvChildren4YearOlds = New System.Windows.Forms.DataGridView()
        Me.ChildsFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Age = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StartStrong = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ChildrenGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabSettings = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dgvSettings3YearOlds = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FundingReceived3YearOlds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnualAmountPerChild3YearOlds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumberOfWeeks3YearOlds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeeklyAmountPerChild3YearOlds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NSWStartStrongSettingsGuid3YearOlds = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSettings = New System.Windows.Forms.DataGridView()
        Me.Year = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FundingReceived = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnualAmountPerChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumberOfWeeks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeeklyAmountPerChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NSWStartStrongSettingsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butSaveSettings = New System.Windows.Forms.Button()
        Me.TabSpacer = New System.Windows.Forms.TabPage()
        Me.TabReports = New System.Windows.Forms.TabPage()
        Me.rbPrintByWeek = New System.Windows.Forms.RadioButton()
        Me.rbPrintByChild = New System.Windows.Forms.RadioButton()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabTermTable = New System.Windows.Forms.TabPage()
        Me.lblProgressForSSHoursUpdate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.butAllocatePSHours = New System.Windows.Forms.Button()
        Me.lblRedBoxMessage = New System.Windows.Forms.Label()
        Me.cmbSelectTerm = New System.Windows.Forms.ComboBox()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.TabSpacer2 = New System.Windows.Forms.TabPage()
        Me.TabCSFile = New System.Windows.Forms.TabPage()
        Me.butCreateCSV_NonSS = New System.Windows.Forms.Button()
        Me.butRefreshCSV_NonSS = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSeviceSEID = New System.Windows.Forms.TextBox()
        Me.butRefreshCSV = New System.Windows.Forms.Button()
        Me.butCreateCSV = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.GridCSVFile = New Janus.Windows.GridEX.GridEX()
        Me.BindingSourceChildren = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSourceSettings = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabNSWStartStrong.SuspendLayout()
        Me.TabWeeklyProcess.SuspendLayout()
        CType(Me.gridexSSAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabChildren.SuspendLayout()
        CType(Me.dgvChildren3YearOlds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvChildren4YearOlds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSettings.SuspendLayout()
        CType(Me.dgvSettings3YearOlds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabReports.SuspendLayout()
        Me.TabTermTable.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCSFile.SuspendLayout()
        CType(Me.GridCSVFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabNSWStartStrong
        '
        Me.TabNSWStartStrong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabNSWStartStrong.Controls.Add(Me.TabWeeklyProcess)
        Me.TabNSWStartStrong.Controls.Add(Me.TabChildren)
        Me.TabNSWStartStrong.Controls.Add(Me.TabSettings)
        Me.TabNSWStartStrong.Controls.Add(Me.TabSpacer)
        Me.TabNSWStartStrong.Controls.Add(Me.TabReports)
        Me.TabNSWStartStrong.Controls.Add(Me.TabTermTable)
        Me.TabNSWStartStrong.Controls.Add(Me.TabSpacer2)
        Me.TabNSWStartStrong.Controls.Add(Me.TabCSFile)
        Me.TabNSWStartStrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabNSWStartStrong.ItemSize = New System.Drawing.Size(150, 35)
        Me.TabNSWStartStrong.Location = New System.Drawing.Point(0, 0)
        Me.TabNSWStartStrong.Margin = New System.Windows.Forms.Padding(8)
        Me.TabNSWStartStrong.Name = "TabNSWStartStrong"
        Me.TabNSWStartStrong.SelectedIndex = 0
        Me.TabNSWStartStrong.Size = New System.Drawing.Size(952, 510)
        Me.TabNSWStartStrong.TabIndex = 0
        '
        'TabWeeklyProcess
        '
        Me.TabWeeklyProcess.Controls.Add(Me.butValidate)
        Me.TabWeeklyProcess.Controls.Add(Me.lblGatheringData)
        Me.TabWeeklyProcess.Controls.Add(Me.lblProcessing)
        Me.TabWeeklyProcess.Controls.Add(Me.lblUpdateComplete)
        Me.TabWeeklyProcess.Controls.Add(Me.lblMaxAllocation)
        Me.TabWeeklyProcess.Controls.Add(Me.butProcess)
        Me.TabWeeklyProcess.Controls.Add(Me.butRefresh)
        Me.TabWeeklyProcess.Controls.Add(Me.lblWeekEnding)
        Me.TabWeeklyProcess.Controls.Add(Me.lblWeekEndingDate)
        Me.TabWeeklyProcess.Controls.Add(Me.lblWeekNo)
        Me.TabWeeklyProcess.Controls.Add(Me.txtWeekNo)
        Me.TabWeeklyProcess.Controls.Add(Me.gridexSSAllocation)
        Me.TabWeeklyProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabWeeklyProcess.Location = New System.Drawing.Point(4, 39)
        Me.TabWeeklyProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.TabWeeklyProcess.Name = "TabWeeklyProcess"
        Me.TabWeeklyProcess.Size = New System.Drawing.Size(944, 467)
        Me.TabWeeklyProcess.TabIndex = 2
        Me.TabWeeklyProcess.Text = "Weekly Process"
        Me.TabWeeklyProcess.UseVisualStyleBackColor = True
        '
        'butValidate
        '
        Me.butValidate.Location = New System.Drawing.Point(735, 386)
        Me.butValidate.Name = "butValidate"
        Me.butValidate.Size = New System.Drawing.Size(87, 23)
        Me.butValidate.TabIndex = 122
        Me.butValidate.Text = "Validate"
        Me.butValidate.UseVisualStyleBackColor = True
        '
        'lblGatheringData
        '
        Me.lblGatheringData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblGatheringData.AutoSize = True
        Me.lblGatheringData.Location = New System.Drawing.Point(288, 434)
        Me.lblGatheringData.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblGatheringData.Name = "lblGatheringData"
        Me.lblGatheringData.Size = New System.Drawing.Size(129, 17)
        Me.lblGatheringData.TabIndex = 121
        Me.lblGatheringData.Text = "Gathering Data . . ."
        Me.lblGatheringData.Visible = False
        '
        'lblProcessing
        '
        Me.lblProcessing.AutoSize = True
        Me.lblProcessing.Location = New System.Drawing.Point(611, 314)
        Me.lblProcessing.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(78, 17)
        Me.lblProcessing.TabIndex = 120
        Me.lblProcessing.Text = "Processing"
        Me.lblProcessing.Visible = False
        '
        'lblUpdateComplete
        '
        Me.lblUpdateComplete.AutoSize = True
        Me.lblUpdateComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateComplete.ForeColor = System.Drawing.Color.Black
        Me.lblUpdateComplete.Location = New System.Drawing.Point(602, 347)
        Me.lblUpdateComplete.Name = "lblUpdateComplete"
        Me.lblUpdateComplete.Size = New System.Drawing.Size(156, 24)
        Me.lblUpdateComplete.TabIndex = 119
        Me.lblUpdateComplete.Text = "Update Complete"
        Me.lblUpdateComplete.Visible = False
        '
        'lblMaxAllocation
        '
        Me.lblMaxAllocation.AutoSize = True
        Me.lblMaxAllocation.Location = New System.Drawing.Point(614, 109)
        Me.lblMaxAllocation.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMaxAllocation.Name = "lblMaxAllocation"
        Me.lblMaxAllocation.Size = New System.Drawing.Size(121, 17)
        Me.lblMaxAllocation.TabIndex = 118
        Me.lblMaxAllocation.Text = "Allocation Amount"
        '
        'butProcess
        '
        Me.butProcess.Location = New System.Drawing.Point(614, 45)
        Me.butProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.butProcess.Name = "butProcess"
        Me.butProcess.Size = New System.Drawing.Size(166, 46)
        Me.butProcess.TabIndex = 117
        Me.butProcess.Text = "Allocate Start Strong"
        Me.butProcess.UseVisualStyleBackColor = True
        '
        'butRefresh
        '
        Me.butRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butRefresh.Location = New System.Drawing.Point(160, 426)
        Me.butRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(88, 32)
        Me.butRefresh.TabIndex = 116
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(157, 13)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(84, 17)
        Me.lblWeekEnding.TabIndex = 115
        Me.lblWeekEnding.Text = "Date Range"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(244, 14)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(62, 17)
        Me.lblWeekEndingDate.TabIndex = 114
        Me.lblWeekEndingDate.Text = "From-To"
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(19, 14)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(78, 17)
        Me.lblWeekNo.TabIndex = 113
        Me.lblWeekNo.Text = "Week No:"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(95, 11)
        Me.txtWeekNo.MaxLength = 4
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(46, 23)
        Me.txtWeekNo.TabIndex = 112
        '
        'gridexSSAllocation
        '
        Me.gridexSSAllocation.AllowCardSizing = False
        Me.gridexSSAllocation.AllowColumnDrag = False
        Me.gridexSSAllocation.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridexSSAllocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridexSSAllocation.AutomaticSort = False
        Me.gridexSSAllocation.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        UB_gridexSSAllocation_DesignTimeLayout.LayoutString = resources.GetString("gridexSSAllocation_DesignTimeLayout.LayoutString")
        Me.gridexSSAllocation.DesignTimeLayout = UB_gridexSSAllocation_DesignTimeLayout
        Me.gridexSSAllocation.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.gridexSSAllocation.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.gridexSSAllocation.GroupByBoxVisible = False
        Me.gridexSSAllocation.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridexSSAllocation.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridexSSAllocation.Location = New System.Drawing.Point(7, 46)
        Me.gridexSSAllocation.Name = "gridexSSAllocation"
        Me.gridexSSAllocation.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.gridexSSAllocation.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.gridexSSAllocation.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridexSSAllocation.Size = New System.Drawing.Size(567, 374)
        Me.gridexSSAllocation.TabIndex = 111
        Me.gridexSSAllocation.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TabChildren
        '
        Me.TabChildren.Controls.Add(Me.Label8)
        Me.TabChildren.Controls.Add(Me.dgvChildren3YearOlds)
        Me.TabChildren.Controls.Add(Me.Label7)
        Me.TabChildren.Controls.Add(Me.lblAgeAsAt)
        Me.TabChildren.Controls.Add(Me.dtpAsAt)
        Me.TabChildren.Controls.Add(Me.btnSave)
        Me.TabChildren.Controls.Add(Me.dgvChildren4YearOlds)
        Me.TabChildren.Location = New System.Drawing.Point(4, 39)
        Me.TabChildren.Margin = New System.Windows.Forms.Padding(2)
        Me.TabChildren.Name = "TabChildren"
        Me.TabChildren.Padding = New System.Windows.Forms.Padding(2)
        Me.TabChildren.Size = New System.Drawing.Size(944, 467)
        Me.TabChildren.TabIndex = 1
        Me.TabChildren.Text = "    Children"
        Me.TabChildren.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(489, 47)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 17)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "3 Year Olds"
        '
        'dgvChildren3YearOlds
        '
        Me.dgvChildren3YearOlds.AllowUserToAddRows = False
        Me.dgvChildren3YearOlds.AllowUserToDeleteRows = False
        Me.dgvChildren3YearOlds.AllowUserToOrderColumns = True
        Me.dgvChildren3YearOlds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvChildren3YearOlds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChildren3YearOlds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewCheckBoxColumn1, Me.DataGridViewTextBoxColumn4})
        Me.dgvChildren3YearOlds.Location = New System.Drawing.Point(490, 66)
        Me.dgvChildren3YearOlds.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvChildren3YearOlds.Name = "dgvChildren3YearOlds"
        Me.dgvChildren3YearOlds.RowHeadersVisible = False
        Me.dgvChildren3YearOlds.RowHeadersWidth = 51
        Me.dgvChildren3YearOlds.RowTemplate.Height = 24
        Me.dgvChildren3YearOlds.Size = New System.Drawing.Size(437, 336)
        Me.dgvChildren3YearOlds.TabIndex = 7
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "ChildsFullName"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Children"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 200
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DOB"
        Me.DataGridViewTextBoxColumn2.HeaderText = "DOB"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 125
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Age"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Age"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.DataPropertyName = "StartStrong3Years"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.NullValue = False
        Me.DataGridViewCheckBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Start Strong"
        Me.DataGridViewCheckBoxColumn1.MinimumWidth = 6
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 90
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "ChildrenGuid"
        Me.DataGridViewTextBoxColumn4.HeaderText = "ChildrensGuid"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 125
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 47)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(179, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "PreSchool Child (4+ Years)"
        '
        'lblAgeAsAt
        '
        Me.lblAgeAsAt.AutoSize = True
        Me.lblAgeAsAt.Location = New System.Drawing.Point(17, 10)
        Me.lblAgeAsAt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAgeAsAt.Name = "lblAgeAsAt"
        Me.lblAgeAsAt.Size = New System.Drawing.Size(124, 17)
        Me.lblAgeAsAt.TabIndex = 5
        Me.lblAgeAsAt.Text = "Display Age As At:"
        '
        'dtpAsAt
        '
        Me.dtpAsAt.Location = New System.Drawing.Point(145, 8)
        Me.dtpAsAt.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpAsAt.Name = "dtpAsAt"
        Me.dtpAsAt.Size = New System.Drawing.Size(212, 23)
        Me.dtpAsAt.TabIndex = 4
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnSave.Location = New System.Drawing.Point(426, 418)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(106, 35)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dgvChildren4YearOlds
        '
        Me.dgvChildren4YearOlds.AllowUserToAddRows = False
        Me.dgvChildren4YearOlds.AllowUserToDeleteRows = False
        Me.dgvChildren4YearOlds.AllowUserToOrderColumns = True
        Me.dgvChildren4YearOlds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvChildren4YearOlds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChildren4YearOlds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildsFullName, Me.DOB, Me.Age, Me.StartStrong, Me.ChildrenGuid})
        Me.dgvChildren4YearOlds.Location = New System.Drawing.Point(18, 66)
        Me.dgvChildren4YearOlds.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvChildren4YearOlds.Name = "dgvChildren4YearOlds"
        Me.dgvChildren4YearOlds.RowHeadersVisible = False
        Me.dgvChildren4YearOlds.RowHeadersWidth = 51
        Me.dgvChildren4YearOlds.RowTemplate.Height = 24
        Me.dgvChildren4YearOlds.Size = New System.Drawing.Size(437, 336)
        Me.dgvChildren4YearOlds.TabIndex = 1
        '
        'ChildsFullName
        '
        Me.ChildsFullName.DataPropertyName = "ChildsFullName"
        Me.ChildsFullName.HeaderText = "Children"
        Me.ChildsFullName.MinimumWidth = 6
        Me.ChildsFullName.Name = "ChildsFullName"
        Me.ChildsFullName.ReadOnly = True
        Me.ChildsFullName.Width = 200
        '
        'DOB
        '
        Me.DOB.DataPropertyName = "DOB"
        Me.DOB.HeaderText = "DOB"
        Me.DOB.MinimumWidth = 6
        Me.DOB.Name = "DOB"
        Me.DOB.ReadOnly = True
        Me.DOB.Width = 125
        '
        'Age
        '
        Me.Age.DataPropertyName = "Age"
        Me.Age.HeaderText = "Age"
        Me.Age.MinimumWidth = 6
        Me.Age.Name = "Age"
        Me.Age.ReadOnly = True
        Me.Age.Width = 80
        '
        'StartStrong
        '
        Me.StartStrong.DataPropertyName = "StartStrong"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.NullValue = False
        Me.StartStrong.DefaultCellStyle = DataGridViewCellStyle2
        Me.StartStrong.HeaderText = "Start Strong"
        Me.StartStrong.MinimumWidth = 6
        Me.StartStrong.Name = "StartStrong"
        Me.StartStrong.Width = 90
        '
        'ChildrenGuid
        '
        Me.ChildrenGuid.DataPropertyName = "ChildrenGuid"
        Me.ChildrenGuid.HeaderText = "ChildrensGuid"
        Me.ChildrenGuid.MinimumWidth = 6
        Me.ChildrenGuid.Name = "ChildrenGuid"
        Me.ChildrenGuid.Width = 125
        '
        'TabSettings
        '
        Me.TabSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabSettings.Controls.Add(Me.Label9)
        Me.TabSettings.Controls.Add(Me.Label10)
        Me.TabSettings.Controls.Add(Me.dgvSettings3YearOlds)
        Me.TabSettings.Controls.Add(Me.dgvSettings)
        Me.TabSettings.Controls.Add(Me.butSaveSettings)
        Me.TabSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabSettings.Location = New System.Drawing.Point(4, 39)
        Me.TabSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Padding = New System.Windows.Forms.Padding(2)
        Me.TabSettings.Size = New System.Drawing.Size(944, 467)
        Me.TabSettings.TabIndex = 0
        Me.TabSettings.Text = "   Settings"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(479, 11)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(83, 17)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "3 Year Olds"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 11)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(179, 17)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "PreSchool Child (4+ Years)"
        '
        'dgvSettings3YearOlds
        '
        Me.dgvSettings3YearOlds.AllowUserToAddRows = False
        Me.dgvSettings3YearOlds.AllowUserToDeleteRows = False
        Me.dgvSettings3YearOlds.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvSettings3YearOlds.CausesValidation = False
        Me.dgvSettings3YearOlds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSettings3YearOlds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.FundingReceived3YearOlds, Me.AnnualAmountPerChild3YearOlds, Me.NumberOfWeeks3YearOlds, Me.WeeklyAmountPerChild3YearOlds, Me.NSWStartStrongSettingsGuid3YearOlds})
        Me.dgvSettings3YearOlds.Location = New System.Drawing.Point(482, 34)
        Me.dgvSettings3YearOlds.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvSettings3YearOlds.Name = "dgvSettings3YearOlds"
        Me.dgvSettings3YearOlds.RowHeadersVisible = False
        Me.dgvSettings3YearOlds.RowHeadersWidth = 51
        Me.dgvSettings3YearOlds.RowTemplate.Height = 24
        Me.dgvSettings3YearOlds.Size = New System.Drawing.Size(425, 353)
        Me.dgvSettings3YearOlds.TabIndex = 8
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Year"
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn5.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn5.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'FundingReceived3YearOlds
        '
        Me.FundingReceived3YearOlds.DataPropertyName = "FundingReceived3YearOlds"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.FundingReceived3YearOlds.DefaultCellStyle = DataGridViewCellStyle4
        Me.FundingReceived3YearOlds.HeaderText = "Funding Received"
        Me.FundingReceived3YearOlds.MinimumWidth = 6
        Me.FundingReceived3YearOlds.Name = "FundingReceived3YearOlds"
        Me.FundingReceived3YearOlds.Visible = False
        Me.FundingReceived3YearOlds.Width = 90
        '
        'AnnualAmountPerChild3YearOlds
        '
        Me.AnnualAmountPerChild3YearOlds.DataPropertyName = "AnnualAmountPerChild3YearOlds"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.AnnualAmountPerChild3YearOlds.DefaultCellStyle = DataGridViewCellStyle5
        Me.AnnualAmountPerChild3YearOlds.HeaderText = "Per Child (Yearly)"
        Me.AnnualAmountPerChild3YearOlds.MinimumWidth = 6
        Me.AnnualAmountPerChild3YearOlds.Name = "AnnualAmountPerChild3YearOlds"
        Me.AnnualAmountPerChild3YearOlds.Width = 90
        '
        'NumberOfWeeks3YearOlds
        '
        Me.NumberOfWeeks3YearOlds.DataPropertyName = "NumberOfWeeks3YearOlds"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.NumberOfWeeks3YearOlds.DefaultCellStyle = DataGridViewCellStyle6
        Me.NumberOfWeeks3YearOlds.HeaderText = "No Of Weeks"
        Me.NumberOfWeeks3YearOlds.MinimumWidth = 6
        Me.NumberOfWeeks3YearOlds.Name = "NumberOfWeeks3YearOlds"
        Me.NumberOfWeeks3YearOlds.Width = 90
        '
        'WeeklyAmountPerChild3YearOlds
        '
        Me.WeeklyAmountPerChild3YearOlds.DataPropertyName = "WeeklyAmountPerChild3YearOlds"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.WeeklyAmountPerChild3YearOlds.DefaultCellStyle = DataGridViewCellStyle7
        Me.WeeklyAmountPerChild3YearOlds.HeaderText = "Per Child (Weekly)"
        Me.WeeklyAmountPerChild3YearOlds.MinimumWidth = 6
        Me.WeeklyAmountPerChild3YearOlds.Name = "WeeklyAmountPerChild3YearOlds"
        Me.WeeklyAmountPerChild3YearOlds.ReadOnly = True
        Me.WeeklyAmountPerChild3YearOlds.Width = 90
        '
        'NSWStartStrongSettingsGuid3YearOlds
        '
        Me.NSWStartStrongSettingsGuid3YearOlds.DataPropertyName = "NSWStartStrongSettingsGuid"
        Me.NSWStartStrongSettingsGuid3YearOlds.HeaderText = "Guid"
        Me.NSWStartStrongSettingsGuid3YearOlds.MinimumWidth = 6
        Me.NSWStartStrongSettingsGuid3YearOlds.Name = "NSWStartStrongSettingsGuid3YearOlds"
        Me.NSWStartStrongSettingsGuid3YearOlds.ReadOnly = True
        Me.NSWStartStrongSettingsGuid3YearOlds.Visible = False
        Me.NSWStartStrongSettingsGuid3YearOlds.Width = 125
        '
        'dgvSettings
        '
        Me.dgvSettings.AllowUserToAddRows = False
        Me.dgvSettings.AllowUserToDeleteRows = False
        Me.dgvSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvSettings.CausesValidation = False
        Me.dgvSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSettings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Year, Me.FundingReceived, Me.AnnualAmountPerChild, Me.NumberOfWeeks, Me.WeeklyAmountPerChild, Me.NSWStartStrongSettingsGuid})
        Me.dgvSettings.Location = New System.Drawing.Point(7, 34)
        Me.dgvSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvSettings.Name = "dgvSettings"
        Me.dgvSettings.RowHeadersVisible = False
        Me.dgvSettings.RowHeadersWidth = 51
        Me.dgvSettings.RowTemplate.Height = 24
        Me.dgvSettings.Size = New System.Drawing.Size(425, 353)
        Me.dgvSettings.TabIndex = 7
        '
        'Year
        '
        Me.Year.DataPropertyName = "Year"
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Year.DefaultCellStyle = DataGridViewCellStyle8
        Me.Year.HeaderText = "Year"
        Me.Year.MinimumWidth = 6
        Me.Year.Name = "Year"
        Me.Year.ReadOnly = True
        Me.Year.Width = 60
        '
        'FundingReceived
        '
        Me.FundingReceived.DataPropertyName = "FundingReceived"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = "N2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.FundingReceived.DefaultCellStyle = DataGridViewCellStyle9
        Me.FundingReceived.HeaderText = "Funding Received"
        Me.FundingReceived.MinimumWidth = 6
        Me.FundingReceived.Name = "FundingReceived"
        Me.FundingReceived.Visible = False
        Me.FundingReceived.Width = 90
        '
        'AnnualAmountPerChild
        '
        Me.AnnualAmountPerChild.DataPropertyName = "AnnualAmountPerChild"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N2"
        DataGridViewCellStyle10.NullValue = "0"
        Me.AnnualAmountPerChild.DefaultCellStyle = DataGridViewCellStyle10
        Me.AnnualAmountPerChild.HeaderText = "Per Child (Yearly)"
        Me.AnnualAmountPerChild.MinimumWidth = 6
        Me.AnnualAmountPerChild.Name = "AnnualAmountPerChild"
        Me.AnnualAmountPerChild.Width = 90
        '
        'NumberOfWeeks
        '
        Me.NumberOfWeeks.DataPropertyName = "NumberOfWeeks"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = "N2"
        DataGridViewCellStyle11.NullValue = "0"
        Me.NumberOfWeeks.DefaultCellStyle = DataGridViewCellStyle11
        Me.NumberOfWeeks.HeaderText = "No Of Weeks"
        Me.NumberOfWeeks.MinimumWidth = 6
        Me.NumberOfWeeks.Name = "NumberOfWeeks"
        Me.NumberOfWeeks.Width = 90
        '
        'WeeklyAmountPerChild
        '
        Me.WeeklyAmountPerChild.DataPropertyName = "WeeklyAmountPerChild"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle12.Format = "N2"
        DataGridViewCellStyle12.NullValue = "0"
        Me.WeeklyAmountPerChild.DefaultCellStyle = DataGridViewCellStyle12
        Me.WeeklyAmountPerChild.HeaderText = "Per Child (Weekly)"
        Me.WeeklyAmountPerChild.MinimumWidth = 6
        Me.WeeklyAmountPerChild.Name = "WeeklyAmountPerChild"
        Me.WeeklyAmountPerChild.ReadOnly = True
        Me.WeeklyAmountPerChild.Width = 90
        '
        'NSWStartStrongSettingsGuid
        '
        Me.NSWStartStrongSettingsGuid.DataPropertyName = "NSWStartStrongSettingsGuid"
        Me.NSWStartStrongSettingsGuid.HeaderText = "Guid"
        Me.NSWStartStrongSettingsGuid.MinimumWidth = 6
        Me.NSWStartStrongSettingsGuid.Name = "NSWStartStrongSettingsGuid"
        Me.NSWStartStrongSettingsGuid.Visible = False
        Me.NSWStartStrongSettingsGuid.Width = 125
        '
        'butSaveSettings
        '
        Me.butSaveSettings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSaveSettings.Image = My.Resources.Resources.diskette_write_24
        Me.butSaveSettings.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.butSaveSettings.Location = New System.Drawing.Point(401, 416)
        Me.butSaveSettings.Name = "butSaveSettings"
        Me.butSaveSettings.Size = New System.Drawing.Size(119, 35)
        Me.butSaveSettings.TabIndex = 6
        Me.butSaveSettings.Text = "Save"
        Me.butSaveSettings.UseVisualStyleBackColor = True
        '
        'TabSpacer
        '
        Me.TabSpacer.Location = New System.Drawing.Point(4, 39)
        Me.TabSpacer.Name = "TabSpacer"
        Me.TabSpacer.Size = New System.Drawing.Size(944, 467)
        Me.TabSpacer.TabIndex = 4
        Me.TabSpacer.UseVisualStyleBackColor = True
        '
        'TabReports
        '
        Me.TabReports.Controls.Add(Me.rbPrintByWeek)
        Me.TabReports.Controls.Add(Me.rbPrintByChild)
        Me.TabReports.Controls.Add(Me.butPrint)
        Me.TabReports.Controls.Add(Me.lblEndDate)
        Me.TabReports.Controls.Add(Me.lblStartDate)
        Me.TabReports.Controls.Add(Me.txtEndYW)
        Me.TabReports.Controls.Add(Me.txtStartYW)
        Me.TabReports.Controls.Add(Me.Label2)
        Me.TabReports.Controls.Add(Me.Label1)
        Me.TabReports.Location = New System.Drawing.Point(4, 39)
        Me.TabReports.Name = "TabReports"
        Me.TabReports.Size = New System.Drawing.Size(944, 467)
        Me.TabReports.TabIndex = 3
        Me.TabReports.Text = "Report"
        Me.TabReports.UseVisualStyleBackColor = True
        '
        'rbPrintByWeek
        '
        Me.rbPrintByWeek.AutoSize = True
        Me.rbPrintByWeek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.Checked = True
        Me.rbPrintByWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.Location = New System.Drawing.Point(23, 63)
        Me.rbPrintByWeek.Name = "rbPrintByWeek"
        Me.rbPrintByWeek.Size = New System.Drawing.Size(135, 21)
        Me.rbPrintByWeek.TabIndex = 14
        Me.rbPrintByWeek.TabStop = True
        Me.rbPrintByWeek.Text = "Print By Week     "
        Me.rbPrintByWeek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.UseVisualStyleBackColor = True
        '
        'rbPrintByChild
        '
        Me.rbPrintByChild.AutoSize = True
        Me.rbPrintByChild.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByChild.Location = New System.Drawing.Point(24, 90)
        Me.rbPrintByChild.Name = "rbPrintByChild"
        Me.rbPrintByChild.Size = New System.Drawing.Size(134, 21)
        Me.rbPrintByChild.TabIndex = 13
        Me.rbPrintByChild.Text = "Print By Child      "
        Me.rbPrintByChild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByChild.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(23, 137)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(104, 33)
        Me.butPrint.TabIndex = 12
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(187, 37)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(64, 17)
        Me.lblEndDate.TabIndex = 11
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(187, 14)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(64, 17)
        Me.lblStartDate.TabIndex = 10
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(143, 34)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(38, 23)
        Me.txtEndYW.TabIndex = 9
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(143, 11)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(38, 23)
        Me.txtStartYW.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 17)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Start Year Week"
        '
        'TabTermTable
        '
        Me.TabTermTable.Controls.Add(Me.lblProgressForSSHoursUpdate)
        Me.TabTermTable.Controls.Add(Me.Label6)
        Me.TabTermTable.Controls.Add(Me.butAllocatePSHours)
        Me.TabTermTable.Controls.Add(Me.lblRedBoxMessage)
        Me.TabTermTable.Controls.Add(Me.cmbSelectTerm)
        Me.TabTermTable.Controls.Add(Me.GridEX1)
        Me.TabTermTable.Location = New System.Drawing.Point(4, 39)
        Me.TabTermTable.Name = "TabTermTable"
        Me.TabTermTable.Size = New System.Drawing.Size(944, 467)
        Me.TabTermTable.TabIndex = 5
        Me.TabTermTable.Text = "Validate Table"
        Me.TabTermTable.UseVisualStyleBackColor = True
        '
        'lblProgressForSSHoursUpdate
        '
        Me.lblProgressForSSHoursUpdate.AutoSize = True
        Me.lblProgressForSSHoursUpdate.Location = New System.Drawing.Point(358, 13)
        Me.lblProgressForSSHoursUpdate.Name = "lblProgressForSSHoursUpdate"
        Me.lblProgressForSSHoursUpdate.Size = New System.Drawing.Size(65, 17)
        Me.lblProgressForSSHoursUpdate.TabIndex = 119
        Me.lblProgressForSSHoursUpdate.Text = "Progress"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(92, 17)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Select Period"
        '
        'butAllocatePSHours
        '
        Me.butAllocatePSHours.Location = New System.Drawing.Point(469, 3)
        Me.butAllocatePSHours.Name = "butAllocatePSHours"
        Me.butAllocatePSHours.Size = New System.Drawing.Size(429, 37)
        Me.butAllocatePSHours.TabIndex = 117
        Me.butAllocatePSHours.Text = "Allocate PS Hours"
        Me.butAllocatePSHours.UseVisualStyleBackColor = True
        '
        'lblRedBoxMessage
        '
        Me.lblRedBoxMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRedBoxMessage.ForeColor = System.Drawing.Color.Red
        Me.lblRedBoxMessage.Location = New System.Drawing.Point(5, 411)
        Me.lblRedBoxMessage.Name = "lblRedBoxMessage"
        Me.lblRedBoxMessage.Size = New System.Drawing.Size(566, 35)
        Me.lblRedBoxMessage.TabIndex = 116
        Me.lblRedBoxMessage.Text = "Red means Funding has been Applied but NO PreSchool Hours have been recorded.  Fi" &
    "x from Account Screen (approx 5 hours work) or use Allocate Button above (2 Sec)" &
    "."
        '
        'cmbSelectTerm
        '
        Me.cmbSelectTerm.FormattingEnabled = True
        Me.cmbSelectTerm.Items.AddRange(New Object() {"2023 Term 1", "2023 Term 2", "2023 Term 3", "2023 Term 4", "2024 Term 1", "2024 Term 2", "2024 Term 3", "2024 Term 4", "2025 Term 1", "2025 Term 2", "2025 Term 3", "2025 Term 4", "2026 Term 1", "2026 Term 2", "2026 Term 3", "2026 Term 4", "2027 Term 1", "2027 Term 2", "2027 Term 3", "2027 Term 4", "2028 Term 1", "2028 Term 2", "2028 Term 3", "2028 Term 4", "2029 Term 1", "2029 Term 2", "2029 Term 3", "2029 Term 4", "2030 Term 1", "2030 Term 2", "2030 Term 3", "2030 Term 4"})
        Me.cmbSelectTerm.Location = New System.Drawing.Point(123, 10)
        Me.cmbSelectTerm.Name = "cmbSelectTerm"
        Me.cmbSelectTerm.Size = New System.Drawing.Size(101, 25)
        Me.cmbSelectTerm.TabIndex = 115
        '
        'GridEX1
        '
        Me.GridEX1.AllowCardSizing = False
        Me.GridEX1.AllowColumnDrag = False
        Me.GridEX1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridEX1.AutomaticSort = False
        Me.GridEX1.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        UB_GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = UB_GridEX1_DesignTimeLayout
        Me.GridEX1.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.GridEX1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.GridEX1.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.GridEX1.Location = New System.Drawing.Point(8, 46)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.GridEX1.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.GridEX1.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEX1.Size = New System.Drawing.Size(892, 349)
        Me.GridEX1.TabIndex = 112
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TabSpacer2
        '
        Me.TabSpacer2.Location = New System.Drawing.Point(4, 39)
        Me.TabSpacer2.Name = "TabSpacer2"
        Me.TabSpacer2.Size = New System.Drawing.Size(944, 467)
        Me.TabSpacer2.TabIndex = 7
        Me.TabSpacer2.UseVisualStyleBackColor = True
        '
        'TabCSFile
        '
        Me.TabCSFile.Controls.Add(Me.butCreateCSV_NonSS)
        Me.TabCSFile.Controls.Add(Me.butRefreshCSV_NonSS)
        Me.TabCSFile.Controls.Add(Me.Label5)
        Me.TabCSFile.Controls.Add(Me.txtSeviceSEID)
        Me.TabCSFile.Controls.Add(Me.butRefreshCSV)
        Me.TabCSFile.Controls.Add(Me.butCreateCSV)
        Me.TabCSFile.Controls.Add(Me.Label3)
        Me.TabCSFile.Controls.Add(Me.Label4)
        Me.TabCSFile.Controls.Add(Me.txtFromWeekNo)
        Me.TabCSFile.Controls.Add(Me.txtToWeekNo)
        Me.TabCSFile.Controls.Add(Me.lblFromDate)
        Me.TabCSFile.Controls.Add(Me.lblToDate)
        Me.TabCSFile.Controls.Add(Me.GridCSVFile)
        Me.TabCSFile.Location = New System.Drawing.Point(4, 39)
        Me.TabCSFile.Name = "TabCSFile"
        Me.TabCSFile.Size = New System.Drawing.Size(944, 467)
        Me.TabCSFile.TabIndex = 6
        Me.TabCSFile.Text = "CSV File"
        Me.TabCSFile.UseVisualStyleBackColor = True
        '
        'butCreateCSV_NonSS
        '
        Me.butCreateCSV_NonSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCreateCSV_NonSS.Location = New System.Drawing.Point(713, 13)
        Me.butCreateCSV_NonSS.Name = "butCreateCSV_NonSS"
        Me.butCreateCSV_NonSS.Size = New System.Drawing.Size(198, 33)
        Me.butCreateCSV_NonSS.TabIndex = 126
        Me.butCreateCSV_NonSS.Text = "Create CSV File"
        Me.butCreateCSV_NonSS.UseVisualStyleBackColor = True
        '
        'butRefreshCSV_NonSS
        '
        Me.butRefreshCSV_NonSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefreshCSV_NonSS.Location = New System.Drawing.Point(529, 13)
        Me.butRefreshCSV_NonSS.Name = "butRefreshCSV_NonSS"
        Me.butRefreshCSV_NonSS.Size = New System.Drawing.Size(178, 33)
        Me.butRefreshCSV_NonSS.TabIndex = 125
        Me.butRefreshCSV_NonSS.Text = "Non Start Strong"
        Me.butRefreshCSV_NonSS.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 17)
        Me.Label5.TabIndex = 124
        Me.Label5.Text = "Service SE-ID"
        '
        'txtSeviceSEID
        '
        Me.txtSeviceSEID.Location = New System.Drawing.Point(126, 13)
        Me.txtSeviceSEID.Name = "txtSeviceSEID"
        Me.txtSeviceSEID.Size = New System.Drawing.Size(114, 23)
        Me.txtSeviceSEID.TabIndex = 123
        '
        'butRefreshCSV
        '
        Me.butRefreshCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefreshCSV.Location = New System.Drawing.Point(568, 47)
        Me.butRefreshCSV.Name = "butRefreshCSV"
        Me.butRefreshCSV.Size = New System.Drawing.Size(139, 33)
        Me.butRefreshCSV.TabIndex = 122
        Me.butRefreshCSV.Text = "Refresh"
        Me.butRefreshCSV.UseVisualStyleBackColor = True
        '
        'butCreateCSV
        '
        Me.butCreateCSV.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCreateCSV.Location = New System.Drawing.Point(713, 47)
        Me.butCreateCSV.Name = "butCreateCSV"
        Me.butCreateCSV.Size = New System.Drawing.Size(198, 33)
        Me.butCreateCSV.TabIndex = 121
        Me.butCreateCSV.Text = "Create CSV File"
        Me.butCreateCSV.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(266, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 17)
        Me.Label3.TabIndex = 120
        Me.Label3.Text = "End Year Week"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 17)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Start Year Week"
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Location = New System.Drawing.Point(126, 47)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(42, 23)
        Me.txtFromWeekNo.TabIndex = 113
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Location = New System.Drawing.Point(390, 47)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(44, 23)
        Me.txtToWeekNo.TabIndex = 114
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(174, 50)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(40, 17)
        Me.lblFromDate.TabIndex = 117
        Me.lblFromDate.Text = "From"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(440, 50)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(25, 17)
        Me.lblToDate.TabIndex = 118
        Me.lblToDate.Text = "To"
        '
        'GridCSVFile
        '
        Me.GridCSVFile.AllowCardSizing = False
        Me.GridCSVFile.AllowColumnDrag = False
        Me.GridCSVFile.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridCSVFile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridCSVFile.AutomaticSort = False
        Me.GridCSVFile.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        UB_GridCSVFile_DesignTimeLayout.LayoutString = resources.GetString("GridCSVFile_DesignTimeLayout.LayoutString")
        Me.GridCSVFile.DesignTimeLayout = UB_GridCSVFile_DesignTimeLayout
        Me.GridCSVFile.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseSelectedFormatStyle
        Me.GridCSVFile.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.GridCSVFile.GroupByBoxVisible = False
        Me.GridCSVFile.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.GridCSVFile.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.GridCSVFile.Location = New System.Drawing.Point(11, 87)
        Me.GridCSVFile.Name = "GridCSVFile"
        Me.GridCSVFile.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.GridCSVFile.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.GridCSVFile.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridCSVFile.Size = New System.Drawing.Size(900, 336)
        Me.GridCSVFile.TabIndex = 112
        Me.GridCSVFile.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'BindingSourceChildren
        '
        '
        'BindingSourceSettings
        '
        '
        'frmNSWStartStrong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(973, 517)
        Me.Controls.Add(Me.TabNSWStartStrong)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmNSWStartStrong"
        Me.Text = "NSW Start Strong"
        Me.TabNSWStartStrong.ResumeLayout(False)
        Me.TabWeeklyProcess.ResumeLayout(False)
        Me.TabWeeklyProcess.PerformLayout()
        CType(Me.gridexSSAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabChildren.ResumeLayout(False)
        Me.TabChildren.PerformLayout()
        CType(Me.dgvChildren3YearOlds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvChildren4YearOlds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSettings.ResumeLayout(False)
        Me.TabSettings.PerformLayout()
        CType(Me.dgvSettings3YearOlds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabReports.ResumeLayout(False)
        Me.TabReports.PerformLayout()
        Me.TabTermTable.ResumeLayout(False)
        Me.TabTermTable.PerformLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCSFile.ResumeLayout(False)
        Me.TabCSFile.PerformLayout()
        CType(Me.GridCSVFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
