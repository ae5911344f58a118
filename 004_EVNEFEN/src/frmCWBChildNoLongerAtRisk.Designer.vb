<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCWBChildNoLongerAtRisk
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.chkDeclaration = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpDetails = New System.Windows.Forms.TabPage()
        Me.txtNotLongerAtRiskReason = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtWeeksAtRisk = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSubmittedOn = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkHaveRecords = New System.Windows.Forms.CheckBox()
        Me.dtpDateNoLongerAtRisk = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtChildDateOfBirth = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtChildCrn = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCertDeclaration = New System.Windows.Forms.TextBox()
        Me.tpSupportingDocuments = New System.Windows.Forms.TabPage()
        Me.ucNoLongerAtRiskDocuments = New EVNEFEN.ucCCSSupportingDocuments()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpDetails.SuspendLayout()
        Me.tpSupportingDocuments.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnSubmit)
        Me.Panel1.Controls.Add(Me.chkDeclaration)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 427)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(927, 49)
        Me.Panel1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnClose.Location = New System.Drawing.Point(11, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 31)
        Me.btnClose.TabIndex = 19
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSubmit.BackColor = System.Drawing.Color.LightCoral
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(814, 6)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(101, 31)
        Me.btnSubmit.TabIndex = 18
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'chkDeclaration
        '
        Me.chkDeclaration.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeclaration.Location = New System.Drawing.Point(450, 4)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(358, 39)
        Me.chkDeclaration.TabIndex = 19
        Me.chkDeclaration.Text = "I declare that the cancellation reason above is true and correct."
        Me.chkDeclaration.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDetails)
        Me.TabControl1.Controls.Add(Me.tpSupportingDocuments)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(927, 427)
        Me.TabControl1.TabIndex = 1
        '
        'tpDetails
        '
        Me.tpDetails.Controls.Add(Me.txtNotLongerAtRiskReason)
        Me.tpDetails.Controls.Add(Me.Label9)
        Me.tpDetails.Controls.Add(Me.txtWeeksAtRisk)
        Me.tpDetails.Controls.Add(Me.Label8)
        Me.tpDetails.Controls.Add(Me.txtSubmittedOn)
        Me.tpDetails.Controls.Add(Me.Label7)
        Me.tpDetails.Controls.Add(Me.txtStartDate)
        Me.tpDetails.Controls.Add(Me.Label6)
        Me.tpDetails.Controls.Add(Me.chkHaveRecords)
        Me.tpDetails.Controls.Add(Me.dtpDateNoLongerAtRisk)
        Me.tpDetails.Controls.Add(Me.Label5)
        Me.tpDetails.Controls.Add(Me.txtChildDateOfBirth)
        Me.tpDetails.Controls.Add(Me.Label4)
        Me.tpDetails.Controls.Add(Me.txtChildCrn)
        Me.tpDetails.Controls.Add(Me.Label3)
        Me.tpDetails.Controls.Add(Me.Label2)
        Me.tpDetails.Controls.Add(Me.txtChildName)
        Me.tpDetails.Controls.Add(Me.Label1)
        Me.tpDetails.Controls.Add(Me.txtCertDeclaration)
        Me.tpDetails.Location = New System.Drawing.Point(4, 24)
        Me.tpDetails.Name = "tpDetails"
        Me.tpDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDetails.Size = New System.Drawing.Size(919, 399)
        Me.tpDetails.TabIndex = 0
        Me.tpDetails.Text = "Details"
        Me.tpDetails.UseVisualStyleBackColor = True
        '
        'txtNotLongerAtRiskReason
        '
        Me.txtNotLongerAtRiskReason.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotLongerAtRiskReason.Location = New System.Drawing.Point(7, 183)
        Me.txtNotLongerAtRiskReason.MaxLength = 255
        Me.txtNotLongerAtRiskReason.Multiline = True
        Me.txtNotLongerAtRiskReason.Name = "txtNotLongerAtRiskReason"
        Me.txtNotLongerAtRiskReason.Size = New System.Drawing.Size(608, 109)
        Me.txtNotLongerAtRiskReason.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 15)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Reason not longer at risk"
        '
        'txtWeeksAtRisk
        '
        Me.txtWeeksAtRisk.BackColor = System.Drawing.SystemColors.Info
        Me.txtWeeksAtRisk.Location = New System.Drawing.Point(421, 23)
        Me.txtWeeksAtRisk.Name = "txtWeeksAtRisk"
        Me.txtWeeksAtRisk.ReadOnly = True
        Me.txtWeeksAtRisk.Size = New System.Drawing.Size(132, 23)
        Me.txtWeeksAtRisk.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(418, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 15)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Weeks at Risk"
        '
        'txtSubmittedOn
        '
        Me.txtSubmittedOn.BackColor = System.Drawing.SystemColors.Info
        Me.txtSubmittedOn.Location = New System.Drawing.Point(283, 23)
        Me.txtSubmittedOn.Name = "txtSubmittedOn"
        Me.txtSubmittedOn.ReadOnly = True
        Me.txtSubmittedOn.Size = New System.Drawing.Size(132, 23)
        Me.txtSubmittedOn.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(280, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Submitted On"
        '
        'txtStartDate
        '
        Me.txtStartDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtStartDate.Location = New System.Drawing.Point(145, 23)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.ReadOnly = True
        Me.txtStartDate.Size = New System.Drawing.Size(132, 23)
        Me.txtStartDate.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(142, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 15)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Start Date"
        '
        'chkHaveRecords
        '
        Me.chkHaveRecords.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHaveRecords.Location = New System.Drawing.Point(6, 298)
        Me.chkHaveRecords.Name = "chkHaveRecords"
        Me.chkHaveRecords.Size = New System.Drawing.Size(358, 48)
        Me.chkHaveRecords.TabIndex = 18
        Me.chkHaveRecords.Text = "Do you have record to support that child is no longer at risk?"
        Me.chkHaveRecords.UseVisualStyleBackColor = True
        '
        'dtpDateNoLongerAtRisk
        '
        Me.dtpDateNoLongerAtRisk.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateNoLongerAtRisk.Location = New System.Drawing.Point(9, 124)
        Me.dtpDateNoLongerAtRisk.Name = "dtpDateNoLongerAtRisk"
        Me.dtpDateNoLongerAtRisk.Size = New System.Drawing.Size(102, 23)
        Me.dtpDateNoLongerAtRisk.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(243, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Date NO longer at risk (Must be on Sundays)"
        '
        'txtChildDateOfBirth
        '
        Me.txtChildDateOfBirth.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildDateOfBirth.Location = New System.Drawing.Point(492, 69)
        Me.txtChildDateOfBirth.Name = "txtChildDateOfBirth"
        Me.txtChildDateOfBirth.ReadOnly = True
        Me.txtChildDateOfBirth.Size = New System.Drawing.Size(123, 23)
        Me.txtChildDateOfBirth.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(488, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "DOB"
        '
        'txtChildCrn
        '
        Me.txtChildCrn.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildCrn.Location = New System.Drawing.Point(363, 69)
        Me.txtChildCrn.Name = "txtChildCrn"
        Me.txtChildCrn.ReadOnly = True
        Me.txtChildCrn.Size = New System.Drawing.Size(123, 23)
        Me.txtChildCrn.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(359, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "CRN"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Child"
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.Location = New System.Drawing.Point(7, 69)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(349, 23)
        Me.txtChildName.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Certificate / Declaration"
        '
        'txtCertDeclaration
        '
        Me.txtCertDeclaration.BackColor = System.Drawing.SystemColors.Info
        Me.txtCertDeclaration.Location = New System.Drawing.Point(7, 23)
        Me.txtCertDeclaration.Name = "txtCertDeclaration"
        Me.txtCertDeclaration.ReadOnly = True
        Me.txtCertDeclaration.Size = New System.Drawing.Size(132, 23)
        Me.txtCertDeclaration.TabIndex = 3
        '
        'tpSupportingDocuments
        '
        Me.tpSupportingDocuments.Controls.Add(Me.ucNoLongerAtRiskDocuments)
        Me.tpSupportingDocuments.Location = New System.Drawing.Point(4, 24)
        Me.tpSupportingDocuments.Name = "tpSupportingDocuments"
        Me.tpSupportingDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSupportingDocuments.Size = New System.Drawing.Size(919, 399)
        Me.tpSupportingDocuments.TabIndex = 1
        Me.tpSupportingDocuments.Text = "Supporting Documents"
        Me.tpSupportingDocuments.UseVisualStyleBackColor = True
        '
        'ucNoLongerAtRiskDocuments
        '
        Me.ucNoLongerAtRiskDocuments.AutoSize = True
        Me.ucNoLongerAtRiskDocuments.IsUploadedDocumentsVisible = False
        Me.ucNoLongerAtRiskDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ucNoLongerAtRiskDocuments.Name = "ucNoLongerAtRiskDocuments"
        Me.ucNoLongerAtRiskDocuments.ShowUploadDocumentButton = False
        Me.ucNoLongerAtRiskDocuments.Size = New System.Drawing.Size(910, 345)
        Me.ucNoLongerAtRiskDocuments.TabIndex = 0
        '
        'frmCWBChildNoLongerAtRisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 476)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCWBChildNoLongerAtRisk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Advice that child no longer at risk"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tpDetails.ResumeLayout(False)
        Me.tpDetails.PerformLayout()
        Me.tpSupportingDocuments.ResumeLayout(False)
        Me.tpSupportingDocuments.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSubmit As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpDetails As TabPage
    Friend WithEvents tpSupportingDocuments As TabPage
    Friend WithEvents ucNoLongerAtRiskDocuments As ucCCSSupportingDocuments
    Friend WithEvents Label1 As Label
    Friend WithEvents txtCertDeclaration As TextBox
    Friend WithEvents txtChildDateOfBirth As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtChildCrn As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dtpDateNoLongerAtRisk As DateTimePicker
    Friend WithEvents chkHaveRecords As CheckBox
    Friend WithEvents chkDeclaration As CheckBox
    Friend WithEvents txtWeeksAtRisk As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtSubmittedOn As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtStartDate As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtNotLongerAtRiskReason As TextBox
End Class
