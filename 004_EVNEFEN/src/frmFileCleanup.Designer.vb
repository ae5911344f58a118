<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFileCleanup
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
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFileCleanup))
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lblGlobalLabel = New System.Windows.Forms.Label()
        Me.pgbGlobal = New System.Windows.Forms.ProgressBar()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tpSuperCoolTab = New System.Windows.Forms.TabPage()
        Me.btnDeleteAllThePayments = New System.Windows.Forms.Button()
        Me.btnResummariseAccountSummary = New System.Windows.Forms.Button()
        Me.btnDeleteAllCCSEnrolments = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpSQLRoutines = New System.Windows.Forms.TabPage()
        Me.lblFirstDays = New System.Windows.Forms.Label()
        Me.butChildrensFirstDay = New System.Windows.Forms.Button()
        Me.lblDeleteCCSPaymentsStatusReport = New System.Windows.Forms.Label()
        Me.butCheckListsTable = New System.Windows.Forms.Button()
        Me.butCreateTriggers = New System.Windows.Forms.Button()
        Me.tpMoveChild = New System.Windows.Forms.TabPage()
        Me.tpOrphans = New System.Windows.Forms.TabPage()
        Me.butDeleteChildren = New System.Windows.Forms.Button()
        Me.butSelectAllFamilies = New System.Windows.Forms.Button()
        Me.butSelectAllSummary = New System.Windows.Forms.Button()
        Me.butDeleteSummary = New System.Windows.Forms.Button()
        Me.butOrphanSummary = New System.Windows.Forms.Button()
        Me.butDeleteFamilies = New System.Windows.Forms.Button()
        Me.butOrphanFamilies = New System.Windows.Forms.Button()
        Me.butDeleteTrans = New System.Windows.Forms.Button()
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.butOrphanTransaction = New System.Windows.Forms.Button()
        Me.butOrphanChildren = New System.Windows.Forms.Button()
        Me.tpSuperCoolTab.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpSQLRoutines.SuspendLayout()
        Me.tpOrphans.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblGlobalLabel
        '
        Me.lblGlobalLabel.Location = New System.Drawing.Point(219, 507)
        Me.lblGlobalLabel.Name = "lblGlobalLabel"
        Me.lblGlobalLabel.Size = New System.Drawing.Size(602, 42)
        Me.lblGlobalLabel.TabIndex = 46
        Me.lblGlobalLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pgbGlobal
        '
        Me.pgbGlobal.Location = New System.Drawing.Point(226, 526)
        Me.pgbGlobal.Name = "pgbGlobal"
        Me.pgbGlobal.Size = New System.Drawing.Size(599, 23)
        Me.pgbGlobal.TabIndex = 47
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tpSuperCoolTab
        '
        Me.tpSuperCoolTab.Controls.Add(Me.btnDeleteAllThePayments)
        Me.tpSuperCoolTab.Controls.Add(Me.btnResummariseAccountSummary)
        Me.tpSuperCoolTab.Controls.Add(Me.btnDeleteAllCCSEnrolments)
        Me.tpSuperCoolTab.Location = New System.Drawing.Point(4, 22)
        Me.tpSuperCoolTab.Name = "tpSuperCoolTab"
        Me.tpSuperCoolTab.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSuperCoolTab.Size = New System.Drawing.Size(881, 438)
        Me.tpSuperCoolTab.TabIndex = 3
        Me.tpSuperCoolTab.Text = "Super Cool Tab"
        Me.tpSuperCoolTab.UseVisualStyleBackColor = True
        '
        'btnDeleteAllThePayments
        '
        Me.btnDeleteAllThePayments.BackColor = System.Drawing.Color.LightCoral
        Me.btnDeleteAllThePayments.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteAllThePayments.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllThePayments.Location = New System.Drawing.Point(19, 160)
        Me.btnDeleteAllThePayments.Name = "btnDeleteAllThePayments"
        Me.btnDeleteAllThePayments.Size = New System.Drawing.Size(186, 46)
        Me.btnDeleteAllThePayments.TabIndex = 28
        Me.btnDeleteAllThePayments.Text = "Delete All CCS Payments"
        Me.btnDeleteAllThePayments.UseVisualStyleBackColor = False
        '
        'btnResummariseAccountSummary
        '
        Me.btnResummariseAccountSummary.BackColor = System.Drawing.Color.LightCoral
        Me.btnResummariseAccountSummary.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResummariseAccountSummary.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResummariseAccountSummary.Location = New System.Drawing.Point(19, 80)
        Me.btnResummariseAccountSummary.Name = "btnResummariseAccountSummary"
        Me.btnResummariseAccountSummary.Size = New System.Drawing.Size(186, 46)
        Me.btnResummariseAccountSummary.TabIndex = 25
        Me.btnResummariseAccountSummary.Text = "Resummarise Account Summary"
        Me.btnResummariseAccountSummary.UseVisualStyleBackColor = False
        '
        'btnDeleteAllCCSEnrolments
        '
        Me.btnDeleteAllCCSEnrolments.BackColor = System.Drawing.Color.Firebrick
        Me.btnDeleteAllCCSEnrolments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteAllCCSEnrolments.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAllCCSEnrolments.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnDeleteAllCCSEnrolments.Location = New System.Drawing.Point(19, 19)
        Me.btnDeleteAllCCSEnrolments.Name = "btnDeleteAllCCSEnrolments"
        Me.btnDeleteAllCCSEnrolments.Size = New System.Drawing.Size(186, 37)
        Me.btnDeleteAllCCSEnrolments.TabIndex = 0
        Me.btnDeleteAllCCSEnrolments.Text = "Delete ALL CCS Enrolments"
        Me.btnDeleteAllCCSEnrolments.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpSuperCoolTab)
        Me.TabControl1.Controls.Add(Me.tpSQLRoutines)
        Me.TabControl1.Controls.Add(Me.tpMoveChild)
        Me.TabControl1.Controls.Add(Me.tpOrphans)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(889, 464)
        Me.TabControl1.TabIndex = 45
        '
        'tpSQLRoutines
        '
        Me.tpSQLRoutines.Controls.Add(Me.lblFirstDays)
        Me.tpSQLRoutines.Controls.Add(Me.butChildrensFirstDay)
        Me.tpSQLRoutines.Controls.Add(Me.lblDeleteCCSPaymentsStatusReport)
        Me.tpSQLRoutines.Controls.Add(Me.butCheckListsTable)
        Me.tpSQLRoutines.Controls.Add(Me.butCreateTriggers)
        Me.tpSQLRoutines.Location = New System.Drawing.Point(4, 22)
        Me.tpSQLRoutines.Name = "tpSQLRoutines"
        Me.tpSQLRoutines.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSQLRoutines.Size = New System.Drawing.Size(881, 438)
        Me.tpSQLRoutines.TabIndex = 6
        Me.tpSQLRoutines.Text = "SQL Routines"
        Me.tpSQLRoutines.UseVisualStyleBackColor = True
        '
        'lblFirstDays
        '
        Me.lblFirstDays.AutoSize = True
        Me.lblFirstDays.Location = New System.Drawing.Point(203, 178)
        Me.lblFirstDays.Name = "lblFirstDays"
        Me.lblFirstDays.Size = New System.Drawing.Size(51, 13)
        Me.lblFirstDays.TabIndex = 5
        Me.lblFirstDays.Text = "Progress"
        '
        'butChildrensFirstDay
        '
        Me.butChildrensFirstDay.Location = New System.Drawing.Point(53, 163)
        Me.butChildrensFirstDay.Name = "butChildrensFirstDay"
        Me.butChildrensFirstDay.Size = New System.Drawing.Size(121, 43)
        Me.butChildrensFirstDay.TabIndex = 4
        Me.butChildrensFirstDay.Text = "Update Childrens First Day"
        Me.butChildrensFirstDay.UseVisualStyleBackColor = True
        '
        'lblDeleteCCSPaymentsStatusReport
        '
        Me.lblDeleteCCSPaymentsStatusReport.AutoSize = True
        Me.lblDeleteCCSPaymentsStatusReport.Location = New System.Drawing.Point(93, 373)
        Me.lblDeleteCCSPaymentsStatusReport.Name = "lblDeleteCCSPaymentsStatusReport"
        Me.lblDeleteCCSPaymentsStatusReport.Size = New System.Drawing.Size(40, 13)
        Me.lblDeleteCCSPaymentsStatusReport.TabIndex = 3
        Me.lblDeleteCCSPaymentsStatusReport.Text = "Label1"
        '
        'butCheckListsTable
        '
        Me.butCheckListsTable.Location = New System.Drawing.Point(53, 102)
        Me.butCheckListsTable.Name = "butCheckListsTable"
        Me.butCheckListsTable.Size = New System.Drawing.Size(121, 43)
        Me.butCheckListsTable.TabIndex = 1
        Me.butCheckListsTable.Text = "Check Lists"
        Me.butCheckListsTable.UseVisualStyleBackColor = True
        '
        'butCreateTriggers
        '
        Me.butCreateTriggers.Location = New System.Drawing.Point(53, 52)
        Me.butCreateTriggers.Name = "butCreateTriggers"
        Me.butCreateTriggers.Size = New System.Drawing.Size(121, 44)
        Me.butCreateTriggers.TabIndex = 0
        Me.butCreateTriggers.Text = "Create Triggers"
        Me.butCreateTriggers.UseVisualStyleBackColor = True
        '
        'tpMoveChild
        '
        Me.tpMoveChild.Location = New System.Drawing.Point(4, 22)
        Me.tpMoveChild.Name = "tpMoveChild"
        Me.tpMoveChild.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMoveChild.Size = New System.Drawing.Size(881, 438)
        Me.tpMoveChild.TabIndex = 7
        Me.tpMoveChild.Text = "Move Child to Partner"
        Me.tpMoveChild.UseVisualStyleBackColor = True
        '
        'tpOrphans
        '
        Me.tpOrphans.Controls.Add(Me.butDeleteChildren)
        Me.tpOrphans.Controls.Add(Me.butSelectAllFamilies)
        Me.tpOrphans.Controls.Add(Me.butSelectAllSummary)
        Me.tpOrphans.Controls.Add(Me.butDeleteSummary)
        Me.tpOrphans.Controls.Add(Me.butOrphanSummary)
        Me.tpOrphans.Controls.Add(Me.butDeleteFamilies)
        Me.tpOrphans.Controls.Add(Me.butOrphanFamilies)
        Me.tpOrphans.Controls.Add(Me.butDeleteTrans)
        Me.tpOrphans.Controls.Add(Me.GridEX2)
        Me.tpOrphans.Controls.Add(Me.lblCounter)
        Me.tpOrphans.Controls.Add(Me.GridEX1)
        Me.tpOrphans.Controls.Add(Me.butOrphanTransaction)
        Me.tpOrphans.Controls.Add(Me.butOrphanChildren)
        Me.tpOrphans.Location = New System.Drawing.Point(4, 22)
        Me.tpOrphans.Name = "tpOrphans"
        Me.tpOrphans.Padding = New System.Windows.Forms.Padding(3)
        Me.tpOrphans.Size = New System.Drawing.Size(881, 438)
        Me.tpOrphans.TabIndex = 8
        Me.tpOrphans.Text = "Orphan Records"
        Me.tpOrphans.UseVisualStyleBackColor = True
        '
        'butDeleteChildren
        '
        Me.butDeleteChildren.Location = New System.Drawing.Point(167, 379)
        Me.butDeleteChildren.Name = "butDeleteChildren"
        Me.butDeleteChildren.Size = New System.Drawing.Size(75, 25)
        Me.butDeleteChildren.TabIndex = 50
        Me.butDeleteChildren.Text = "Delete"
        Me.butDeleteChildren.UseVisualStyleBackColor = True
        '
        'butSelectAllFamilies
        '
        Me.butSelectAllFamilies.Location = New System.Drawing.Point(167, 405)
        Me.butSelectAllFamilies.Name = "butSelectAllFamilies"
        Me.butSelectAllFamilies.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllFamilies.TabIndex = 49
        Me.butSelectAllFamilies.Text = "Select All"
        Me.butSelectAllFamilies.UseVisualStyleBackColor = True
        '
        'butSelectAllSummary
        '
        Me.butSelectAllSummary.Location = New System.Drawing.Point(464, 409)
        Me.butSelectAllSummary.Name = "butSelectAllSummary"
        Me.butSelectAllSummary.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllSummary.TabIndex = 48
        Me.butSelectAllSummary.Text = "Select All"
        Me.butSelectAllSummary.UseVisualStyleBackColor = True
        '
        'butDeleteSummary
        '
        Me.butDeleteSummary.Location = New System.Drawing.Point(464, 380)
        Me.butDeleteSummary.Name = "butDeleteSummary"
        Me.butDeleteSummary.Size = New System.Drawing.Size(75, 23)
        Me.butDeleteSummary.TabIndex = 47
        Me.butDeleteSummary.Text = "Delete"
        Me.butDeleteSummary.UseVisualStyleBackColor = True
        '
        'butOrphanSummary
        '
        Me.butOrphanSummary.Location = New System.Drawing.Point(318, 379)
        Me.butOrphanSummary.Name = "butOrphanSummary"
        Me.butOrphanSummary.Size = New System.Drawing.Size(125, 25)
        Me.butOrphanSummary.TabIndex = 46
        Me.butOrphanSummary.Text = "Orphan Summary"
        Me.butOrphanSummary.UseVisualStyleBackColor = True
        '
        'butDeleteFamilies
        '
        Me.butDeleteFamilies.Location = New System.Drawing.Point(167, 353)
        Me.butDeleteFamilies.Name = "butDeleteFamilies"
        Me.butDeleteFamilies.Size = New System.Drawing.Size(75, 25)
        Me.butDeleteFamilies.TabIndex = 45
        Me.butDeleteFamilies.Text = "Delete"
        Me.butDeleteFamilies.UseVisualStyleBackColor = True
        '
        'butOrphanFamilies
        '
        Me.butOrphanFamilies.Location = New System.Drawing.Point(21, 353)
        Me.butOrphanFamilies.Name = "butOrphanFamilies"
        Me.butOrphanFamilies.Size = New System.Drawing.Size(120, 25)
        Me.butOrphanFamilies.TabIndex = 44
        Me.butOrphanFamilies.Text = "Orphan Families"
        Me.butOrphanFamilies.UseVisualStyleBackColor = True
        '
        'butDeleteTrans
        '
        Me.butDeleteTrans.Location = New System.Drawing.Point(464, 354)
        Me.butDeleteTrans.Name = "butDeleteTrans"
        Me.butDeleteTrans.Size = New System.Drawing.Size(75, 23)
        Me.butDeleteTrans.TabIndex = 42
        Me.butDeleteTrans.Text = "Delete"
        Me.butDeleteTrans.UseVisualStyleBackColor = True
        '
        'GridEX2
        '
        Me.GridEX2.AllowColumnDrag = False
        Me.GridEX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridEX2.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        GridEX2_DesignTimeLayout.LayoutString = resources.GetString("GridEX2_DesignTimeLayout.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEX2_DesignTimeLayout
        Me.GridEX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(318, 6)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.GridEX2.Size = New System.Drawing.Size(293, 341)
        Me.GridEX2.TabIndex = 41
        '
        'lblCounter
        '
        Me.lblCounter.AutoSize = True
        Me.lblCounter.Location = New System.Drawing.Point(27, 410)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(49, 13)
        Me.lblCounter.TabIndex = 40
        Me.lblCounter.Text = "Counter"
        '
        'GridEX1
        '
        Me.GridEX1.AllowColumnDrag = False
        Me.GridEX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GridEX1.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(21, 6)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.GridEX1.Size = New System.Drawing.Size(276, 341)
        Me.GridEX1.TabIndex = 37
        '
        'butOrphanTransaction
        '
        Me.butOrphanTransaction.Location = New System.Drawing.Point(318, 353)
        Me.butOrphanTransaction.Name = "butOrphanTransaction"
        Me.butOrphanTransaction.Size = New System.Drawing.Size(125, 25)
        Me.butOrphanTransaction.TabIndex = 39
        Me.butOrphanTransaction.Text = "Orphan Transactions"
        Me.butOrphanTransaction.UseVisualStyleBackColor = True
        '
        'butOrphanChildren
        '
        Me.butOrphanChildren.Location = New System.Drawing.Point(21, 379)
        Me.butOrphanChildren.Name = "butOrphanChildren"
        Me.butOrphanChildren.Size = New System.Drawing.Size(120, 25)
        Me.butOrphanChildren.TabIndex = 36
        Me.butOrphanChildren.Text = "Orphan Children"
        Me.butOrphanChildren.UseVisualStyleBackColor = True
        '
        'frmFileCleanup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(932, 568)
        Me.Controls.Add(Me.pgbGlobal)
        Me.Controls.Add(Me.lblGlobalLabel)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmFileCleanup"
        Me.Text = "File Cleanup"
        Me.tpSuperCoolTab.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpSQLRoutines.ResumeLayout(False)
        Me.tpSQLRoutines.PerformLayout()
        Me.tpOrphans.ResumeLayout(False)
        Me.tpOrphans.PerformLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblGlobalLabel As System.Windows.Forms.Label
    Friend WithEvents pgbGlobal As System.Windows.Forms.ProgressBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tpSuperCoolTab As TabPage
    Friend WithEvents btnResummariseAccountSummary As Button
    Friend WithEvents btnDeleteAllCCSEnrolments As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpSQLRoutines As TabPage
    Friend WithEvents butCreateTriggers As Button
    Friend WithEvents butCheckListsTable As Button
    Friend WithEvents tpMoveChild As TabPage
    Friend WithEvents btnDeleteAllThePayments As Button
    Friend WithEvents lblDeleteCCSPaymentsStatusReport As Label
    Friend WithEvents tpOrphans As TabPage
    Friend WithEvents butDeleteFamilies As Button
    Friend WithEvents butOrphanFamilies As Button
    Friend WithEvents butDeleteTrans As Button
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblCounter As Label
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents butOrphanTransaction As Button
    Friend WithEvents butOrphanChildren As Button
    Friend WithEvents butDeleteSummary As Button
    Friend WithEvents butOrphanSummary As Button
    Friend WithEvents butSelectAllSummary As Button
    Friend WithEvents butSelectAllFamilies As Button
    Friend WithEvents butChildrensFirstDay As Button
    Friend WithEvents lblFirstDays As Label
    Friend WithEvents butDeleteChildren As Button
End Class
