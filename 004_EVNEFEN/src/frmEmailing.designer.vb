<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailing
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
        Me.cmbList = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkIncludePartnersEmail = New System.Windows.Forms.CheckBox()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.butRetryEmails = New System.Windows.Forms.Button()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.butPDFs = New System.Windows.Forms.Button()
        Me.progbarUpdate = New System.Windows.Forms.ProgressBar()
        Me.butSetasDefault = New System.Windows.Forms.Button()
        Me.butSelect = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.DgvFamilies = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyGUID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansSurnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansFirstNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintStatement = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Message = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Children = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamiliesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsReports = New EVNEFEN.dsReports()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.txtActivitySince = New System.Windows.Forms.TextBox()
        Me.lblSince = New System.Windows.Forms.Label()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.FamiliesTableAdapter = New EVNEFEN.dsReportsTableAdapters.FamiliesTableAdapter()
        Me.DtCentreDetailsTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtCentreDetailsTableAdapter()
        Me.DtFamilyDetailsTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtFamilyDetailsTableAdapter()
        Me.DtFamilyStatementLargeTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter()
        Me.chkByClass = New System.Windows.Forms.CheckBox()
        Me.cmbClasses = New System.Windows.Forms.ComboBox()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.lblDisplayDates = New System.Windows.Forms.Label()
        Me.dtpByDate = New System.Windows.Forms.DateTimePicker()
        Me.rbByWeek = New System.Windows.Forms.RadioButton()
        Me.rbByDate = New System.Windows.Forms.RadioButton()
        Me.butRefreshSelection = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamiliesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbList
        '
        Me.cmbList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbList.FormattingEnabled = True
        Me.cmbList.Location = New System.Drawing.Point(320, 386)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(153, 21)
        Me.cmbList.TabIndex = 30
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkIncludePartnersEmail)
        Me.GroupBox1.Controls.Add(Me.txtMessage)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSubject)
        Me.GroupBox1.Controls.Add(Me.lblFile)
        Me.GroupBox1.Controls.Add(Me.butRetryEmails)
        Me.GroupBox1.Controls.Add(Me.butEmail)
        Me.GroupBox1.Controls.Add(Me.butPDFs)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 413)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(920, 168)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Email Options"
        '
        'chkIncludePartnersEmail
        '
        Me.chkIncludePartnersEmail.AutoSize = True
        Me.chkIncludePartnersEmail.Checked = True
        Me.chkIncludePartnersEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludePartnersEmail.Location = New System.Drawing.Point(656, 25)
        Me.chkIncludePartnersEmail.Name = "chkIncludePartnersEmail"
        Me.chkIncludePartnersEmail.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkIncludePartnersEmail.Size = New System.Drawing.Size(131, 17)
        Me.chkIncludePartnersEmail.TabIndex = 15
        Me.chkIncludePartnersEmail.Text = "Include Partners Email"
        Me.chkIncludePartnersEmail.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(69, 48)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtMessage.Size = New System.Drawing.Size(581, 80)
        Me.txtMessage.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Message"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(69, 22)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(581, 20)
        Me.txtSubject.TabIndex = 11
        '
        'lblFile
        '
        Me.lblFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblFile.Location = New System.Drawing.Point(227, 137)
        Me.lblFile.Margin = New System.Windows.Forms.Padding(1)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(423, 21)
        Me.lblFile.TabIndex = 32
        '
        'butRetryEmails
        '
        Me.butRetryEmails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butRetryEmails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRetryEmails.Location = New System.Drawing.Point(781, 101)
        Me.butRetryEmails.Name = "butRetryEmails"
        Me.butRetryEmails.Size = New System.Drawing.Size(115, 37)
        Me.butRetryEmails.TabIndex = 33
        Me.butRetryEmails.Text = "Retry Emails"
        Me.butRetryEmails.UseVisualStyleBackColor = True
        Me.butRetryEmails.Visible = False
        '
        'butEmail
        '
        Me.butEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butEmail.BackColor = System.Drawing.Color.Cyan
        Me.butEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.Location = New System.Drawing.Point(674, 101)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(85, 37)
        Me.butEmail.TabIndex = 10
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = False
        '
        'butPDFs
        '
        Me.butPDFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPDFs.Location = New System.Drawing.Point(69, 128)
        Me.butPDFs.Name = "butPDFs"
        Me.butPDFs.Size = New System.Drawing.Size(118, 30)
        Me.butPDFs.TabIndex = 25
        Me.butPDFs.Text = "Attach PDF"
        Me.butPDFs.UseVisualStyleBackColor = True
        '
        'progbarUpdate
        '
        Me.progbarUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.progbarUpdate.Location = New System.Drawing.Point(16, 385)
        Me.progbarUpdate.Name = "progbarUpdate"
        Me.progbarUpdate.Size = New System.Drawing.Size(170, 17)
        Me.progbarUpdate.TabIndex = 24
        '
        'butSetasDefault
        '
        Me.butSetasDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSetasDefault.Location = New System.Drawing.Point(199, 380)
        Me.butSetasDefault.Name = "butSetasDefault"
        Me.butSetasDefault.Size = New System.Drawing.Size(109, 27)
        Me.butSetasDefault.TabIndex = 23
        Me.butSetasDefault.Text = "Save List"
        Me.butSetasDefault.UseVisualStyleBackColor = True
        '
        'butSelect
        '
        Me.butSelect.BackColor = System.Drawing.SystemColors.Control
        Me.butSelect.Location = New System.Drawing.Point(490, 3)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(85, 30)
        Me.butSelect.TabIndex = 22
        Me.butSelect.Text = "Select All"
        Me.butSelect.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(479, 382)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 27)
        Me.btnPrint.TabIndex = 17
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'DgvFamilies
        '
        Me.DgvFamilies.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvFamilies.AutoGenerateColumns = False
        Me.DgvFamilies.AllowUserToAddRows = False
        Me.DgvFamilies.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DgvFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvFamilies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.FamilyGUID, Me.GuardiansSurnameDataGridViewTextBoxColumn, Me.GuardiansFirstNameDataGridViewTextBoxColumn, Me.EMail, Me.PrintStatement, Me.Message, Me.Children})
        Me.DgvFamilies.DataSource = Me.FamiliesBindingSource
        Me.DgvFamilies.Location = New System.Drawing.Point(12, 87)
        Me.DgvFamilies.Name = "DgvFamilies"
        Me.DgvFamilies.RowHeadersWidth = 10
        Me.DgvFamilies.RowTemplate.Height = 18
        Me.DgvFamilies.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvFamilies.Size = New System.Drawing.Size(1075, 289)
        Me.DgvFamilies.TabIndex = 31
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 2
        Me.ID.Name = "ID"
        Me.ID.Width = 2
        '
        'FamilyGUID
        '
        Me.FamilyGUID.DataPropertyName = "FamilyGUID"
        Me.FamilyGUID.HeaderText = "FamilyGUID"
        Me.FamilyGUID.Name = "FamilyGUID"
        Me.FamilyGUID.Visible = False
        '
        'GuardiansSurnameDataGridViewTextBoxColumn
        '
        Me.GuardiansSurnameDataGridViewTextBoxColumn.DataPropertyName = "GuardiansSurname"
        Me.GuardiansSurnameDataGridViewTextBoxColumn.HeaderText = "Surname"
        Me.GuardiansSurnameDataGridViewTextBoxColumn.Name = "GuardiansSurnameDataGridViewTextBoxColumn"
        Me.GuardiansSurnameDataGridViewTextBoxColumn.ReadOnly = True
        Me.GuardiansSurnameDataGridViewTextBoxColumn.Width = 150
        '
        'GuardiansFirstNameDataGridViewTextBoxColumn
        '
        Me.GuardiansFirstNameDataGridViewTextBoxColumn.DataPropertyName = "GuardiansFirstName"
        Me.GuardiansFirstNameDataGridViewTextBoxColumn.HeaderText = "First Name"
        Me.GuardiansFirstNameDataGridViewTextBoxColumn.Name = "GuardiansFirstNameDataGridViewTextBoxColumn"
        Me.GuardiansFirstNameDataGridViewTextBoxColumn.ReadOnly = True
        '
        'EMail
        '
        Me.EMail.DataPropertyName = "EMail"
        Me.EMail.HeaderText = "EMail"
        Me.EMail.Name = "EMail"
        Me.EMail.ReadOnly = True
        Me.EMail.Width = 300
        '
        'PrintStatement
        '
        Me.PrintStatement.DataPropertyName = "PrintStatement"
        Me.PrintStatement.HeaderText = "Select"
        Me.PrintStatement.IndeterminateValue = "False"
        Me.PrintStatement.Name = "PrintStatement"
        Me.PrintStatement.Width = 50
        '
        'Message
        '
        Me.Message.DataPropertyName = "Message"
        Me.Message.HeaderText = "Message"
        Me.Message.Name = "Message"
        Me.Message.ReadOnly = True
        Me.Message.Width = 250
        '
        'Children
        '
        Me.Children.DataPropertyName = "Children"
        Me.Children.HeaderText = "Child(ren)"
        Me.Children.Name = "Children"
        Me.Children.ReadOnly = True
        Me.Children.Width = 200
        '
        'FamiliesBindingSource
        '
        Me.FamiliesBindingSource.DataMember = "Families"
        Me.FamiliesBindingSource.DataSource = Me.DsReports
        '
        'DsReports
        '
        Me.DsReports.DataSetName = "dsReports"
        Me.DsReports.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Location = New System.Drawing.Point(859, 3)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(100, 30)
        Me.btnPrintSelected.TabIndex = 16
        Me.btnPrintSelected.Text = "Print Selected"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'txtActivitySince
        '
        Me.txtActivitySince.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtActivitySince.Location = New System.Drawing.Point(785, 386)
        Me.txtActivitySince.Name = "txtActivitySince"
        Me.txtActivitySince.Size = New System.Drawing.Size(53, 20)
        Me.txtActivitySince.TabIndex = 34
        '
        'lblSince
        '
        Me.lblSince.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSince.AutoSize = True
        Me.lblSince.Location = New System.Drawing.Point(628, 389)
        Me.lblSince.Name = "lblSince"
        Me.lblSince.Size = New System.Drawing.Size(151, 13)
        Me.lblSince.TabIndex = 35
        Me.lblSince.Text = "With Activity Since (Week No)"
        '
        'butRefresh
        '
        Me.butRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butRefresh.Location = New System.Drawing.Point(844, 381)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(68, 25)
        Me.butRefresh.TabIndex = 36
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'FamiliesTableAdapter
        '
        Me.FamiliesTableAdapter.ClearBeforeFill = True
        '
        'DtCentreDetailsTableAdapter
        '
        Me.DtCentreDetailsTableAdapter.ClearBeforeFill = True
        '
        'DtFamilyDetailsTableAdapter
        '
        Me.DtFamilyDetailsTableAdapter.ClearBeforeFill = True
        '
        'DtFamilyStatementLargeTableAdapter
        '
        Me.DtFamilyStatementLargeTableAdapter.ClearBeforeFill = True
        '
        'chkByClass
        '
        Me.chkByClass.AutoSize = True
        Me.chkByClass.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkByClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkByClass.Location = New System.Drawing.Point(17, 7)
        Me.chkByClass.Name = "chkByClass"
        Me.chkByClass.Size = New System.Drawing.Size(80, 20)
        Me.chkByClass.TabIndex = 38
        Me.chkByClass.Text = "By Class"
        Me.chkByClass.UseVisualStyleBackColor = True
        '
        'cmbClasses
        '
        Me.cmbClasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClasses.FormattingEnabled = True
        Me.cmbClasses.Location = New System.Drawing.Point(120, 5)
        Me.cmbClasses.Name = "cmbClasses"
        Me.cmbClasses.Size = New System.Drawing.Size(195, 24)
        Me.cmbClasses.TabIndex = 39
        Me.cmbClasses.Visible = False
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(120, 32)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(45, 22)
        Me.txtYearWeek.TabIndex = 40
        Me.txtYearWeek.Visible = False
        '
        'lblDisplayDates
        '
        Me.lblDisplayDates.AutoSize = True
        Me.lblDisplayDates.Location = New System.Drawing.Point(192, 37)
        Me.lblDisplayDates.Name = "lblDisplayDates"
        Me.lblDisplayDates.Size = New System.Drawing.Size(65, 13)
        Me.lblDisplayDates.TabIndex = 42
        Me.lblDisplayDates.Text = "Date Range"
        Me.lblDisplayDates.Visible = False
        '
        'dtpByDate
        '
        Me.dtpByDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpByDate.CustomFormat = "ddd dd-MM-yyyy"
        Me.dtpByDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpByDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpByDate.Location = New System.Drawing.Point(120, 60)
        Me.dtpByDate.Name = "dtpByDate"
        Me.dtpByDate.Size = New System.Drawing.Size(159, 21)
        Me.dtpByDate.TabIndex = 45
        Me.dtpByDate.Value = New Date(2022, 6, 4, 0, 0, 0, 0)
        '
        'rbByWeek
        '
        Me.rbByWeek.AutoSize = True
        Me.rbByWeek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbByWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByWeek.Location = New System.Drawing.Point(16, 34)
        Me.rbByWeek.Name = "rbByWeek"
        Me.rbByWeek.Size = New System.Drawing.Size(81, 20)
        Me.rbByWeek.TabIndex = 46
        Me.rbByWeek.TabStop = True
        Me.rbByWeek.Text = "By Week"
        Me.rbByWeek.UseVisualStyleBackColor = True
        '
        'rbByDate
        '
        Me.rbByDate.AutoSize = True
        Me.rbByDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbByDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByDate.Location = New System.Drawing.Point(19, 60)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(80, 20)
        Me.rbByDate.TabIndex = 47
        Me.rbByDate.TabStop = True
        Me.rbByDate.Text = "By Date  "
        Me.rbByDate.UseVisualStyleBackColor = True
        '
        'butRefreshSelection
        '
        Me.butRefreshSelection.BackColor = System.Drawing.SystemColors.Control
        Me.butRefreshSelection.Location = New System.Drawing.Point(375, 3)
        Me.butRefreshSelection.Name = "butRefreshSelection"
        Me.butRefreshSelection.Size = New System.Drawing.Size(172, 30)
        Me.butRefreshSelection.TabIndex = 48
        Me.butRefreshSelection.Text = "Refresh Selection"
        Me.butRefreshSelection.UseVisualStyleBackColor = False
        '
        'frmEmailing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1099, 584)
        Me.Controls.Add(Me.butRefreshSelection)
        Me.Controls.Add(Me.rbByDate)
        Me.Controls.Add(Me.rbByWeek)
        Me.Controls.Add(Me.dtpByDate)
        Me.Controls.Add(Me.lblDisplayDates)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.cmbClasses)
        Me.Controls.Add(Me.chkByClass)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.lblSince)
        Me.Controls.Add(Me.txtActivitySince)
        Me.Controls.Add(Me.DgvFamilies)
        Me.Controls.Add(Me.cmbList)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.Controls.Add(Me.progbarUpdate)
        Me.Controls.Add(Me.butSetasDefault)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.btnPrint)
        Me.Name = "frmEmailing"
        Me.Text = "Emailing"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamiliesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbList As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents butEmail As Button
    Friend WithEvents butPDFs As Button
    Friend WithEvents progbarUpdate As ProgressBar
    Friend WithEvents butSetasDefault As Button
    Friend WithEvents butSelect As Button
    Friend WithEvents btnPrint As Button
    Friend WithEvents FamiliesBindingSource As BindingSource
    Friend WithEvents DsReports As dsReports
    Friend WithEvents FamiliesTableAdapter As dsReportsTableAdapters.FamiliesTableAdapter
    Friend WithEvents DtCentreDetailsTableAdapter As dsReportsTableAdapters.dtCentreDetailsTableAdapter
    Friend WithEvents DtFamilyDetailsTableAdapter As dsReportsTableAdapters.dtFamilyDetailsTableAdapter
    Friend WithEvents DtFamilyStatementLargeTableAdapter As dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter
    Friend WithEvents DgvFamilies As DataGridView
    Friend WithEvents lblFile As Label
    Friend WithEvents btnPrintSelected As Button
    Friend WithEvents butRetryEmails As Button
    Friend WithEvents txtActivitySince As TextBox
    Friend WithEvents lblSince As Label
    Friend WithEvents butRefresh As Button
    Friend WithEvents chkIncludePartnersEmail As CheckBox
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents FamilyGUID As DataGridViewTextBoxColumn
    Friend WithEvents GuardiansSurnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents GuardiansFirstNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EMail As DataGridViewTextBoxColumn
    Friend WithEvents PrintStatement As DataGridViewCheckBoxColumn
    Friend WithEvents Message As DataGridViewTextBoxColumn
    Friend WithEvents Children As DataGridViewTextBoxColumn
    Friend WithEvents chkByClass As CheckBox
    Friend WithEvents cmbClasses As ComboBox
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents lblDisplayDates As Label
    Friend WithEvents dtpByDate As DateTimePicker
    Friend WithEvents rbByWeek As RadioButton
    Friend WithEvents rbByDate As RadioButton
    Friend WithEvents butRefreshSelection As Button
End Class
