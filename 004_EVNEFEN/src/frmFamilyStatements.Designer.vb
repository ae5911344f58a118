<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFamilyStatements
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFamilyStatements))
        Me.DgvFamilies = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansSurnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardiansFirstNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMailDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrintStatement = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Message = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamiliesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsReports = New EVNEFEN.dsReports()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.butSelect = New System.Windows.Forms.Button()
        Me.butSetasDefault = New System.Windows.Forms.Button()
        Me.progbarUpdate = New System.Windows.Forms.ProgressBar()
        Me.butPDFs = New System.Windows.Forms.Button()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblProgressText = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.butRetryEmails = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.cmbList = New System.Windows.Forms.ComboBox()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.chkBpay = New System.Windows.Forms.CheckBox()
        Me.chkEnvelop = New System.Windows.Forms.CheckBox()
        Me.chkSummary = New System.Windows.Forms.CheckBox()
        Me.chkBond = New System.Windows.Forms.CheckBox()
        Me.chkClass = New System.Windows.Forms.CheckBox()
        Me.chkShowFamilyReference = New System.Windows.Forms.CheckBox()
        Me.FamiliesTableAdapter = New EVNEFEN.dsReportsTableAdapters.FamiliesTableAdapter()
        Me.DtCentreDetailsTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtCentreDetailsTableAdapter()
        Me.DtFamilyDetailsTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtFamilyDetailsTableAdapter()
        Me.DtFamilyStatementLargeTableAdapter = New EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter()
        Me.chkEasyPay = New System.Windows.Forms.CheckBox()
        Me.butReportHeading = New System.Windows.Forms.Button()
        CType(Me.DgvFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FamiliesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DgvFamilies
        '
        Me.DgvFamilies.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvFamilies.AutoGenerateColumns = False
        Me.DgvFamilies.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DgvFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvFamilies.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.GuardiansSurnameDataGridViewTextBoxColumn, Me.GuardiansFirstNameDataGridViewTextBoxColumn, Me.EMailDataGridViewTextBoxColumn, Me.PrintStatement, Me.Message})
        Me.DgvFamilies.DataSource = Me.FamiliesBindingSource
        Me.DgvFamilies.Location = New System.Drawing.Point(8, 37)
        Me.DgvFamilies.Name = "DgvFamilies"
        Me.DgvFamilies.RowHeadersWidth = 10
        Me.DgvFamilies.RowTemplate.Height = 18
        Me.DgvFamilies.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DgvFamilies.Size = New System.Drawing.Size(972, 410)
        Me.DgvFamilies.TabIndex = 0
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.MinimumWidth = 2
        Me.ID.Name = "ID"
        Me.ID.Width = 2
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
        'EMailDataGridViewTextBoxColumn
        '
        Me.EMailDataGridViewTextBoxColumn.DataPropertyName = "EMail"
        Me.EMailDataGridViewTextBoxColumn.HeaderText = "EMail"
        Me.EMailDataGridViewTextBoxColumn.Name = "EMailDataGridViewTextBoxColumn"
        Me.EMailDataGridViewTextBoxColumn.ReadOnly = True
        Me.EMailDataGridViewTextBoxColumn.Width = 350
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
        Me.Message.Width = 500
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
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(778, 454)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 30)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Location = New System.Drawing.Point(100, 2)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(42, 20)
        Me.txtFromWeekNo.TabIndex = 2
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Location = New System.Drawing.Point(348, 3)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(44, 20)
        Me.txtToWeekNo.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "From Week No:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(271, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "To Week No:"
        '
        'butSelect
        '
        Me.butSelect.Location = New System.Drawing.Point(509, 5)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(72, 30)
        Me.butSelect.TabIndex = 6
        Me.butSelect.Text = "Select All"
        Me.butSelect.UseVisualStyleBackColor = True
        '
        'butSetasDefault
        '
        Me.butSetasDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSetasDefault.Location = New System.Drawing.Point(535, 454)
        Me.butSetasDefault.Name = "butSetasDefault"
        Me.butSetasDefault.Size = New System.Drawing.Size(109, 30)
        Me.butSetasDefault.TabIndex = 7
        Me.butSetasDefault.Text = "Save List"
        Me.butSetasDefault.UseVisualStyleBackColor = True
        '
        'progbarUpdate
        '
        Me.progbarUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.progbarUpdate.Location = New System.Drawing.Point(12, 454)
        Me.progbarUpdate.Name = "progbarUpdate"
        Me.progbarUpdate.Size = New System.Drawing.Size(170, 17)
        Me.progbarUpdate.TabIndex = 8
        '
        'butPDFs
        '
        Me.butPDFs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butPDFs.Location = New System.Drawing.Point(885, 454)
        Me.butPDFs.Name = "butPDFs"
        Me.butPDFs.Size = New System.Drawing.Size(80, 30)
        Me.butPDFs.TabIndex = 9
        Me.butPDFs.Text = "PDF"
        Me.butPDFs.UseVisualStyleBackColor = True
        '
        'butEmail
        '
        Me.butEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butEmail.BackColor = System.Drawing.Color.Cyan
        Me.butEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.Location = New System.Drawing.Point(770, 68)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(80, 30)
        Me.butEmail.TabIndex = 10
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = False
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(148, 5)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(30, 13)
        Me.lblFromDate.TabIndex = 11
        Me.lblFromDate.Text = "From"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(398, 6)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(20, 13)
        Me.lblToDate.TabIndex = 12
        Me.lblToDate.Text = "To"
        '
        'lblProgressText
        '
        Me.lblProgressText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProgressText.Location = New System.Drawing.Point(197, 454)
        Me.lblProgressText.Name = "lblProgressText"
        Me.lblProgressText.Size = New System.Drawing.Size(316, 20)
        Me.lblProgressText.TabIndex = 13
        Me.lblProgressText.Text = "Progress Text"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.butRetryEmails)
        Me.GroupBox1.Controls.Add(Me.txtMessage)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtSubject)
        Me.GroupBox1.Controls.Add(Me.butEmail)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 490)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(972, 116)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Email Options"
        '
        'butRetryEmails
        '
        Me.butRetryEmails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRetryEmails.Location = New System.Drawing.Point(877, 68)
        Me.butRetryEmails.Name = "butRetryEmails"
        Me.butRetryEmails.Size = New System.Drawing.Size(80, 30)
        Me.butRetryEmails.TabIndex = 24
        Me.butRetryEmails.Text = "Retry Emails"
        Me.butRetryEmails.UseVisualStyleBackColor = True
        Me.butRetryEmails.Visible = False
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(92, 36)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtMessage.Size = New System.Drawing.Size(658, 74)
        Me.txtMessage.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Message"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(92, 11)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(386, 20)
        Me.txtSubject.TabIndex = 11
        '
        'cmbList
        '
        Me.cmbList.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmbList.FormattingEnabled = True
        Me.cmbList.Location = New System.Drawing.Point(650, 458)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(104, 21)
        Me.cmbList.TabIndex = 15
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Location = New System.Drawing.Point(596, 5)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(100, 30)
        Me.btnPrintSelected.TabIndex = 16
        Me.btnPrintSelected.Text = "Print Selected"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'chkBpay
        '
        Me.chkBpay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBpay.AutoSize = True
        Me.chkBpay.Location = New System.Drawing.Point(450, 613)
        Me.chkBpay.Name = "chkBpay"
        Me.chkBpay.Size = New System.Drawing.Size(92, 17)
        Me.chkBpay.TabIndex = 17
        Me.chkBpay.Text = "Include BPAY"
        Me.chkBpay.UseVisualStyleBackColor = True
        '
        'chkEnvelop
        '
        Me.chkEnvelop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEnvelop.AutoSize = True
        Me.chkEnvelop.Location = New System.Drawing.Point(115, 613)
        Me.chkEnvelop.Name = "chkEnvelop"
        Me.chkEnvelop.Size = New System.Drawing.Size(106, 17)
        Me.chkEnvelop.TabIndex = 18
        Me.chkEnvelop.Text = "Envelope Layout"
        Me.chkEnvelop.UseVisualStyleBackColor = True
        '
        'chkSummary
        '
        Me.chkSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSummary.AutoSize = True
        Me.chkSummary.Location = New System.Drawing.Point(14, 613)
        Me.chkSummary.Name = "chkSummary"
        Me.chkSummary.Size = New System.Drawing.Size(69, 17)
        Me.chkSummary.TabIndex = 19
        Me.chkSummary.Text = "Summary"
        Me.chkSummary.UseVisualStyleBackColor = True
        '
        'chkBond
        '
        Me.chkBond.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkBond.AutoSize = True
        Me.chkBond.Location = New System.Drawing.Point(243, 613)
        Me.chkBond.Name = "chkBond"
        Me.chkBond.Size = New System.Drawing.Size(81, 17)
        Me.chkBond.TabIndex = 21
        Me.chkBond.Text = "Show Bond"
        Me.chkBond.UseVisualStyleBackColor = True
        '
        'chkClass
        '
        Me.chkClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkClass.AutoSize = True
        Me.chkClass.Location = New System.Drawing.Point(348, 613)
        Me.chkClass.Name = "chkClass"
        Me.chkClass.Size = New System.Drawing.Size(81, 17)
        Me.chkClass.TabIndex = 22
        Me.chkClass.Text = "Show Class"
        Me.chkClass.UseVisualStyleBackColor = True
        '
        'chkShowFamilyReference
        '
        Me.chkShowFamilyReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowFamilyReference.AutoSize = True
        Me.chkShowFamilyReference.Location = New System.Drawing.Point(725, 612)
        Me.chkShowFamilyReference.Name = "chkShowFamilyReference"
        Me.chkShowFamilyReference.Size = New System.Drawing.Size(138, 17)
        Me.chkShowFamilyReference.TabIndex = 23
        Me.chkShowFamilyReference.Text = "Show Family Reference"
        Me.chkShowFamilyReference.UseVisualStyleBackColor = True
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
        'chkEasyPay
        '
        Me.chkEasyPay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEasyPay.AutoSize = True
        Me.chkEasyPay.Location = New System.Drawing.Point(614, 613)
        Me.chkEasyPay.Name = "chkEasyPay"
        Me.chkEasyPay.Size = New System.Drawing.Size(105, 17)
        Me.chkEasyPay.TabIndex = 24
        Me.chkEasyPay.Text = "Include EasyPay"
        Me.chkEasyPay.UseVisualStyleBackColor = True
        Me.chkEasyPay.Visible = False
        '
        'butReportHeading
        '
        Me.butReportHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butReportHeading.Location = New System.Drawing.Point(833, 6)
        Me.butReportHeading.Name = "butReportHeading"
        Me.butReportHeading.Size = New System.Drawing.Size(147, 31)
        Me.butReportHeading.TabIndex = 25
        Me.butReportHeading.Text = "Family Statement"
        Me.butReportHeading.UseVisualStyleBackColor = True
        '
        'frmFamilyStatements
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(992, 636)
        Me.Controls.Add(Me.butReportHeading)
        Me.Controls.Add(Me.chkEasyPay)
        Me.Controls.Add(Me.chkShowFamilyReference)
        Me.Controls.Add(Me.chkClass)
        Me.Controls.Add(Me.chkBond)
        Me.Controls.Add(Me.chkSummary)
        Me.Controls.Add(Me.chkEnvelop)
        Me.Controls.Add(Me.chkBpay)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.Controls.Add(Me.cmbList)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblProgressText)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.butPDFs)
        Me.Controls.Add(Me.progbarUpdate)
        Me.Controls.Add(Me.butSetasDefault)
        Me.Controls.Add(Me.butSelect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtToWeekNo)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.DgvFamilies)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFamilyStatements"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Family Statements"
        CType(Me.DgvFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FamiliesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DgvFamilies As System.Windows.Forms.DataGridView
    Friend WithEvents DsReports As EVNEFEN.dsReports
    Friend WithEvents FamiliesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents FamiliesTableAdapter As EVNEFEN.dsReportsTableAdapters.FamiliesTableAdapter
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txtFromWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents txtToWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents butSelect As System.Windows.Forms.Button
    Friend WithEvents butSetasDefault As System.Windows.Forms.Button
    Friend WithEvents progbarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents butPDFs As System.Windows.Forms.Button
    Friend WithEvents butEmail As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblProgressText As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents DtCentreDetailsTableAdapter As EVNEFEN.dsReportsTableAdapters.dtCentreDetailsTableAdapter
    Friend WithEvents DtFamilyDetailsTableAdapter As EVNEFEN.dsReportsTableAdapters.dtFamilyDetailsTableAdapter
    Friend WithEvents DtFamilyStatementLargeTableAdapter As EVNEFEN.dsReportsTableAdapters.dtFamilyStatementLargeTableAdapter
    Friend WithEvents cmbList As System.Windows.Forms.ComboBox
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuardiansSurnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuardiansFirstNameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMailDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PrintStatement As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Message As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrintSelected As System.Windows.Forms.Button
    Friend WithEvents chkBpay As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnvelop As System.Windows.Forms.CheckBox
    Friend WithEvents chkSummary As System.Windows.Forms.CheckBox
    Friend WithEvents chkBond As System.Windows.Forms.CheckBox
    Friend WithEvents chkClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowFamilyReference As System.Windows.Forms.CheckBox
    Friend WithEvents butRetryEmails As System.Windows.Forms.Button
    Friend WithEvents chkEasyPay As CheckBox
    Friend WithEvents butReportHeading As Button
End Class
