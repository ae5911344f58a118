<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQKSFAllocation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQKSFAllocation))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.TabNSWStartStrong = New System.Windows.Forms.TabControl()
        Me.TabWeekly = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblStep1 = New System.Windows.Forms.Label()
        Me.cboAllocateMethod = New System.Windows.Forms.ComboBox()
        Me.lblFundingAmount = New System.Windows.Forms.Label()
        Me.txtFundingAmount = New System.Windows.Forms.TextBox()
        Me.lblListsDaily = New System.Windows.Forms.Label()
        Me.cboFundingTypeWeekly = New System.Windows.Forms.ComboBox()
        Me.lblProgressWeekly = New System.Windows.Forms.Label()
        Me.lblUpdateComplete = New System.Windows.Forms.Label()
        Me.butProcess = New System.Windows.Forms.Button()
        Me.butRefreshWeekly = New System.Windows.Forms.Button()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.gridexAllocationWeekly = New Janus.Windows.GridEX.GridEX()
        Me.TabChildren = New System.Windows.Forms.TabPage()
        Me.lblLists = New System.Windows.Forms.Label()
        Me.cboFundingType = New System.Windows.Forms.ComboBox()
        Me.lblAgeAsAt = New System.Windows.Forms.Label()
        Me.dtpAsAt = New System.Windows.Forms.DateTimePicker()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dgvChildren = New System.Windows.Forms.DataGridView()
        Me.ChildsFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Age = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QKFSInclude = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.QKFSDailyAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildrenGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TabSettings = New System.Windows.Forms.TabPage()
        Me.dgvSettings = New System.Windows.Forms.DataGridView()
        Me.Year = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FundingReceived = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AnnualAmountPerChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumberOfWeeks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeeklyAmountPerChild = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NSWStartStrongSettingsGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.butSaveSettings = New System.Windows.Forms.Button()
        Me.TabSpacer = New System.Windows.Forms.TabPage()
        Me.TabTermTable = New System.Windows.Forms.TabPage()
        Me.lblStartingYearWeek = New System.Windows.Forms.Label()
        Me.txtStartingYearWeek = New System.Windows.Forms.TextBox()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.TabReports = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboFundingTypeReport = New System.Windows.Forms.ComboBox()
        Me.rbPrintByWeek = New System.Windows.Forms.RadioButton()
        Me.rbPrintByChild = New System.Windows.Forms.RadioButton()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabNSWStartStrong.SuspendLayout()
        Me.TabWeekly.SuspendLayout()
        CType(Me.gridexAllocationWeekly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabChildren.SuspendLayout()
        CType(Me.dgvChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSettings.SuspendLayout()
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTermTable.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabReports.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabNSWStartStrong
        '
        Me.TabNSWStartStrong.Controls.Add(Me.TabWeekly)
        Me.TabNSWStartStrong.Controls.Add(Me.TabChildren)
        Me.TabNSWStartStrong.Controls.Add(Me.TabSettings)
        Me.TabNSWStartStrong.Controls.Add(Me.TabSpacer)
        Me.TabNSWStartStrong.Controls.Add(Me.TabTermTable)
        Me.TabNSWStartStrong.Controls.Add(Me.TabReports)
        Me.TabNSWStartStrong.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabNSWStartStrong.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabNSWStartStrong.ItemSize = New System.Drawing.Size(150, 35)
        Me.TabNSWStartStrong.Location = New System.Drawing.Point(0, 0)
        Me.TabNSWStartStrong.Margin = New System.Windows.Forms.Padding(8)
        Me.TabNSWStartStrong.Name = "TabNSWStartStrong"
        Me.TabNSWStartStrong.SelectedIndex = 0
        Me.TabNSWStartStrong.Size = New System.Drawing.Size(830, 465)
        Me.TabNSWStartStrong.TabIndex = 1
        '
        'TabWeekly
        '
        Me.TabWeekly.Controls.Add(Me.Label4)
        Me.TabWeekly.Controls.Add(Me.Label5)
        Me.TabWeekly.Controls.Add(Me.Label3)
        Me.TabWeekly.Controls.Add(Me.Label2)
        Me.TabWeekly.Controls.Add(Me.Label1)
        Me.TabWeekly.Controls.Add(Me.lblStep1)
        Me.TabWeekly.Controls.Add(Me.cboAllocateMethod)
        Me.TabWeekly.Controls.Add(Me.lblFundingAmount)
        Me.TabWeekly.Controls.Add(Me.txtFundingAmount)
        Me.TabWeekly.Controls.Add(Me.lblListsDaily)
        Me.TabWeekly.Controls.Add(Me.cboFundingTypeWeekly)
        Me.TabWeekly.Controls.Add(Me.lblProgressWeekly)
        Me.TabWeekly.Controls.Add(Me.lblUpdateComplete)
        Me.TabWeekly.Controls.Add(Me.butProcess)
        Me.TabWeekly.Controls.Add(Me.butRefreshWeekly)
        Me.TabWeekly.Controls.Add(Me.lblWeekEnding)
        Me.TabWeekly.Controls.Add(Me.lblWeekEndingDate)
        Me.TabWeekly.Controls.Add(Me.lblWeekNo)
        Me.TabWeekly.Controls.Add(Me.txtWeekNo)
        Me.TabWeekly.Controls.Add(Me.gridexAllocationWeekly)
        Me.TabWeekly.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabWeekly.Location = New System.Drawing.Point(4, 39)
        Me.TabWeekly.Margin = New System.Windows.Forms.Padding(2)
        Me.TabWeekly.Name = "TabWeekly"
        Me.TabWeekly.Size = New System.Drawing.Size(822, 422)
        Me.TabWeekly.TabIndex = 2
        Me.TabWeekly.Text = "Funding Allocation      "
        Me.TabWeekly.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(627, 189)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(179, 17)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "Select Method of Allocation"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(552, 281)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 18)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "Step 5."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(552, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Step 4."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(552, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 18)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "Step 3."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(481, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 18)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "Step 2."
        '
        'lblStep1
        '
        Me.lblStep1.AutoSize = True
        Me.lblStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.ForeColor = System.Drawing.Color.Red
        Me.lblStep1.Location = New System.Drawing.Point(9, 11)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(61, 18)
        Me.lblStep1.TabIndex = 129
        Me.lblStep1.Text = "Step 1."
        '
        'cboAllocateMethod
        '
        Me.cboAllocateMethod.FormattingEnabled = True
        Me.cboAllocateMethod.Items.AddRange(New Object() {"Select Allocation Method", "Daily", "Weekly", "Delete All for Selected Funding"})
        Me.cboAllocateMethod.Location = New System.Drawing.Point(561, 218)
        Me.cboAllocateMethod.Name = "cboAllocateMethod"
        Me.cboAllocateMethod.Size = New System.Drawing.Size(242, 25)
        Me.cboAllocateMethod.TabIndex = 128
        '
        'lblFundingAmount
        '
        Me.lblFundingAmount.AutoSize = True
        Me.lblFundingAmount.Location = New System.Drawing.Point(558, 78)
        Me.lblFundingAmount.Name = "lblFundingAmount"
        Me.lblFundingAmount.Size = New System.Drawing.Size(111, 17)
        Me.lblFundingAmount.TabIndex = 127
        Me.lblFundingAmount.Text = "Funding Amount"
        '
        'txtFundingAmount
        '
        Me.txtFundingAmount.Location = New System.Drawing.Point(675, 76)
        Me.txtFundingAmount.Name = "txtFundingAmount"
        Me.txtFundingAmount.Size = New System.Drawing.Size(53, 23)
        Me.txtFundingAmount.TabIndex = 126
        '
        'lblListsDaily
        '
        Me.lblListsDaily.AutoSize = True
        Me.lblListsDaily.Location = New System.Drawing.Point(558, 15)
        Me.lblListsDaily.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblListsDaily.Name = "lblListsDaily"
        Me.lblListsDaily.Size = New System.Drawing.Size(154, 17)
        Me.lblListsDaily.TabIndex = 125
        Me.lblListsDaily.Text = "Select Type of Funding"
        '
        'cboFundingTypeWeekly
        '
        Me.cboFundingTypeWeekly.FormattingEnabled = True
        Me.cboFundingTypeWeekly.Location = New System.Drawing.Point(558, 46)
        Me.cboFundingTypeWeekly.Name = "cboFundingTypeWeekly"
        Me.cboFundingTypeWeekly.Size = New System.Drawing.Size(245, 25)
        Me.cboFundingTypeWeekly.TabIndex = 124
        '
        'lblProgressWeekly
        '
        Me.lblProgressWeekly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProgressWeekly.AutoSize = True
        Me.lblProgressWeekly.ForeColor = System.Drawing.Color.Red
        Me.lblProgressWeekly.Location = New System.Drawing.Point(305, 376)
        Me.lblProgressWeekly.Name = "lblProgressWeekly"
        Me.lblProgressWeekly.Size = New System.Drawing.Size(108, 17)
        Me.lblProgressWeekly.TabIndex = 120
        Me.lblProgressWeekly.Text = "Refreshing Grid"
        Me.lblProgressWeekly.Visible = False
        '
        'lblUpdateComplete
        '
        Me.lblUpdateComplete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblUpdateComplete.AutoSize = True
        Me.lblUpdateComplete.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateComplete.ForeColor = System.Drawing.Color.Black
        Me.lblUpdateComplete.Location = New System.Drawing.Point(551, 348)
        Me.lblUpdateComplete.Name = "lblUpdateComplete"
        Me.lblUpdateComplete.Size = New System.Drawing.Size(156, 24)
        Me.lblUpdateComplete.TabIndex = 119
        Me.lblUpdateComplete.Text = "Update Complete"
        Me.lblUpdateComplete.Visible = False
        '
        'butProcess
        '
        Me.butProcess.Location = New System.Drawing.Point(640, 281)
        Me.butProcess.Margin = New System.Windows.Forms.Padding(2)
        Me.butProcess.Name = "butProcess"
        Me.butProcess.Size = New System.Drawing.Size(166, 46)
        Me.butProcess.TabIndex = 117
        Me.butProcess.Text = "Allocate Funding"
        Me.butProcess.UseVisualStyleBackColor = True
        '
        'butRefreshWeekly
        '
        Me.butRefreshWeekly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butRefreshWeekly.Location = New System.Drawing.Point(640, 131)
        Me.butRefreshWeekly.Margin = New System.Windows.Forms.Padding(2)
        Me.butRefreshWeekly.Name = "butRefreshWeekly"
        Me.butRefreshWeekly.Size = New System.Drawing.Size(160, 32)
        Me.butRefreshWeekly.TabIndex = 116
        Me.butRefreshWeekly.Text = "Display Children"
        Me.butRefreshWeekly.UseVisualStyleBackColor = True
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(209, 11)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(84, 17)
        Me.lblWeekEnding.TabIndex = 115
        Me.lblWeekEnding.Text = "Date Range"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(296, 12)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(62, 17)
        Me.lblWeekEndingDate.TabIndex = 114
        Me.lblWeekEndingDate.Text = "From-To"
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(76, 12)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(78, 17)
        Me.lblWeekNo.TabIndex = 113
        Me.lblWeekNo.Text = "Week No:"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(149, 9)
        Me.txtWeekNo.MaxLength = 4
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(46, 23)
        Me.txtWeekNo.TabIndex = 112
        '
        'gridexAllocationWeekly
        '
        Me.gridexAllocationWeekly.AllowCardSizing = False
        Me.gridexAllocationWeekly.AllowColumnDrag = False
        Me.gridexAllocationWeekly.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gridexAllocationWeekly.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gridexAllocationWeekly.AutomaticSort = False
        Me.gridexAllocationWeekly.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        GridEXLayout1.LayoutString = resources.GetString("gridexAllocationWeekly_DesignTimeLayout.LayoutString")
        Me.gridexAllocationWeekly.DesignTimeLayout = GridEXLayout1
        Me.gridexAllocationWeekly.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseControlSelectedFormatStyle
        Me.gridexAllocationWeekly.Font = New System.Drawing.Font("Segoe UI", 10.2!)
        Me.gridexAllocationWeekly.GroupByBoxVisible = False
        Me.gridexAllocationWeekly.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gridexAllocationWeekly.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gridexAllocationWeekly.Location = New System.Drawing.Point(7, 46)
        Me.gridexAllocationWeekly.Name = "gridexAllocationWeekly"
        Me.gridexAllocationWeekly.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.gridexAllocationWeekly.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.gridexAllocationWeekly.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gridexAllocationWeekly.Size = New System.Drawing.Size(520, 316)
        Me.gridexAllocationWeekly.TabIndex = 111
        Me.gridexAllocationWeekly.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TabChildren
        '
        Me.TabChildren.Controls.Add(Me.lblLists)
        Me.TabChildren.Controls.Add(Me.cboFundingType)
        Me.TabChildren.Controls.Add(Me.lblAgeAsAt)
        Me.TabChildren.Controls.Add(Me.dtpAsAt)
        Me.TabChildren.Controls.Add(Me.btnSave)
        Me.TabChildren.Controls.Add(Me.dgvChildren)
        Me.TabChildren.Location = New System.Drawing.Point(4, 39)
        Me.TabChildren.Margin = New System.Windows.Forms.Padding(2)
        Me.TabChildren.Name = "TabChildren"
        Me.TabChildren.Padding = New System.Windows.Forms.Padding(2)
        Me.TabChildren.Size = New System.Drawing.Size(822, 422)
        Me.TabChildren.TabIndex = 1
        Me.TabChildren.Text = "Building a List"
        Me.TabChildren.UseVisualStyleBackColor = True
        '
        'lblLists
        '
        Me.lblLists.AutoSize = True
        Me.lblLists.Location = New System.Drawing.Point(554, 178)
        Me.lblLists.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLists.Name = "lblLists"
        Me.lblLists.Size = New System.Drawing.Size(37, 17)
        Me.lblLists.TabIndex = 123
        Me.lblLists.Text = "Lists"
        '
        'cboFundingType
        '
        Me.cboFundingType.FormattingEnabled = True
        Me.cboFundingType.Location = New System.Drawing.Point(557, 198)
        Me.cboFundingType.Name = "cboFundingType"
        Me.cboFundingType.Size = New System.Drawing.Size(245, 25)
        Me.cboFundingType.TabIndex = 122
        '
        'lblAgeAsAt
        '
        Me.lblAgeAsAt.AutoSize = True
        Me.lblAgeAsAt.Location = New System.Drawing.Point(545, 13)
        Me.lblAgeAsAt.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAgeAsAt.Name = "lblAgeAsAt"
        Me.lblAgeAsAt.Size = New System.Drawing.Size(124, 17)
        Me.lblAgeAsAt.TabIndex = 5
        Me.lblAgeAsAt.Text = "Display Age As At:"
        '
        'dtpAsAt
        '
        Me.dtpAsAt.Location = New System.Drawing.Point(547, 43)
        Me.dtpAsAt.Margin = New System.Windows.Forms.Padding(2)
        Me.dtpAsAt.Name = "dtpAsAt"
        Me.dtpAsAt.Size = New System.Drawing.Size(212, 23)
        Me.dtpAsAt.TabIndex = 4
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnSave.Location = New System.Drawing.Point(673, 247)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'dgvChildren
        '
        Me.dgvChildren.AllowUserToAddRows = False
        Me.dgvChildren.AllowUserToDeleteRows = False
        Me.dgvChildren.AllowUserToOrderColumns = True
        Me.dgvChildren.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvChildren.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChildren.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildsFullName, Me.DOB, Me.Age, Me.QKFSInclude, Me.QKFSDailyAmount, Me.ChildrenGuid, Me.Selected})
        Me.dgvChildren.Location = New System.Drawing.Point(20, 13)
        Me.dgvChildren.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvChildren.Name = "dgvChildren"
        Me.dgvChildren.RowHeadersVisible = False
        Me.dgvChildren.RowHeadersWidth = 51
        Me.dgvChildren.RowTemplate.Height = 24
        Me.dgvChildren.Size = New System.Drawing.Size(521, 370)
        Me.dgvChildren.TabIndex = 1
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
        Me.DOB.Width = 115
        '
        'Age
        '
        Me.Age.DataPropertyName = "Age"
        Me.Age.HeaderText = "Age"
        Me.Age.MinimumWidth = 6
        Me.Age.Name = "Age"
        Me.Age.ReadOnly = True
        Me.Age.Width = 70
        '
        'QKFSInclude
        '
        Me.QKFSInclude.DataPropertyName = "QKFSInclude"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.NullValue = False
        Me.QKFSInclude.DefaultCellStyle = DataGridViewCellStyle1
        Me.QKFSInclude.HeaderText = "QKFS"
        Me.QKFSInclude.MinimumWidth = 6
        Me.QKFSInclude.Name = "QKFSInclude"
        Me.QKFSInclude.Visible = False
        Me.QKFSInclude.Width = 90
        '
        'QKFSDailyAmount
        '
        Me.QKFSDailyAmount.DataPropertyName = "QKFSDailyAmount"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.QKFSDailyAmount.DefaultCellStyle = DataGridViewCellStyle2
        Me.QKFSDailyAmount.HeaderText = "Amount"
        Me.QKFSDailyAmount.Name = "QKFSDailyAmount"
        Me.QKFSDailyAmount.Visible = False
        '
        'ChildrenGuid
        '
        Me.ChildrenGuid.DataPropertyName = "ChildrenGuid"
        Me.ChildrenGuid.HeaderText = "ChildrensGuid"
        Me.ChildrenGuid.MinimumWidth = 6
        Me.ChildrenGuid.Name = "ChildrenGuid"
        Me.ChildrenGuid.Visible = False
        Me.ChildrenGuid.Width = 125
        '
        'Selected
        '
        Me.Selected.HeaderText = "Selected"
        Me.Selected.Name = "Selected"
        '
        'TabSettings
        '
        Me.TabSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabSettings.Controls.Add(Me.dgvSettings)
        Me.TabSettings.Controls.Add(Me.butSaveSettings)
        Me.TabSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabSettings.Location = New System.Drawing.Point(4, 39)
        Me.TabSettings.Margin = New System.Windows.Forms.Padding(2)
        Me.TabSettings.Name = "TabSettings"
        Me.TabSettings.Padding = New System.Windows.Forms.Padding(2)
        Me.TabSettings.Size = New System.Drawing.Size(822, 422)
        Me.TabSettings.TabIndex = 0
        Me.TabSettings.Text = "   Settings"
        '
        'dgvSettings
        '
        Me.dgvSettings.AllowUserToAddRows = False
        Me.dgvSettings.AllowUserToDeleteRows = False
        Me.dgvSettings.CausesValidation = False
        Me.dgvSettings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSettings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Year, Me.FundingReceived, Me.AnnualAmountPerChild, Me.NumberOfWeeks, Me.WeeklyAmountPerChild, Me.NSWStartStrongSettingsGuid})
        Me.dgvSettings.Location = New System.Drawing.Point(14, 5)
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
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Year.DefaultCellStyle = DataGridViewCellStyle3
        Me.Year.HeaderText = "Year"
        Me.Year.MinimumWidth = 6
        Me.Year.Name = "Year"
        Me.Year.ReadOnly = True
        Me.Year.Width = 60
        '
        'FundingReceived
        '
        Me.FundingReceived.DataPropertyName = "FundingReceived"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = "0"
        Me.FundingReceived.DefaultCellStyle = DataGridViewCellStyle4
        Me.FundingReceived.HeaderText = "Funding Received"
        Me.FundingReceived.MinimumWidth = 6
        Me.FundingReceived.Name = "FundingReceived"
        Me.FundingReceived.Width = 90
        '
        'AnnualAmountPerChild
        '
        Me.AnnualAmountPerChild.DataPropertyName = "AnnualAmountPerChild"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = "0"
        Me.AnnualAmountPerChild.DefaultCellStyle = DataGridViewCellStyle5
        Me.AnnualAmountPerChild.HeaderText = "Per Child (Yearly)"
        Me.AnnualAmountPerChild.MinimumWidth = 6
        Me.AnnualAmountPerChild.Name = "AnnualAmountPerChild"
        Me.AnnualAmountPerChild.Width = 90
        '
        'NumberOfWeeks
        '
        Me.NumberOfWeeks.DataPropertyName = "NumberOfWeeks"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = "0"
        Me.NumberOfWeeks.DefaultCellStyle = DataGridViewCellStyle6
        Me.NumberOfWeeks.HeaderText = "No Of Weeks"
        Me.NumberOfWeeks.MinimumWidth = 6
        Me.NumberOfWeeks.Name = "NumberOfWeeks"
        Me.NumberOfWeeks.Width = 90
        '
        'WeeklyAmountPerChild
        '
        Me.WeeklyAmountPerChild.DataPropertyName = "WeeklyAmountPerChild"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.WeeklyAmountPerChild.DefaultCellStyle = DataGridViewCellStyle7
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
        Me.butSaveSettings.Image = My.Resources.Resources.diskette_write_24
        Me.butSaveSettings.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.butSaveSettings.Location = New System.Drawing.Point(355, 364)
        Me.butSaveSettings.Name = "butSaveSettings"
        Me.butSaveSettings.Size = New System.Drawing.Size(85, 35)
        Me.butSaveSettings.TabIndex = 6
        Me.butSaveSettings.Text = "Save"
        Me.butSaveSettings.UseVisualStyleBackColor = True
        '
        'TabSpacer
        '
        Me.TabSpacer.Location = New System.Drawing.Point(4, 39)
        Me.TabSpacer.Name = "TabSpacer"
        Me.TabSpacer.Size = New System.Drawing.Size(822, 422)
        Me.TabSpacer.TabIndex = 4
        Me.TabSpacer.UseVisualStyleBackColor = True
        '
        'TabTermTable
        '
        Me.TabTermTable.Controls.Add(Me.lblStartingYearWeek)
        Me.TabTermTable.Controls.Add(Me.txtStartingYearWeek)
        Me.TabTermTable.Controls.Add(Me.GridEX1)
        Me.TabTermTable.Location = New System.Drawing.Point(4, 39)
        Me.TabTermTable.Name = "TabTermTable"
        Me.TabTermTable.Padding = New System.Windows.Forms.Padding(3)
        Me.TabTermTable.Size = New System.Drawing.Size(822, 422)
        Me.TabTermTable.TabIndex = 3
        Me.TabTermTable.Text = "Term Table"
        Me.TabTermTable.UseVisualStyleBackColor = True
        '
        'lblStartingYearWeek
        '
        Me.lblStartingYearWeek.AutoSize = True
        Me.lblStartingYearWeek.Location = New System.Drawing.Point(370, 21)
        Me.lblStartingYearWeek.Name = "lblStartingYearWeek"
        Me.lblStartingYearWeek.Size = New System.Drawing.Size(106, 17)
        Me.lblStartingYearWeek.TabIndex = 118
        Me.lblStartingYearWeek.Text = "From Week No:"
        '
        'txtStartingYearWeek
        '
        Me.txtStartingYearWeek.Location = New System.Drawing.Point(494, 18)
        Me.txtStartingYearWeek.Name = "txtStartingYearWeek"
        Me.txtStartingYearWeek.Size = New System.Drawing.Size(52, 23)
        Me.txtStartingYearWeek.TabIndex = 117
        '
        'GridEX1
        '
        Me.GridEX1.AllowCardSizing = False
        Me.GridEX1.AllowColumnDrag = False
        Me.GridEX1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridEX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridEX1.AutomaticSort = False
        Me.GridEX1.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        GridEXLayout2.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEXLayout2
        Me.GridEX1.FocusCellDisplayMode = Janus.Windows.GridEX.FocusCellDisplayMode.UseControlSelectedFormatStyle
        Me.GridEX1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.GridEX1.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.GridEX1.Location = New System.Drawing.Point(8, 59)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.SelectedFormatStyle.BackColor = System.Drawing.Color.Transparent
        Me.GridEX1.SelectedFormatStyle.FontItalic = Janus.Windows.GridEX.TriState.[True]
        Me.GridEX1.SelectedFormatStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GridEX1.Size = New System.Drawing.Size(794, 356)
        Me.GridEX1.TabIndex = 116
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'TabReports
        '
        Me.TabReports.Controls.Add(Me.Label8)
        Me.TabReports.Controls.Add(Me.cboFundingTypeReport)
        Me.TabReports.Controls.Add(Me.rbPrintByWeek)
        Me.TabReports.Controls.Add(Me.rbPrintByChild)
        Me.TabReports.Controls.Add(Me.butPrint)
        Me.TabReports.Controls.Add(Me.lblEndDate)
        Me.TabReports.Controls.Add(Me.lblStartDate)
        Me.TabReports.Controls.Add(Me.txtEndYW)
        Me.TabReports.Controls.Add(Me.txtStartYW)
        Me.TabReports.Controls.Add(Me.Label6)
        Me.TabReports.Controls.Add(Me.Label7)
        Me.TabReports.Location = New System.Drawing.Point(4, 39)
        Me.TabReports.Name = "TabReports"
        Me.TabReports.Size = New System.Drawing.Size(822, 422)
        Me.TabReports.TabIndex = 5
        Me.TabReports.Text = "Reports"
        Me.TabReports.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 17)
        Me.Label8.TabIndex = 126
        Me.Label8.Text = "Funding Type"
        '
        'cboFundingTypeReport
        '
        Me.cboFundingTypeReport.FormattingEnabled = True
        Me.cboFundingTypeReport.Location = New System.Drawing.Point(142, 67)
        Me.cboFundingTypeReport.Name = "cboFundingTypeReport"
        Me.cboFundingTypeReport.Size = New System.Drawing.Size(245, 25)
        Me.cboFundingTypeReport.TabIndex = 125
        '
        'rbPrintByWeek
        '
        Me.rbPrintByWeek.AutoSize = True
        Me.rbPrintByWeek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.Checked = True
        Me.rbPrintByWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.Location = New System.Drawing.Point(22, 98)
        Me.rbPrintByWeek.Name = "rbPrintByWeek"
        Me.rbPrintByWeek.Size = New System.Drawing.Size(135, 21)
        Me.rbPrintByWeek.TabIndex = 23
        Me.rbPrintByWeek.TabStop = True
        Me.rbPrintByWeek.Text = "Print By Week     "
        Me.rbPrintByWeek.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByWeek.UseVisualStyleBackColor = True
        '
        'rbPrintByChild
        '
        Me.rbPrintByChild.AutoSize = True
        Me.rbPrintByChild.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByChild.Location = New System.Drawing.Point(23, 125)
        Me.rbPrintByChild.Name = "rbPrintByChild"
        Me.rbPrintByChild.Size = New System.Drawing.Size(134, 21)
        Me.rbPrintByChild.TabIndex = 22
        Me.rbPrintByChild.Text = "Print By Child      "
        Me.rbPrintByChild.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPrintByChild.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(22, 172)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(104, 33)
        Me.butPrint.TabIndex = 21
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(186, 40)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(64, 17)
        Me.lblEndDate.TabIndex = 20
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(186, 17)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(64, 17)
        Me.lblStartDate.TabIndex = 19
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(142, 37)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(38, 23)
        Me.txtEndYW.TabIndex = 18
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(142, 14)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(38, 23)
        Me.txtStartYW.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "End Year Week"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(19, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 17)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Start Year Week"
        '
        'frmQKSFAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 465)
        Me.Controls.Add(Me.TabNSWStartStrong)
        Me.Name = "frmQKSFAllocation"
        Me.Text = "State Funding Allocation"
        Me.TabNSWStartStrong.ResumeLayout(False)
        Me.TabWeekly.ResumeLayout(False)
        Me.TabWeekly.PerformLayout()
        CType(Me.gridexAllocationWeekly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabChildren.ResumeLayout(False)
        Me.TabChildren.PerformLayout()
        CType(Me.dgvChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSettings.ResumeLayout(False)
        CType(Me.dgvSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTermTable.ResumeLayout(False)
        Me.TabTermTable.PerformLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabReports.ResumeLayout(False)
        Me.TabReports.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabNSWStartStrong As System.Windows.Forms.TabControl
    Friend WithEvents TabWeekly As System.Windows.Forms.TabPage
    Friend WithEvents lblUpdateComplete As System.Windows.Forms.Label
    Friend WithEvents butProcess As System.Windows.Forms.Button
    Friend WithEvents butRefreshWeekly As System.Windows.Forms.Button
    Friend WithEvents lblWeekEnding As System.Windows.Forms.Label
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents lblWeekNo As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents gridexAllocationWeekly As Janus.Windows.GridEX.GridEX
    Friend WithEvents TabChildren As System.Windows.Forms.TabPage
    Friend WithEvents lblAgeAsAt As System.Windows.Forms.Label
    Friend WithEvents dtpAsAt As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dgvChildren As System.Windows.Forms.DataGridView
    Friend WithEvents TabSettings As System.Windows.Forms.TabPage
    Friend WithEvents dgvSettings As System.Windows.Forms.DataGridView
    Friend WithEvents Year As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FundingReceived As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AnnualAmountPerChild As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumberOfWeeks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeeklyAmountPerChild As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NSWStartStrongSettingsGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents butSaveSettings As System.Windows.Forms.Button
    Friend WithEvents lblProgressWeekly As System.Windows.Forms.Label
    Friend WithEvents cboFundingType As System.Windows.Forms.ComboBox
    Friend WithEvents lblLists As System.Windows.Forms.Label
    Friend WithEvents lblListsDaily As System.Windows.Forms.Label
    Friend WithEvents cboFundingTypeWeekly As System.Windows.Forms.ComboBox
    Friend WithEvents ChildsFullName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DOB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Age As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QKFSInclude As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents QKFSDailyAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildrenGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents lblFundingAmount As System.Windows.Forms.Label
    Friend WithEvents txtFundingAmount As System.Windows.Forms.TextBox
    Friend WithEvents cboAllocateMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblStep1 As System.Windows.Forms.Label
    Friend WithEvents TabTermTable As System.Windows.Forms.TabPage
    Friend WithEvents lblStartingYearWeek As System.Windows.Forms.Label
    Friend WithEvents txtStartingYearWeek As System.Windows.Forms.TextBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents TabSpacer As TabPage
    Friend WithEvents TabReports As TabPage
    Friend WithEvents rbPrintByWeek As RadioButton
    Friend WithEvents rbPrintByChild As RadioButton
    Friend WithEvents butPrint As Button
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblStartDate As Label
    Friend WithEvents txtEndYW As TextBox
    Friend WithEvents txtStartYW As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cboFundingTypeReport As ComboBox
End Class
