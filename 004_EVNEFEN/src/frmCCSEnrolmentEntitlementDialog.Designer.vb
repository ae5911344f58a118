<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSEnrolmentEntitlementDialog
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSEnrolmentEntitlementDialog))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPaidAbsences = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPSHoursEligible = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAbsenceCount = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAnnualCapReached = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHourlyRateCap = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtApportionedHours = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtTotalHours = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPercentWithholding = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPercentageEntitled = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValidAsAt = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEnrolment = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtUnpaidAbsences = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtAbsAvailableNoEvidence = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtAbsAvailableNoEvidence)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtUnpaidAbsences)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtPaidAbsences)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtPSHoursEligible)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtAbsenceCount)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtAnnualCapReached)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtHourlyRateCap)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtApportionedHours)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtTotalHours)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtPercentWithholding)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtPercentageEntitled)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtValidAsAt)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtEnrolment)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 255)
        Me.Panel1.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(136, 149)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 20)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Paid Absences"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'txtPaidAbsences
        '
        Me.txtPaidAbsences.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaidAbsences.Location = New System.Drawing.Point(136, 167)
        Me.txtPaidAbsences.Name = "txtPaidAbsences"
        Me.txtPaidAbsences.ReadOnly = True
        Me.txtPaidAbsences.Size = New System.Drawing.Size(117, 27)
        Me.txtPaidAbsences.TabIndex = 24
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(254, 98)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(125, 20)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "PS Hours Eligible"
        Me.ToolTip1.SetToolTip(Me.Label10, "This indicates whether the individual or provider has reached their annual CCS ca" &
        "p." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Individual or Provider"" is based on the enrolment type:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "·" & Global.Microsoft.VisualBasic.ChrW(9) & "CWA - Individual" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "·" & Global.Microsoft.VisualBasic.ChrW(9) & "ACCS - P" &
        "rovider")
        '
        'txtPSHoursEligible
        '
        Me.txtPSHoursEligible.BackColor = System.Drawing.SystemColors.Info
        Me.txtPSHoursEligible.Location = New System.Drawing.Point(254, 116)
        Me.txtPSHoursEligible.Name = "txtPSHoursEligible"
        Me.txtPSHoursEligible.ReadOnly = True
        Me.txtPSHoursEligible.Size = New System.Drawing.Size(117, 27)
        Me.txtPSHoursEligible.TabIndex = 22
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Azure
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(451, 212)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(117, 23)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(9, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Absence Count"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'txtAbsenceCount
        '
        Me.txtAbsenceCount.BackColor = System.Drawing.SystemColors.Info
        Me.txtAbsenceCount.Location = New System.Drawing.Point(9, 167)
        Me.txtAbsenceCount.Name = "txtAbsenceCount"
        Me.txtAbsenceCount.ReadOnly = True
        Me.txtAbsenceCount.Size = New System.Drawing.Size(117, 27)
        Me.txtAbsenceCount.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(132, 98)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Annual Cap Reached"
        Me.ToolTip1.SetToolTip(Me.Label8, "This indicates whether the individual or provider has reached their annual CCS ca" &
        "p." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """Individual or Provider"" is based on the enrolment type:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "·" & Global.Microsoft.VisualBasic.ChrW(9) & "CWA - Individual" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "·" & Global.Microsoft.VisualBasic.ChrW(9) & "ACCS - P" &
        "rovider")
        '
        'txtAnnualCapReached
        '
        Me.txtAnnualCapReached.BackColor = System.Drawing.SystemColors.Info
        Me.txtAnnualCapReached.Location = New System.Drawing.Point(132, 116)
        Me.txtAnnualCapReached.Name = "txtAnnualCapReached"
        Me.txtAnnualCapReached.ReadOnly = True
        Me.txtAnnualCapReached.Size = New System.Drawing.Size(117, 27)
        Me.txtAnnualCapReached.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "ACCS Hourly Rate Cap"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'txtHourlyRateCap
        '
        Me.txtHourlyRateCap.BackColor = System.Drawing.SystemColors.Info
        Me.txtHourlyRateCap.Location = New System.Drawing.Point(9, 116)
        Me.txtHourlyRateCap.Name = "txtHourlyRateCap"
        Me.txtHourlyRateCap.ReadOnly = True
        Me.txtHourlyRateCap.Size = New System.Drawing.Size(117, 27)
        Me.txtHourlyRateCap.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(132, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(219, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Apportioned Hours (Fortnight)"
        Me.ToolTip1.SetToolTip(Me.Label6, "This is the number of hours per fortnight the individual or provider has availabl" &
        "e for the requesting service.")
        '
        'txtApportionedHours
        '
        Me.txtApportionedHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtApportionedHours.Location = New System.Drawing.Point(132, 70)
        Me.txtApportionedHours.Name = "txtApportionedHours"
        Me.txtApportionedHours.ReadOnly = True
        Me.txtApportionedHours.Size = New System.Drawing.Size(117, 27)
        Me.txtApportionedHours.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(128, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Hours (Fortnight)"
        Me.ToolTip1.SetToolTip(Me.Label5, "This is the total number of hours per fortnight the individual or provider is ent" &
        "itled to receive.")
        '
        'txtTotalHours
        '
        Me.txtTotalHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtTotalHours.Location = New System.Drawing.Point(9, 70)
        Me.txtTotalHours.Name = "txtTotalHours"
        Me.txtTotalHours.ReadOnly = True
        Me.txtTotalHours.Size = New System.Drawing.Size(117, 27)
        Me.txtTotalHours.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(378, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Withholding"
        Me.ToolTip1.SetToolTip(Me.Label4, "This is the percentage withheld from the individual’s CCS entitlement.")
        '
        'txtPercentWithholding
        '
        Me.txtPercentWithholding.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercentWithholding.Location = New System.Drawing.Point(378, 23)
        Me.txtPercentWithholding.Name = "txtPercentWithholding"
        Me.txtPercentWithholding.ReadOnly = True
        Me.txtPercentWithholding.Size = New System.Drawing.Size(117, 27)
        Me.txtPercentWithholding.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(255, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Percentage Entitled"
        Me.ToolTip1.SetToolTip(Me.Label3, "This is the CCS percentage the individual/provider is entitled to receive.")
        '
        'txtPercentageEntitled
        '
        Me.txtPercentageEntitled.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercentageEntitled.Location = New System.Drawing.Point(255, 23)
        Me.txtPercentageEntitled.Name = "txtPercentageEntitled"
        Me.txtPercentageEntitled.ReadOnly = True
        Me.txtPercentageEntitled.Size = New System.Drawing.Size(117, 27)
        Me.txtPercentageEntitled.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Valid as at:"
        Me.ToolTip1.SetToolTip(Me.Label2, "This is the date time stamp for which the entitlement data was valid in the syste" &
        "m.")
        '
        'txtValidAsAt
        '
        Me.txtValidAsAt.BackColor = System.Drawing.SystemColors.Info
        Me.txtValidAsAt.Location = New System.Drawing.Point(132, 23)
        Me.txtValidAsAt.Name = "txtValidAsAt"
        Me.txtValidAsAt.ReadOnly = True
        Me.txtValidAsAt.Size = New System.Drawing.Size(117, 27)
        Me.txtValidAsAt.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enrolment ID:"
        '
        'txtEnrolment
        '
        Me.txtEnrolment.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnrolment.Location = New System.Drawing.Point(9, 23)
        Me.txtEnrolment.Name = "txtEnrolment"
        Me.txtEnrolment.ReadOnly = True
        Me.txtEnrolment.Size = New System.Drawing.Size(117, 27)
        Me.txtEnrolment.TabIndex = 3
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 0
        Me.ToolTip1.AutoPopDelay = 15000
        Me.ToolTip1.InitialDelay = 620
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.OwnerDraw = True
        Me.ToolTip1.ReshowDelay = 124
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "What is this?"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(254, 149)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 20)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Unpaid Absences"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'txtUnpaidAbsences
        '
        Me.txtUnpaidAbsences.BackColor = System.Drawing.SystemColors.Info
        Me.txtUnpaidAbsences.Location = New System.Drawing.Point(254, 167)
        Me.txtUnpaidAbsences.Name = "txtUnpaidAbsences"
        Me.txtUnpaidAbsences.ReadOnly = True
        Me.txtUnpaidAbsences.Size = New System.Drawing.Size(117, 27)
        Me.txtUnpaidAbsences.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(377, 149)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(191, 20)
        Me.Label13.TabIndex = 27
        Me.Label13.Text = "Abs Available No Evidence"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'txtAbsAvailableNoEvidence
        '
        Me.txtAbsAvailableNoEvidence.BackColor = System.Drawing.SystemColors.Info
        Me.txtAbsAvailableNoEvidence.Location = New System.Drawing.Point(377, 167)
        Me.txtAbsAvailableNoEvidence.Name = "txtAbsAvailableNoEvidence"
        Me.txtAbsAvailableNoEvidence.ReadOnly = True
        Me.txtAbsAvailableNoEvidence.Size = New System.Drawing.Size(117, 27)
        Me.txtAbsAvailableNoEvidence.TabIndex = 28
        '
        'frmCCSEnrolmentEntitlementDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 255)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSEnrolmentEntitlementDialog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Entitlement Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtEnrolment As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtValidAsAt As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtAbsenceCount As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtAnnualCapReached As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtHourlyRateCap As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtApportionedHours As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtTotalHours As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPercentWithholding As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPercentageEntitled As TextBox
    Friend WithEvents btnClose As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPSHoursEligible As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtPaidAbsences As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtAbsAvailableNoEvidence As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtUnpaidAbsences As TextBox
End Class
