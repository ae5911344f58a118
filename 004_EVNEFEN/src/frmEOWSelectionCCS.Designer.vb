<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEOWSelectionCCS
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
        Me.chkExcludeZeroBalance = New System.Windows.Forms.CheckBox()
        Me.chkShowDeletedChildren = New System.Windows.Forms.CheckBox()
        Me.chkOrderbyFamilyName = New System.Windows.Forms.CheckBox()
        Me.chkExcludeNoActivity = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.chkExcludeCredit = New System.Windows.Forms.CheckBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.cmbAccountFlag = New System.Windows.Forms.ComboBox()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkExcludeZeroBalance
        '
        Me.chkExcludeZeroBalance.AutoSize = True
        Me.chkExcludeZeroBalance.Location = New System.Drawing.Point(15, 90)
        Me.chkExcludeZeroBalance.Name = "chkExcludeZeroBalance"
        Me.chkExcludeZeroBalance.Size = New System.Drawing.Size(131, 17)
        Me.chkExcludeZeroBalance.TabIndex = 26
        Me.chkExcludeZeroBalance.Text = "Exclude Zero Balance"
        Me.chkExcludeZeroBalance.UseVisualStyleBackColor = True
        '
        'chkShowDeletedChildren
        '
        Me.chkShowDeletedChildren.AutoSize = True
        Me.chkShowDeletedChildren.Location = New System.Drawing.Point(15, 113)
        Me.chkShowDeletedChildren.Name = "chkShowDeletedChildren"
        Me.chkShowDeletedChildren.Size = New System.Drawing.Size(134, 17)
        Me.chkShowDeletedChildren.TabIndex = 25
        Me.chkShowDeletedChildren.Text = "Show Deleted Children"
        Me.chkShowDeletedChildren.UseVisualStyleBackColor = True
        '
        'chkOrderbyFamilyName
        '
        Me.chkOrderbyFamilyName.AutoSize = True
        Me.chkOrderbyFamilyName.Location = New System.Drawing.Point(12, 184)
        Me.chkOrderbyFamilyName.Name = "chkOrderbyFamilyName"
        Me.chkOrderbyFamilyName.Size = New System.Drawing.Size(129, 17)
        Me.chkOrderbyFamilyName.TabIndex = 24
        Me.chkOrderbyFamilyName.Text = "Order by Family Name"
        Me.chkOrderbyFamilyName.UseVisualStyleBackColor = True
        Me.chkOrderbyFamilyName.Visible = False
        '
        'chkExcludeNoActivity
        '
        Me.chkExcludeNoActivity.AutoSize = True
        Me.chkExcludeNoActivity.Checked = True
        Me.chkExcludeNoActivity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExcludeNoActivity.Location = New System.Drawing.Point(12, 210)
        Me.chkExcludeNoActivity.Name = "chkExcludeNoActivity"
        Me.chkExcludeNoActivity.Size = New System.Drawing.Size(118, 17)
        Me.chkExcludeNoActivity.TabIndex = 23
        Me.chkExcludeNoActivity.Text = "Exclude No Activity"
        Me.chkExcludeNoActivity.UseVisualStyleBackColor = True
        Me.chkExcludeNoActivity.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 238)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(314, 23)
        Me.ProgressBar1.TabIndex = 22
        Me.ProgressBar1.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(219, 161)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 40)
        Me.btnPrint.TabIndex = 21
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'chkExcludeCredit
        '
        Me.chkExcludeCredit.AutoSize = True
        Me.chkExcludeCredit.Location = New System.Drawing.Point(15, 70)
        Me.chkExcludeCredit.Name = "chkExcludeCredit"
        Me.chkExcludeCredit.Size = New System.Drawing.Size(141, 17)
        Me.chkExcludeCredit.TabIndex = 20
        Me.chkExcludeCredit.Text = "Exclude Credit Balances"
        Me.chkExcludeCredit.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(162, 38)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 19
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(162, 15)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(51, 13)
        Me.lblStartDate.TabIndex = 18
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(118, 35)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(38, 20)
        Me.txtEndYW.TabIndex = 17
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(118, 12)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(38, 20)
        Me.txtStartYW.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Start Year Week"
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(18, 214)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(0, 13)
        Me.lblProgress.TabIndex = 27
        '
        'cmbAccountFlag
        '
        Me.cmbAccountFlag.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAccountFlag.FormattingEnabled = True
        Me.cmbAccountFlag.Location = New System.Drawing.Point(16, 153)
        Me.cmbAccountFlag.Name = "cmbAccountFlag"
        Me.cmbAccountFlag.Size = New System.Drawing.Size(133, 21)
        Me.cmbAccountFlag.TabIndex = 28
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(13, 137)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(29, 13)
        Me.lblFilter.TabIndex = 29
        Me.lblFilter.Text = "Filter"
        '
        'frmEOWSelectionCCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(338, 273)
        Me.Controls.Add(Me.lblFilter)
        Me.Controls.Add(Me.cmbAccountFlag)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.chkExcludeZeroBalance)
        Me.Controls.Add(Me.chkShowDeletedChildren)
        Me.Controls.Add(Me.chkOrderbyFamilyName)
        Me.Controls.Add(Me.chkExcludeNoActivity)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.chkExcludeCredit)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmEOWSelectionCCS"
        Me.Text = "End of Week Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkExcludeZeroBalance As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowDeletedChildren As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrderbyFamilyName As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeNoActivity As System.Windows.Forms.CheckBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents chkExcludeCredit As System.Windows.Forms.CheckBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents txtEndYW As System.Windows.Forms.TextBox
    Friend WithEvents txtStartYW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents cmbAccountFlag As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilter As System.Windows.Forms.Label
End Class
