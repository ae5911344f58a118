<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmISSViewer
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCaseDetails = New System.Windows.Forms.DataGridView()
        Me.ISCaseID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseStartDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseEndDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Break1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildFirstName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildLastName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Break2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IARegion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IAOrgName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISReviewDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IPFirstname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IPLastname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AllowedNonFTFHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NonFTFHoursBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseStartDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseEndDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseTypeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISReviewDateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentIDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CareEnviromentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CareProvision = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSourceCaseID = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsISS = New EVNEFEN.dsISS()
        Me.butAll = New System.Windows.Forms.Button()
        Me.dgvCaseHours = New System.Windows.Forms.DataGridView()
        Me.ISCaseIDDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FACSIAEnrolmentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayOfCare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PaymentType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DayHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCaseDaysViewerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblDays = New System.Windows.Forms.Label()
        Me.dgvSupportHours = New System.Windows.Forms.DataGridView()
        Me.ISCaseIDDataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PeriodDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HoursDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToleranceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BalanceDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ISCasePaymentTypeViewerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblSupportHours = New System.Windows.Forms.Label()
        Me.lblCaseIDs = New System.Windows.Forms.Label()
        Me.ISCaseDaysViewerTableAdapter = New EVNEFEN.dsISSTableAdapters.ISCaseDaysViewerTableAdapter()
        Me.ISCasePaymentTypeViewerTableAdapter = New EVNEFEN.dsISSTableAdapters.ISCasePaymentTypeViewerTableAdapter()
        Me.ISCaseViewerTableAdapter = New EVNEFEN.dsISSTableAdapters.ISCaseViewerTableAdapter()
        CType(Me.dgvCaseDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceCaseID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsISS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCaseHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ISCaseDaysViewerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSupportHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ISCasePaymentTypeViewerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCaseDetails
        '
        Me.dgvCaseDetails.AllowUserToAddRows = False
        Me.dgvCaseDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCaseDetails.AutoGenerateColumns = False
        Me.dgvCaseDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ISCaseID, Me.EnrolmentType, Me.ISCaseStartDate, Me.ISCaseEndDate, Me.Status, Me.Break1, Me.EnrolmentID, Me.DataGridViewTextBoxColumn2, Me.EnrolmentStatus, Me.ChildFirstName, Me.ChildLastName, Me.Break2, Me.IARegion, Me.IAOrgName, Me.ISCaseType, Me.ISReviewDate, Me.IPFirstname, Me.IPLastname, Me.AllowedNonFTFHours, Me.NonFTFHoursBalance, Me.ISCaseIDDataGridViewTextBoxColumn, Me.ISCaseStartDateDataGridViewTextBoxColumn, Me.ISCaseEndDateDataGridViewTextBoxColumn, Me.ISCaseTypeDataGridViewTextBoxColumn, Me.ISReviewDateDataGridViewTextBoxColumn, Me.StatusDataGridViewTextBoxColumn, Me.EnrolmentIDDataGridViewTextBoxColumn, Me.CareEnviromentName, Me.CareProvision})
        Me.dgvCaseDetails.DataSource = Me.BindingSourceCaseID
        Me.dgvCaseDetails.Location = New System.Drawing.Point(12, 42)
        Me.dgvCaseDetails.MultiSelect = False
        Me.dgvCaseDetails.Name = "dgvCaseDetails"
        Me.dgvCaseDetails.ReadOnly = True
        Me.dgvCaseDetails.RowHeadersVisible = False
        Me.dgvCaseDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCaseDetails.Size = New System.Drawing.Size(1205, 407)
        Me.dgvCaseDetails.TabIndex = 0
        '
        'ISCaseID
        '
        Me.ISCaseID.DataPropertyName = "ISCaseID"
        Me.ISCaseID.HeaderText = "Case ID"
        Me.ISCaseID.Name = "ISCaseID"
        Me.ISCaseID.ReadOnly = True
        Me.ISCaseID.Width = 80
        '
        'EnrolmentType
        '
        Me.EnrolmentType.DataPropertyName = "EnrolmentType"
        Me.EnrolmentType.HeaderText = "EnrolmentType"
        Me.EnrolmentType.Name = "EnrolmentType"
        Me.EnrolmentType.ReadOnly = True
        '
        'ISCaseStartDate
        '
        Me.ISCaseStartDate.DataPropertyName = "ISCaseStartDate"
        Me.ISCaseStartDate.HeaderText = "Start Date"
        Me.ISCaseStartDate.Name = "ISCaseStartDate"
        Me.ISCaseStartDate.ReadOnly = True
        Me.ISCaseStartDate.Width = 80
        '
        'ISCaseEndDate
        '
        Me.ISCaseEndDate.DataPropertyName = "ISCaseEndDate"
        Me.ISCaseEndDate.HeaderText = "End Date"
        Me.ISCaseEndDate.Name = "ISCaseEndDate"
        Me.ISCaseEndDate.ReadOnly = True
        Me.ISCaseEndDate.Width = 80
        '
        'Status
        '
        Me.Status.DataPropertyName = "Status"
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Width = 90
        '
        'Break1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Break1.DefaultCellStyle = DataGridViewCellStyle1
        Me.Break1.HeaderText = "Break1"
        Me.Break1.Name = "Break1"
        Me.Break1.ReadOnly = True
        Me.Break1.Width = 5
        '
        'EnrolmentID
        '
        Me.EnrolmentID.DataPropertyName = "EnrolmentID"
        Me.EnrolmentID.HeaderText = "Enrol ID"
        Me.EnrolmentID.Name = "EnrolmentID"
        Me.EnrolmentID.ReadOnly = True
        Me.EnrolmentID.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "EnrolmentType"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Enrol Type"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'EnrolmentStatus
        '
        Me.EnrolmentStatus.DataPropertyName = "EnrolmentStatus"
        Me.EnrolmentStatus.HeaderText = "Enrol Status"
        Me.EnrolmentStatus.Name = "EnrolmentStatus"
        Me.EnrolmentStatus.ReadOnly = True
        Me.EnrolmentStatus.Width = 80
        '
        'ChildFirstName
        '
        Me.ChildFirstName.DataPropertyName = "ChildFirstName"
        Me.ChildFirstName.HeaderText = "First Name"
        Me.ChildFirstName.Name = "ChildFirstName"
        Me.ChildFirstName.ReadOnly = True
        '
        'ChildLastName
        '
        Me.ChildLastName.DataPropertyName = "ChildLastName"
        Me.ChildLastName.HeaderText = "Surname"
        Me.ChildLastName.Name = "ChildLastName"
        Me.ChildLastName.ReadOnly = True
        '
        'Break2
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Break2.DefaultCellStyle = DataGridViewCellStyle2
        Me.Break2.HeaderText = "Break2"
        Me.Break2.Name = "Break2"
        Me.Break2.ReadOnly = True
        Me.Break2.Width = 5
        '
        'IARegion
        '
        Me.IARegion.DataPropertyName = "IARegion"
        Me.IARegion.HeaderText = "Region"
        Me.IARegion.Name = "IARegion"
        Me.IARegion.ReadOnly = True
        '
        'IAOrgName
        '
        Me.IAOrgName.DataPropertyName = "IAOrgName"
        Me.IAOrgName.HeaderText = "Organisation"
        Me.IAOrgName.Name = "IAOrgName"
        Me.IAOrgName.ReadOnly = True
        '
        'ISCaseType
        '
        Me.ISCaseType.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ISCaseType.DataPropertyName = "ISCaseType"
        Me.ISCaseType.HeaderText = "Type"
        Me.ISCaseType.Name = "ISCaseType"
        Me.ISCaseType.ReadOnly = True
        Me.ISCaseType.Width = 56
        '
        'ISReviewDate
        '
        Me.ISReviewDate.DataPropertyName = "ISReviewDate"
        Me.ISReviewDate.HeaderText = "Review Date"
        Me.ISReviewDate.Name = "ISReviewDate"
        Me.ISReviewDate.ReadOnly = True
        Me.ISReviewDate.Width = 80
        '
        'IPFirstname
        '
        Me.IPFirstname.DataPropertyName = "IPFirstname"
        Me.IPFirstname.HeaderText = "Facilitator Firstname"
        Me.IPFirstname.Name = "IPFirstname"
        Me.IPFirstname.ReadOnly = True
        '
        'IPLastname
        '
        Me.IPLastname.DataPropertyName = "IPLastname"
        Me.IPLastname.HeaderText = "Facilitator Lastname"
        Me.IPLastname.Name = "IPLastname"
        Me.IPLastname.ReadOnly = True
        '
        'AllowedNonFTFHours
        '
        Me.AllowedNonFTFHours.DataPropertyName = "AllowedNonFTFHours"
        Me.AllowedNonFTFHours.HeaderText = "Non FTF Hours"
        Me.AllowedNonFTFHours.Name = "AllowedNonFTFHours"
        Me.AllowedNonFTFHours.ReadOnly = True
        Me.AllowedNonFTFHours.Width = 80
        '
        'NonFTFHoursBalance
        '
        Me.NonFTFHoursBalance.DataPropertyName = "NonFTFHoursBalance"
        Me.NonFTFHoursBalance.HeaderText = "Non FTF Balance"
        Me.NonFTFHoursBalance.Name = "NonFTFHoursBalance"
        Me.NonFTFHoursBalance.ReadOnly = True
        Me.NonFTFHoursBalance.Width = 80
        '
        'ISCaseIDDataGridViewTextBoxColumn
        '
        Me.ISCaseIDDataGridViewTextBoxColumn.DataPropertyName = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn.HeaderText = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn.Name = "ISCaseIDDataGridViewTextBoxColumn"
        Me.ISCaseIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.ISCaseIDDataGridViewTextBoxColumn.Visible = False
        '
        'ISCaseStartDateDataGridViewTextBoxColumn
        '
        Me.ISCaseStartDateDataGridViewTextBoxColumn.DataPropertyName = "ISCaseStartDate"
        Me.ISCaseStartDateDataGridViewTextBoxColumn.HeaderText = "ISCaseStartDate"
        Me.ISCaseStartDateDataGridViewTextBoxColumn.Name = "ISCaseStartDateDataGridViewTextBoxColumn"
        Me.ISCaseStartDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.ISCaseStartDateDataGridViewTextBoxColumn.Visible = False
        '
        'ISCaseEndDateDataGridViewTextBoxColumn
        '
        Me.ISCaseEndDateDataGridViewTextBoxColumn.DataPropertyName = "ISCaseEndDate"
        Me.ISCaseEndDateDataGridViewTextBoxColumn.HeaderText = "ISCaseEndDate"
        Me.ISCaseEndDateDataGridViewTextBoxColumn.Name = "ISCaseEndDateDataGridViewTextBoxColumn"
        Me.ISCaseEndDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.ISCaseEndDateDataGridViewTextBoxColumn.Visible = False
        '
        'ISCaseTypeDataGridViewTextBoxColumn
        '
        Me.ISCaseTypeDataGridViewTextBoxColumn.DataPropertyName = "ISCaseType"
        Me.ISCaseTypeDataGridViewTextBoxColumn.HeaderText = "ISCaseType"
        Me.ISCaseTypeDataGridViewTextBoxColumn.Name = "ISCaseTypeDataGridViewTextBoxColumn"
        Me.ISCaseTypeDataGridViewTextBoxColumn.ReadOnly = True
        Me.ISCaseTypeDataGridViewTextBoxColumn.Visible = False
        '
        'ISReviewDateDataGridViewTextBoxColumn
        '
        Me.ISReviewDateDataGridViewTextBoxColumn.DataPropertyName = "ISReviewDate"
        Me.ISReviewDateDataGridViewTextBoxColumn.HeaderText = "ISReviewDate"
        Me.ISReviewDateDataGridViewTextBoxColumn.Name = "ISReviewDateDataGridViewTextBoxColumn"
        Me.ISReviewDateDataGridViewTextBoxColumn.ReadOnly = True
        Me.ISReviewDateDataGridViewTextBoxColumn.Visible = False
        '
        'StatusDataGridViewTextBoxColumn
        '
        Me.StatusDataGridViewTextBoxColumn.DataPropertyName = "Status"
        Me.StatusDataGridViewTextBoxColumn.HeaderText = "Status"
        Me.StatusDataGridViewTextBoxColumn.Name = "StatusDataGridViewTextBoxColumn"
        Me.StatusDataGridViewTextBoxColumn.ReadOnly = True
        Me.StatusDataGridViewTextBoxColumn.Visible = False
        '
        'EnrolmentIDDataGridViewTextBoxColumn
        '
        Me.EnrolmentIDDataGridViewTextBoxColumn.DataPropertyName = "EnrolmentID"
        Me.EnrolmentIDDataGridViewTextBoxColumn.HeaderText = "EnrolmentID"
        Me.EnrolmentIDDataGridViewTextBoxColumn.Name = "EnrolmentIDDataGridViewTextBoxColumn"
        Me.EnrolmentIDDataGridViewTextBoxColumn.ReadOnly = True
        Me.EnrolmentIDDataGridViewTextBoxColumn.Visible = False
        '
        'CareEnviromentName
        '
        Me.CareEnviromentName.DataPropertyName = "CareEnviromentName"
        Me.CareEnviromentName.HeaderText = "CareEnviromentName"
        Me.CareEnviromentName.Name = "CareEnviromentName"
        Me.CareEnviromentName.ReadOnly = True
        '
        'CareProvision
        '
        Me.CareProvision.DataPropertyName = "CareProvision"
        Me.CareProvision.HeaderText = "CareProvision"
        Me.CareProvision.Name = "CareProvision"
        Me.CareProvision.ReadOnly = True
        '
        'BindingSourceCaseID
        '
        Me.BindingSourceCaseID.DataMember = "ISCaseViewer"
        Me.BindingSourceCaseID.DataSource = Me.DsISS
        '
        'DsISS
        '
        Me.DsISS.DataSetName = "dsISS"
        Me.DsISS.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'butAll
        '
        Me.butAll.Location = New System.Drawing.Point(226, 5)
        Me.butAll.Name = "butAll"
        Me.butAll.Size = New System.Drawing.Size(90, 31)
        Me.butAll.TabIndex = 12
        Me.butAll.Text = "Show All"
        Me.butAll.UseVisualStyleBackColor = True
        '
        'dgvCaseHours
        '
        Me.dgvCaseHours.AllowUserToAddRows = False
        Me.dgvCaseHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvCaseHours.AutoGenerateColumns = False
        Me.dgvCaseHours.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCaseHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ISCaseIDDataGridViewTextBoxColumn2, Me.FACSIAEnrolmentID, Me.DayOfCare, Me.PaymentType, Me.DayHours})
        Me.dgvCaseHours.DataSource = Me.ISCaseDaysViewerBindingSource
        Me.dgvCaseHours.Location = New System.Drawing.Point(12, 470)
        Me.dgvCaseHours.Name = "dgvCaseHours"
        Me.dgvCaseHours.RowHeadersVisible = False
        Me.dgvCaseHours.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCaseHours.Size = New System.Drawing.Size(304, 186)
        Me.dgvCaseHours.TabIndex = 2
        '
        'ISCaseIDDataGridViewTextBoxColumn2
        '
        Me.ISCaseIDDataGridViewTextBoxColumn2.DataPropertyName = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn2.HeaderText = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn2.Name = "ISCaseIDDataGridViewTextBoxColumn2"
        Me.ISCaseIDDataGridViewTextBoxColumn2.Visible = False
        '
        'FACSIAEnrolmentID
        '
        Me.FACSIAEnrolmentID.DataPropertyName = "FACSIAEnrolmentID"
        Me.FACSIAEnrolmentID.HeaderText = "FACSIAEnrolmentID"
        Me.FACSIAEnrolmentID.Name = "FACSIAEnrolmentID"
        Me.FACSIAEnrolmentID.ReadOnly = True
        Me.FACSIAEnrolmentID.Visible = False
        '
        'DayOfCare
        '
        Me.DayOfCare.DataPropertyName = "DayOfCare"
        Me.DayOfCare.HeaderText = "Day"
        Me.DayOfCare.Name = "DayOfCare"
        Me.DayOfCare.ReadOnly = True
        '
        'PaymentType
        '
        Me.PaymentType.DataPropertyName = "PaymentType"
        Me.PaymentType.HeaderText = "Payment Type"
        Me.PaymentType.Name = "PaymentType"
        Me.PaymentType.ReadOnly = True
        Me.PaymentType.Width = 150
        '
        'DayHours
        '
        Me.DayHours.DataPropertyName = "DayHours"
        Me.DayHours.HeaderText = "DayHours"
        Me.DayHours.Name = "DayHours"
        Me.DayHours.ReadOnly = True
        '
        'ISCaseDaysViewerBindingSource
        '
        Me.ISCaseDaysViewerBindingSource.DataMember = "ISCaseDaysViewer"
        Me.ISCaseDaysViewerBindingSource.DataSource = Me.DsISS
        '
        'lblDays
        '
        Me.lblDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDays.AutoSize = True
        Me.lblDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.Location = New System.Drawing.Point(12, 451)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(38, 15)
        Me.lblDays.TabIndex = 13
        Me.lblDays.Text = "Days"
        '
        'dgvSupportHours
        '
        Me.dgvSupportHours.AllowUserToAddRows = False
        Me.dgvSupportHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvSupportHours.AutoGenerateColumns = False
        Me.dgvSupportHours.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSupportHours.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ISCaseIDDataGridViewTextBoxColumn3, Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn1, Me.PeriodDataGridViewTextBoxColumn, Me.HoursDataGridViewTextBoxColumn, Me.ToleranceDataGridViewTextBoxColumn, Me.BalanceDataGridViewTextBoxColumn})
        Me.dgvSupportHours.DataSource = Me.ISCasePaymentTypeViewerBindingSource
        Me.dgvSupportHours.Location = New System.Drawing.Point(341, 472)
        Me.dgvSupportHours.MultiSelect = False
        Me.dgvSupportHours.Name = "dgvSupportHours"
        Me.dgvSupportHours.ReadOnly = True
        Me.dgvSupportHours.RowHeadersVisible = False
        Me.dgvSupportHours.Size = New System.Drawing.Size(453, 184)
        Me.dgvSupportHours.TabIndex = 14
        '
        'ISCaseIDDataGridViewTextBoxColumn3
        '
        Me.ISCaseIDDataGridViewTextBoxColumn3.DataPropertyName = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn3.HeaderText = "ISCaseID"
        Me.ISCaseIDDataGridViewTextBoxColumn3.Name = "ISCaseIDDataGridViewTextBoxColumn3"
        Me.ISCaseIDDataGridViewTextBoxColumn3.ReadOnly = True
        Me.ISCaseIDDataGridViewTextBoxColumn3.Visible = False
        '
        'FACSIAEnrolmentIDDataGridViewTextBoxColumn2
        '
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2.DataPropertyName = "FACSIAEnrolmentID"
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2.HeaderText = "FACSIAEnrolmentID"
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2.Name = "FACSIAEnrolmentIDDataGridViewTextBoxColumn2"
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2.ReadOnly = True
        Me.FACSIAEnrolmentIDDataGridViewTextBoxColumn2.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "PaymentType"
        Me.DataGridViewTextBoxColumn1.HeaderText = "PaymentType"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'PeriodDataGridViewTextBoxColumn
        '
        Me.PeriodDataGridViewTextBoxColumn.DataPropertyName = "Period"
        Me.PeriodDataGridViewTextBoxColumn.HeaderText = "Period"
        Me.PeriodDataGridViewTextBoxColumn.Name = "PeriodDataGridViewTextBoxColumn"
        Me.PeriodDataGridViewTextBoxColumn.ReadOnly = True
        '
        'HoursDataGridViewTextBoxColumn
        '
        Me.HoursDataGridViewTextBoxColumn.DataPropertyName = "Hours"
        Me.HoursDataGridViewTextBoxColumn.HeaderText = "Hours"
        Me.HoursDataGridViewTextBoxColumn.Name = "HoursDataGridViewTextBoxColumn"
        Me.HoursDataGridViewTextBoxColumn.ReadOnly = True
        Me.HoursDataGridViewTextBoxColumn.Width = 80
        '
        'ToleranceDataGridViewTextBoxColumn
        '
        Me.ToleranceDataGridViewTextBoxColumn.DataPropertyName = "Tolerance"
        Me.ToleranceDataGridViewTextBoxColumn.HeaderText = "Tolerance"
        Me.ToleranceDataGridViewTextBoxColumn.Name = "ToleranceDataGridViewTextBoxColumn"
        Me.ToleranceDataGridViewTextBoxColumn.ReadOnly = True
        Me.ToleranceDataGridViewTextBoxColumn.Width = 80
        '
        'BalanceDataGridViewTextBoxColumn
        '
        Me.BalanceDataGridViewTextBoxColumn.DataPropertyName = "Balance"
        Me.BalanceDataGridViewTextBoxColumn.HeaderText = "Balance"
        Me.BalanceDataGridViewTextBoxColumn.Name = "BalanceDataGridViewTextBoxColumn"
        Me.BalanceDataGridViewTextBoxColumn.ReadOnly = True
        Me.BalanceDataGridViewTextBoxColumn.Width = 80
        '
        'ISCasePaymentTypeViewerBindingSource
        '
        Me.ISCasePaymentTypeViewerBindingSource.DataMember = "ISCasePaymentTypeViewer"
        Me.ISCasePaymentTypeViewerBindingSource.DataSource = Me.DsISS
        '
        'lblSupportHours
        '
        Me.lblSupportHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSupportHours.AutoSize = True
        Me.lblSupportHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupportHours.Location = New System.Drawing.Point(340, 451)
        Me.lblSupportHours.Name = "lblSupportHours"
        Me.lblSupportHours.Size = New System.Drawing.Size(45, 15)
        Me.lblSupportHours.TabIndex = 15
        Me.lblSupportHours.Text = "Hours"
        '
        'lblCaseIDs
        '
        Me.lblCaseIDs.AutoSize = True
        Me.lblCaseIDs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaseIDs.Location = New System.Drawing.Point(18, 16)
        Me.lblCaseIDs.Name = "lblCaseIDs"
        Me.lblCaseIDs.Size = New System.Drawing.Size(88, 15)
        Me.lblCaseIDs.TabIndex = 16
        Me.lblCaseIDs.Text = "Case Details"
        '
        'ISCaseDaysViewerTableAdapter
        '
        Me.ISCaseDaysViewerTableAdapter.ClearBeforeFill = True
        '
        'ISCasePaymentTypeViewerTableAdapter
        '
        Me.ISCasePaymentTypeViewerTableAdapter.ClearBeforeFill = True
        '
        'ISCaseViewerTableAdapter
        '
        Me.ISCaseViewerTableAdapter.ClearBeforeFill = True
        '
        'frmISSViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1237, 668)
        Me.Controls.Add(Me.lblCaseIDs)
        Me.Controls.Add(Me.lblSupportHours)
        Me.Controls.Add(Me.dgvSupportHours)
        Me.Controls.Add(Me.lblDays)
        Me.Controls.Add(Me.butAll)
        Me.Controls.Add(Me.dgvCaseDetails)
        Me.Controls.Add(Me.dgvCaseHours)
        Me.Name = "frmISSViewer"
        Me.Text = "Inclusion Support Services Viewer"
        CType(Me.dgvCaseDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceCaseID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsISS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCaseHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ISCaseDaysViewerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSupportHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ISCasePaymentTypeViewerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvCaseDetails As System.Windows.Forms.DataGridView
    Friend WithEvents BindingSourceCaseID As System.Windows.Forms.BindingSource
    Friend WithEvents DsISS As EVNEFEN.dsISS
    Friend WithEvents butAll As System.Windows.Forms.Button
    Friend WithEvents dgvCaseHours As System.Windows.Forms.DataGridView
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents ISCaseIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FACSIAEnrolmentIDDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayOfCareDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MaximumHrsForSettingDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSupportHours As System.Windows.Forms.DataGridView
    Friend WithEvents lblSupportHours As System.Windows.Forms.Label
    Friend WithEvents ISCaseDaysViewerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ISCaseDaysViewerTableAdapter As EVNEFEN.dsISSTableAdapters.ISCaseDaysViewerTableAdapter
    Friend WithEvents ISCasePaymentTypeViewerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ISCasePaymentTypeViewerTableAdapter As EVNEFEN.dsISSTableAdapters.ISCasePaymentTypeViewerTableAdapter
    Friend WithEvents lblCaseIDs As System.Windows.Forms.Label
    Friend WithEvents ISCaseIDDataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FACSIAEnrolmentIDDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PeriodDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HoursDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToleranceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BalanceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISFFirstnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISFLastnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseSettingDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AllowedNonFTFHoursDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NonFTFHoursBalanceDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FaCSIAEnrolmentIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentStatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StartDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildFirstNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildLastNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISARegionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISAOrganisationNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseViewerTableAdapter As EVNEFEN.dsISSTableAdapters.ISCaseViewerTableAdapter
    Friend WithEvents ISCaseID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseStartDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseEndDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Break1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentStatus As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildFirstName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildLastName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Break2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IARegion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IAOrgName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISReviewDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IPFirstname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IPLastname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AllowedNonFTFHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NonFTFHoursBalance As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseStartDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseEndDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISReviewDateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentIDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CareEnviromentName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CareProvision As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ISCaseIDDataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FACSIAEnrolmentID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayOfCare As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaymentType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DayHours As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
