<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCBEstimator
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCBEstimator))
        Me.lblOr = New System.Windows.Forms.Label()
        Me.lblCCRLess15 = New System.Windows.Forms.Label()
        Me.chkCCRLess15 = New System.Windows.Forms.CheckBox()
        Me.llbSampleComment = New System.Windows.Forms.LinkLabel()
        Me.lblSHR = New System.Windows.Forms.Label()
        Me.lblCCR = New System.Windows.Forms.Label()
        Me.chkCCR = New System.Windows.Forms.CheckBox()
        Me.chkOSHC = New System.Windows.Forms.CheckBox()
        Me.lblOSHC = New System.Windows.Forms.Label()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.chkSchoolAge = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.lblSuburb = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.lblStreet = New System.Windows.Forms.Label()
        Me.txtStreet = New System.Windows.Forms.TextBox()
        Me.lblCentreName = New System.Windows.Forms.Label()
        Me.txtCentreName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCCBPercentage = New System.Windows.Forms.TextBox()
        Me.txtMaximumEligibleHours = New System.Windows.Forms.TextBox()
        Me.butClear = New System.Windows.Forms.Button()
        Me.butCalculate = New System.Windows.Forms.Button()
        Me.butAutoFill = New System.Windows.Forms.Button()
        Me.dgvMain = New System.Windows.Forms.DataGridView()
        Me.colHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCentreFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPartTimePercentage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCCBAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJetAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCCRAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colParentFee = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.txtMaximumEligibleJetHours = New System.Windows.Forms.TextBox()
        Me.txtSHR = New System.Windows.Forms.TextBox()
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOr
        '
        Me.lblOr.AutoSize = True
        Me.lblOr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblOr.Location = New System.Drawing.Point(510, 145)
        Me.lblOr.Name = "lblOr"
        Me.lblOr.Size = New System.Drawing.Size(25, 18)
        Me.lblOr.TabIndex = 65
        Me.lblOr.Text = "Or"
        '
        'lblCCRLess15
        '
        Me.lblCCRLess15.AutoSize = True
        Me.lblCCRLess15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblCCRLess15.Location = New System.Drawing.Point(575, 141)
        Me.lblCCRLess15.Name = "lblCCRLess15"
        Me.lblCCRLess15.Size = New System.Drawing.Size(190, 18)
        Me.lblCCRLess15.TabIndex = 64
        Me.lblCCRLess15.Text = "Childcare Rebate Less 15%"
        '
        'chkCCRLess15
        '
        Me.chkCCRLess15.AutoSize = True
        Me.chkCCRLess15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.chkCCRLess15.Location = New System.Drawing.Point(781, 145)
        Me.chkCCRLess15.Name = "chkCCRLess15"
        Me.chkCCRLess15.Size = New System.Drawing.Size(15, 14)
        Me.chkCCRLess15.TabIndex = 63
        Me.chkCCRLess15.UseVisualStyleBackColor = True
        '
        'llbSampleComment
        '
        Me.llbSampleComment.AutoSize = True
        Me.llbSampleComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llbSampleComment.Location = New System.Drawing.Point(700, 507)
        Me.llbSampleComment.Name = "llbSampleComment"
        Me.llbSampleComment.Size = New System.Drawing.Size(89, 13)
        Me.llbSampleComment.TabIndex = 62
        Me.llbSampleComment.TabStop = True
        Me.llbSampleComment.Text = "Sample Comment"
        '
        'lblSHR
        '
        Me.lblSHR.AutoSize = True
        Me.lblSHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSHR.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSHR.Location = New System.Drawing.Point(21, 10)
        Me.lblSHR.Name = "lblSHR"
        Me.lblSHR.Size = New System.Drawing.Size(208, 24)
        Me.lblSHR.TabIndex = 61
        Me.lblSHR.Text = "Standard Hourly Rate"
        '
        'lblCCR
        '
        Me.lblCCR.AutoSize = True
        Me.lblCCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.lblCCR.Location = New System.Drawing.Point(345, 141)
        Me.lblCCR.Name = "lblCCR"
        Me.lblCCR.Size = New System.Drawing.Size(121, 18)
        Me.lblCCR.TabIndex = 60
        Me.lblCCR.Text = "Childcare Rebate"
        '
        'chkCCR
        '
        Me.chkCCR.AutoSize = True
        Me.chkCCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.chkCCR.Location = New System.Drawing.Point(472, 145)
        Me.chkCCR.Name = "chkCCR"
        Me.chkCCR.Size = New System.Drawing.Size(15, 14)
        Me.chkCCR.TabIndex = 59
        Me.chkCCR.UseVisualStyleBackColor = True
        '
        'chkOSHC
        '
        Me.chkOSHC.AutoSize = True
        Me.chkOSHC.Location = New System.Drawing.Point(292, 145)
        Me.chkOSHC.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkOSHC.Name = "chkOSHC"
        Me.chkOSHC.Size = New System.Drawing.Size(15, 14)
        Me.chkOSHC.TabIndex = 58
        Me.chkOSHC.UseVisualStyleBackColor = True
        '
        'lblOSHC
        '
        Me.lblOSHC.AutoSize = True
        Me.lblOSHC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOSHC.Location = New System.Drawing.Point(23, 145)
        Me.lblOSHC.Name = "lblOSHC"
        Me.lblOSHC.Size = New System.Drawing.Size(203, 18)
        Me.lblOSHC.TabIndex = 57
        Me.lblOSHC.Text = "Outside School Hours Centre"
        '
        'lblComments
        '
        Me.lblComments.AutoSize = True
        Me.lblComments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComments.Location = New System.Drawing.Point(27, 384)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(99, 20)
        Me.lblComments.TabIndex = 56
        Me.lblComments.Text = "Comments:"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(25, 405)
        Me.txtComments.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(770, 98)
        Me.txtComments.TabIndex = 55
        '
        'chkSchoolAge
        '
        Me.chkSchoolAge.AutoSize = True
        Me.chkSchoolAge.Location = New System.Drawing.Point(292, 123)
        Me.chkSchoolAge.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkSchoolAge.Name = "chkSchoolAge"
        Me.chkSchoolAge.Size = New System.Drawing.Size(15, 14)
        Me.chkSchoolAge.TabIndex = 54
        Me.chkSchoolAge.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(23, 344)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(151, 36)
        Me.btnPrint.TabIndex = 53
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(345, 117)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(51, 18)
        Me.lblPhone.TabIndex = 52
        Me.lblPhone.Text = "Phone"
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(472, 110)
        Me.txtPhone.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Multiline = True
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(322, 25)
        Me.txtPhone.TabIndex = 51
        '
        'lblSuburb
        '
        Me.lblSuburb.AutoSize = True
        Me.lblSuburb.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuburb.Location = New System.Drawing.Point(345, 92)
        Me.lblSuburb.Name = "lblSuburb"
        Me.lblSuburb.Size = New System.Drawing.Size(118, 18)
        Me.lblSuburb.TabIndex = 50
        Me.lblSuburb.Text = "Suburb/State/PC"
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(472, 85)
        Me.txtState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtState.MaxLength = 100
        Me.txtState.Multiline = True
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(322, 25)
        Me.txtState.TabIndex = 49
        '
        'lblStreet
        '
        Me.lblStreet.AutoSize = True
        Me.lblStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStreet.Location = New System.Drawing.Point(345, 67)
        Me.lblStreet.Name = "lblStreet"
        Me.lblStreet.Size = New System.Drawing.Size(47, 18)
        Me.lblStreet.TabIndex = 48
        Me.lblStreet.Text = "Street"
        '
        'txtStreet
        '
        Me.txtStreet.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStreet.Location = New System.Drawing.Point(472, 60)
        Me.txtStreet.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtStreet.MaxLength = 100
        Me.txtStreet.Multiline = True
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(322, 25)
        Me.txtStreet.TabIndex = 47
        '
        'lblCentreName
        '
        Me.lblCentreName.AutoSize = True
        Me.lblCentreName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentreName.Location = New System.Drawing.Point(345, 42)
        Me.lblCentreName.Name = "lblCentreName"
        Me.lblCentreName.Size = New System.Drawing.Size(96, 18)
        Me.lblCentreName.TabIndex = 46
        Me.lblCentreName.Text = "Centre Name"
        '
        'txtCentreName
        '
        Me.txtCentreName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCentreName.Location = New System.Drawing.Point(472, 35)
        Me.txtCentreName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCentreName.MaxLength = 100
        Me.txtCentreName.Multiline = True
        Me.txtCentreName.Name = "txtCentreName"
        Me.txtCentreName.Size = New System.Drawing.Size(322, 25)
        Me.txtCentreName.TabIndex = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(23, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 18)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Maximum Eligible JET Hours"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 18)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "CCB Percentage"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(21, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 18)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "School Age"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Maximum Eligible Hours"
        '
        'txtCCBPercentage
        '
        Me.txtCCBPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCBPercentage.Location = New System.Drawing.Point(247, 86)
        Me.txtCCBPercentage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCCBPercentage.Name = "txtCCBPercentage"
        Me.txtCCBPercentage.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCCBPercentage.Size = New System.Drawing.Size(60, 24)
        Me.txtCCBPercentage.TabIndex = 40
        '
        'txtMaximumEligibleHours
        '
        Me.txtMaximumEligibleHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaximumEligibleHours.Location = New System.Drawing.Point(247, 36)
        Me.txtMaximumEligibleHours.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMaximumEligibleHours.Name = "txtMaximumEligibleHours"
        Me.txtMaximumEligibleHours.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMaximumEligibleHours.Size = New System.Drawing.Size(60, 24)
        Me.txtMaximumEligibleHours.TabIndex = 38
        '
        'butClear
        '
        Me.butClear.Location = New System.Drawing.Point(225, 344)
        Me.butClear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butClear.Name = "butClear"
        Me.butClear.Size = New System.Drawing.Size(151, 36)
        Me.butClear.TabIndex = 37
        Me.butClear.Text = "Clear Grid"
        Me.butClear.UseVisualStyleBackColor = True
        '
        'butCalculate
        '
        Me.butCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCalculate.Location = New System.Drawing.Point(627, 344)
        Me.butCalculate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butCalculate.Name = "butCalculate"
        Me.butCalculate.Size = New System.Drawing.Size(151, 36)
        Me.butCalculate.TabIndex = 36
        Me.butCalculate.Text = "Calculate"
        Me.butCalculate.UseVisualStyleBackColor = True
        '
        'butAutoFill
        '
        Me.butAutoFill.Location = New System.Drawing.Point(384, 344)
        Me.butAutoFill.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butAutoFill.Name = "butAutoFill"
        Me.butAutoFill.Size = New System.Drawing.Size(151, 36)
        Me.butAutoFill.TabIndex = 35
        Me.butAutoFill.Text = "Auto Fill"
        Me.butAutoFill.UseVisualStyleBackColor = True
        '
        'dgvMain
        '
        Me.dgvMain.AllowUserToAddRows = False
        Me.dgvMain.AllowUserToDeleteRows = False
        Me.dgvMain.AllowUserToResizeColumns = False
        Me.dgvMain.AllowUserToResizeRows = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMain.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvMain.ColumnHeadersHeight = 25
        Me.dgvMain.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHours, Me.colCentreFee, Me.colPartTimePercentage, Me.colCCBAmount, Me.colJetAmount, Me.colCCRAmount, Me.colParentFee})
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMain.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvMain.Location = New System.Drawing.Point(24, 167)
        Me.dgvMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dgvMain.MultiSelect = False
        Me.dgvMain.Name = "dgvMain"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMain.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvMain.RowHeadersVisible = False
        Me.dgvMain.RowHeadersWidth = 35
        DataGridViewCellStyle8.Format = "N2"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.dgvMain.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvMain.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvMain.RowTemplate.DefaultCellStyle.Format = "N2"
        Me.dgvMain.RowTemplate.DefaultCellStyle.NullValue = Nothing
        Me.dgvMain.RowTemplate.Height = 25
        Me.dgvMain.Size = New System.Drawing.Size(770, 170)
        Me.dgvMain.TabIndex = 34
        '
        'colHours
        '
        Me.colHours.HeaderText = "Hours"
        Me.colHours.Name = "colHours"
        Me.colHours.Width = 110
        '
        'colCentreFee
        '
        Me.colCentreFee.HeaderText = "Centre Fee"
        Me.colCentreFee.Name = "colCentreFee"
        Me.colCentreFee.Width = 110
        '
        'colPartTimePercentage
        '
        Me.colPartTimePercentage.HeaderText = "PartTime%"
        Me.colPartTimePercentage.Name = "colPartTimePercentage"
        Me.colPartTimePercentage.Width = 110
        '
        'colCCBAmount
        '
        Me.colCCBAmount.HeaderText = "CCB $"
        Me.colCCBAmount.Name = "colCCBAmount"
        Me.colCCBAmount.Width = 110
        '
        'colJetAmount
        '
        Me.colJetAmount.HeaderText = "Jet $"
        Me.colJetAmount.Name = "colJetAmount"
        Me.colJetAmount.Width = 110
        '
        'colCCRAmount
        '
        Me.colCCRAmount.HeaderText = "CCR $"
        Me.colCCRAmount.Name = "colCCRAmount"
        Me.colCCRAmount.ToolTipText = "Childcare Rebate"
        '
        'colParentFee
        '
        Me.colParentFee.HeaderText = "Parent Fee $"
        Me.colParentFee.Name = "colParentFee"
        Me.colParentFee.Width = 110
        '
        'txtMaximumEligibleJetHours
        '
        Me.txtMaximumEligibleJetHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.txtMaximumEligibleJetHours.Location = New System.Drawing.Point(247, 61)
        Me.txtMaximumEligibleJetHours.Name = "txtMaximumEligibleJetHours"
        Me.txtMaximumEligibleJetHours.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMaximumEligibleJetHours.Size = New System.Drawing.Size(60, 24)
        Me.txtMaximumEligibleJetHours.TabIndex = 66
        '
        'txtSHR
        '
        Me.txtSHR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSHR.Location = New System.Drawing.Point(247, 11)
        Me.txtSHR.Multiline = True
        Me.txtSHR.Name = "txtSHR"
        Me.txtSHR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSHR.Size = New System.Drawing.Size(60, 24)
        Me.txtSHR.TabIndex = 67
        '
        'frmCCBEstimator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 526)
        Me.Controls.Add(Me.txtSHR)
        Me.Controls.Add(Me.txtMaximumEligibleJetHours)
        Me.Controls.Add(Me.lblOr)
        Me.Controls.Add(Me.lblCCRLess15)
        Me.Controls.Add(Me.chkCCRLess15)
        Me.Controls.Add(Me.llbSampleComment)
        Me.Controls.Add(Me.lblSHR)
        Me.Controls.Add(Me.lblCCR)
        Me.Controls.Add(Me.chkCCR)
        Me.Controls.Add(Me.chkOSHC)
        Me.Controls.Add(Me.lblOSHC)
        Me.Controls.Add(Me.lblComments)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.chkSchoolAge)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblSuburb)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.lblStreet)
        Me.Controls.Add(Me.txtStreet)
        Me.Controls.Add(Me.lblCentreName)
        Me.Controls.Add(Me.txtCentreName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCCBPercentage)
        Me.Controls.Add(Me.txtMaximumEligibleHours)
        Me.Controls.Add(Me.butClear)
        Me.Controls.Add(Me.butCalculate)
        Me.Controls.Add(Me.butAutoFill)
        Me.Controls.Add(Me.dgvMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCCBEstimator"
        Me.Text = "CCB Estimator"
        CType(Me.dgvMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOr As Label
    Friend WithEvents lblCCRLess15 As Label
    Friend WithEvents chkCCRLess15 As CheckBox
    Friend WithEvents llbSampleComment As LinkLabel
    Friend WithEvents lblSHR As Label
    Friend WithEvents lblCCR As Label
    Friend WithEvents chkCCR As CheckBox
    Friend WithEvents chkOSHC As CheckBox
    Friend WithEvents lblOSHC As Label
    Friend WithEvents lblComments As Label
    Friend WithEvents txtComments As TextBox
    Friend WithEvents chkSchoolAge As CheckBox
    Friend WithEvents btnPrint As Button
    Friend WithEvents lblPhone As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents lblSuburb As Label
    Friend WithEvents txtState As TextBox
    Friend WithEvents lblStreet As Label
    Friend WithEvents txtStreet As TextBox
    Friend WithEvents lblCentreName As Label
    Friend WithEvents txtCentreName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCCBPercentage As TextBox
    Friend WithEvents txtMaximumEligibleHours As TextBox
    Friend WithEvents butClear As Button
    Friend WithEvents butCalculate As Button
    Friend WithEvents butAutoFill As Button
    Friend WithEvents dgvMain As DataGridView
    Friend WithEvents colHours As DataGridViewTextBoxColumn
    Friend WithEvents colCentreFee As DataGridViewTextBoxColumn
    Friend WithEvents colPartTimePercentage As DataGridViewTextBoxColumn
    Friend WithEvents colCCBAmount As DataGridViewTextBoxColumn
    Friend WithEvents colJetAmount As DataGridViewTextBoxColumn
    Friend WithEvents colCCRAmount As DataGridViewTextBoxColumn
    Friend WithEvents colParentFee As DataGridViewTextBoxColumn
    Friend WithEvents txtMaximumEligibleJetHours As TextBox
    Friend WithEvents txtSHR As TextBox
End Class
