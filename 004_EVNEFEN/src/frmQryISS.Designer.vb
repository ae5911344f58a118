<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryISS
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
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekEndingDate = New System.Windows.Forms.TextBox()
        Me.lblEnterYearWeek = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.dgvISSClaims = New System.Windows.Forms.DataGridView()
        Me.butCurrentAttendances = New System.Windows.Forms.Button()
        Me.butSynchronizeWithFaHSCIA = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.SynchronizeSingle = New System.Windows.Forms.Button()
        Me.ISCaseID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TOC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseClaimID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.WeekEnding = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.YearWeek = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISPaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceProvision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoursClaimed = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoursPaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GSTExclusiveAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseClaimStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CancelDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CCBApprovalID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvISSClaims, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(82, 9)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekEndingDate.TabIndex = 82
        Me.lblWeekEndingDate.Text = "Week Ending"
        '
        'txtWeekEndingDate
        '
        Me.txtWeekEndingDate.Location = New System.Drawing.Point(85, 25)
        Me.txtWeekEndingDate.Name = "txtWeekEndingDate"
        Me.txtWeekEndingDate.Size = New System.Drawing.Size(97, 20)
        Me.txtWeekEndingDate.TabIndex = 81
        '
        'lblEnterYearWeek
        '
        Me.lblEnterYearWeek.AutoSize = True
        Me.lblEnterYearWeek.Location = New System.Drawing.Point(10, 9)
        Me.lblEnterYearWeek.Name = "lblEnterYearWeek"
        Me.lblEnterYearWeek.Size = New System.Drawing.Size(61, 13)
        Me.lblEnterYearWeek.TabIndex = 79
        Me.lblEnterYearWeek.Text = "Year Week"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(13, 25)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(62, 20)
        Me.txtYearWeek.TabIndex = 80
        '
        'dgvISSClaims
        '
        Me.dgvISSClaims.AllowUserToAddRows = False
        Me.dgvISSClaims.AllowUserToDeleteRows = False
        Me.dgvISSClaims.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvISSClaims.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvISSClaims.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ISCaseID, Me.TOC, Me.ISCaseClaimID, Me.WeekEnding, Me.YearWeek, Me.ISPaymentType, Me.ServiceProvision, Me.HoursClaimed, Me.HoursPaid, Me.GSTExclusiveAmount, Me.ISCaseClaimStatus, Me.CancelDate, Me.CCBApprovalID})
        Me.dgvISSClaims.Location = New System.Drawing.Point(12, 51)
        Me.dgvISSClaims.Name = "dgvISSClaims"
        Me.dgvISSClaims.RowHeadersVisible = False
        Me.dgvISSClaims.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvISSClaims.Size = New System.Drawing.Size(915, 246)
        Me.dgvISSClaims.TabIndex = 83
        '
        'butCurrentAttendances
        '
        Me.butCurrentAttendances.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butCurrentAttendances.Location = New System.Drawing.Point(344, 325)
        Me.butCurrentAttendances.Name = "butCurrentAttendances"
        Me.butCurrentAttendances.Size = New System.Drawing.Size(140, 40)
        Me.butCurrentAttendances.TabIndex = 85
        Me.butCurrentAttendances.Text = "Current Claims"
        Me.butCurrentAttendances.UseVisualStyleBackColor = True
        '
        'butSynchronizeWithFaHSCIA
        '
        Me.butSynchronizeWithFaHSCIA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSynchronizeWithFaHSCIA.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.butSynchronizeWithFaHSCIA.Location = New System.Drawing.Point(12, 325)
        Me.butSynchronizeWithFaHSCIA.Name = "butSynchronizeWithFaHSCIA"
        Me.butSynchronizeWithFaHSCIA.Size = New System.Drawing.Size(160, 40)
        Me.butSynchronizeWithFaHSCIA.TabIndex = 86
        Me.butSynchronizeWithFaHSCIA.Text = "Synchronize With CCMS"
        Me.butSynchronizeWithFaHSCIA.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.butCancel.Location = New System.Drawing.Point(720, 325)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(172, 40)
        Me.butCancel.TabIndex = 84
        Me.butCancel.Text = "Cancel Claim"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'SynchronizeSingle
        '
        Me.SynchronizeSingle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SynchronizeSingle.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.SynchronizeSingle.Location = New System.Drawing.Point(178, 325)
        Me.SynchronizeSingle.Name = "SynchronizeSingle"
        Me.SynchronizeSingle.Size = New System.Drawing.Size(160, 40)
        Me.SynchronizeSingle.TabIndex = 87
        Me.SynchronizeSingle.Text = "Synchronize Single"
        Me.SynchronizeSingle.UseVisualStyleBackColor = False
        '
        'ISCaseID
        '
        Me.ISCaseID.DataPropertyName = "ISCaseID"
        Me.ISCaseID.HeaderText = "ISCaseID"
        Me.ISCaseID.Name = "ISCaseID"
        Me.ISCaseID.ReadOnly = True
        '
        'TOC
        '
        Me.TOC.DataPropertyName = "TOC"
        Me.TOC.HeaderText = "TOC"
        Me.TOC.Name = "TOC"
        Me.TOC.ReadOnly = True
        Me.TOC.Width = 70
        '
        'ISCaseClaimID
        '
        Me.ISCaseClaimID.DataPropertyName = "ISCaseClaimID"
        Me.ISCaseClaimID.HeaderText = "ISCaseClaimID"
        Me.ISCaseClaimID.Name = "ISCaseClaimID"
        Me.ISCaseClaimID.ReadOnly = True
        '
        'WeekEnding
        '
        Me.WeekEnding.DataPropertyName = "WeekEnding"
        Me.WeekEnding.HeaderText = "WeekEnding"
        Me.WeekEnding.Name = "WeekEnding"
        Me.WeekEnding.ReadOnly = True
        '
        'YearWeek
        '
        Me.YearWeek.DataPropertyName = "YearWeek"
        Me.YearWeek.HeaderText = "YearWeek"
        Me.YearWeek.Name = "YearWeek"
        Me.YearWeek.ReadOnly = True
        '
        'ISPaymentType
        '
        Me.ISPaymentType.DataPropertyName = "ISPaymentType"
        Me.ISPaymentType.HeaderText = "ISPaymentType"
        Me.ISPaymentType.Name = "ISPaymentType"
        Me.ISPaymentType.ReadOnly = True
        '
        'ServiceProvision
        '
        Me.ServiceProvision.DataPropertyName = "ServiceProvision"
        Me.ServiceProvision.HeaderText = "ServiceProvision"
        Me.ServiceProvision.Name = "ServiceProvision"
        Me.ServiceProvision.ReadOnly = True
        '
        'HoursClaimed
        '
        Me.HoursClaimed.DataPropertyName = "HoursClaimed"
        Me.HoursClaimed.HeaderText = "HoursClaimed"
        Me.HoursClaimed.Name = "HoursClaimed"
        Me.HoursClaimed.ReadOnly = True
        '
        'HoursPaid
        '
        Me.HoursPaid.DataPropertyName = "HoursPaid"
        Me.HoursPaid.HeaderText = "HoursPaid"
        Me.HoursPaid.Name = "HoursPaid"
        Me.HoursPaid.ReadOnly = True
        '
        'GSTExclusiveAmount
        '
        Me.GSTExclusiveAmount.DataPropertyName = "GSTExclusiveAmount"
        Me.GSTExclusiveAmount.HeaderText = "GSTExclusiveAmount"
        Me.GSTExclusiveAmount.Name = "GSTExclusiveAmount"
        Me.GSTExclusiveAmount.ReadOnly = True
        '
        'ISCaseClaimStatus
        '
        Me.ISCaseClaimStatus.DataPropertyName = "ISCaseClaimStatus"
        Me.ISCaseClaimStatus.HeaderText = "ISCaseClaimStatus"
        Me.ISCaseClaimStatus.Name = "ISCaseClaimStatus"
        Me.ISCaseClaimStatus.ReadOnly = True
        '
        'CancelDate
        '
        Me.CancelDate.DataPropertyName = "CancelDate"
        Me.CancelDate.HeaderText = "CancelDate"
        Me.CancelDate.Name = "CancelDate"
        Me.CancelDate.ReadOnly = True
        '
        'CCBApprovalID
        '
        Me.CCBApprovalID.DataPropertyName = "CCBApprovalID"
        Me.CCBApprovalID.HeaderText = "CCBApprovalID"
        Me.CCBApprovalID.Name = "CCBApprovalID"
        Me.CCBApprovalID.ReadOnly = True
        '
        'frmQryISS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(939, 377)
        Me.Controls.Add(Me.SynchronizeSingle)
        Me.Controls.Add(Me.butCurrentAttendances)
        Me.Controls.Add(Me.butSynchronizeWithFaHSCIA)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.dgvISSClaims)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekEndingDate)
        Me.Controls.Add(Me.lblEnterYearWeek)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Name = "frmQryISS"
        Me.Text = "Query ISS Claims"
        CType(Me.dgvISSClaims, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents txtWeekEndingDate As System.Windows.Forms.TextBox
    Friend WithEvents lblEnterYearWeek As System.Windows.Forms.Label
    Friend WithEvents txtYearWeek As System.Windows.Forms.TextBox
    Friend WithEvents dgvISSClaims As System.Windows.Forms.DataGridView
    Friend WithEvents butCurrentAttendances As System.Windows.Forms.Button
    Friend WithEvents butSynchronizeWithFaHSCIA As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents SynchronizeSingle As System.Windows.Forms.Button
    Friend WithEvents ISCaseID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TOC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseClaimID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WeekEnding As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents YearWeek As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISPaymentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceProvision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HoursClaimed As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HoursPaid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GSTExclusiveAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseClaimStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CancelDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCBApprovalID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
