<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBondReport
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
        Me.butPrintReport = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblDateTo = New System.Windows.Forms.Label()
        Me.lblDateFrom = New System.Windows.Forms.Label()
        Me.cmbChildren = New System.Windows.Forms.ComboBox()
        Me.lblChildren = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblInclude = New System.Windows.Forms.Label()
        Me.chkZeroBalances = New System.Windows.Forms.CheckBox()
        Me.chkDateRange = New System.Windows.Forms.CheckBox()
        Me.lblMessageForUser = New System.Windows.Forms.Label()
        Me.chkActiveChildren = New System.Windows.Forms.CheckBox()
        Me.chkDeletedChildren = New System.Windows.Forms.CheckBox()
        Me.chkUpTo = New System.Windows.Forms.CheckBox()
        Me.dtpAsAt = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'butPrintReport
        '
        Me.butPrintReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintReport.Location = New System.Drawing.Point(269, 196)
        Me.butPrintReport.Name = "butPrintReport"
        Me.butPrintReport.Size = New System.Drawing.Size(100, 38)
        Me.butPrintReport.TabIndex = 25
        Me.butPrintReport.Text = "Print Report"
        Me.butPrintReport.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(15, 251)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(371, 21)
        Me.ProgressBar1.TabIndex = 24
        Me.ProgressBar1.Visible = False
        '
        'lblDateTo
        '
        Me.lblDateTo.AutoSize = True
        Me.lblDateTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateTo.Location = New System.Drawing.Point(227, 41)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(28, 16)
        Me.lblDateTo.TabIndex = 17
        Me.lblDateTo.Text = "To:"
        '
        'lblDateFrom
        '
        Me.lblDateFrom.AutoSize = True
        Me.lblDateFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateFrom.Location = New System.Drawing.Point(12, 42)
        Me.lblDateFrom.Name = "lblDateFrom"
        Me.lblDateFrom.Size = New System.Drawing.Size(42, 16)
        Me.lblDateFrom.TabIndex = 16
        Me.lblDateFrom.Text = "From:"
        '
        'cmbChildren
        '
        Me.cmbChildren.FormattingEnabled = True
        Me.cmbChildren.Location = New System.Drawing.Point(104, 12)
        Me.cmbChildren.Name = "cmbChildren"
        Me.cmbChildren.Size = New System.Drawing.Size(265, 21)
        Me.cmbChildren.TabIndex = 26
        '
        'lblChildren
        '
        Me.lblChildren.AutoSize = True
        Me.lblChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildren.Location = New System.Drawing.Point(9, 15)
        Me.lblChildren.Name = "lblChildren"
        Me.lblChildren.Size = New System.Drawing.Size(61, 16)
        Me.lblChildren.TabIndex = 27
        Me.lblChildren.Text = "Child/ren"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(261, 39)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpToDate.TabIndex = 29
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(104, 36)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpFromDate.TabIndex = 28
        '
        'lblInclude
        '
        Me.lblInclude.AutoSize = True
        Me.lblInclude.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInclude.Location = New System.Drawing.Point(11, 67)
        Me.lblInclude.Name = "lblInclude"
        Me.lblInclude.Size = New System.Drawing.Size(54, 16)
        Me.lblInclude.TabIndex = 34
        Me.lblInclude.Text = "Include:"
        '
        'chkZeroBalances
        '
        Me.chkZeroBalances.AutoSize = True
        Me.chkZeroBalances.Location = New System.Drawing.Point(104, 156)
        Me.chkZeroBalances.Name = "chkZeroBalances"
        Me.chkZeroBalances.Size = New System.Drawing.Size(95, 17)
        Me.chkZeroBalances.TabIndex = 36
        Me.chkZeroBalances.Text = "Zero Balances"
        Me.chkZeroBalances.UseVisualStyleBackColor = True
        '
        'chkDateRange
        '
        Me.chkDateRange.AutoSize = True
        Me.chkDateRange.Location = New System.Drawing.Point(104, 66)
        Me.chkDateRange.Name = "chkDateRange"
        Me.chkDateRange.Size = New System.Drawing.Size(84, 17)
        Me.chkDateRange.TabIndex = 38
        Me.chkDateRange.Text = "Date Range"
        Me.chkDateRange.UseVisualStyleBackColor = True
        '
        'lblMessageForUser
        '
        Me.lblMessageForUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMessageForUser.AutoSize = True
        Me.lblMessageForUser.Location = New System.Drawing.Point(12, 221)
        Me.lblMessageForUser.Name = "lblMessageForUser"
        Me.lblMessageForUser.Size = New System.Drawing.Size(203, 13)
        Me.lblMessageForUser.TabIndex = 39
        Me.lblMessageForUser.Text = "This will take a while  .  .  .  Working Hard"
        Me.lblMessageForUser.Visible = False
        '
        'chkActiveChildren
        '
        Me.chkActiveChildren.AutoSize = True
        Me.chkActiveChildren.Checked = True
        Me.chkActiveChildren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkActiveChildren.Location = New System.Drawing.Point(104, 114)
        Me.chkActiveChildren.Name = "chkActiveChildren"
        Me.chkActiveChildren.Size = New System.Drawing.Size(97, 17)
        Me.chkActiveChildren.TabIndex = 40
        Me.chkActiveChildren.Text = "Active Children"
        Me.chkActiveChildren.UseVisualStyleBackColor = True
        '
        'chkDeletedChildren
        '
        Me.chkDeletedChildren.AutoSize = True
        Me.chkDeletedChildren.Location = New System.Drawing.Point(104, 134)
        Me.chkDeletedChildren.Name = "chkDeletedChildren"
        Me.chkDeletedChildren.Size = New System.Drawing.Size(104, 17)
        Me.chkDeletedChildren.TabIndex = 41
        Me.chkDeletedChildren.Text = "Deleted Children"
        Me.chkDeletedChildren.UseVisualStyleBackColor = True
        '
        'chkUpTo
        '
        Me.chkUpTo.AutoSize = True
        Me.chkUpTo.Location = New System.Drawing.Point(104, 89)
        Me.chkUpTo.Name = "chkUpTo"
        Me.chkUpTo.Size = New System.Drawing.Size(121, 17)
        Me.chkUpTo.TabIndex = 42
        Me.chkUpTo.Text = "Bond Register As At"
        Me.chkUpTo.UseVisualStyleBackColor = True
        '
        'dtpAsAt
        '
        Me.dtpAsAt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAsAt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAsAt.Location = New System.Drawing.Point(261, 83)
        Me.dtpAsAt.Name = "dtpAsAt"
        Me.dtpAsAt.Size = New System.Drawing.Size(108, 22)
        Me.dtpAsAt.TabIndex = 43
        Me.dtpAsAt.Visible = False
        '
        'frmBondReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 284)
        Me.Controls.Add(Me.dtpAsAt)
        Me.Controls.Add(Me.chkUpTo)
        Me.Controls.Add(Me.chkDeletedChildren)
        Me.Controls.Add(Me.chkActiveChildren)
        Me.Controls.Add(Me.lblMessageForUser)
        Me.Controls.Add(Me.chkZeroBalances)
        Me.Controls.Add(Me.chkDateRange)
        Me.Controls.Add(Me.lblInclude)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblChildren)
        Me.Controls.Add(Me.cmbChildren)
        Me.Controls.Add(Me.butPrintReport)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblDateTo)
        Me.Controls.Add(Me.lblDateFrom)
        Me.Name = "frmBondReport"
        Me.Text = "Bond Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butPrintReport As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblDateTo As Label
    Friend WithEvents lblDateFrom As Label
    Friend WithEvents cmbChildren As ComboBox
    Friend WithEvents lblChildren As Label
    Friend WithEvents dtpToDate As DateTimePicker
    Friend WithEvents dtpFromDate As DateTimePicker
    Friend WithEvents lblInclude As Label
    Friend WithEvents chkZeroBalances As CheckBox
    Friend WithEvents chkDateRange As CheckBox
    Friend WithEvents lblMessageForUser As Label
    Friend WithEvents chkActiveChildren As CheckBox
    Friend WithEvents chkDeletedChildren As CheckBox
    Friend WithEvents chkUpTo As CheckBox
    Friend WithEvents dtpAsAt As DateTimePicker
End Class
