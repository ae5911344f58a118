<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVerifcationForm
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
        Me.butPrint = New System.Windows.Forms.Button()
        Me.pgbFamilies = New System.Windows.Forms.ProgressBar()
        Me.lblDisplayFullFamilyName = New System.Windows.Forms.Label()
        Me.dgvFamilies = New System.Windows.Forms.DataGridView()
        Me.GuardiansSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansFirstname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.FamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkNoBooking = New System.Windows.Forms.CheckBox()
        Me.txtReportHeading = New System.Windows.Forms.TextBox()
        Me.txtReportFootNote = New System.Windows.Forms.TextBox()
        Me.lblReportHeading = New System.Windows.Forms.Label()
        Me.lblReportFootNote = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNoteForChanges = New System.Windows.Forms.TextBox()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.butSendEmail = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.gbEmailOption = New System.Windows.Forms.GroupBox()
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEmailOption.SuspendLayout()
        Me.SuspendLayout()
        '
        'butPrint
        '
        Me.butPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrint.Location = New System.Drawing.Point(666, 570)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(117, 32)
        Me.butPrint.TabIndex = 0
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'pgbFamilies
        '
        Me.pgbFamilies.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pgbFamilies.Location = New System.Drawing.Point(12, 540)
        Me.pgbFamilies.Name = "pgbFamilies"
        Me.pgbFamilies.Size = New System.Drawing.Size(771, 24)
        Me.pgbFamilies.TabIndex = 1
        '
        'lblDisplayFullFamilyName
        '
        Me.lblDisplayFullFamilyName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDisplayFullFamilyName.AutoSize = True
        Me.lblDisplayFullFamilyName.Location = New System.Drawing.Point(12, 570)
        Me.lblDisplayFullFamilyName.Name = "lblDisplayFullFamilyName"
        Me.lblDisplayFullFamilyName.Size = New System.Drawing.Size(36, 13)
        Me.lblDisplayFullFamilyName.TabIndex = 2
        Me.lblDisplayFullFamilyName.Text = "Family"
        '
        'dgvFamilies
        '
        Me.dgvFamilies.AllowUserToDeleteRows = False
        Me.dgvFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFamilies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GuardiansSurname, Me.GuardiansFirstname, Me.Selected, Me.FamilyGuid})
        Me.dgvFamilies.Location = New System.Drawing.Point(15, 12)
        Me.dgvFamilies.Name = "dgvFamilies"
        Me.dgvFamilies.RowHeadersVisible = False
        Me.dgvFamilies.Size = New System.Drawing.Size(315, 417)
        Me.dgvFamilies.TabIndex = 3
        '
        'GuardiansSurname
        '
        Me.GuardiansSurname.DataPropertyName = "GuardiansSurname"
        Me.GuardiansSurname.HeaderText = "Surname"
        Me.GuardiansSurname.Name = "GuardiansSurname"
        '
        'GuardiansFirstname
        '
        Me.GuardiansFirstname.DataPropertyName = "GuardiansFirstName"
        Me.GuardiansFirstname.HeaderText = "First Name"
        Me.GuardiansFirstname.Name = "GuardiansFirstname"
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
        Me.FamilyGuid.HeaderText = "FamilyGUID"
        Me.FamilyGuid.Name = "FamilyGuid"
        Me.FamilyGuid.Visible = False
        Me.FamilyGuid.Width = 50
        '
        'chkNoBooking
        '
        Me.chkNoBooking.AutoSize = True
        Me.chkNoBooking.Location = New System.Drawing.Point(373, 30)
        Me.chkNoBooking.Name = "chkNoBooking"
        Me.chkNoBooking.Size = New System.Drawing.Size(197, 17)
        Me.chkNoBooking.TabIndex = 4
        Me.chkNoBooking.Text = "Included Children With No Bookings"
        Me.chkNoBooking.UseVisualStyleBackColor = True
        '
        'txtReportHeading
        '
        Me.txtReportHeading.Location = New System.Drawing.Point(108, 445)
        Me.txtReportHeading.Name = "txtReportHeading"
        Me.txtReportHeading.Size = New System.Drawing.Size(447, 20)
        Me.txtReportHeading.TabIndex = 6
        Me.txtReportHeading.Text = "Report Heading"
        '
        'txtReportFootNote
        '
        Me.txtReportFootNote.Location = New System.Drawing.Point(108, 497)
        Me.txtReportFootNote.MaxLength = 100
        Me.txtReportFootNote.Name = "txtReportFootNote"
        Me.txtReportFootNote.Size = New System.Drawing.Size(447, 20)
        Me.txtReportFootNote.TabIndex = 7
        Me.txtReportFootNote.Text = "I declare the above information is true as at the date shown below."
        '
        'lblReportHeading
        '
        Me.lblReportHeading.AutoSize = True
        Me.lblReportHeading.Location = New System.Drawing.Point(12, 448)
        Me.lblReportHeading.Name = "lblReportHeading"
        Me.lblReportHeading.Size = New System.Drawing.Size(82, 13)
        Me.lblReportHeading.TabIndex = 8
        Me.lblReportHeading.Text = "Report Heading"
        '
        'lblReportFootNote
        '
        Me.lblReportFootNote.AutoSize = True
        Me.lblReportFootNote.Location = New System.Drawing.Point(12, 500)
        Me.lblReportFootNote.Name = "lblReportFootNote"
        Me.lblReportFootNote.Size = New System.Drawing.Size(84, 13)
        Me.lblReportFootNote.TabIndex = 9
        Me.lblReportFootNote.Text = "Report Footnote"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 474)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Note for Changes"
        '
        'txtNoteForChanges
        '
        Me.txtNoteForChanges.Location = New System.Drawing.Point(108, 471)
        Me.txtNoteForChanges.Name = "txtNoteForChanges"
        Me.txtNoteForChanges.Size = New System.Drawing.Size(447, 20)
        Me.txtNoteForChanges.TabIndex = 10
        Me.txtNoteForChanges.Text = "Please Initial Any Minor Changes.  New Enrolment Form Required for All Other Upda" &
    "tes."
        '
        'butEmail
        '
        Me.butEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butEmail.Location = New System.Drawing.Point(512, 570)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(117, 32)
        Me.butEmail.TabIndex = 12
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(6, 87)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtMessage.Size = New System.Drawing.Size(430, 80)
        Me.txtMessage.TabIndex = 17
        '
        'txtSubject
        '
        Me.txtSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSubject.Location = New System.Drawing.Point(6, 44)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(430, 20)
        Me.txtSubject.TabIndex = 16
        '
        'butSendEmail
        '
        Me.butSendEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSendEmail.BackColor = System.Drawing.Color.Cyan
        Me.butSendEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSendEmail.Location = New System.Drawing.Point(351, 173)
        Me.butSendEmail.Name = "butSendEmail"
        Me.butSendEmail.Size = New System.Drawing.Size(85, 37)
        Me.butSendEmail.TabIndex = 15
        Me.butSendEmail.Text = "Email"
        Me.butSendEmail.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Message"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Subject"
        '
        'gbEmailOption
        '
        Me.gbEmailOption.Controls.Add(Me.txtSubject)
        Me.gbEmailOption.Controls.Add(Me.butSendEmail)
        Me.gbEmailOption.Controls.Add(Me.Label4)
        Me.gbEmailOption.Controls.Add(Me.Label3)
        Me.gbEmailOption.Controls.Add(Me.txtMessage)
        Me.gbEmailOption.Location = New System.Drawing.Point(336, 211)
        Me.gbEmailOption.Name = "gbEmailOption"
        Me.gbEmailOption.Size = New System.Drawing.Size(447, 218)
        Me.gbEmailOption.TabIndex = 20
        Me.gbEmailOption.TabStop = False
        '
        'frmVerifcationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(795, 610)
        Me.Controls.Add(Me.gbEmailOption)
        Me.Controls.Add(Me.butEmail)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNoteForChanges)
        Me.Controls.Add(Me.lblReportFootNote)
        Me.Controls.Add(Me.lblReportHeading)
        Me.Controls.Add(Me.txtReportFootNote)
        Me.Controls.Add(Me.txtReportHeading)
        Me.Controls.Add(Me.chkNoBooking)
        Me.Controls.Add(Me.dgvFamilies)
        Me.Controls.Add(Me.lblDisplayFullFamilyName)
        Me.Controls.Add(Me.pgbFamilies)
        Me.Controls.Add(Me.butPrint)
        Me.Name = "frmVerifcationForm"
        Me.Text = "CWA Verification Form"
        CType(Me.dgvFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEmailOption.ResumeLayout(False)
        Me.gbEmailOption.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butPrint As Button
    Friend WithEvents pgbFamilies As ProgressBar
    Friend WithEvents lblDisplayFullFamilyName As Label
    Friend WithEvents dgvFamilies As DataGridView
    Friend WithEvents chkNoBooking As CheckBox
    Friend WithEvents txtReportHeading As TextBox
    Friend WithEvents txtReportFootNote As TextBox
    Friend WithEvents lblReportHeading As Label
    Friend WithEvents lblReportFootNote As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNoteForChanges As TextBox
    Friend WithEvents GuardiansSurname As DataGridViewTextBoxColumn
    Friend WithEvents GuardiansFirstname As DataGridViewTextBoxColumn
    Friend WithEvents Selected As DataGridViewCheckBoxColumn
    Friend WithEvents FamilyGuid As DataGridViewTextBoxColumn
    Friend WithEvents butEmail As Button
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents butSendEmail As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents gbEmailOption As GroupBox
End Class
