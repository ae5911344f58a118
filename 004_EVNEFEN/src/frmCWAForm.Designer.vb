<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCWAForm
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
        Me.dgvFamilies = New System.Windows.Forms.DataGridView()
        Me.lblDisplayFullFamilyName = New System.Windows.Forms.Label()
        Me.pgbFamilies = New System.Windows.Forms.ProgressBar()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblReportFootNote = New System.Windows.Forms.Label()
        Me.lblReportHeading = New System.Windows.Forms.Label()
        Me.txtReportFootNote = New System.Windows.Forms.TextBox()
        Me.txtReportHeading = New System.Windows.Forms.TextBox()
        Me.chkNoBooking = New System.Windows.Forms.CheckBox()
        Me.dtpCWADate = New System.Windows.Forms.DateTimePicker()
        Me.chkPrintDate = New System.Windows.Forms.CheckBox()
        Me.chkIncludeSessionCost = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPricingOptions = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkIncludeDefinitions = New System.Windows.Forms.CheckBox()
        Me.lblSelectDoubleSided = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbFontSize = New System.Windows.Forms.ComboBox()
        Me.GuardiansSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansFirstname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvFamilies
        '
        Me.dgvFamilies.AllowUserToAddRows = False
        Me.dgvFamilies.AllowUserToDeleteRows = False
        Me.dgvFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFamilies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GuardiansSurname, Me.GuardiansFirstname, Me.Selected, Me.FamilyGuid})
        Me.dgvFamilies.Location = New System.Drawing.Point(15, 12)
        Me.dgvFamilies.Name = "dgvFamilies"
        Me.dgvFamilies.RowHeadersVisible = False
        Me.dgvFamilies.Size = New System.Drawing.Size(330, 487)
        Me.dgvFamilies.TabIndex = 15
        '
        'lblDisplayFullFamilyName
        '
        Me.lblDisplayFullFamilyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDisplayFullFamilyName.AutoSize = True
        Me.lblDisplayFullFamilyName.Location = New System.Drawing.Point(12, 558)
        Me.lblDisplayFullFamilyName.Name = "lblDisplayFullFamilyName"
        Me.lblDisplayFullFamilyName.Size = New System.Drawing.Size(36, 13)
        Me.lblDisplayFullFamilyName.TabIndex = 14
        Me.lblDisplayFullFamilyName.Text = "Family"
        '
        'pgbFamilies
        '
        Me.pgbFamilies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbFamilies.Location = New System.Drawing.Point(12, 528)
        Me.pgbFamilies.Name = "pgbFamilies"
        Me.pgbFamilies.Size = New System.Drawing.Size(954, 24)
        Me.pgbFamilies.TabIndex = 13
        '
        'butPrint
        '
        Me.butPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrint.Location = New System.Drawing.Point(849, 559)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(117, 32)
        Me.butPrint.TabIndex = 12
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblReportFootNote
        '
        Me.lblReportFootNote.AutoSize = True
        Me.lblReportFootNote.Location = New System.Drawing.Point(351, 482)
        Me.lblReportFootNote.Name = "lblReportFootNote"
        Me.lblReportFootNote.Size = New System.Drawing.Size(84, 13)
        Me.lblReportFootNote.TabIndex = 20
        Me.lblReportFootNote.Text = "Report Footnote"
        '
        'lblReportHeading
        '
        Me.lblReportHeading.AutoSize = True
        Me.lblReportHeading.Location = New System.Drawing.Point(351, 24)
        Me.lblReportHeading.Name = "lblReportHeading"
        Me.lblReportHeading.Size = New System.Drawing.Size(82, 13)
        Me.lblReportHeading.TabIndex = 19
        Me.lblReportHeading.Text = "Report Heading"
        '
        'txtReportFootNote
        '
        Me.txtReportFootNote.Location = New System.Drawing.Point(447, 479)
        Me.txtReportFootNote.MaxLength = 100
        Me.txtReportFootNote.Name = "txtReportFootNote"
        Me.txtReportFootNote.Size = New System.Drawing.Size(535, 20)
        Me.txtReportFootNote.TabIndex = 18
        Me.txtReportFootNote.Text = "As Required"
        '
        'txtReportHeading
        '
        Me.txtReportHeading.Location = New System.Drawing.Point(447, 21)
        Me.txtReportHeading.Multiline = True
        Me.txtReportHeading.Name = "txtReportHeading"
        Me.txtReportHeading.Size = New System.Drawing.Size(535, 153)
        Me.txtReportHeading.TabIndex = 17
        Me.txtReportHeading.Text = "Report Heading"
        '
        'chkNoBooking
        '
        Me.chkNoBooking.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNoBooking.AutoSize = True
        Me.chkNoBooking.Location = New System.Drawing.Point(15, 505)
        Me.chkNoBooking.Name = "chkNoBooking"
        Me.chkNoBooking.Size = New System.Drawing.Size(197, 17)
        Me.chkNoBooking.TabIndex = 16
        Me.chkNoBooking.Text = "Included Children With No Bookings"
        Me.chkNoBooking.UseVisualStyleBackColor = True
        '
        'dtpCWADate
        '
        Me.dtpCWADate.Location = New System.Drawing.Point(533, 195)
        Me.dtpCWADate.Name = "dtpCWADate"
        Me.dtpCWADate.Size = New System.Drawing.Size(250, 20)
        Me.dtpCWADate.TabIndex = 22
        '
        'chkPrintDate
        '
        Me.chkPrintDate.AutoSize = True
        Me.chkPrintDate.Location = New System.Drawing.Point(483, 198)
        Me.chkPrintDate.Name = "chkPrintDate"
        Me.chkPrintDate.Size = New System.Drawing.Size(44, 17)
        Me.chkPrintDate.TabIndex = 23
        Me.chkPrintDate.Text = "Yes"
        Me.chkPrintDate.UseVisualStyleBackColor = True
        '
        'chkIncludeSessionCost
        '
        Me.chkIncludeSessionCost.AutoSize = True
        Me.chkIncludeSessionCost.Location = New System.Drawing.Point(483, 231)
        Me.chkIncludeSessionCost.Name = "chkIncludeSessionCost"
        Me.chkIncludeSessionCost.Size = New System.Drawing.Size(44, 17)
        Me.chkIncludeSessionCost.TabIndex = 24
        Me.chkIncludeSessionCost.Text = "Yes"
        Me.chkIncludeSessionCost.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(355, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Print Date on Form: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(355, 234)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Include Session Costs:"
        '
        'txtPricingOptions
        '
        Me.txtPricingOptions.Location = New System.Drawing.Point(533, 229)
        Me.txtPricingOptions.MaxLength = 100
        Me.txtPricingOptions.Name = "txtPricingOptions"
        Me.txtPricingOptions.Size = New System.Drawing.Size(250, 20)
        Me.txtPricingOptions.TabIndex = 27
        Me.txtPricingOptions.Text = "Fee schedule available online."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(355, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Include Definitions:"
        '
        'chkIncludeDefinitions
        '
        Me.chkIncludeDefinitions.AutoSize = True
        Me.chkIncludeDefinitions.Location = New System.Drawing.Point(483, 261)
        Me.chkIncludeDefinitions.Name = "chkIncludeDefinitions"
        Me.chkIncludeDefinitions.Size = New System.Drawing.Size(44, 17)
        Me.chkIncludeDefinitions.TabIndex = 28
        Me.chkIncludeDefinitions.Text = "Yes"
        Me.chkIncludeDefinitions.UseVisualStyleBackColor = True
        '
        'lblSelectDoubleSided
        '
        Me.lblSelectDoubleSided.AutoSize = True
        Me.lblSelectDoubleSided.Location = New System.Drawing.Point(533, 262)
        Me.lblSelectDoubleSided.Name = "lblSelectDoubleSided"
        Me.lblSelectDoubleSided.Size = New System.Drawing.Size(245, 13)
        Me.lblSelectDoubleSided.TabIndex = 30
        Me.lblSelectDoubleSided.Text = "Select Double Side Printing from your print options."
        Me.lblSelectDoubleSided.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(351, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Font Size"
        '
        'cmbFontSize
        '
        Me.cmbFontSize.FormattingEnabled = True
        Me.cmbFontSize.Location = New System.Drawing.Point(405, 61)
        Me.cmbFontSize.Name = "cmbFontSize"
        Me.cmbFontSize.Size = New System.Drawing.Size(36, 21)
        Me.cmbFontSize.TabIndex = 33
        '
        'GuardiansSurname
        '
        Me.GuardiansSurname.DataPropertyName = "GuardiansSurname"
        Me.GuardiansSurname.HeaderText = "Surname"
        Me.GuardiansSurname.Name = "GuardiansSurname"
        Me.GuardiansSurname.Width = 130
        '
        'GuardiansFirstname
        '
        Me.GuardiansFirstname.DataPropertyName = "GuardiansFirstName"
        Me.GuardiansFirstname.HeaderText = "First Name"
        Me.GuardiansFirstname.Name = "GuardiansFirstname"
        Me.GuardiansFirstname.Width = 130
        '
        'Selected
        '
        Me.Selected.HeaderText = "Select"
        Me.Selected.Name = "Selected"
        Me.Selected.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Selected.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'FamilyGuid
        '
        Me.FamilyGuid.DataPropertyName = "FamilyGuid"
        Me.FamilyGuid.HeaderText = "FamilyGuid"
        Me.FamilyGuid.Name = "FamilyGuid"
        Me.FamilyGuid.Visible = False
        Me.FamilyGuid.Width = 50
        '
        'frmCWAForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(994, 595)
        Me.Controls.Add(Me.cmbFontSize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblSelectDoubleSided)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkIncludeDefinitions)
        Me.Controls.Add(Me.txtPricingOptions)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkIncludeSessionCost)
        Me.Controls.Add(Me.chkPrintDate)
        Me.Controls.Add(Me.dtpCWADate)
        Me.Controls.Add(Me.dgvFamilies)
        Me.Controls.Add(Me.lblDisplayFullFamilyName)
        Me.Controls.Add(Me.pgbFamilies)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.lblReportFootNote)
        Me.Controls.Add(Me.lblReportHeading)
        Me.Controls.Add(Me.txtReportFootNote)
        Me.Controls.Add(Me.txtReportHeading)
        Me.Controls.Add(Me.chkNoBooking)
        Me.Name = "frmCWAForm"
        Me.Text = "CWA Forms"
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvFamilies As System.Windows.Forms.DataGridView
    Friend WithEvents lblDisplayFullFamilyName As System.Windows.Forms.Label
    Friend WithEvents pgbFamilies As System.Windows.Forms.ProgressBar
    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents lblReportFootNote As System.Windows.Forms.Label
    Friend WithEvents lblReportHeading As System.Windows.Forms.Label
    Friend WithEvents txtReportFootNote As System.Windows.Forms.TextBox
    Friend WithEvents txtReportHeading As System.Windows.Forms.TextBox
    Friend WithEvents chkNoBooking As System.Windows.Forms.CheckBox
    Friend WithEvents dtpCWADate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkPrintDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeSessionCost As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPricingOptions As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkIncludeDefinitions As System.Windows.Forms.CheckBox
    Friend WithEvents lblSelectDoubleSided As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbFontSize As System.Windows.Forms.ComboBox
    Friend WithEvents GuardiansSurname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuardiansFirstname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents FamilyGuid As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
