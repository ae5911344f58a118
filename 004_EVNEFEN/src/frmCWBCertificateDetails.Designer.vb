<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCWBCertificateDetails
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCWBCertificateDetails))
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.chkDeclaration = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtStatePhoneNumber = New System.Windows.Forms.MaskedTextBox()
        Me.tpSupportingDocuments = New System.Windows.Forms.TabPage()
        Me.lblSupportingEvidence = New System.Windows.Forms.Label()
        Me.txtExceptionalReasonOther = New System.Windows.Forms.TextBox()
        Me.lblExceptionalCircumstance = New System.Windows.Forms.Label()
        Me.lblExceptionalCircumstanceReason = New System.Windows.Forms.Label()
        Me.cboxExceptionalCircumstanceReason = New System.Windows.Forms.ComboBox()
        Me.ctrlSupportingDocuments = New ucCCSSupportingDocuments()
        Me.tpCertificate = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.lblChildDetailsHeader = New System.Windows.Forms.Label()
        Me.pnChildDetails = New System.Windows.Forms.Panel()
        Me.txtChildEnrolmentId = New System.Windows.Forms.TextBox()
        Me.lblChildEnrolmentId = New System.Windows.Forms.Label()
        Me.btnLocateChild = New System.Windows.Forms.Button()
        Me.txtChildDateOfBirth = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtChildCrn = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCertificateDetailsHeader = New System.Windows.Forms.Label()
        Me.pnCertificateDetails = New System.Windows.Forms.Panel()
        Me.chkIsEvidenceHeld = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboxWeekAtRisk = New System.Windows.Forms.ComboBox()
        Me.dtpCertificateStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnStateTerritory = New System.Windows.Forms.Panel()
        Me.txtStateEmail = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtStateReferenceNumber = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtStateContactNameId = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNotifiedByLastName = New System.Windows.Forms.TextBox()
        Me.txtNotifiedByFirstName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.lblNotifiedByFirstName = New System.Windows.Forms.Label()
        Me.txtObservations = New System.Windows.Forms.TextBox()
        Me.lblObservations = New System.Windows.Forms.Label()
        Me.txtOrganisationName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboxBodyType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpDateNoticeGiven = New System.Windows.Forms.DateTimePicker()
        Me.lblDateNoticeGiven = New System.Windows.Forms.Label()
        Me.chkNoticeToStateStateTerritory = New System.Windows.Forms.CheckBox()
        Me.chkNotifiedByStateTerritory = New System.Windows.Forms.CheckBox()
        Me.lblRiskReasonsHeader = New System.Windows.Forms.Label()
        Me.chkListRiskReasons = New System.Windows.Forms.CheckedListBox()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.pnBottom.SuspendLayout()
        Me.tpSupportingDocuments.SuspendLayout()
        Me.tpCertificate.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnChildDetails.SuspendLayout()
        Me.pnCertificateDetails.SuspendLayout()
        Me.pnStateTerritory.SuspendLayout()
        Me.tcMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Controls.Add(Me.btnSubmit)
        Me.pnBottom.Controls.Add(Me.chkDeclaration)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(5, 678)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(972, 57)
        Me.pnBottom.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnClose.Location = New System.Drawing.Point(10, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 31)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.LightCoral
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(861, 12)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(101, 31)
        Me.btnSubmit.TabIndex = 21
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'chkDeclaration
        '
        Me.chkDeclaration.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeclaration.Location = New System.Drawing.Point(501, 15)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(358, 28)
        Me.chkDeclaration.TabIndex = 20
        Me.chkDeclaration.Text = "I declare that all the information above is true and correct."
        Me.chkDeclaration.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 500
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 500
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'txtStatePhoneNumber
        '
        Me.txtStatePhoneNumber.Location = New System.Drawing.Point(8, 189)
        Me.txtStatePhoneNumber.Mask = "0000000000"
        Me.txtStatePhoneNumber.Name = "txtStatePhoneNumber"
        Me.txtStatePhoneNumber.Size = New System.Drawing.Size(235, 23)
        Me.txtStatePhoneNumber.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.txtStatePhoneNumber, resources.GetString("txtStatePhoneNumber.ToolTip"))
        '
        'tpSupportingDocuments
        '
        Me.tpSupportingDocuments.Controls.Add(Me.lblSupportingEvidence)
        Me.tpSupportingDocuments.Controls.Add(Me.txtExceptionalReasonOther)
        Me.tpSupportingDocuments.Controls.Add(Me.lblExceptionalCircumstance)
        Me.tpSupportingDocuments.Controls.Add(Me.lblExceptionalCircumstanceReason)
        Me.tpSupportingDocuments.Controls.Add(Me.cboxExceptionalCircumstanceReason)
        Me.tpSupportingDocuments.Controls.Add(Me.ctrlSupportingDocuments)
        Me.tpSupportingDocuments.Location = New System.Drawing.Point(4, 24)
        Me.tpSupportingDocuments.Name = "tpSupportingDocuments"
        Me.tpSupportingDocuments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSupportingDocuments.Size = New System.Drawing.Size(964, 645)
        Me.tpSupportingDocuments.TabIndex = 1
        Me.tpSupportingDocuments.Text = "Supporting Evidence"
        Me.tpSupportingDocuments.UseVisualStyleBackColor = True
        '
        'lblSupportingEvidence
        '
        Me.lblSupportingEvidence.AutoSize = True
        Me.lblSupportingEvidence.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupportingEvidence.Location = New System.Drawing.Point(25, 375)
        Me.lblSupportingEvidence.Name = "lblSupportingEvidence"
        Me.lblSupportingEvidence.Size = New System.Drawing.Size(295, 20)
        Me.lblSupportingEvidence.TabIndex = 39
        Me.lblSupportingEvidence.Text = "Supporting Evidence for Late Submission"
        '
        'txtExceptionalReasonOther
        '
        Me.txtExceptionalReasonOther.Location = New System.Drawing.Point(29, 472)
        Me.txtExceptionalReasonOther.Multiline = True
        Me.txtExceptionalReasonOther.Name = "txtExceptionalReasonOther"
        Me.txtExceptionalReasonOther.Size = New System.Drawing.Size(398, 91)
        Me.txtExceptionalReasonOther.TabIndex = 38
        '
        'lblExceptionalCircumstance
        '
        Me.lblExceptionalCircumstance.AutoSize = True
        Me.lblExceptionalCircumstance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExceptionalCircumstance.Location = New System.Drawing.Point(29, 407)
        Me.lblExceptionalCircumstance.Name = "lblExceptionalCircumstance"
        Me.lblExceptionalCircumstance.Size = New System.Drawing.Size(184, 15)
        Me.lblExceptionalCircumstance.TabIndex = 37
        Me.lblExceptionalCircumstance.Text = "Exceptional Circumstance Reason"
        '
        'lblExceptionalCircumstanceReason
        '
        Me.lblExceptionalCircumstanceReason.AutoSize = True
        Me.lblExceptionalCircumstanceReason.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExceptionalCircumstanceReason.Location = New System.Drawing.Point(26, 454)
        Me.lblExceptionalCircumstanceReason.Name = "lblExceptionalCircumstanceReason"
        Me.lblExceptionalCircumstanceReason.Size = New System.Drawing.Size(45, 15)
        Me.lblExceptionalCircumstanceReason.TabIndex = 36
        Me.lblExceptionalCircumstanceReason.Text = "Reason"
        '
        'cboxExceptionalCircumstanceReason
        '
        Me.cboxExceptionalCircumstanceReason.FormattingEnabled = True
        Me.cboxExceptionalCircumstanceReason.Location = New System.Drawing.Point(29, 424)
        Me.cboxExceptionalCircumstanceReason.Name = "cboxExceptionalCircumstanceReason"
        Me.cboxExceptionalCircumstanceReason.Size = New System.Drawing.Size(398, 23)
        Me.cboxExceptionalCircumstanceReason.TabIndex = 35
        '
        'ctrlSupportingDocuments
        '
        Me.ctrlSupportingDocuments.AutoSize = True
        Me.ctrlSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctrlSupportingDocuments.IsUploadedDocumentsVisible = False
        Me.ctrlSupportingDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ctrlSupportingDocuments.Name = "ctrlSupportingDocuments"
        Me.ctrlSupportingDocuments.ShowUploadDocumentButton = False
        Me.ctrlSupportingDocuments.Size = New System.Drawing.Size(958, 639)
        Me.ctrlSupportingDocuments.TabIndex = 0
        '
        'tpCertificate
        '
        Me.tpCertificate.Controls.Add(Me.FlowLayoutPanel1)
        Me.tpCertificate.Location = New System.Drawing.Point(4, 24)
        Me.tpCertificate.Name = "tpCertificate"
        Me.tpCertificate.Padding = New System.Windows.Forms.Padding(3)
        Me.tpCertificate.Size = New System.Drawing.Size(964, 645)
        Me.tpCertificate.TabIndex = 0
        Me.tpCertificate.Text = "Certificate"
        Me.tpCertificate.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.lblChildDetailsHeader)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnChildDetails)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCertificateDetailsHeader)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnCertificateDetails)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnStateTerritory)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblRiskReasonsHeader)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkListRiskReasons)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(958, 639)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'lblChildDetailsHeader
        '
        Me.lblChildDetailsHeader.AutoSize = True
        Me.lblChildDetailsHeader.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildDetailsHeader.Location = New System.Drawing.Point(3, 0)
        Me.lblChildDetailsHeader.Name = "lblChildDetailsHeader"
        Me.lblChildDetailsHeader.Size = New System.Drawing.Size(96, 20)
        Me.lblChildDetailsHeader.TabIndex = 2
        Me.lblChildDetailsHeader.Text = "Child Details"
        '
        'pnChildDetails
        '
        Me.pnChildDetails.Controls.Add(Me.txtChildEnrolmentId)
        Me.pnChildDetails.Controls.Add(Me.lblChildEnrolmentId)
        Me.pnChildDetails.Controls.Add(Me.btnLocateChild)
        Me.pnChildDetails.Controls.Add(Me.txtChildDateOfBirth)
        Me.pnChildDetails.Controls.Add(Me.Label4)
        Me.pnChildDetails.Controls.Add(Me.txtChildCrn)
        Me.pnChildDetails.Controls.Add(Me.Label3)
        Me.pnChildDetails.Controls.Add(Me.txtChildName)
        Me.pnChildDetails.Controls.Add(Me.Label2)
        Me.pnChildDetails.Location = New System.Drawing.Point(3, 23)
        Me.pnChildDetails.Name = "pnChildDetails"
        Me.pnChildDetails.Size = New System.Drawing.Size(952, 53)
        Me.pnChildDetails.TabIndex = 1
        '
        'txtChildEnrolmentId
        '
        Me.txtChildEnrolmentId.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildEnrolmentId.Location = New System.Drawing.Point(662, 20)
        Me.txtChildEnrolmentId.Name = "txtChildEnrolmentId"
        Me.txtChildEnrolmentId.ReadOnly = True
        Me.txtChildEnrolmentId.Size = New System.Drawing.Size(121, 23)
        Me.txtChildEnrolmentId.TabIndex = 7
        Me.txtChildEnrolmentId.Visible = False
        '
        'lblChildEnrolmentId
        '
        Me.lblChildEnrolmentId.AutoSize = True
        Me.lblChildEnrolmentId.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildEnrolmentId.Location = New System.Drawing.Point(662, 4)
        Me.lblChildEnrolmentId.Name = "lblChildEnrolmentId"
        Me.lblChildEnrolmentId.Size = New System.Drawing.Size(78, 15)
        Me.lblChildEnrolmentId.TabIndex = 6
        Me.lblChildEnrolmentId.Text = "Enrolment ID"
        Me.lblChildEnrolmentId.Visible = False
        '
        'btnLocateChild
        '
        Me.btnLocateChild.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocateChild.Location = New System.Drawing.Point(795, 5)
        Me.btnLocateChild.Name = "btnLocateChild"
        Me.btnLocateChild.Size = New System.Drawing.Size(144, 38)
        Me.btnLocateChild.TabIndex = 0
        Me.btnLocateChild.Text = "Locate Child"
        Me.btnLocateChild.UseVisualStyleBackColor = True
        '
        'txtChildDateOfBirth
        '
        Me.txtChildDateOfBirth.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildDateOfBirth.Location = New System.Drawing.Point(535, 20)
        Me.txtChildDateOfBirth.Name = "txtChildDateOfBirth"
        Me.txtChildDateOfBirth.ReadOnly = True
        Me.txtChildDateOfBirth.Size = New System.Drawing.Size(121, 23)
        Me.txtChildDateOfBirth.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(535, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Date of Birth"
        '
        'txtChildCrn
        '
        Me.txtChildCrn.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildCrn.Location = New System.Drawing.Point(408, 20)
        Me.txtChildCrn.Name = "txtChildCrn"
        Me.txtChildCrn.ReadOnly = True
        Me.txtChildCrn.Size = New System.Drawing.Size(121, 23)
        Me.txtChildCrn.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(408, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "CRN"
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.Location = New System.Drawing.Point(5, 20)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(397, 23)
        Me.txtChildName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Child Name"
        '
        'lblCertificateDetailsHeader
        '
        Me.lblCertificateDetailsHeader.AutoSize = True
        Me.lblCertificateDetailsHeader.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCertificateDetailsHeader.Location = New System.Drawing.Point(3, 79)
        Me.lblCertificateDetailsHeader.Name = "lblCertificateDetailsHeader"
        Me.lblCertificateDetailsHeader.Size = New System.Drawing.Size(133, 20)
        Me.lblCertificateDetailsHeader.TabIndex = 3
        Me.lblCertificateDetailsHeader.Text = "Certificate Details"
        '
        'pnCertificateDetails
        '
        Me.pnCertificateDetails.Controls.Add(Me.chkIsEvidenceHeld)
        Me.pnCertificateDetails.Controls.Add(Me.Label6)
        Me.pnCertificateDetails.Controls.Add(Me.cboxWeekAtRisk)
        Me.pnCertificateDetails.Controls.Add(Me.dtpCertificateStartDate)
        Me.pnCertificateDetails.Controls.Add(Me.Label5)
        Me.pnCertificateDetails.Location = New System.Drawing.Point(3, 102)
        Me.pnCertificateDetails.Name = "pnCertificateDetails"
        Me.pnCertificateDetails.Size = New System.Drawing.Size(952, 49)
        Me.pnCertificateDetails.TabIndex = 4
        '
        'chkIsEvidenceHeld
        '
        Me.chkIsEvidenceHeld.AutoSize = True
        Me.chkIsEvidenceHeld.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsEvidenceHeld.Location = New System.Drawing.Point(318, 22)
        Me.chkIsEvidenceHeld.Name = "chkIsEvidenceHeld"
        Me.chkIsEvidenceHeld.Size = New System.Drawing.Size(118, 19)
        Me.chkIsEvidenceHeld.TabIndex = 5
        Me.chkIsEvidenceHeld.Text = "Is Evidence Held?"
        Me.chkIsEvidenceHeld.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(169, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 15)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Week(s) at Risk"
        '
        'cboxWeekAtRisk
        '
        Me.cboxWeekAtRisk.FormattingEnabled = True
        Me.cboxWeekAtRisk.Location = New System.Drawing.Point(169, 22)
        Me.cboxWeekAtRisk.Name = "cboxWeekAtRisk"
        Me.cboxWeekAtRisk.Size = New System.Drawing.Size(121, 23)
        Me.cboxWeekAtRisk.TabIndex = 3
        '
        'dtpCertificateStartDate
        '
        Me.dtpCertificateStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCertificateStartDate.Location = New System.Drawing.Point(4, 22)
        Me.dtpCertificateStartDate.Name = "dtpCertificateStartDate"
        Me.dtpCertificateStartDate.Size = New System.Drawing.Size(142, 23)
        Me.dtpCertificateStartDate.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(5, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 15)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Start Date (monday date)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 154)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "State Territory"
        '
        'pnStateTerritory
        '
        Me.pnStateTerritory.Controls.Add(Me.txtStatePhoneNumber)
        Me.pnStateTerritory.Controls.Add(Me.txtStateEmail)
        Me.pnStateTerritory.Controls.Add(Me.Label16)
        Me.pnStateTerritory.Controls.Add(Me.txtStateReferenceNumber)
        Me.pnStateTerritory.Controls.Add(Me.Label15)
        Me.pnStateTerritory.Controls.Add(Me.Label14)
        Me.pnStateTerritory.Controls.Add(Me.txtStateContactNameId)
        Me.pnStateTerritory.Controls.Add(Me.Label13)
        Me.pnStateTerritory.Controls.Add(Me.txtNotifiedByLastName)
        Me.pnStateTerritory.Controls.Add(Me.txtNotifiedByFirstName)
        Me.pnStateTerritory.Controls.Add(Me.lblLastName)
        Me.pnStateTerritory.Controls.Add(Me.lblNotifiedByFirstName)
        Me.pnStateTerritory.Controls.Add(Me.txtObservations)
        Me.pnStateTerritory.Controls.Add(Me.lblObservations)
        Me.pnStateTerritory.Controls.Add(Me.txtOrganisationName)
        Me.pnStateTerritory.Controls.Add(Me.Label9)
        Me.pnStateTerritory.Controls.Add(Me.cboxBodyType)
        Me.pnStateTerritory.Controls.Add(Me.Label8)
        Me.pnStateTerritory.Controls.Add(Me.dtpDateNoticeGiven)
        Me.pnStateTerritory.Controls.Add(Me.lblDateNoticeGiven)
        Me.pnStateTerritory.Controls.Add(Me.chkNoticeToStateStateTerritory)
        Me.pnStateTerritory.Controls.Add(Me.chkNotifiedByStateTerritory)
        Me.pnStateTerritory.Location = New System.Drawing.Point(3, 177)
        Me.pnStateTerritory.Name = "pnStateTerritory"
        Me.pnStateTerritory.Size = New System.Drawing.Size(952, 219)
        Me.pnStateTerritory.TabIndex = 6
        '
        'txtStateEmail
        '
        Me.txtStateEmail.Location = New System.Drawing.Point(249, 189)
        Me.txtStateEmail.MaxLength = 255
        Me.txtStateEmail.Name = "txtStateEmail"
        Me.txtStateEmail.Size = New System.Drawing.Size(235, 23)
        Me.txtStateEmail.TabIndex = 27
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(246, 171)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 15)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "E-mail address"
        '
        'txtStateReferenceNumber
        '
        Me.txtStateReferenceNumber.Location = New System.Drawing.Point(249, 145)
        Me.txtStateReferenceNumber.MaxLength = 255
        Me.txtStateReferenceNumber.Name = "txtStateReferenceNumber"
        Me.txtStateReferenceNumber.Size = New System.Drawing.Size(235, 23)
        Me.txtStateReferenceNumber.TabIndex = 25
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(246, 127)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 15)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Reference Number"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(5, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 15)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Phone number"
        '
        'txtStateContactNameId
        '
        Me.txtStateContactNameId.Location = New System.Drawing.Point(8, 145)
        Me.txtStateContactNameId.MaxLength = 255
        Me.txtStateContactNameId.Name = "txtStateContactNameId"
        Me.txtStateContactNameId.Size = New System.Drawing.Size(235, 23)
        Me.txtStateContactNameId.TabIndex = 21
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 127)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(137, 15)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "State Contact Name / ID"
        '
        'txtNotifiedByLastName
        '
        Me.txtNotifiedByLastName.Location = New System.Drawing.Point(622, 24)
        Me.txtNotifiedByLastName.MaxLength = 255
        Me.txtNotifiedByLastName.Name = "txtNotifiedByLastName"
        Me.txtNotifiedByLastName.Size = New System.Drawing.Size(123, 23)
        Me.txtNotifiedByLastName.TabIndex = 19
        '
        'txtNotifiedByFirstName
        '
        Me.txtNotifiedByFirstName.Location = New System.Drawing.Point(493, 24)
        Me.txtNotifiedByFirstName.MaxLength = 255
        Me.txtNotifiedByFirstName.Name = "txtNotifiedByFirstName"
        Me.txtNotifiedByFirstName.Size = New System.Drawing.Size(123, 23)
        Me.txtNotifiedByFirstName.TabIndex = 18
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastName.Location = New System.Drawing.Point(622, 7)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(63, 15)
        Me.lblLastName.TabIndex = 17
        Me.lblLastName.Text = "Last Name"
        '
        'lblNotifiedByFirstName
        '
        Me.lblNotifiedByFirstName.AutoSize = True
        Me.lblNotifiedByFirstName.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotifiedByFirstName.Location = New System.Drawing.Point(490, 7)
        Me.lblNotifiedByFirstName.Name = "lblNotifiedByFirstName"
        Me.lblNotifiedByFirstName.Size = New System.Drawing.Size(126, 15)
        Me.lblNotifiedByFirstName.TabIndex = 16
        Me.lblNotifiedByFirstName.Text = "Notified By First Name"
        '
        'txtObservations
        '
        Me.txtObservations.Location = New System.Drawing.Point(493, 71)
        Me.txtObservations.MaxLength = 1000
        Me.txtObservations.Multiline = True
        Me.txtObservations.Name = "txtObservations"
        Me.txtObservations.Size = New System.Drawing.Size(446, 141)
        Me.txtObservations.TabIndex = 15
        '
        'lblObservations
        '
        Me.lblObservations.AutoSize = True
        Me.lblObservations.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObservations.Location = New System.Drawing.Point(490, 53)
        Me.lblObservations.Name = "lblObservations"
        Me.lblObservations.Size = New System.Drawing.Size(76, 15)
        Me.lblObservations.TabIndex = 14
        Me.lblObservations.Text = "Observations"
        '
        'txtOrganisationName
        '
        Me.txtOrganisationName.Location = New System.Drawing.Point(249, 72)
        Me.txtOrganisationName.MaxLength = 255
        Me.txtOrganisationName.Name = "txtOrganisationName"
        Me.txtOrganisationName.Size = New System.Drawing.Size(235, 23)
        Me.txtOrganisationName.TabIndex = 13
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(246, 53)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 15)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Organisation Name"
        '
        'cboxBodyType
        '
        Me.cboxBodyType.FormattingEnabled = True
        Me.cboxBodyType.Location = New System.Drawing.Point(8, 72)
        Me.cboxBodyType.Name = "cboxBodyType"
        Me.cboxBodyType.Size = New System.Drawing.Size(235, 23)
        Me.cboxBodyType.TabIndex = 11
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(5, 53)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 15)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Body Type"
        '
        'dtpDateNoticeGiven
        '
        Me.dtpDateNoticeGiven.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateNoticeGiven.Location = New System.Drawing.Point(751, 24)
        Me.dtpDateNoticeGiven.Name = "dtpDateNoticeGiven"
        Me.dtpDateNoticeGiven.Size = New System.Drawing.Size(105, 23)
        Me.dtpDateNoticeGiven.TabIndex = 9
        '
        'lblDateNoticeGiven
        '
        Me.lblDateNoticeGiven.AutoSize = True
        Me.lblDateNoticeGiven.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateNoticeGiven.Location = New System.Drawing.Point(746, 6)
        Me.lblDateNoticeGiven.Name = "lblDateNoticeGiven"
        Me.lblDateNoticeGiven.Size = New System.Drawing.Size(103, 15)
        Me.lblDateNoticeGiven.TabIndex = 8
        Me.lblDateNoticeGiven.Text = "Date Notice Given"
        '
        'chkNoticeToStateStateTerritory
        '
        Me.chkNoticeToStateStateTerritory.AutoSize = True
        Me.chkNoticeToStateStateTerritory.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoticeToStateStateTerritory.Location = New System.Drawing.Point(8, 28)
        Me.chkNoticeToStateStateTerritory.Name = "chkNoticeToStateStateTerritory"
        Me.chkNoticeToStateStateTerritory.Size = New System.Drawing.Size(361, 19)
        Me.chkNoticeToStateStateTerritory.TabIndex = 7
        Me.chkNoticeToStateStateTerritory.Text = "Has a notice to an appropriate State/Territory Body been made?"
        Me.chkNoticeToStateStateTerritory.UseVisualStyleBackColor = True
        '
        'chkNotifiedByStateTerritory
        '
        Me.chkNotifiedByStateTerritory.AutoSize = True
        Me.chkNotifiedByStateTerritory.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotifiedByStateTerritory.Location = New System.Drawing.Point(8, 3)
        Me.chkNotifiedByStateTerritory.Name = "chkNotifiedByStateTerritory"
        Me.chkNotifiedByStateTerritory.Size = New System.Drawing.Size(422, 19)
        Me.chkNotifiedByStateTerritory.TabIndex = 6
        Me.chkNotifiedByStateTerritory.Text = "Was provider notified of child's risk by an appropriate State/Territory body?"
        Me.chkNotifiedByStateTerritory.UseVisualStyleBackColor = True
        '
        'lblRiskReasonsHeader
        '
        Me.lblRiskReasonsHeader.AutoSize = True
        Me.lblRiskReasonsHeader.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiskReasonsHeader.Location = New System.Drawing.Point(3, 399)
        Me.lblRiskReasonsHeader.Name = "lblRiskReasonsHeader"
        Me.lblRiskReasonsHeader.Size = New System.Drawing.Size(100, 20)
        Me.lblRiskReasonsHeader.TabIndex = 7
        Me.lblRiskReasonsHeader.Text = "Risk Reasons"
        '
        'chkListRiskReasons
        '
        Me.chkListRiskReasons.CheckOnClick = True
        Me.chkListRiskReasons.FormattingEnabled = True
        Me.chkListRiskReasons.Location = New System.Drawing.Point(3, 422)
        Me.chkListRiskReasons.Name = "chkListRiskReasons"
        Me.chkListRiskReasons.Size = New System.Drawing.Size(952, 202)
        Me.chkListRiskReasons.TabIndex = 8
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpCertificate)
        Me.tcMain.Controls.Add(Me.tpSupportingDocuments)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.Location = New System.Drawing.Point(5, 5)
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(972, 673)
        Me.tcMain.TabIndex = 1
        '
        'frmCWBCertificateDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 740)
        Me.Controls.Add(Me.tcMain)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCWBCertificateDetails"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Child Wellbeing Certificate Details"
        Me.pnBottom.ResumeLayout(False)
        Me.tpSupportingDocuments.ResumeLayout(False)
        Me.tpSupportingDocuments.PerformLayout()
        Me.tpCertificate.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.pnChildDetails.ResumeLayout(False)
        Me.pnChildDetails.PerformLayout()
        Me.pnCertificateDetails.ResumeLayout(False)
        Me.pnCertificateDetails.PerformLayout()
        Me.pnStateTerritory.ResumeLayout(False)
        Me.pnStateTerritory.PerformLayout()
        Me.tcMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnBottom As Panel
    Friend WithEvents chkDeclaration As CheckBox
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSubmit As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents tpSupportingDocuments As TabPage
    Friend WithEvents lblSupportingEvidence As Label
    Friend WithEvents txtExceptionalReasonOther As TextBox
    Friend WithEvents lblExceptionalCircumstance As Label
    Friend WithEvents lblExceptionalCircumstanceReason As Label
    Friend WithEvents cboxExceptionalCircumstanceReason As ComboBox
    Friend WithEvents ctrlSupportingDocuments As ucCCSSupportingDocuments
    Friend WithEvents tpCertificate As TabPage
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents lblChildDetailsHeader As Label
    Friend WithEvents pnChildDetails As Panel
    Friend WithEvents txtChildEnrolmentId As TextBox
    Friend WithEvents lblChildEnrolmentId As Label
    Friend WithEvents btnLocateChild As Button
    Friend WithEvents txtChildDateOfBirth As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtChildCrn As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblCertificateDetailsHeader As Label
    Friend WithEvents pnCertificateDetails As Panel
    Friend WithEvents chkIsEvidenceHeld As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents cboxWeekAtRisk As ComboBox
    Friend WithEvents dtpCertificateStartDate As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents pnStateTerritory As Panel
    Friend WithEvents txtStatePhoneNumber As MaskedTextBox
    Friend WithEvents txtStateEmail As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtStateReferenceNumber As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtStateContactNameId As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtNotifiedByLastName As TextBox
    Friend WithEvents txtNotifiedByFirstName As TextBox
    Friend WithEvents lblLastName As Label
    Friend WithEvents lblNotifiedByFirstName As Label
    Friend WithEvents txtObservations As TextBox
    Friend WithEvents lblObservations As Label
    Friend WithEvents txtOrganisationName As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cboxBodyType As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents dtpDateNoticeGiven As DateTimePicker
    Friend WithEvents lblDateNoticeGiven As Label
    Friend WithEvents chkNoticeToStateStateTerritory As CheckBox
    Friend WithEvents chkNotifiedByStateTerritory As CheckBox
    Friend WithEvents lblRiskReasonsHeader As Label
    Friend WithEvents chkListRiskReasons As CheckedListBox
    Friend WithEvents tcMain As TabControl
End Class
