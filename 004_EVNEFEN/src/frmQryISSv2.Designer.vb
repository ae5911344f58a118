<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryISSv2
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
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SynchronizeSingle = New System.Windows.Forms.Button()
        Me.butCurrentAttendances = New System.Windows.Forms.Button()
        Me.butSynchronizeWithFaHSCIA = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.dgvISSClaims = New System.Windows.Forms.DataGridView()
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
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekEndingDate = New System.Windows.Forms.TextBox()
        Me.lblEnterYearWeek = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        CType(Me.dgvISSClaims, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SynchronizeSingle
        '
        Me.SynchronizeSingle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SynchronizeSingle.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.SynchronizeSingle.Location = New System.Drawing.Point(179, 365)
        Me.SynchronizeSingle.Name = "SynchronizeSingle"
        Me.SynchronizeSingle.Size = New System.Drawing.Size(160, 40)
        Me.SynchronizeSingle.TabIndex = 96
        Me.SynchronizeSingle.Text = "Synchronize Single"
        Me.SynchronizeSingle.UseVisualStyleBackColor = False
        Me.SynchronizeSingle.Visible = False
        '
        'butCurrentAttendances
        '
        Me.butCurrentAttendances.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butCurrentAttendances.Location = New System.Drawing.Point(345, 365)
        Me.butCurrentAttendances.Name = "butCurrentAttendances"
        Me.butCurrentAttendances.Size = New System.Drawing.Size(140, 40)
        Me.butCurrentAttendances.TabIndex = 94
        Me.butCurrentAttendances.Text = "Current Claims"
        Me.butCurrentAttendances.UseVisualStyleBackColor = True
        Me.butCurrentAttendances.Visible = False
        '
        'butSynchronizeWithFaHSCIA
        '
        Me.butSynchronizeWithFaHSCIA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSynchronizeWithFaHSCIA.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.butSynchronizeWithFaHSCIA.Location = New System.Drawing.Point(13, 365)
        Me.butSynchronizeWithFaHSCIA.Name = "butSynchronizeWithFaHSCIA"
        Me.butSynchronizeWithFaHSCIA.Size = New System.Drawing.Size(160, 40)
        Me.butSynchronizeWithFaHSCIA.TabIndex = 95
        Me.butSynchronizeWithFaHSCIA.Text = "Synchronize With CCMS"
        Me.butSynchronizeWithFaHSCIA.UseVisualStyleBackColor = False
        '
        'butCancel
        '
        Me.butCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butCancel.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.butCancel.Location = New System.Drawing.Point(737, 365)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(172, 40)
        Me.butCancel.TabIndex = 93
        Me.butCancel.Text = "Cancel Claim"
        Me.butCancel.UseVisualStyleBackColor = False
        '
        'dgvISSClaims
        '
        Me.dgvISSClaims.AllowUserToAddRows = False
        Me.dgvISSClaims.AllowUserToDeleteRows = False
        Me.dgvISSClaims.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvISSClaims.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvISSClaims.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvISSClaims.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ISCaseID, Me.TOC, Me.ISCaseClaimID, Me.WeekEnding, Me.YearWeek, Me.ISPaymentType, Me.ServiceProvision, Me.HoursClaimed, Me.HoursPaid, Me.GSTExclusiveAmount, Me.ISCaseClaimStatus, Me.CancelDate, Me.CCBApprovalID})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvISSClaims.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvISSClaims.Location = New System.Drawing.Point(13, 52)
        Me.dgvISSClaims.Name = "dgvISSClaims"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvISSClaims.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvISSClaims.RowHeadersVisible = False
        Me.dgvISSClaims.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvISSClaims.Size = New System.Drawing.Size(931, 285)
        Me.dgvISSClaims.TabIndex = 92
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
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(83, 10)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekEndingDate.TabIndex = 91
        Me.lblWeekEndingDate.Text = "Week Ending"
        '
        'txtWeekEndingDate
        '
        Me.txtWeekEndingDate.Location = New System.Drawing.Point(86, 26)
        Me.txtWeekEndingDate.Name = "txtWeekEndingDate"
        Me.txtWeekEndingDate.Size = New System.Drawing.Size(97, 20)
        Me.txtWeekEndingDate.TabIndex = 90
        '
        'lblEnterYearWeek
        '
        Me.lblEnterYearWeek.AutoSize = True
        Me.lblEnterYearWeek.Location = New System.Drawing.Point(11, 10)
        Me.lblEnterYearWeek.Name = "lblEnterYearWeek"
        Me.lblEnterYearWeek.Size = New System.Drawing.Size(61, 13)
        Me.lblEnterYearWeek.TabIndex = 88
        Me.lblEnterYearWeek.Text = "Year Week"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(14, 26)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(62, 20)
        Me.txtYearWeek.TabIndex = 89
        '
        'frmQryISSv2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(955, 416)
        Me.Controls.Add(Me.SynchronizeSingle)
        Me.Controls.Add(Me.butCurrentAttendances)
        Me.Controls.Add(Me.butSynchronizeWithFaHSCIA)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.dgvISSClaims)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekEndingDate)
        Me.Controls.Add(Me.lblEnterYearWeek)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Name = "frmQryISSv2"
        Me.ShowIcon = False
        Me.Text = "Query IS Case Claim"
        CType(Me.dgvISSClaims, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SynchronizeSingle As Button
    Friend WithEvents butCurrentAttendances As Button
    Friend WithEvents butSynchronizeWithFaHSCIA As Button
    Friend WithEvents butCancel As Button
    Friend WithEvents dgvISSClaims As DataGridView
    Friend WithEvents ISCaseID As DataGridViewTextBoxColumn
    Friend WithEvents TOC As DataGridViewTextBoxColumn
    Friend WithEvents ISCaseClaimID As DataGridViewTextBoxColumn
    Friend WithEvents WeekEnding As DataGridViewTextBoxColumn
    Friend WithEvents YearWeek As DataGridViewTextBoxColumn
    Friend WithEvents ISPaymentType As DataGridViewTextBoxColumn
    Friend WithEvents ServiceProvision As DataGridViewTextBoxColumn
    Friend WithEvents HoursClaimed As DataGridViewTextBoxColumn
    Friend WithEvents HoursPaid As DataGridViewTextBoxColumn
    Friend WithEvents GSTExclusiveAmount As DataGridViewTextBoxColumn
    Friend WithEvents ISCaseClaimStatus As DataGridViewTextBoxColumn
    Friend WithEvents CancelDate As DataGridViewTextBoxColumn
    Friend WithEvents CCBApprovalID As DataGridViewTextBoxColumn
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekEndingDate As TextBox
    Friend WithEvents lblEnterYearWeek As Label
    Friend WithEvents txtYearWeek As TextBox
End Class
