<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSEstimator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim GridEXDisplay_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSEstimator))
        Me.TabControlCalculators = New System.Windows.Forms.TabControl()
        Me.tpQKFS = New System.Windows.Forms.TabPage()
        Me.grpQKFS = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblQKFSLessWithholding = New System.Windows.Forms.Label()
        Me.lblQKFSCost2 = New System.Windows.Forms.Label()
        Me.lblQKFSCCSTotalFormula = New System.Windows.Forms.Label()
        Me.lblQKFSCCSFormula = New System.Windows.Forms.Label()
        Me.txtQKFSCost2 = New System.Windows.Forms.TextBox()
        Me.lblQKFSFundingForumal = New System.Windows.Forms.Label()
        Me.lblQKFSCCS = New System.Windows.Forms.Label()
        Me.lblQKFSCCSTotal = New System.Windows.Forms.Label()
        Me.txtQKFSWithHolding = New System.Windows.Forms.TextBox()
        Me.txtQKFSCCS = New System.Windows.Forms.TextBox()
        Me.txtQKFSCCSTotal = New System.Windows.Forms.TextBox()
        Me.lblQKFSWithHolding = New System.Windows.Forms.Label()
        Me.txtParentGapFee2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtQKFSFunding = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.butDisplayDetails = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtCentreFee2 = New System.Windows.Forms.TextBox()
        Me.lblGovMaxHourlyRate = New System.Windows.Forms.Label()
        Me.txtGovMaxHourlyRate = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCentreHourlyRate = New System.Windows.Forms.Label()
        Me.txtCentreHourlyRate = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtQKFSCost = New System.Windows.Forms.TextBox()
        Me.butAutoFill = New System.Windows.Forms.Button()
        Me.lblParentGapFee = New System.Windows.Forms.Label()
        Me.txtParentGapFee = New System.Windows.Forms.TextBox()
        Me.lblCCSLessWithholding = New System.Windows.Forms.Label()
        Me.txtCCSLessWithholding = New System.Windows.Forms.TextBox()
        Me.lblCCSPerHour = New System.Windows.Forms.Label()
        Me.txtCCSPerHour = New System.Windows.Forms.TextBox()
        Me.butDisplayQKFSEstimate = New System.Windows.Forms.Button()
        Me.butCalculateQKFS = New System.Windows.Forms.Button()
        Me.lblCentreFee = New System.Windows.Forms.Label()
        Me.txtCentreFee = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtCCSPercentage = New System.Windows.Forms.TextBox()
        Me.lblCentreHours = New System.Windows.Forms.Label()
        Me.txtCentreHours = New System.Windows.Forms.TextBox()
        Me.lblWithholding = New System.Windows.Forms.Label()
        Me.txtWithHoldingAmount = New System.Windows.Forms.TextBox()
        Me.lblQKFSHours = New System.Windows.Forms.Label()
        Me.txtQKFSHours = New System.Windows.Forms.TextBox()
        Me.lblCCSAmount = New System.Windows.Forms.Label()
        Me.txtCCSAmount = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblParentGapFeeFormula = New System.Windows.Forms.Label()
        Me.lblCCSLessWithholdingFormula = New System.Windows.Forms.Label()
        Me.lblWithHoldingFormula = New System.Windows.Forms.Label()
        Me.lblCCSFormula = New System.Windows.Forms.Label()
        Me.lblCCSPerHourFormula = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCCSWithholdingPercentage = New System.Windows.Forms.TextBox()
        Me.tpCCS = New System.Windows.Forms.TabPage()
        Me.cmbFinancialYear = New System.Windows.Forms.ComboBox()
        Me.GroupBoxQuickQuote = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtQuickQuoteWithHoldingAmount = New System.Windows.Forms.TextBox()
        Me.lblParentAmount = New System.Windows.Forms.Label()
        Me.txtQuickQuoteParentFee = New System.Windows.Forms.TextBox()
        Me.lblCCRAmount = New System.Windows.Forms.Label()
        Me.txtQuickQuoteCCRAmount = New System.Windows.Forms.TextBox()
        Me.txtQuickQuoteHours = New System.Windows.Forms.TextBox()
        Me.lblQuickQuoteFees = New System.Windows.Forms.Label()
        Me.lblQuickQuoteHours = New System.Windows.Forms.Label()
        Me.txtQuickQuoteFees = New System.Windows.Forms.TextBox()
        Me.txtCentreHoulyRate = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMaxCCSHours = New System.Windows.Forms.Label()
        Me.btnDeleteAll = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.GridEXDisplay = New Janus.Windows.GridEX.GridEX()
        Me.cboHoursOfActivity = New System.Windows.Forms.ComboBox()
        Me.chkSchoolAge = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblHourlyCap = New System.Windows.Forms.Label()
        Me.txtGovHourlyRateCap = New System.Windows.Forms.TextBox()
        Me.lblFamilyPercentage = New System.Windows.Forms.Label()
        Me.txtFamilyPercentage = New System.Windows.Forms.TextBox()
        Me.TabControlCalculators.SuspendLayout()
        Me.tpQKFS.SuspendLayout()
        Me.grpQKFS.SuspendLayout()
        Me.tpCCS.SuspendLayout()
        Me.GroupBoxQuickQuote.SuspendLayout()
        CType(Me.GridEXDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControlCalculators
        '
        Me.TabControlCalculators.Controls.Add(Me.tpQKFS)
        Me.TabControlCalculators.Controls.Add(Me.tpCCS)
        Me.TabControlCalculators.Location = New System.Drawing.Point(5, 8)
        Me.TabControlCalculators.Name = "TabControlCalculators"
        Me.TabControlCalculators.SelectedIndex = 0
        Me.TabControlCalculators.Size = New System.Drawing.Size(959, 603)
        Me.TabControlCalculators.TabIndex = 88
        '
        'tpQKFS
        '
        Me.tpQKFS.Controls.Add(Me.grpQKFS)
        Me.tpQKFS.Controls.Add(Me.butDisplayDetails)
        Me.tpQKFS.Controls.Add(Me.Label16)
        Me.tpQKFS.Controls.Add(Me.txtCentreFee2)
        Me.tpQKFS.Controls.Add(Me.lblGovMaxHourlyRate)
        Me.tpQKFS.Controls.Add(Me.txtGovMaxHourlyRate)
        Me.tpQKFS.Controls.Add(Me.Label12)
        Me.tpQKFS.Controls.Add(Me.Label15)
        Me.tpQKFS.Controls.Add(Me.Label14)
        Me.tpQKFS.Controls.Add(Me.lblCentreHourlyRate)
        Me.tpQKFS.Controls.Add(Me.txtCentreHourlyRate)
        Me.tpQKFS.Controls.Add(Me.Label8)
        Me.tpQKFS.Controls.Add(Me.txtQKFSCost)
        Me.tpQKFS.Controls.Add(Me.butAutoFill)
        Me.tpQKFS.Controls.Add(Me.lblParentGapFee)
        Me.tpQKFS.Controls.Add(Me.txtParentGapFee)
        Me.tpQKFS.Controls.Add(Me.lblCCSLessWithholding)
        Me.tpQKFS.Controls.Add(Me.txtCCSLessWithholding)
        Me.tpQKFS.Controls.Add(Me.lblCCSPerHour)
        Me.tpQKFS.Controls.Add(Me.txtCCSPerHour)
        Me.tpQKFS.Controls.Add(Me.butDisplayQKFSEstimate)
        Me.tpQKFS.Controls.Add(Me.butCalculateQKFS)
        Me.tpQKFS.Controls.Add(Me.lblCentreFee)
        Me.tpQKFS.Controls.Add(Me.txtCentreFee)
        Me.tpQKFS.Controls.Add(Me.Label10)
        Me.tpQKFS.Controls.Add(Me.txtCCSPercentage)
        Me.tpQKFS.Controls.Add(Me.lblCentreHours)
        Me.tpQKFS.Controls.Add(Me.txtCentreHours)
        Me.tpQKFS.Controls.Add(Me.lblWithholding)
        Me.tpQKFS.Controls.Add(Me.txtWithHoldingAmount)
        Me.tpQKFS.Controls.Add(Me.lblQKFSHours)
        Me.tpQKFS.Controls.Add(Me.txtQKFSHours)
        Me.tpQKFS.Controls.Add(Me.lblCCSAmount)
        Me.tpQKFS.Controls.Add(Me.txtCCSAmount)
        Me.tpQKFS.Controls.Add(Me.Label11)
        Me.tpQKFS.Controls.Add(Me.lblParentGapFeeFormula)
        Me.tpQKFS.Controls.Add(Me.lblCCSLessWithholdingFormula)
        Me.tpQKFS.Controls.Add(Me.lblWithHoldingFormula)
        Me.tpQKFS.Controls.Add(Me.lblCCSFormula)
        Me.tpQKFS.Controls.Add(Me.lblCCSPerHourFormula)
        Me.tpQKFS.Controls.Add(Me.Label5)
        Me.tpQKFS.Controls.Add(Me.txtCCSWithholdingPercentage)
        Me.tpQKFS.Location = New System.Drawing.Point(4, 25)
        Me.tpQKFS.Name = "tpQKFS"
        Me.tpQKFS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpQKFS.Size = New System.Drawing.Size(951, 574)
        Me.tpQKFS.TabIndex = 0
        Me.tpQKFS.Text = "QKFS Estimates"
        Me.tpQKFS.UseVisualStyleBackColor = True
        '
        'grpQKFS
        '
        Me.grpQKFS.Controls.Add(Me.Label20)
        Me.grpQKFS.Controls.Add(Me.lblQKFSLessWithholding)
        Me.grpQKFS.Controls.Add(Me.lblQKFSCost2)
        Me.grpQKFS.Controls.Add(Me.lblQKFSCCSTotalFormula)
        Me.grpQKFS.Controls.Add(Me.lblQKFSCCSFormula)
        Me.grpQKFS.Controls.Add(Me.txtQKFSCost2)
        Me.grpQKFS.Controls.Add(Me.lblQKFSFundingForumal)
        Me.grpQKFS.Controls.Add(Me.lblQKFSCCS)
        Me.grpQKFS.Controls.Add(Me.lblQKFSCCSTotal)
        Me.grpQKFS.Controls.Add(Me.txtQKFSWithHolding)
        Me.grpQKFS.Controls.Add(Me.txtQKFSCCS)
        Me.grpQKFS.Controls.Add(Me.txtQKFSCCSTotal)
        Me.grpQKFS.Controls.Add(Me.lblQKFSWithHolding)
        Me.grpQKFS.Controls.Add(Me.txtParentGapFee2)
        Me.grpQKFS.Controls.Add(Me.Label9)
        Me.grpQKFS.Controls.Add(Me.txtQKFSFunding)
        Me.grpQKFS.Controls.Add(Me.Label7)
        Me.grpQKFS.Location = New System.Drawing.Point(13, 374)
        Me.grpQKFS.Name = "grpQKFS"
        Me.grpQKFS.Size = New System.Drawing.Size(407, 194)
        Me.grpQKFS.TabIndex = 139
        Me.grpQKFS.TabStop = False
        Me.grpQKFS.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 18)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(384, 16)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "Queensland Kindergarten Funding Scheme - Estimated"
        '
        'lblQKFSLessWithholding
        '
        Me.lblQKFSLessWithholding.AutoSize = True
        Me.lblQKFSLessWithholding.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSLessWithholding.Location = New System.Drawing.Point(228, 91)
        Me.lblQKFSLessWithholding.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSLessWithholding.Name = "lblQKFSLessWithholding"
        Me.lblQKFSLessWithholding.Size = New System.Drawing.Size(134, 13)
        Me.lblQKFSLessWithholding.TabIndex = 89
        Me.lblQKFSLessWithholding.Text = "= (CCS   *   With Holding%)"
        Me.lblQKFSLessWithholding.Visible = False
        '
        'lblQKFSCost2
        '
        Me.lblQKFSCost2.AutoSize = True
        Me.lblQKFSCost2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSCost2.Location = New System.Drawing.Point(14, 42)
        Me.lblQKFSCost2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSCost2.Name = "lblQKFSCost2"
        Me.lblQKFSCost2.Size = New System.Drawing.Size(126, 16)
        Me.lblQKFSCost2.TabIndex = 137
        Me.lblQKFSCost2.Text = "Kindy Program Cost"
        Me.lblQKFSCost2.Visible = False
        '
        'lblQKFSCCSTotalFormula
        '
        Me.lblQKFSCCSTotalFormula.AutoSize = True
        Me.lblQKFSCCSTotalFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSCCSTotalFormula.Location = New System.Drawing.Point(228, 112)
        Me.lblQKFSCCSTotalFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSCCSTotalFormula.Name = "lblQKFSCCSTotalFormula"
        Me.lblQKFSCCSTotalFormula.Size = New System.Drawing.Size(122, 13)
        Me.lblQKFSCCSTotalFormula.TabIndex = 89
        Me.lblQKFSCCSTotalFormula.Text = "= (CCS   -  With Holding)"
        Me.lblQKFSCCSTotalFormula.Visible = False
        '
        'lblQKFSCCSFormula
        '
        Me.lblQKFSCCSFormula.AutoSize = True
        Me.lblQKFSCCSFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSCCSFormula.Location = New System.Drawing.Point(230, 66)
        Me.lblQKFSCCSFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSCCSFormula.Name = "lblQKFSCCSFormula"
        Me.lblQKFSCCSFormula.Size = New System.Drawing.Size(129, 13)
        Me.lblQKFSCCSFormula.TabIndex = 89
        Me.lblQKFSCCSFormula.Text = "= (Hours *  CCS Per Hour)"
        Me.lblQKFSCCSFormula.Visible = False
        '
        'txtQKFSCost2
        '
        Me.txtQKFSCost2.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSCost2.Location = New System.Drawing.Point(152, 39)
        Me.txtQKFSCost2.Name = "txtQKFSCost2"
        Me.txtQKFSCost2.ReadOnly = True
        Me.txtQKFSCost2.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSCost2.TabIndex = 136
        Me.txtQKFSCost2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtQKFSCost2.Visible = False
        '
        'lblQKFSFundingForumal
        '
        Me.lblQKFSFundingForumal.AutoSize = True
        Me.lblQKFSFundingForumal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSFundingForumal.Location = New System.Drawing.Point(230, 137)
        Me.lblQKFSFundingForumal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSFundingForumal.Name = "lblQKFSFundingForumal"
        Me.lblQKFSFundingForumal.Size = New System.Drawing.Size(135, 13)
        Me.lblQKFSFundingForumal.TabIndex = 89
        Me.lblQKFSFundingForumal.Text = "= QKFS Fee  -  QKFS CCS)"
        Me.lblQKFSFundingForumal.Visible = False
        '
        'lblQKFSCCS
        '
        Me.lblQKFSCCS.AutoSize = True
        Me.lblQKFSCCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSCCS.Location = New System.Drawing.Point(14, 66)
        Me.lblQKFSCCS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSCCS.Name = "lblQKFSCCS"
        Me.lblQKFSCCS.Size = New System.Drawing.Size(35, 16)
        Me.lblQKFSCCS.TabIndex = 91
        Me.lblQKFSCCS.Text = "CCS"
        Me.lblQKFSCCS.Visible = False
        '
        'lblQKFSCCSTotal
        '
        Me.lblQKFSCCSTotal.AutoSize = True
        Me.lblQKFSCCSTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSCCSTotal.Location = New System.Drawing.Point(14, 112)
        Me.lblQKFSCCSTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSCCSTotal.Name = "lblQKFSCCSTotal"
        Me.lblQKFSCCSTotal.Size = New System.Drawing.Size(113, 16)
        Me.lblQKFSCCSTotal.TabIndex = 135
        Me.lblQKFSCCSTotal.Text = "CCS $ (Allocated)"
        Me.lblQKFSCCSTotal.Visible = False
        '
        'txtQKFSWithHolding
        '
        Me.txtQKFSWithHolding.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSWithHolding.Location = New System.Drawing.Point(152, 86)
        Me.txtQKFSWithHolding.Name = "txtQKFSWithHolding"
        Me.txtQKFSWithHolding.ReadOnly = True
        Me.txtQKFSWithHolding.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSWithHolding.TabIndex = 94
        Me.txtQKFSWithHolding.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtQKFSWithHolding.Visible = False
        '
        'txtQKFSCCS
        '
        Me.txtQKFSCCS.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSCCS.Location = New System.Drawing.Point(153, 63)
        Me.txtQKFSCCS.Name = "txtQKFSCCS"
        Me.txtQKFSCCS.ReadOnly = True
        Me.txtQKFSCCS.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSCCS.TabIndex = 134
        Me.txtQKFSCCS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtQKFSCCS.Visible = False
        '
        'txtQKFSCCSTotal
        '
        Me.txtQKFSCCSTotal.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSCCSTotal.Location = New System.Drawing.Point(152, 109)
        Me.txtQKFSCCSTotal.Name = "txtQKFSCCSTotal"
        Me.txtQKFSCCSTotal.ReadOnly = True
        Me.txtQKFSCCSTotal.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSCCSTotal.TabIndex = 94
        Me.txtQKFSCCSTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtQKFSCCSTotal.Visible = False
        '
        'lblQKFSWithHolding
        '
        Me.lblQKFSWithHolding.AutoSize = True
        Me.lblQKFSWithHolding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSWithHolding.Location = New System.Drawing.Point(14, 89)
        Me.lblQKFSWithHolding.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSWithHolding.Name = "lblQKFSWithHolding"
        Me.lblQKFSWithHolding.Size = New System.Drawing.Size(78, 16)
        Me.lblQKFSWithHolding.TabIndex = 95
        Me.lblQKFSWithHolding.Text = "Withholding"
        Me.lblQKFSWithHolding.Visible = False
        '
        'txtParentGapFee2
        '
        Me.txtParentGapFee2.BackColor = System.Drawing.SystemColors.Info
        Me.txtParentGapFee2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParentGapFee2.Location = New System.Drawing.Point(152, 157)
        Me.txtParentGapFee2.Name = "txtParentGapFee2"
        Me.txtParentGapFee2.ReadOnly = True
        Me.txtParentGapFee2.Size = New System.Drawing.Size(69, 22)
        Me.txtParentGapFee2.TabIndex = 109
        Me.txtParentGapFee2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 160)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 16)
        Me.Label9.TabIndex = 110
        Me.Label9.Text = "Parent Gap Fee"
        '
        'txtQKFSFunding
        '
        Me.txtQKFSFunding.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSFunding.Location = New System.Drawing.Point(152, 132)
        Me.txtQKFSFunding.Name = "txtQKFSFunding"
        Me.txtQKFSFunding.ReadOnly = True
        Me.txtQKFSFunding.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSFunding.TabIndex = 112
        Me.txtQKFSFunding.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 138)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 16)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "QKFS Funding"
        '
        'butDisplayDetails
        '
        Me.butDisplayDetails.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butDisplayDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplayDetails.Location = New System.Drawing.Point(479, 289)
        Me.butDisplayDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.butDisplayDetails.Name = "butDisplayDetails"
        Me.butDisplayDetails.Size = New System.Drawing.Size(143, 28)
        Me.butDisplayDetails.TabIndex = 138
        Me.butDisplayDetails.Text = "Display Details"
        Me.butDisplayDetails.UseVisualStyleBackColor = True
        Me.butDisplayDetails.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(30, 253)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 16)
        Me.Label16.TabIndex = 137
        Me.Label16.Text = "Centre Fee"
        '
        'txtCentreFee2
        '
        Me.txtCentreFee2.BackColor = System.Drawing.SystemColors.Info
        Me.txtCentreFee2.Location = New System.Drawing.Point(169, 250)
        Me.txtCentreFee2.Name = "txtCentreFee2"
        Me.txtCentreFee2.ReadOnly = True
        Me.txtCentreFee2.Size = New System.Drawing.Size(69, 22)
        Me.txtCentreFee2.TabIndex = 136
        Me.txtCentreFee2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGovMaxHourlyRate
        '
        Me.lblGovMaxHourlyRate.AutoSize = True
        Me.lblGovMaxHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGovMaxHourlyRate.Location = New System.Drawing.Point(30, 111)
        Me.lblGovMaxHourlyRate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGovMaxHourlyRate.Name = "lblGovMaxHourlyRate"
        Me.lblGovMaxHourlyRate.Size = New System.Drawing.Size(107, 16)
        Me.lblGovMaxHourlyRate.TabIndex = 124
        Me.lblGovMaxHourlyRate.Text = "Gov Hourly Rate"
        '
        'txtGovMaxHourlyRate
        '
        Me.txtGovMaxHourlyRate.BackColor = System.Drawing.SystemColors.Info
        Me.txtGovMaxHourlyRate.Location = New System.Drawing.Point(169, 108)
        Me.txtGovMaxHourlyRate.Name = "txtGovMaxHourlyRate"
        Me.txtGovMaxHourlyRate.ReadOnly = True
        Me.txtGovMaxHourlyRate.Size = New System.Drawing.Size(69, 22)
        Me.txtGovMaxHourlyRate.TabIndex = 123
        Me.txtGovMaxHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(30, 228)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(166, 16)
        Me.Label12.TabIndex = 120
        Me.Label12.Text = "Fee Relief - Estimated "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(27, 11)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 16)
        Me.Label15.TabIndex = 119
        Me.Label15.Text = "Centre Costs"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(30, 145)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(142, 16)
        Me.Label14.TabIndex = 118
        Me.Label14.Text = "Family Entitlements"
        '
        'lblCentreHourlyRate
        '
        Me.lblCentreHourlyRate.AutoSize = True
        Me.lblCentreHourlyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentreHourlyRate.Location = New System.Drawing.Point(30, 87)
        Me.lblCentreHourlyRate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCentreHourlyRate.Name = "lblCentreHourlyRate"
        Me.lblCentreHourlyRate.Size = New System.Drawing.Size(79, 16)
        Me.lblCentreHourlyRate.TabIndex = 117
        Me.lblCentreHourlyRate.Text = "Hourly Rate"
        '
        'txtCentreHourlyRate
        '
        Me.txtCentreHourlyRate.BackColor = System.Drawing.SystemColors.Info
        Me.txtCentreHourlyRate.Location = New System.Drawing.Point(169, 84)
        Me.txtCentreHourlyRate.Name = "txtCentreHourlyRate"
        Me.txtCentreHourlyRate.ReadOnly = True
        Me.txtCentreHourlyRate.Size = New System.Drawing.Size(69, 22)
        Me.txtCentreHourlyRate.TabIndex = 116
        Me.txtCentreHourlyRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(255, 64)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 16)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "QKFS Cost"
        '
        'txtQKFSCost
        '
        Me.txtQKFSCost.BackColor = System.Drawing.SystemColors.Info
        Me.txtQKFSCost.Location = New System.Drawing.Point(360, 61)
        Me.txtQKFSCost.Name = "txtQKFSCost"
        Me.txtQKFSCost.ReadOnly = True
        Me.txtQKFSCost.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSCost.TabIndex = 112
        Me.txtQKFSCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'butAutoFill
        '
        Me.butAutoFill.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butAutoFill.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAutoFill.Location = New System.Drawing.Point(479, 207)
        Me.butAutoFill.Margin = New System.Windows.Forms.Padding(4)
        Me.butAutoFill.Name = "butAutoFill"
        Me.butAutoFill.Size = New System.Drawing.Size(143, 28)
        Me.butAutoFill.TabIndex = 111
        Me.butAutoFill.Text = "Sample"
        Me.butAutoFill.UseVisualStyleBackColor = True
        '
        'lblParentGapFee
        '
        Me.lblParentGapFee.AutoSize = True
        Me.lblParentGapFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParentGapFee.Location = New System.Drawing.Point(31, 349)
        Me.lblParentGapFee.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentGapFee.Name = "lblParentGapFee"
        Me.lblParentGapFee.Size = New System.Drawing.Size(103, 16)
        Me.lblParentGapFee.TabIndex = 110
        Me.lblParentGapFee.Text = "Parent Gap Fee"
        '
        'txtParentGapFee
        '
        Me.txtParentGapFee.BackColor = System.Drawing.SystemColors.Info
        Me.txtParentGapFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParentGapFee.Location = New System.Drawing.Point(169, 346)
        Me.txtParentGapFee.Name = "txtParentGapFee"
        Me.txtParentGapFee.ReadOnly = True
        Me.txtParentGapFee.Size = New System.Drawing.Size(69, 22)
        Me.txtParentGapFee.TabIndex = 109
        Me.txtParentGapFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCSLessWithholding
        '
        Me.lblCCSLessWithholding.AutoSize = True
        Me.lblCCSLessWithholding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSLessWithholding.Location = New System.Drawing.Point(30, 325)
        Me.lblCCSLessWithholding.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSLessWithholding.Name = "lblCCSLessWithholding"
        Me.lblCCSLessWithholding.Size = New System.Drawing.Size(113, 16)
        Me.lblCCSLessWithholding.TabIndex = 108
        Me.lblCCSLessWithholding.Text = "CCS $ (Allocated)"
        '
        'txtCCSLessWithholding
        '
        Me.txtCCSLessWithholding.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCSLessWithholding.Location = New System.Drawing.Point(169, 322)
        Me.txtCCSLessWithholding.Name = "txtCCSLessWithholding"
        Me.txtCCSLessWithholding.ReadOnly = True
        Me.txtCCSLessWithholding.Size = New System.Drawing.Size(69, 22)
        Me.txtCCSLessWithholding.TabIndex = 107
        Me.txtCCSLessWithholding.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCSPerHour
        '
        Me.lblCCSPerHour.AutoSize = True
        Me.lblCCSPerHour.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSPerHour.Location = New System.Drawing.Point(30, 191)
        Me.lblCCSPerHour.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSPerHour.Name = "lblCCSPerHour"
        Me.lblCCSPerHour.Size = New System.Drawing.Size(101, 16)
        Me.lblCCSPerHour.TabIndex = 104
        Me.lblCCSPerHour.Text = "CCS $ Per Hour"
        Me.lblCCSPerHour.Visible = False
        '
        'txtCCSPerHour
        '
        Me.txtCCSPerHour.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCSPerHour.Location = New System.Drawing.Point(169, 188)
        Me.txtCCSPerHour.Name = "txtCCSPerHour"
        Me.txtCCSPerHour.ReadOnly = True
        Me.txtCCSPerHour.Size = New System.Drawing.Size(69, 22)
        Me.txtCCSPerHour.TabIndex = 103
        Me.txtCCSPerHour.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCCSPerHour.Visible = False
        '
        'butDisplayQKFSEstimate
        '
        Me.butDisplayQKFSEstimate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butDisplayQKFSEstimate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplayQKFSEstimate.Location = New System.Drawing.Point(479, 379)
        Me.butDisplayQKFSEstimate.Margin = New System.Windows.Forms.Padding(4)
        Me.butDisplayQKFSEstimate.Name = "butDisplayQKFSEstimate"
        Me.butDisplayQKFSEstimate.Size = New System.Drawing.Size(152, 39)
        Me.butDisplayQKFSEstimate.TabIndex = 102
        Me.butDisplayQKFSEstimate.Text = "Display QKFS"
        Me.butDisplayQKFSEstimate.UseVisualStyleBackColor = True
        Me.butDisplayQKFSEstimate.Visible = False
        '
        'butCalculateQKFS
        '
        Me.butCalculateQKFS.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butCalculateQKFS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCalculateQKFS.Location = New System.Drawing.Point(479, 242)
        Me.butCalculateQKFS.Margin = New System.Windows.Forms.Padding(4)
        Me.butCalculateQKFS.Name = "butCalculateQKFS"
        Me.butCalculateQKFS.Size = New System.Drawing.Size(143, 39)
        Me.butCalculateQKFS.TabIndex = 102
        Me.butCalculateQKFS.Text = "Calculate CCS"
        Me.butCalculateQKFS.UseVisualStyleBackColor = True
        '
        'lblCentreFee
        '
        Me.lblCentreFee.AutoSize = True
        Me.lblCentreFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentreFee.Location = New System.Drawing.Point(30, 64)
        Me.lblCentreFee.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCentreFee.Name = "lblCentreFee"
        Me.lblCentreFee.Size = New System.Drawing.Size(32, 16)
        Me.lblCentreFee.TabIndex = 101
        Me.lblCentreFee.Text = "Fee"
        '
        'txtCentreFee
        '
        Me.txtCentreFee.Location = New System.Drawing.Point(169, 61)
        Me.txtCentreFee.Name = "txtCentreFee"
        Me.txtCentreFee.Size = New System.Drawing.Size(69, 22)
        Me.txtCentreFee.TabIndex = 100
        Me.txtCentreFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(30, 165)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 16)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "CCS %"
        '
        'txtCCSPercentage
        '
        Me.txtCCSPercentage.Location = New System.Drawing.Point(169, 164)
        Me.txtCCSPercentage.Name = "txtCCSPercentage"
        Me.txtCCSPercentage.Size = New System.Drawing.Size(69, 22)
        Me.txtCCSPercentage.TabIndex = 98
        Me.txtCCSPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCentreHours
        '
        Me.lblCentreHours.AutoSize = True
        Me.lblCentreHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentreHours.Location = New System.Drawing.Point(30, 41)
        Me.lblCentreHours.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCentreHours.Name = "lblCentreHours"
        Me.lblCentreHours.Size = New System.Drawing.Size(44, 16)
        Me.lblCentreHours.TabIndex = 97
        Me.lblCentreHours.Text = "Hours"
        '
        'txtCentreHours
        '
        Me.txtCentreHours.Location = New System.Drawing.Point(169, 38)
        Me.txtCentreHours.Name = "txtCentreHours"
        Me.txtCentreHours.Size = New System.Drawing.Size(69, 22)
        Me.txtCentreHours.TabIndex = 96
        Me.txtCentreHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblWithholding
        '
        Me.lblWithholding.AutoSize = True
        Me.lblWithholding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWithholding.Location = New System.Drawing.Point(31, 301)
        Me.lblWithholding.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWithholding.Name = "lblWithholding"
        Me.lblWithholding.Size = New System.Drawing.Size(78, 16)
        Me.lblWithholding.TabIndex = 95
        Me.lblWithholding.Text = "Withholding"
        Me.lblWithholding.Visible = False
        '
        'txtWithHoldingAmount
        '
        Me.txtWithHoldingAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtWithHoldingAmount.Location = New System.Drawing.Point(169, 298)
        Me.txtWithHoldingAmount.Name = "txtWithHoldingAmount"
        Me.txtWithHoldingAmount.ReadOnly = True
        Me.txtWithHoldingAmount.Size = New System.Drawing.Size(69, 22)
        Me.txtWithHoldingAmount.TabIndex = 94
        Me.txtWithHoldingAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWithHoldingAmount.Visible = False
        '
        'lblQKFSHours
        '
        Me.lblQKFSHours.AutoSize = True
        Me.lblQKFSHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQKFSHours.Location = New System.Drawing.Point(255, 41)
        Me.lblQKFSHours.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQKFSHours.Name = "lblQKFSHours"
        Me.lblQKFSHours.Size = New System.Drawing.Size(82, 16)
        Me.lblQKFSHours.TabIndex = 93
        Me.lblQKFSHours.Text = "QKFS Hours"
        '
        'txtQKFSHours
        '
        Me.txtQKFSHours.Location = New System.Drawing.Point(360, 38)
        Me.txtQKFSHours.Name = "txtQKFSHours"
        Me.txtQKFSHours.Size = New System.Drawing.Size(69, 22)
        Me.txtQKFSHours.TabIndex = 92
        Me.txtQKFSHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCCSAmount
        '
        Me.lblCCSAmount.AutoSize = True
        Me.lblCCSAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSAmount.Location = New System.Drawing.Point(30, 278)
        Me.lblCCSAmount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSAmount.Name = "lblCCSAmount"
        Me.lblCCSAmount.Size = New System.Drawing.Size(35, 16)
        Me.lblCCSAmount.TabIndex = 91
        Me.lblCCSAmount.Text = "CCS"
        Me.lblCCSAmount.Visible = False
        '
        'txtCCSAmount
        '
        Me.txtCCSAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCSAmount.Location = New System.Drawing.Point(169, 275)
        Me.txtCCSAmount.Name = "txtCCSAmount"
        Me.txtCCSAmount.ReadOnly = True
        Me.txtCCSAmount.Size = New System.Drawing.Size(69, 22)
        Me.txtCCSAmount.TabIndex = 90
        Me.txtCCSAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCCSAmount.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(457, 67)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(153, 13)
        Me.Label11.TabIndex = 89
        Me.Label11.Text = "= (Hourly Rate  *  QKFS Hours)"
        '
        'lblParentGapFeeFormula
        '
        Me.lblParentGapFeeFormula.AutoSize = True
        Me.lblParentGapFeeFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParentGapFeeFormula.Location = New System.Drawing.Point(247, 351)
        Me.lblParentGapFeeFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentGapFeeFormula.Name = "lblParentGapFeeFormula"
        Me.lblParentGapFeeFormula.Size = New System.Drawing.Size(104, 13)
        Me.lblParentGapFeeFormula.TabIndex = 89
        Me.lblParentGapFeeFormula.Text = "= (Centre Fee - CCS)"
        Me.lblParentGapFeeFormula.Visible = False
        '
        'lblCCSLessWithholdingFormula
        '
        Me.lblCCSLessWithholdingFormula.AutoSize = True
        Me.lblCCSLessWithholdingFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSLessWithholdingFormula.Location = New System.Drawing.Point(247, 328)
        Me.lblCCSLessWithholdingFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSLessWithholdingFormula.Name = "lblCCSLessWithholdingFormula"
        Me.lblCCSLessWithholdingFormula.Size = New System.Drawing.Size(122, 13)
        Me.lblCCSLessWithholdingFormula.TabIndex = 89
        Me.lblCCSLessWithholdingFormula.Text = "= (CCS  -   With Holding)"
        Me.lblCCSLessWithholdingFormula.Visible = False
        '
        'lblWithHoldingFormula
        '
        Me.lblWithHoldingFormula.AutoSize = True
        Me.lblWithHoldingFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWithHoldingFormula.Location = New System.Drawing.Point(247, 304)
        Me.lblWithHoldingFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWithHoldingFormula.Name = "lblWithHoldingFormula"
        Me.lblWithHoldingFormula.Size = New System.Drawing.Size(134, 13)
        Me.lblWithHoldingFormula.TabIndex = 89
        Me.lblWithHoldingFormula.Text = "= (CCS   *   With Holding%)"
        Me.lblWithHoldingFormula.Visible = False
        '
        'lblCCSFormula
        '
        Me.lblCCSFormula.AutoSize = True
        Me.lblCCSFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSFormula.Location = New System.Drawing.Point(247, 284)
        Me.lblCCSFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSFormula.Name = "lblCCSFormula"
        Me.lblCCSFormula.Size = New System.Drawing.Size(126, 13)
        Me.lblCCSFormula.TabIndex = 89
        Me.lblCCSFormula.Text = "= (Hours * CCS Per Hour)"
        Me.lblCCSFormula.Visible = False
        '
        'lblCCSPerHourFormula
        '
        Me.lblCCSPerHourFormula.AutoSize = True
        Me.lblCCSPerHourFormula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCSPerHourFormula.Location = New System.Drawing.Point(253, 194)
        Me.lblCCSPerHourFormula.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCSPerHourFormula.Name = "lblCCSPerHourFormula"
        Me.lblCCSPerHourFormula.Size = New System.Drawing.Size(117, 13)
        Me.lblCCSPerHourFormula.TabIndex = 89
        Me.lblCCSPerHourFormula.Text = "= (Hourly Rate * CCS%)"
        Me.lblCCSPerHourFormula.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(255, 165)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 16)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "Withholding %"
        '
        'txtCCSWithholdingPercentage
        '
        Me.txtCCSWithholdingPercentage.Location = New System.Drawing.Point(361, 164)
        Me.txtCCSWithholdingPercentage.Name = "txtCCSWithholdingPercentage"
        Me.txtCCSWithholdingPercentage.Size = New System.Drawing.Size(69, 22)
        Me.txtCCSWithholdingPercentage.TabIndex = 88
        Me.txtCCSWithholdingPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tpCCS
        '
        Me.tpCCS.Controls.Add(Me.cmbFinancialYear)
        Me.tpCCS.Controls.Add(Me.GroupBoxQuickQuote)
        Me.tpCCS.Controls.Add(Me.txtCentreHoulyRate)
        Me.tpCCS.Controls.Add(Me.Label2)
        Me.tpCCS.Controls.Add(Me.Label1)
        Me.tpCCS.Controls.Add(Me.lblMaxCCSHours)
        Me.tpCCS.Controls.Add(Me.btnDeleteAll)
        Me.tpCCS.Controls.Add(Me.btnDelete)
        Me.tpCCS.Controls.Add(Me.btnInsert)
        Me.tpCCS.Controls.Add(Me.GridEXDisplay)
        Me.tpCCS.Controls.Add(Me.cboHoursOfActivity)
        Me.tpCCS.Controls.Add(Me.chkSchoolAge)
        Me.tpCCS.Controls.Add(Me.Label3)
        Me.tpCCS.Controls.Add(Me.lblHourlyCap)
        Me.tpCCS.Controls.Add(Me.txtGovHourlyRateCap)
        Me.tpCCS.Controls.Add(Me.lblFamilyPercentage)
        Me.tpCCS.Controls.Add(Me.txtFamilyPercentage)
        Me.tpCCS.Location = New System.Drawing.Point(4, 25)
        Me.tpCCS.Name = "tpCCS"
        Me.tpCCS.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCCS.Size = New System.Drawing.Size(951, 574)
        Me.tpCCS.TabIndex = 1
        Me.tpCCS.Text = "CCS Estimates"
        Me.tpCCS.UseVisualStyleBackColor = True
        '
        'cmbFinancialYear
        '
        Me.cmbFinancialYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFinancialYear.FormattingEnabled = True
        Me.cmbFinancialYear.Location = New System.Drawing.Point(654, 12)
        Me.cmbFinancialYear.Name = "cmbFinancialYear"
        Me.cmbFinancialYear.Size = New System.Drawing.Size(121, 24)
        Me.cmbFinancialYear.TabIndex = 72
        '
        'GroupBoxQuickQuote
        '
        Me.GroupBoxQuickQuote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxQuickQuote.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GroupBoxQuickQuote.Controls.Add(Me.Label4)
        Me.GroupBoxQuickQuote.Controls.Add(Me.txtQuickQuoteWithHoldingAmount)
        Me.GroupBoxQuickQuote.Controls.Add(Me.lblParentAmount)
        Me.GroupBoxQuickQuote.Controls.Add(Me.txtQuickQuoteParentFee)
        Me.GroupBoxQuickQuote.Controls.Add(Me.lblCCRAmount)
        Me.GroupBoxQuickQuote.Controls.Add(Me.txtQuickQuoteCCRAmount)
        Me.GroupBoxQuickQuote.Controls.Add(Me.txtQuickQuoteHours)
        Me.GroupBoxQuickQuote.Controls.Add(Me.lblQuickQuoteFees)
        Me.GroupBoxQuickQuote.Controls.Add(Me.lblQuickQuoteHours)
        Me.GroupBoxQuickQuote.Controls.Add(Me.txtQuickQuoteFees)
        Me.GroupBoxQuickQuote.Location = New System.Drawing.Point(350, 484)
        Me.GroupBoxQuickQuote.Name = "GroupBoxQuickQuote"
        Me.GroupBoxQuickQuote.Size = New System.Drawing.Size(516, 70)
        Me.GroupBoxQuickQuote.TabIndex = 71
        Me.GroupBoxQuickQuote.TabStop = False
        Me.GroupBoxQuickQuote.Text = "Quick Quote"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 44)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 16)
        Me.Label4.TabIndex = 59
        Me.Label4.Text = " 5% "
        '
        'txtQuickQuoteWithHoldingAmount
        '
        Me.txtQuickQuoteWithHoldingAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickQuoteWithHoldingAmount.Location = New System.Drawing.Point(275, 41)
        Me.txtQuickQuoteWithHoldingAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQuickQuoteWithHoldingAmount.Name = "txtQuickQuoteWithHoldingAmount"
        Me.txtQuickQuoteWithHoldingAmount.Size = New System.Drawing.Size(60, 22)
        Me.txtQuickQuoteWithHoldingAmount.TabIndex = 58
        '
        'lblParentAmount
        '
        Me.lblParentAmount.AutoSize = True
        Me.lblParentAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParentAmount.Location = New System.Drawing.Point(341, 24)
        Me.lblParentAmount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentAmount.Name = "lblParentAmount"
        Me.lblParentAmount.Size = New System.Drawing.Size(84, 16)
        Me.lblParentAmount.TabIndex = 57
        Me.lblParentAmount.Text = "Parent Fee $"
        '
        'txtQuickQuoteParentFee
        '
        Me.txtQuickQuoteParentFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickQuoteParentFee.Location = New System.Drawing.Point(425, 21)
        Me.txtQuickQuoteParentFee.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQuickQuoteParentFee.Name = "txtQuickQuoteParentFee"
        Me.txtQuickQuoteParentFee.Size = New System.Drawing.Size(65, 22)
        Me.txtQuickQuoteParentFee.TabIndex = 56
        '
        'lblCCRAmount
        '
        Me.lblCCRAmount.AutoSize = True
        Me.lblCCRAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCRAmount.Location = New System.Drawing.Point(227, 24)
        Me.lblCCRAmount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCCRAmount.Name = "lblCCRAmount"
        Me.lblCCRAmount.Size = New System.Drawing.Size(45, 16)
        Me.lblCCRAmount.TabIndex = 55
        Me.lblCCRAmount.Text = "CCS $"
        '
        'txtQuickQuoteCCRAmount
        '
        Me.txtQuickQuoteCCRAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickQuoteCCRAmount.Location = New System.Drawing.Point(275, 21)
        Me.txtQuickQuoteCCRAmount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQuickQuoteCCRAmount.Name = "txtQuickQuoteCCRAmount"
        Me.txtQuickQuoteCCRAmount.Size = New System.Drawing.Size(60, 22)
        Me.txtQuickQuoteCCRAmount.TabIndex = 54
        '
        'txtQuickQuoteHours
        '
        Me.txtQuickQuoteHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickQuoteHours.Location = New System.Drawing.Point(71, 21)
        Me.txtQuickQuoteHours.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQuickQuoteHours.Name = "txtQuickQuoteHours"
        Me.txtQuickQuoteHours.Size = New System.Drawing.Size(48, 22)
        Me.txtQuickQuoteHours.TabIndex = 49
        '
        'lblQuickQuoteFees
        '
        Me.lblQuickQuoteFees.AutoSize = True
        Me.lblQuickQuoteFees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickQuoteFees.Location = New System.Drawing.Point(126, 24)
        Me.lblQuickQuoteFees.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQuickQuoteFees.Name = "lblQuickQuoteFees"
        Me.lblQuickQuoteFees.Size = New System.Drawing.Size(49, 16)
        Me.lblQuickQuoteFees.TabIndex = 52
        Me.lblQuickQuoteFees.Text = "Fees $"
        '
        'lblQuickQuoteHours
        '
        Me.lblQuickQuoteHours.AutoSize = True
        Me.lblQuickQuoteHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickQuoteHours.Location = New System.Drawing.Point(19, 24)
        Me.lblQuickQuoteHours.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblQuickQuoteHours.Name = "lblQuickQuoteHours"
        Me.lblQuickQuoteHours.Size = New System.Drawing.Size(44, 16)
        Me.lblQuickQuoteHours.TabIndex = 50
        Me.lblQuickQuoteHours.Text = "Hours"
        '
        'txtQuickQuoteFees
        '
        Me.txtQuickQuoteFees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQuickQuoteFees.Location = New System.Drawing.Point(176, 21)
        Me.txtQuickQuoteFees.Margin = New System.Windows.Forms.Padding(4)
        Me.txtQuickQuoteFees.Name = "txtQuickQuoteFees"
        Me.txtQuickQuoteFees.Size = New System.Drawing.Size(48, 22)
        Me.txtQuickQuoteFees.TabIndex = 51
        '
        'txtCentreHoulyRate
        '
        Me.txtCentreHoulyRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCentreHoulyRate.Location = New System.Drawing.Point(384, 37)
        Me.txtCentreHoulyRate.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCentreHoulyRate.Name = "txtCentreHoulyRate"
        Me.txtCentreHoulyRate.ReadOnly = True
        Me.txtCentreHoulyRate.Size = New System.Drawing.Size(51, 22)
        Me.txtCentreHoulyRate.TabIndex = 70
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(225, 37)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 16)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Centre  Hourly Rate"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(457, 85)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(373, 25)
        Me.Label1.TabIndex = 68
        Me.Label1.Text = "Running Totals"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMaxCCSHours
        '
        Me.lblMaxCCSHours.AutoSize = True
        Me.lblMaxCCSHours.Location = New System.Drawing.Point(171, 95)
        Me.lblMaxCCSHours.Name = "lblMaxCCSHours"
        Me.lblMaxCCSHours.Size = New System.Drawing.Size(102, 16)
        Me.lblMaxCCSHours.TabIndex = 67
        Me.lblMaxCCSHours.Text = "Max CCS Hours"
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAll.Location = New System.Drawing.Point(183, 484)
        Me.btnDeleteAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(75, 28)
        Me.btnDeleteAll.TabIndex = 66
        Me.btnDeleteAll.Text = "Clear"
        Me.btnDeleteAll.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(100, 484)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 28)
        Me.btnDelete.TabIndex = 65
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(17, 484)
        Me.btnInsert.Margin = New System.Windows.Forms.Padding(4)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(75, 28)
        Me.btnInsert.TabIndex = 64
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'GridEXDisplay
        '
        Me.GridEXDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridEXDisplay.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        GridEXDisplay_DesignTimeLayout.LayoutString = resources.GetString("GridEXDisplay_DesignTimeLayout.LayoutString")
        Me.GridEXDisplay.DesignTimeLayout = GridEXDisplay_DesignTimeLayout
        Me.GridEXDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEXDisplay.GroupByBoxVisible = False
        Me.GridEXDisplay.Location = New System.Drawing.Point(12, 114)
        Me.GridEXDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.GridEXDisplay.Name = "GridEXDisplay"
        Me.GridEXDisplay.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEXDisplay.Size = New System.Drawing.Size(854, 362)
        Me.GridEXDisplay.TabIndex = 63
        Me.GridEXDisplay.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.GridEXDisplay.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        '
        'cboHoursOfActivity
        '
        Me.cboHoursOfActivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHoursOfActivity.FormattingEnabled = True
        Me.cboHoursOfActivity.Location = New System.Drawing.Point(172, 65)
        Me.cboHoursOfActivity.Margin = New System.Windows.Forms.Padding(4)
        Me.cboHoursOfActivity.Name = "cboHoursOfActivity"
        Me.cboHoursOfActivity.Size = New System.Drawing.Size(173, 24)
        Me.cboHoursOfActivity.TabIndex = 62
        '
        'chkSchoolAge
        '
        Me.chkSchoolAge.AutoSize = True
        Me.chkSchoolAge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSchoolAge.Location = New System.Drawing.Point(467, 14)
        Me.chkSchoolAge.Margin = New System.Windows.Forms.Padding(4)
        Me.chkSchoolAge.Name = "chkSchoolAge"
        Me.chkSchoolAge.Size = New System.Drawing.Size(97, 20)
        Me.chkSchoolAge.TabIndex = 61
        Me.chkSchoolAge.Text = "School Age"
        Me.chkSchoolAge.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 65)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(125, 41)
        Me.Label3.TabIndex = 60
        Me.Label3.Text = "Hours of Activity (Per Fortnight)"
        '
        'lblHourlyCap
        '
        Me.lblHourlyCap.AutoSize = True
        Me.lblHourlyCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHourlyCap.Location = New System.Drawing.Point(241, 14)
        Me.lblHourlyCap.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHourlyCap.Name = "lblHourlyCap"
        Me.lblHourlyCap.Size = New System.Drawing.Size(138, 16)
        Me.lblHourlyCap.TabIndex = 59
        Me.lblHourlyCap.Text = "Gov Hourly Rate Cap "
        '
        'txtGovHourlyRateCap
        '
        Me.txtGovHourlyRateCap.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGovHourlyRateCap.Location = New System.Drawing.Point(384, 12)
        Me.txtGovHourlyRateCap.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGovHourlyRateCap.Name = "txtGovHourlyRateCap"
        Me.txtGovHourlyRateCap.ReadOnly = True
        Me.txtGovHourlyRateCap.Size = New System.Drawing.Size(51, 22)
        Me.txtGovHourlyRateCap.TabIndex = 58
        '
        'lblFamilyPercentage
        '
        Me.lblFamilyPercentage.AutoSize = True
        Me.lblFamilyPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamilyPercentage.Location = New System.Drawing.Point(14, 14)
        Me.lblFamilyPercentage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFamilyPercentage.Name = "lblFamilyPercentage"
        Me.lblFamilyPercentage.Size = New System.Drawing.Size(147, 16)
        Me.lblFamilyPercentage.TabIndex = 57
        Me.lblFamilyPercentage.Text = "Family Percentage  (%)"
        '
        'txtFamilyPercentage
        '
        Me.txtFamilyPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilyPercentage.Location = New System.Drawing.Point(171, 10)
        Me.txtFamilyPercentage.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFamilyPercentage.Name = "txtFamilyPercentage"
        Me.txtFamilyPercentage.Size = New System.Drawing.Size(48, 22)
        Me.txtFamilyPercentage.TabIndex = 56
        Me.txtFamilyPercentage.Text = "85"
        '
        'frmCCSEstimator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 621)
        Me.Controls.Add(Me.TabControlCalculators)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmCCSEstimator"
        Me.Text = "CCS Estimator"
        Me.TabControlCalculators.ResumeLayout(False)
        Me.tpQKFS.ResumeLayout(False)
        Me.tpQKFS.PerformLayout()
        Me.grpQKFS.ResumeLayout(False)
        Me.grpQKFS.PerformLayout()
        Me.tpCCS.ResumeLayout(False)
        Me.tpCCS.PerformLayout()
        Me.GroupBoxQuickQuote.ResumeLayout(False)
        Me.GroupBoxQuickQuote.PerformLayout()
        CType(Me.GridEXDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlCalculators As TabControl
    Friend WithEvents tpQKFS As TabPage
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lblCentreHourlyRate As Label
    Friend WithEvents txtCentreHourlyRate As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtQKFSCost As TextBox
    Friend WithEvents butAutoFill As Button
    Friend WithEvents lblParentGapFee As Label
    Friend WithEvents txtParentGapFee As TextBox
    Friend WithEvents lblCCSLessWithholding As Label
    Friend WithEvents txtCCSLessWithholding As TextBox
    Friend WithEvents lblCCSPerHour As Label
    Friend WithEvents txtCCSPerHour As TextBox
    Friend WithEvents butCalculateQKFS As Button
    Friend WithEvents lblCentreFee As Label
    Friend WithEvents txtCentreFee As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtCCSPercentage As TextBox
    Friend WithEvents lblCentreHours As Label
    Friend WithEvents txtCentreHours As TextBox
    Friend WithEvents lblWithholding As Label
    Friend WithEvents txtWithHoldingAmount As TextBox
    Friend WithEvents lblQKFSHours As Label
    Friend WithEvents txtQKFSHours As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtCCSWithholdingPercentage As TextBox
    Friend WithEvents tpCCS As TabPage
    Friend WithEvents lblGovMaxHourlyRate As Label
    Friend WithEvents txtGovMaxHourlyRate As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents lblQKFSCCSTotal As Label
    Friend WithEvents txtQKFSCCS As TextBox
    Friend WithEvents lblCCSAmount As Label
    Friend WithEvents txtCCSAmount As TextBox
    Friend WithEvents lblCCSPerHourFormula As Label
    Friend WithEvents lblCCSFormula As Label
    Friend WithEvents lblWithHoldingFormula As Label
    Friend WithEvents lblCCSLessWithholdingFormula As Label
    Friend WithEvents lblParentGapFeeFormula As Label
    Friend WithEvents lblQKFSCCSFormula As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtQKFSFunding As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents lblQKFSFundingForumal As Label
    Friend WithEvents lblQKFSWithHolding As Label
    Friend WithEvents txtQKFSCCSTotal As TextBox
    Friend WithEvents txtQKFSWithHolding As TextBox
    Friend WithEvents lblQKFSCCS As Label
    Friend WithEvents lblQKFSCCSTotalFormula As Label
    Friend WithEvents lblQKFSLessWithholding As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtCentreFee2 As TextBox
    Friend WithEvents lblQKFSCost2 As Label
    Friend WithEvents txtQKFSCost2 As TextBox
    Friend WithEvents butDisplayDetails As Button
    Friend WithEvents cmbFinancialYear As ComboBox
    Friend WithEvents GroupBoxQuickQuote As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtQuickQuoteWithHoldingAmount As TextBox
    Friend WithEvents lblParentAmount As Label
    Friend WithEvents txtQuickQuoteParentFee As TextBox
    Friend WithEvents lblCCRAmount As Label
    Friend WithEvents txtQuickQuoteCCRAmount As TextBox
    Friend WithEvents txtQuickQuoteHours As TextBox
    Friend WithEvents lblQuickQuoteFees As Label
    Friend WithEvents lblQuickQuoteHours As Label
    Friend WithEvents txtQuickQuoteFees As TextBox
    Friend WithEvents txtCentreHoulyRate As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblMaxCCSHours As Label
    Friend WithEvents btnDeleteAll As Button
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents GridEXDisplay As Janus.Windows.GridEX.GridEX
    Friend WithEvents cboHoursOfActivity As ComboBox
    Friend WithEvents chkSchoolAge As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lblHourlyCap As Label
    Friend WithEvents txtGovHourlyRateCap As TextBox
    Friend WithEvents lblFamilyPercentage As Label
    Friend WithEvents txtFamilyPercentage As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtParentGapFee2 As TextBox
    Friend WithEvents grpQKFS As GroupBox
    Friend WithEvents butDisplayQKFSEstimate As Button
End Class
