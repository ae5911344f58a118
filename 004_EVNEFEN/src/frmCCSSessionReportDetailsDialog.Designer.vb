<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSSessionReportDetailsDialog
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
		Dim grdStatus_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSSessionReportDetailsDialog))
		Dim grdSessionsOfCare_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtEnrolment = New System.Windows.Forms.TextBox()
		Me.txtSessionStartEnd = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.txtChild = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.txtGuardian = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txtLastUpdateTime = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txtLatestStatus = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.grdStatus = New Janus.Windows.GridEX.GridEX()
		Me.grdSessionsOfCare = New Janus.Windows.GridEX.GridEX()
		Me.gboxActions = New System.Windows.Forms.GroupBox()
		Me.btnViewSubsidyEntitlement = New System.Windows.Forms.Button()
		Me.frmCheckEnrolmentEntitlements = New System.Windows.Forms.Button()
		Me.btnWithdraw = New System.Windows.Forms.Button()
		Me.btnResubmitAsNoChange = New System.Windows.Forms.Button()
		Me.txtReasonForChange = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.pnMain = New System.Windows.Forms.Panel()
		CType(Me.grdStatus, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grdSessionsOfCare, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gboxActions.SuspendLayout()
		Me.pnMain.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(9, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(81, 15)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Enrolment ID:"
		'
		'txtEnrolment
		'
		Me.txtEnrolment.BackColor = System.Drawing.SystemColors.Info
		Me.txtEnrolment.Location = New System.Drawing.Point(9, 25)
		Me.txtEnrolment.Name = "txtEnrolment"
		Me.txtEnrolment.ReadOnly = True
		Me.txtEnrolment.Size = New System.Drawing.Size(117, 23)
		Me.txtEnrolment.TabIndex = 1
		'
		'txtSessionStartEnd
		'
		Me.txtSessionStartEnd.BackColor = System.Drawing.SystemColors.Info
		Me.txtSessionStartEnd.Location = New System.Drawing.Point(132, 25)
		Me.txtSessionStartEnd.Name = "txtSessionStartEnd"
		Me.txtSessionStartEnd.ReadOnly = True
		Me.txtSessionStartEnd.Size = New System.Drawing.Size(148, 23)
		Me.txtSessionStartEnd.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(132, 7)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(104, 15)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Report Start - End:"
		'
		'txtChild
		'
		Me.txtChild.BackColor = System.Drawing.SystemColors.Info
		Me.txtChild.Location = New System.Drawing.Point(9, 75)
		Me.txtChild.Name = "txtChild"
		Me.txtChild.ReadOnly = True
		Me.txtChild.Size = New System.Drawing.Size(389, 23)
		Me.txtChild.TabIndex = 5
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(9, 57)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(37, 15)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Child:"
		'
		'txtGuardian
		'
		Me.txtGuardian.BackColor = System.Drawing.SystemColors.Info
		Me.txtGuardian.Location = New System.Drawing.Point(404, 75)
		Me.txtGuardian.Name = "txtGuardian"
		Me.txtGuardian.ReadOnly = True
		Me.txtGuardian.Size = New System.Drawing.Size(379, 23)
		Me.txtGuardian.TabIndex = 7
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(404, 57)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(58, 15)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Guardian:"
		'
		'txtLastUpdateTime
		'
		Me.txtLastUpdateTime.BackColor = System.Drawing.SystemColors.Info
		Me.txtLastUpdateTime.Location = New System.Drawing.Point(286, 25)
		Me.txtLastUpdateTime.Name = "txtLastUpdateTime"
		Me.txtLastUpdateTime.ReadOnly = True
		Me.txtLastUpdateTime.Size = New System.Drawing.Size(112, 23)
		Me.txtLastUpdateTime.TabIndex = 9
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(286, 7)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(102, 15)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Last Update Time:"
		'
		'txtLatestStatus
		'
		Me.txtLatestStatus.BackColor = System.Drawing.SystemColors.Info
		Me.txtLatestStatus.Location = New System.Drawing.Point(404, 25)
		Me.txtLatestStatus.Name = "txtLatestStatus"
		Me.txtLatestStatus.ReadOnly = True
		Me.txtLatestStatus.Size = New System.Drawing.Size(219, 23)
		Me.txtLatestStatus.TabIndex = 11
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.Location = New System.Drawing.Point(404, 7)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(77, 15)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Latest Status:"
		'
		'grdStatus
		'
		grdStatus_DesignTimeLayout.LayoutString = resources.GetString("grdStatus_DesignTimeLayout.LayoutString")
		Me.grdStatus.DesignTimeLayout = grdStatus_DesignTimeLayout
		Me.grdStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grdStatus.GroupByBoxVisible = False
		Me.grdStatus.Location = New System.Drawing.Point(9, 331)
		Me.grdStatus.Name = "grdStatus"
		Me.grdStatus.Size = New System.Drawing.Size(483, 143)
		Me.grdStatus.TabIndex = 12
		Me.grdStatus.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
		Me.grdStatus.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
		Me.grdStatus.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
		Me.grdStatus.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
		'
		'grdSessionsOfCare
		'
		grdSessionsOfCare_DesignTimeLayout.LayoutString = resources.GetString("grdSessionsOfCare_DesignTimeLayout.LayoutString")
		Me.grdSessionsOfCare.DesignTimeLayout = grdSessionsOfCare_DesignTimeLayout
		Me.grdSessionsOfCare.GroupByBoxVisible = False
		Me.grdSessionsOfCare.Location = New System.Drawing.Point(9, 103)
		Me.grdSessionsOfCare.Name = "grdSessionsOfCare"
		Me.grdSessionsOfCare.Size = New System.Drawing.Size(774, 222)
		Me.grdSessionsOfCare.TabIndex = 13
		Me.grdSessionsOfCare.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
		Me.grdSessionsOfCare.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
		Me.grdSessionsOfCare.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
		Me.grdSessionsOfCare.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
		Me.grdSessionsOfCare.TotalRowFormatStyle.BackColor = System.Drawing.Color.WhiteSmoke
		Me.grdSessionsOfCare.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
		Me.grdSessionsOfCare.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
		'
		'gboxActions
		'
		Me.gboxActions.Controls.Add(Me.btnViewSubsidyEntitlement)
		Me.gboxActions.Controls.Add(Me.frmCheckEnrolmentEntitlements)
		Me.gboxActions.Controls.Add(Me.btnWithdraw)
		Me.gboxActions.Controls.Add(Me.btnResubmitAsNoChange)
		Me.gboxActions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.gboxActions.Location = New System.Drawing.Point(498, 331)
		Me.gboxActions.Name = "gboxActions"
		Me.gboxActions.Size = New System.Drawing.Size(285, 143)
		Me.gboxActions.TabIndex = 14
		Me.gboxActions.TabStop = False
		Me.gboxActions.Text = "Actions"
		'
		'btnViewSubsidyEntitlement
		'
		Me.btnViewSubsidyEntitlement.BackColor = System.Drawing.Color.MediumSeaGreen
		Me.btnViewSubsidyEntitlement.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnViewSubsidyEntitlement.ForeColor = System.Drawing.Color.AliceBlue
		Me.btnViewSubsidyEntitlement.Location = New System.Drawing.Point(6, 69)
		Me.btnViewSubsidyEntitlement.Name = "btnViewSubsidyEntitlement"
		Me.btnViewSubsidyEntitlement.Size = New System.Drawing.Size(132, 41)
		Me.btnViewSubsidyEntitlement.TabIndex = 3
		Me.btnViewSubsidyEntitlement.Text = "View Subsidy Entitlement"
		Me.btnViewSubsidyEntitlement.UseVisualStyleBackColor = False
		'
		'frmCheckEnrolmentEntitlements
		'
		Me.frmCheckEnrolmentEntitlements.BackColor = System.Drawing.Color.Peru
		Me.frmCheckEnrolmentEntitlements.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.frmCheckEnrolmentEntitlements.ForeColor = System.Drawing.Color.FloralWhite
		Me.frmCheckEnrolmentEntitlements.Location = New System.Drawing.Point(144, 69)
		Me.frmCheckEnrolmentEntitlements.Name = "frmCheckEnrolmentEntitlements"
		Me.frmCheckEnrolmentEntitlements.Size = New System.Drawing.Size(132, 41)
		Me.frmCheckEnrolmentEntitlements.TabIndex = 2
		Me.frmCheckEnrolmentEntitlements.Text = "Check Enrolment Entitlements"
		Me.frmCheckEnrolmentEntitlements.UseVisualStyleBackColor = False
		'
		'btnWithdraw
		'
		Me.btnWithdraw.BackColor = System.Drawing.Color.Salmon
		Me.btnWithdraw.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnWithdraw.Location = New System.Drawing.Point(144, 22)
		Me.btnWithdraw.Name = "btnWithdraw"
		Me.btnWithdraw.Size = New System.Drawing.Size(132, 41)
		Me.btnWithdraw.TabIndex = 1
		Me.btnWithdraw.Text = "Withdraw"
		Me.btnWithdraw.UseVisualStyleBackColor = False
		'
		'btnResubmitAsNoChange
		'
		Me.btnResubmitAsNoChange.BackColor = System.Drawing.Color.DodgerBlue
		Me.btnResubmitAsNoChange.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.btnResubmitAsNoChange.ForeColor = System.Drawing.Color.AliceBlue
		Me.btnResubmitAsNoChange.Location = New System.Drawing.Point(6, 22)
		Me.btnResubmitAsNoChange.Name = "btnResubmitAsNoChange"
		Me.btnResubmitAsNoChange.Size = New System.Drawing.Size(132, 41)
		Me.btnResubmitAsNoChange.TabIndex = 0
		Me.btnResubmitAsNoChange.Text = "Re-submit as No Change"
		Me.btnResubmitAsNoChange.UseVisualStyleBackColor = False
		'
		'txtReasonForChange
		'
		Me.txtReasonForChange.BackColor = System.Drawing.SystemColors.Info
		Me.txtReasonForChange.Location = New System.Drawing.Point(629, 25)
		Me.txtReasonForChange.Name = "txtReasonForChange"
		Me.txtReasonForChange.ReadOnly = True
		Me.txtReasonForChange.Size = New System.Drawing.Size(154, 23)
		Me.txtReasonForChange.TabIndex = 16
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(629, 7)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(108, 15)
		Me.Label7.TabIndex = 15
		Me.Label7.Text = "Reason for change:"
		'
		'pnMain
		'
		Me.pnMain.Controls.Add(Me.Label1)
		Me.pnMain.Controls.Add(Me.txtReasonForChange)
		Me.pnMain.Controls.Add(Me.txtEnrolment)
		Me.pnMain.Controls.Add(Me.Label7)
		Me.pnMain.Controls.Add(Me.Label2)
		Me.pnMain.Controls.Add(Me.gboxActions)
		Me.pnMain.Controls.Add(Me.txtSessionStartEnd)
		Me.pnMain.Controls.Add(Me.grdSessionsOfCare)
		Me.pnMain.Controls.Add(Me.Label3)
		Me.pnMain.Controls.Add(Me.grdStatus)
		Me.pnMain.Controls.Add(Me.txtChild)
		Me.pnMain.Controls.Add(Me.txtLatestStatus)
		Me.pnMain.Controls.Add(Me.Label4)
		Me.pnMain.Controls.Add(Me.Label6)
		Me.pnMain.Controls.Add(Me.txtGuardian)
		Me.pnMain.Controls.Add(Me.txtLastUpdateTime)
		Me.pnMain.Controls.Add(Me.Label5)
		Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
		Me.pnMain.Location = New System.Drawing.Point(0, 0)
		Me.pnMain.Name = "pnMain"
		Me.pnMain.Size = New System.Drawing.Size(795, 502)
		Me.pnMain.TabIndex = 17
		'
		'frmCCSSessionReportDetailsDialog
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(795, 502)
		Me.Controls.Add(Me.pnMain)
		Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "frmCCSSessionReportDetailsDialog"
		Me.ShowIcon = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Session Report Details"
		CType(Me.grdStatus, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.grdSessionsOfCare, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gboxActions.ResumeLayout(False)
		Me.pnMain.ResumeLayout(False)
		Me.pnMain.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Label1 As Label
	Friend WithEvents txtEnrolment As TextBox
	Friend WithEvents txtSessionStartEnd As TextBox
	Friend WithEvents Label2 As Label
	Friend WithEvents txtChild As TextBox
	Friend WithEvents Label3 As Label
	Friend WithEvents txtGuardian As TextBox
	Friend WithEvents Label4 As Label
	Friend WithEvents txtLastUpdateTime As TextBox
	Friend WithEvents Label5 As Label
	Friend WithEvents txtLatestStatus As TextBox
	Friend WithEvents Label6 As Label
	Friend WithEvents grdStatus As Janus.Windows.GridEX.GridEX
	Friend WithEvents grdSessionsOfCare As Janus.Windows.GridEX.GridEX
	Friend WithEvents gboxActions As GroupBox
	Friend WithEvents txtReasonForChange As TextBox
	Friend WithEvents Label7 As Label
	Friend WithEvents btnWithdraw As Button
	Friend WithEvents btnResubmitAsNoChange As Button
	Friend WithEvents pnMain As Panel
	Friend WithEvents frmCheckEnrolmentEntitlements As Button
	Friend WithEvents btnViewSubsidyEntitlement As Button
End Class
