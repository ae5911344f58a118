<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamilyListingByClass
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
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.chkPersonalDetails = New System.Windows.Forms.CheckBox()
        Me.chkChildNames = New System.Windows.Forms.CheckBox()
        Me.chkEnrolmentDetails = New System.Windows.Forms.CheckBox()
        Me.chkEmergencyContacts = New System.Windows.Forms.CheckBox()
        Me.ClassificationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsReportListings = New EVNEFEN.dsReportListings()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamiliesDisplayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblIncludeOnReport = New System.Windows.Forms.Label()
        Me.ClassificationsTableAdapter = New EVNEFEN.dsReportListingsTableAdapters.ClassificationsTableAdapter()
        Me.FamiliesDisplayTableAdapter = New EVNEFEN.dsReportListingsTableAdapters.FamiliesDisplayTableAdapter()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblSelectedClassed = New System.Windows.Forms.Label()
        Me.chkFamilyNotes = New System.Windows.Forms.CheckBox()
        CType(Me.ClassificationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamiliesDisplayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintSelected.Location = New System.Drawing.Point(383, 188)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(108, 36)
        Me.btnPrintSelected.TabIndex = 16
        Me.btnPrintSelected.Text = "Print"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'chkPersonalDetails
        '
        Me.chkPersonalDetails.AutoSize = True
        Me.chkPersonalDetails.Location = New System.Drawing.Point(383, 85)
        Me.chkPersonalDetails.Name = "chkPersonalDetails"
        Me.chkPersonalDetails.Size = New System.Drawing.Size(102, 17)
        Me.chkPersonalDetails.TabIndex = 17
        Me.chkPersonalDetails.Text = "Personal Details"
        Me.chkPersonalDetails.UseVisualStyleBackColor = True
        '
        'chkChildNames
        '
        Me.chkChildNames.AutoSize = True
        Me.chkChildNames.Location = New System.Drawing.Point(383, 145)
        Me.chkChildNames.Name = "chkChildNames"
        Me.chkChildNames.Size = New System.Drawing.Size(85, 17)
        Me.chkChildNames.TabIndex = 18
        Me.chkChildNames.Text = "Child Names"
        Me.chkChildNames.UseVisualStyleBackColor = True
        '
        'chkEnrolmentDetails
        '
        Me.chkEnrolmentDetails.AutoSize = True
        Me.chkEnrolmentDetails.Location = New System.Drawing.Point(382, 165)
        Me.chkEnrolmentDetails.Name = "chkEnrolmentDetails"
        Me.chkEnrolmentDetails.Size = New System.Drawing.Size(108, 17)
        Me.chkEnrolmentDetails.TabIndex = 19
        Me.chkEnrolmentDetails.Text = "Enrolment Details"
        Me.chkEnrolmentDetails.UseVisualStyleBackColor = True
        '
        'chkEmergencyContacts
        '
        Me.chkEmergencyContacts.AutoSize = True
        Me.chkEmergencyContacts.Location = New System.Drawing.Point(383, 105)
        Me.chkEmergencyContacts.Name = "chkEmergencyContacts"
        Me.chkEmergencyContacts.Size = New System.Drawing.Size(124, 17)
        Me.chkEmergencyContacts.TabIndex = 20
        Me.chkEmergencyContacts.Text = "Emergency Contacts"
        Me.chkEmergencyContacts.UseVisualStyleBackColor = True
        '
        'ClassificationsBindingSource
        '
        Me.ClassificationsBindingSource.DataMember = "Classifications"
        Me.ClassificationsBindingSource.DataSource = Me.DsReportListings
        '
        'DsReportListings
        '
        Me.DsReportListings.DataSetName = "dsReportListings"
        Me.DsReportListings.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Name"
        Me.Column1.HeaderText = "Class"
        Me.Column1.Name = "Column1"
        '
        'Column2
        '
        Me.Column2.DataPropertyName = "Name"
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'FamiliesDisplayBindingSource
        '
        Me.FamiliesDisplayBindingSource.DataMember = "FamiliesDisplay"
        Me.FamiliesDisplayBindingSource.DataSource = Me.DsReportListings
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(457, 17)
        Me.txtWeekNo.MaxLength = 4
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(34, 20)
        Me.txtWeekNo.TabIndex = 23
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(382, 20)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(64, 13)
        Me.lblWeekNo.TabIndex = 24
        Me.lblWeekNo.Text = "Week No:"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(454, 43)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(46, 13)
        Me.lblWeekEndingDate.TabIndex = 25
        Me.lblWeekEndingDate.Text = "From-To"
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(384, 43)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEnding.TabIndex = 26
        Me.lblWeekEnding.Text = "Date Range"
        '
        'lblIncludeOnReport
        '
        Me.lblIncludeOnReport.AutoSize = True
        Me.lblIncludeOnReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncludeOnReport.Location = New System.Drawing.Point(379, 67)
        Me.lblIncludeOnReport.Name = "lblIncludeOnReport"
        Me.lblIncludeOnReport.Size = New System.Drawing.Size(109, 13)
        Me.lblIncludeOnReport.TabIndex = 27
        Me.lblIncludeOnReport.Text = "Include on Report"
        '
        'ClassificationsTableAdapter
        '
        Me.ClassificationsTableAdapter.ClearBeforeFill = True
        '
        'FamiliesDisplayTableAdapter
        '
        Me.FamiliesDisplayTableAdapter.ClearBeforeFill = True
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(12, 25)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(353, 199)
        Me.lbClasses.TabIndex = 28
        '
        'lblSelectedClassed
        '
        Me.lblSelectedClassed.AutoSize = True
        Me.lblSelectedClassed.Location = New System.Drawing.Point(12, 9)
        Me.lblSelectedClassed.Name = "lblSelectedClassed"
        Me.lblSelectedClassed.Size = New System.Drawing.Size(88, 13)
        Me.lblSelectedClassed.TabIndex = 29
        Me.lblSelectedClassed.Text = "Selected Classes"
        '
        'chkFamilyNotes
        '
        Me.chkFamilyNotes.AutoSize = True
        Me.chkFamilyNotes.Location = New System.Drawing.Point(383, 125)
        Me.chkFamilyNotes.Name = "chkFamilyNotes"
        Me.chkFamilyNotes.Size = New System.Drawing.Size(86, 17)
        Me.chkFamilyNotes.TabIndex = 30
        Me.chkFamilyNotes.Text = "Family Notes"
        Me.chkFamilyNotes.UseVisualStyleBackColor = True
        '
        'frmFamilyListingByClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 243)
        Me.Controls.Add(Me.chkFamilyNotes)
        Me.Controls.Add(Me.lblSelectedClassed)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.lblIncludeOnReport)
        Me.Controls.Add(Me.lblWeekEnding)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.lblWeekNo)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.chkEmergencyContacts)
        Me.Controls.Add(Me.chkEnrolmentDetails)
        Me.Controls.Add(Me.chkChildNames)
        Me.Controls.Add(Me.chkPersonalDetails)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmFamilyListingByClass"
        Me.Text = "Family Listing by Class"
        CType(Me.ClassificationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamiliesDisplayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrintSelected As Button
    Friend WithEvents chkPersonalDetails As CheckBox
    Friend WithEvents chkChildNames As CheckBox
    Friend WithEvents chkEnrolmentDetails As CheckBox
    Friend WithEvents chkEmergencyContacts As CheckBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents lblWeekNo As Label
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents lblWeekEnding As Label
    Friend WithEvents lblIncludeOnReport As Label
    Friend WithEvents GuardiansSurnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GuardiansFirstNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DsReportListings As dsReportListings
    Friend WithEvents ClassificationsBindingSource As BindingSource
    Friend WithEvents ClassificationsTableAdapter As dsReportListingsTableAdapters.ClassificationsTableAdapter
    Friend WithEvents FamiliesDisplayBindingSource As BindingSource
    Friend WithEvents FamiliesDisplayTableAdapter As dsReportListingsTableAdapters.FamiliesDisplayTableAdapter
    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblSelectedClassed As Label
    Friend WithEvents chkFamilyNotes As CheckBox
End Class
