<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamilyListingAll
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
        Me.chkFamilyNotes = New System.Windows.Forms.CheckBox()
        Me.lblIncludeOnReport = New System.Windows.Forms.Label()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkEmergencyContacts = New System.Windows.Forms.CheckBox()
        Me.chkEnrolmentDetails = New System.Windows.Forms.CheckBox()
        Me.chkChildNames = New System.Windows.Forms.CheckBox()
        Me.chkPersonalDetails = New System.Windows.Forms.CheckBox()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.dgvFamilies = New System.Windows.Forms.DataGridView()
        Me.colFamilyID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGuardiansName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.butSelect = New System.Windows.Forms.Button()
        Me.FamiliesDisplayTableAdapter = New EVNEFEN.dsReportListingsTableAdapters.FamiliesDisplayTableAdapter()
        Me.ClassificationsTableAdapter = New EVNEFEN.dsReportListingsTableAdapters.ClassificationsTableAdapter()
        Me.FamiliesDisplayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsReportListings = New EVNEFEN.dsReportListings()
        Me.ClassificationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.radList1 = New System.Windows.Forms.RadioButton()
        Me.radList2 = New System.Windows.Forms.RadioButton()
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamiliesDisplayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClassificationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkFamilyNotes
        '
        Me.chkFamilyNotes.AutoSize = True
        Me.chkFamilyNotes.Location = New System.Drawing.Point(360, 130)
        Me.chkFamilyNotes.Name = "chkFamilyNotes"
        Me.chkFamilyNotes.Size = New System.Drawing.Size(86, 17)
        Me.chkFamilyNotes.TabIndex = 43
        Me.chkFamilyNotes.Text = "Family Notes"
        Me.chkFamilyNotes.UseVisualStyleBackColor = True
        '
        'lblIncludeOnReport
        '
        Me.lblIncludeOnReport.AutoSize = True
        Me.lblIncludeOnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncludeOnReport.Location = New System.Drawing.Point(355, 35)
        Me.lblIncludeOnReport.Name = "lblIncludeOnReport"
        Me.lblIncludeOnReport.Size = New System.Drawing.Size(109, 13)
        Me.lblIncludeOnReport.TabIndex = 40
        Me.lblIncludeOnReport.Text = "Include on Report"
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Name"
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Name"
        Me.Column1.HeaderText = "Class"
        Me.Column1.Name = "Column1"
        '
        'chkEmergencyContacts
        '
        Me.chkEmergencyContacts.AutoSize = True
        Me.chkEmergencyContacts.Location = New System.Drawing.Point(360, 110)
        Me.chkEmergencyContacts.Name = "chkEmergencyContacts"
        Me.chkEmergencyContacts.Size = New System.Drawing.Size(124, 17)
        Me.chkEmergencyContacts.TabIndex = 35
        Me.chkEmergencyContacts.Text = "Emergency Contacts"
        Me.chkEmergencyContacts.UseVisualStyleBackColor = True
        '
        'chkEnrolmentDetails
        '
        Me.chkEnrolmentDetails.AutoSize = True
        Me.chkEnrolmentDetails.Location = New System.Drawing.Point(359, 170)
        Me.chkEnrolmentDetails.Name = "chkEnrolmentDetails"
        Me.chkEnrolmentDetails.Size = New System.Drawing.Size(108, 17)
        Me.chkEnrolmentDetails.TabIndex = 34
        Me.chkEnrolmentDetails.Text = "Enrolment Details"
        Me.chkEnrolmentDetails.UseVisualStyleBackColor = True
        '
        'chkChildNames
        '
        Me.chkChildNames.AutoSize = True
        Me.chkChildNames.Location = New System.Drawing.Point(360, 150)
        Me.chkChildNames.Name = "chkChildNames"
        Me.chkChildNames.Size = New System.Drawing.Size(85, 17)
        Me.chkChildNames.TabIndex = 33
        Me.chkChildNames.Text = "Child Names"
        Me.chkChildNames.UseVisualStyleBackColor = True
        '
        'chkPersonalDetails
        '
        Me.chkPersonalDetails.AutoSize = True
        Me.chkPersonalDetails.Location = New System.Drawing.Point(359, 53)
        Me.chkPersonalDetails.Name = "chkPersonalDetails"
        Me.chkPersonalDetails.Size = New System.Drawing.Size(102, 17)
        Me.chkPersonalDetails.TabIndex = 32
        Me.chkPersonalDetails.Text = "Personal Details"
        Me.chkPersonalDetails.UseVisualStyleBackColor = True
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintSelected.Location = New System.Drawing.Point(358, 248)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(108, 36)
        Me.btnPrintSelected.TabIndex = 31
        Me.btnPrintSelected.Text = "Print"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'dgvFamilies
        '
        Me.dgvFamilies.AllowUserToAddRows = False
        Me.dgvFamilies.AllowUserToDeleteRows = False
        Me.dgvFamilies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFamilies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFamilyID, Me.colFamilyGuid, Me.colGuardiansName, Me.colSelect})
        Me.dgvFamilies.Location = New System.Drawing.Point(12, 37)
        Me.dgvFamilies.Name = "dgvFamilies"
        Me.dgvFamilies.RowHeadersVisible = False
        Me.dgvFamilies.Size = New System.Drawing.Size(320, 383)
        Me.dgvFamilies.TabIndex = 44
        '
        'colFamilyID
        '
        Me.colFamilyID.DataPropertyName = "ID"
        Me.colFamilyID.HeaderText = "ID"
        Me.colFamilyID.Name = "colFamilyID"
        Me.colFamilyID.Visible = False
        '
        'colFamilyGuid
        '
        Me.colFamilyGuid.DataPropertyName = "FamilyGuid"
        Me.colFamilyGuid.HeaderText = "FamilyGuid"
        Me.colFamilyGuid.Name = "colFamilyGuid"
        Me.colFamilyGuid.Visible = False
        '
        'colGuardiansName
        '
        Me.colGuardiansName.DataPropertyName = "GuardiansName"
        Me.colGuardiansName.HeaderText = "Guardians Name"
        Me.colGuardiansName.Name = "colGuardiansName"
        Me.colGuardiansName.Width = 250
        '
        'colSelect
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.NullValue = False
        Me.colSelect.DefaultCellStyle = DataGridViewCellStyle1
        Me.colSelect.HeaderText = "Select"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Width = 60
        '
        'butSelect
        '
        Me.butSelect.Location = New System.Drawing.Point(251, 1)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(70, 30)
        Me.butSelect.TabIndex = 45
        Me.butSelect.Text = "Select All"
        Me.butSelect.UseVisualStyleBackColor = True
        '
        'FamiliesDisplayTableAdapter
        '
        Me.FamiliesDisplayTableAdapter.ClearBeforeFill = True
        '
        'ClassificationsTableAdapter
        '
        Me.ClassificationsTableAdapter.ClearBeforeFill = True
        '
        'FamiliesDisplayBindingSource
        '
        Me.FamiliesDisplayBindingSource.DataMember = "FamiliesDisplay"
        Me.FamiliesDisplayBindingSource.DataSource = Me.DsReportListings
        '
        'DsReportListings
        '
        Me.DsReportListings.DataSetName = "dsReportListings"
        Me.DsReportListings.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ClassificationsBindingSource
        '
        Me.ClassificationsBindingSource.DataMember = "Classifications"
        Me.ClassificationsBindingSource.DataSource = Me.DsReportListings
        '
        'radList1
        '
        Me.radList1.AutoSize = True
        Me.radList1.Enabled = False
        Me.radList1.Location = New System.Drawing.Point(375, 71)
        Me.radList1.Name = "radList1"
        Me.radList1.Size = New System.Drawing.Size(79, 17)
        Me.radList1.TabIndex = 49
        Me.radList1.TabStop = True
        Me.radList1.Text = "List Format "
        Me.radList1.UseVisualStyleBackColor = True
        '
        'radList2
        '
        Me.radList2.AutoSize = True
        Me.radList2.Enabled = False
        Me.radList2.Location = New System.Drawing.Point(374, 89)
        Me.radList2.Name = "radList2"
        Me.radList2.Size = New System.Drawing.Size(85, 17)
        Me.radList2.TabIndex = 50
        Me.radList2.TabStop = True
        Me.radList2.Text = "List Format 2"
        Me.radList2.UseVisualStyleBackColor = True
        Me.radList2.Visible = False
        '
        'frmFamilyListingAll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 432)
        Me.Controls.Add(Me.radList2)
        Me.Controls.Add(Me.radList1)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.dgvFamilies)
        Me.Controls.Add(Me.chkFamilyNotes)
        Me.Controls.Add(Me.lblIncludeOnReport)
        Me.Controls.Add(Me.chkEmergencyContacts)
        Me.Controls.Add(Me.chkEnrolmentDetails)
        Me.Controls.Add(Me.chkChildNames)
        Me.Controls.Add(Me.chkPersonalDetails)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmFamilyListingAll"
        Me.Text = "Family Listing All"
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamiliesDisplayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClassificationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkFamilyNotes As System.Windows.Forms.CheckBox
    Friend WithEvents FamiliesDisplayTableAdapter As EVNEFEN.dsReportListingsTableAdapters.FamiliesDisplayTableAdapter
    Friend WithEvents ClassificationsTableAdapter As EVNEFEN.dsReportListingsTableAdapters.ClassificationsTableAdapter
    Friend WithEvents lblIncludeOnReport As System.Windows.Forms.Label
    Friend WithEvents FamiliesDisplayBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DsReportListings As EVNEFEN.dsReportListings
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ClassificationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents chkEmergencyContacts As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnrolmentDetails As System.Windows.Forms.CheckBox
    Friend WithEvents chkChildNames As System.Windows.Forms.CheckBox
    Friend WithEvents chkPersonalDetails As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrintSelected As System.Windows.Forms.Button
    Friend WithEvents dgvFamilies As DataGridView
    Friend WithEvents butSelect As Button
    Friend WithEvents colFamilyID As DataGridViewTextBoxColumn
    Friend WithEvents colFamilyGuid As DataGridViewTextBoxColumn
    Friend WithEvents colGuardiansName As DataGridViewTextBoxColumn
    Friend WithEvents colSelect As DataGridViewCheckBoxColumn
    Friend WithEvents radList1 As RadioButton
    Friend WithEvents radList2 As RadioButton
End Class
