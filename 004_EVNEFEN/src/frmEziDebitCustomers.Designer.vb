<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEziDebitCustomers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Label6 As System.Windows.Forms.Label
        Dim EziSmsExpiredCardLabel As System.Windows.Forms.Label
        Dim EziSmsFailedNotificationLabel As System.Windows.Forms.Label
        Dim EziSmsPaymentReminderLabel As System.Windows.Forms.Label
        Dim EziContractStartDateLabel As System.Windows.Forms.Label
        Dim Label8 As System.Windows.Forms.Label
        Dim Label10 As System.Windows.Forms.Label
        Dim GuardiansSurnameLabel As System.Windows.Forms.Label
        Dim GuardiansFirstNameLabel As System.Windows.Forms.Label
        Dim Label7 As System.Windows.Forms.Label
        Dim Label1 As System.Windows.Forms.Label
        Dim Label4 As System.Windows.Forms.Label
        Dim Label5 As System.Windows.Forms.Label
        Dim lblBankAccName As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim Label9 As System.Windows.Forms.Label
        Dim Label11 As System.Windows.Forms.Label
        Dim grdCustomers_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEziDebitCustomers))
        Me.btnSingleSynchronize = New System.Windows.Forms.Button()
        Me.btnPrintActiveList = New System.Windows.Forms.Button()
        Me.btnSynchronize = New System.Windows.Forms.Button()
        Me.lblReturnMessage = New System.Windows.Forms.Label()
        Me.gbEziOptions = New System.Windows.Forms.GroupBox()
        Me.rbCreditCard = New System.Windows.Forms.RadioButton()
        Me.rbBankAccount = New System.Windows.Forms.RadioButton()
        Me.lblMobilePhoneWarning = New System.Windows.Forms.Label()
        Me.btnUpload = New System.Windows.Forms.Button()
        Me.chkSmsExpiredCard = New System.Windows.Forms.CheckBox()
        Me.chkSmsFailedNotification = New System.Windows.Forms.CheckBox()
        Me.chkSmsPaymentReminder = New System.Windows.Forms.CheckBox()
        Me.dtpStartContract = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtGeneralReference = New System.Windows.Forms.TextBox()
        Me.txtEziReference = New System.Windows.Forms.TextBox()
        Me.txtKMReference = New System.Windows.Forms.TextBox()
        Me.txtSurname = New System.Windows.Forms.TextBox()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.gbCCDetails = New System.Windows.Forms.GroupBox()
        Me.txtCCName = New System.Windows.Forms.TextBox()
        Me.txtCCNo = New System.Windows.Forms.TextBox()
        Me.txtCCExpiryMonth = New System.Windows.Forms.TextBox()
        Me.txtCCExpiryYear = New System.Windows.Forms.TextBox()
        Me.gbBankDetails = New System.Windows.Forms.GroupBox()
        Me.txtBankAccName = New System.Windows.Forms.TextBox()
        Me.txtBSB = New System.Windows.Forms.TextBox()
        Me.txtBankAccNo = New System.Windows.Forms.TextBox()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnRight = New System.Windows.Forms.Panel()
        Me.grdCustomers = New Janus.Windows.GridEX.GridEX()
        Label6 = New System.Windows.Forms.Label()
        EziSmsExpiredCardLabel = New System.Windows.Forms.Label()
        EziSmsFailedNotificationLabel = New System.Windows.Forms.Label()
        EziSmsPaymentReminderLabel = New System.Windows.Forms.Label()
        EziContractStartDateLabel = New System.Windows.Forms.Label()
        Label8 = New System.Windows.Forms.Label()
        Label10 = New System.Windows.Forms.Label()
        GuardiansSurnameLabel = New System.Windows.Forms.Label()
        GuardiansFirstNameLabel = New System.Windows.Forms.Label()
        Label7 = New System.Windows.Forms.Label()
        Label1 = New System.Windows.Forms.Label()
        Label4 = New System.Windows.Forms.Label()
        Label5 = New System.Windows.Forms.Label()
        lblBankAccName = New System.Windows.Forms.Label()
        Label2 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        Label9 = New System.Windows.Forms.Label()
        Label11 = New System.Windows.Forms.Label()
        Me.gbEziOptions.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbCCDetails.SuspendLayout()
        Me.gbBankDetails.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnRight.SuspendLayout()
        CType(Me.grdCustomers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Label6.AutoSize = True
        Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label6.Location = New System.Drawing.Point(40, 138)
        Label6.Name = "Label6"
        Label6.Size = New System.Drawing.Size(102, 13)
        Label6.TabIndex = 11
        Label6.Text = "Method of Payment:"
        '
        'EziSmsExpiredCardLabel
        '
        EziSmsExpiredCardLabel.AutoSize = True
        EziSmsExpiredCardLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EziSmsExpiredCardLabel.Location = New System.Drawing.Point(33, 112)
        EziSmsExpiredCardLabel.Name = "EziSmsExpiredCardLabel"
        EziSmsExpiredCardLabel.Size = New System.Drawing.Size(113, 13)
        EziSmsExpiredCardLabel.TabIndex = 7
        EziSmsExpiredCardLabel.Text = "Ezi SMS Expired Card:"
        EziSmsExpiredCardLabel.Visible = False
        '
        'EziSmsFailedNotificationLabel
        '
        EziSmsFailedNotificationLabel.AutoSize = True
        EziSmsFailedNotificationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EziSmsFailedNotificationLabel.Location = New System.Drawing.Point(8, 82)
        EziSmsFailedNotificationLabel.Name = "EziSmsFailedNotificationLabel"
        EziSmsFailedNotificationLabel.Size = New System.Drawing.Size(137, 13)
        EziSmsFailedNotificationLabel.TabIndex = 5
        EziSmsFailedNotificationLabel.Text = "Ezi SMS Failed Notification:"
        EziSmsFailedNotificationLabel.Visible = False
        '
        'EziSmsPaymentReminderLabel
        '
        EziSmsPaymentReminderLabel.AutoSize = True
        EziSmsPaymentReminderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EziSmsPaymentReminderLabel.Location = New System.Drawing.Point(4, 52)
        EziSmsPaymentReminderLabel.Name = "EziSmsPaymentReminderLabel"
        EziSmsPaymentReminderLabel.Size = New System.Drawing.Size(142, 13)
        EziSmsPaymentReminderLabel.TabIndex = 2
        EziSmsPaymentReminderLabel.Text = "Ezi SMS Payment Reminder:"
        EziSmsPaymentReminderLabel.Visible = False
        '
        'EziContractStartDateLabel
        '
        EziContractStartDateLabel.AutoSize = True
        EziContractStartDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        EziContractStartDateLabel.Location = New System.Drawing.Point(25, 24)
        EziContractStartDateLabel.Name = "EziContractStartDateLabel"
        EziContractStartDateLabel.Size = New System.Drawing.Size(118, 13)
        EziContractStartDateLabel.TabIndex = 0
        EziContractStartDateLabel.Text = "Ezi Contract Start Date:"
        '
        'Label8
        '
        Label8.AutoSize = True
        Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label8.Location = New System.Drawing.Point(11, 97)
        Label8.Name = "Label8"
        Label8.Size = New System.Drawing.Size(61, 13)
        Label8.TabIndex = 6
        Label8.Text = "Gateway Id"
        '
        'Label10
        '
        Label10.AutoSize = True
        Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label10.Location = New System.Drawing.Point(10, 74)
        Label10.Name = "Label10"
        Label10.Size = New System.Drawing.Size(76, 13)
        Label10.TabIndex = 4
        Label10.Text = "KM Reference"
        '
        'GuardiansSurnameLabel
        '
        GuardiansSurnameLabel.AutoSize = True
        GuardiansSurnameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GuardiansSurnameLabel.Location = New System.Drawing.Point(10, 25)
        GuardiansSurnameLabel.Name = "GuardiansSurnameLabel"
        GuardiansSurnameLabel.Size = New System.Drawing.Size(52, 13)
        GuardiansSurnameLabel.TabIndex = 0
        GuardiansSurnameLabel.Text = "Surname:"
        '
        'GuardiansFirstNameLabel
        '
        GuardiansFirstNameLabel.AutoSize = True
        GuardiansFirstNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GuardiansFirstNameLabel.Location = New System.Drawing.Point(258, 25)
        GuardiansFirstNameLabel.Name = "GuardiansFirstNameLabel"
        GuardiansFirstNameLabel.Size = New System.Drawing.Size(29, 13)
        GuardiansFirstNameLabel.TabIndex = 2
        GuardiansFirstNameLabel.Text = "First:"
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label7.Location = New System.Drawing.Point(15, 23)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(136, 16)
        Label7.TabIndex = 0
        Label7.Text = "Name on Credit Card:"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(15, 46)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(99, 16)
        Label1.TabIndex = 2
        Label1.Text = "Credit Card No:"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(15, 74)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(87, 16)
        Label4.TabIndex = 4
        Label4.Text = "Expiry Month:"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(227, 71)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(40, 16)
        Label5.TabIndex = 6
        Label5.Text = "Year:"
        '
        'lblBankAccName
        '
        lblBankAccName.AutoSize = True
        lblBankAccName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblBankAccName.Location = New System.Drawing.Point(15, 21)
        lblBankAccName.Name = "lblBankAccName"
        lblBankAccName.Size = New System.Drawing.Size(99, 16)
        lblBankAccName.TabIndex = 0
        lblBankAccName.Text = "Account Name:"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.Location = New System.Drawing.Point(76, 44)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(38, 16)
        Label2.TabIndex = 2
        Label2.Text = "BSB:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label3.Location = New System.Drawing.Point(40, 73)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(80, 16)
        Label3.TabIndex = 4
        Label3.Text = "Account No:"
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(11, 48)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(38, 13)
        Label9.TabIndex = 9
        Label9.Text = "E-mail:"
        '
        'Label11
        '
        Label11.AutoSize = True
        Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label11.Location = New System.Drawing.Point(11, 123)
        Label11.Name = "Label11"
        Label11.Size = New System.Drawing.Size(69, 13)
        Label11.TabIndex = 11
        Label11.Text = "Gateway Ref"
        '
        'btnSingleSynchronize
        '
        Me.btnSingleSynchronize.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnSingleSynchronize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSingleSynchronize.Location = New System.Drawing.Point(139, 7)
        Me.btnSingleSynchronize.Name = "btnSingleSynchronize"
        Me.btnSingleSynchronize.Size = New System.Drawing.Size(125, 34)
        Me.btnSingleSynchronize.TabIndex = 15
        Me.btnSingleSynchronize.Text = "Single Synchronize"
        Me.btnSingleSynchronize.UseVisualStyleBackColor = False
        '
        'btnPrintActiveList
        '
        Me.btnPrintActiveList.Location = New System.Drawing.Point(325, 7)
        Me.btnPrintActiveList.Name = "btnPrintActiveList"
        Me.btnPrintActiveList.Size = New System.Drawing.Size(122, 32)
        Me.btnPrintActiveList.TabIndex = 16
        Me.btnPrintActiveList.Text = "Print Active List"
        Me.btnPrintActiveList.UseVisualStyleBackColor = True
        '
        'btnSynchronize
        '
        Me.btnSynchronize.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnSynchronize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSynchronize.Location = New System.Drawing.Point(8, 7)
        Me.btnSynchronize.Name = "btnSynchronize"
        Me.btnSynchronize.Size = New System.Drawing.Size(125, 34)
        Me.btnSynchronize.TabIndex = 14
        Me.btnSynchronize.Text = "Synchronize All"
        Me.btnSynchronize.UseVisualStyleBackColor = False
        Me.btnSynchronize.Visible = False
        '
        'lblReturnMessage
        '
        Me.lblReturnMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReturnMessage.Location = New System.Drawing.Point(466, 11)
        Me.lblReturnMessage.Name = "lblReturnMessage"
        Me.lblReturnMessage.Size = New System.Drawing.Size(462, 30)
        Me.lblReturnMessage.TabIndex = 17
        Me.lblReturnMessage.Text = "Return Message"
        Me.lblReturnMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbEziOptions
        '
        Me.gbEziOptions.Controls.Add(Me.rbCreditCard)
        Me.gbEziOptions.Controls.Add(Me.rbBankAccount)
        Me.gbEziOptions.Controls.Add(Label6)
        Me.gbEziOptions.Controls.Add(Me.lblMobilePhoneWarning)
        Me.gbEziOptions.Controls.Add(Me.btnUpload)
        Me.gbEziOptions.Controls.Add(EziSmsExpiredCardLabel)
        Me.gbEziOptions.Controls.Add(Me.chkSmsExpiredCard)
        Me.gbEziOptions.Controls.Add(EziSmsFailedNotificationLabel)
        Me.gbEziOptions.Controls.Add(Me.chkSmsFailedNotification)
        Me.gbEziOptions.Controls.Add(EziSmsPaymentReminderLabel)
        Me.gbEziOptions.Controls.Add(Me.chkSmsPaymentReminder)
        Me.gbEziOptions.Controls.Add(EziContractStartDateLabel)
        Me.gbEziOptions.Controls.Add(Me.dtpStartContract)
        Me.gbEziOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEziOptions.Location = New System.Drawing.Point(3, 164)
        Me.gbEziOptions.Name = "gbEziOptions"
        Me.gbEziOptions.Size = New System.Drawing.Size(462, 161)
        Me.gbEziOptions.TabIndex = 11
        Me.gbEziOptions.TabStop = False
        Me.gbEziOptions.Text = "Ezi Payment Options"
        '
        'rbCreditCard
        '
        Me.rbCreditCard.AutoSize = True
        Me.rbCreditCard.Location = New System.Drawing.Point(295, 136)
        Me.rbCreditCard.Name = "rbCreditCard"
        Me.rbCreditCard.Size = New System.Drawing.Size(88, 17)
        Me.rbCreditCard.TabIndex = 13
        Me.rbCreditCard.TabStop = True
        Me.rbCreditCard.Text = "Credit Card"
        Me.rbCreditCard.UseVisualStyleBackColor = True
        '
        'rbBankAccount
        '
        Me.rbBankAccount.AutoSize = True
        Me.rbBankAccount.Location = New System.Drawing.Point(154, 136)
        Me.rbBankAccount.Name = "rbBankAccount"
        Me.rbBankAccount.Size = New System.Drawing.Size(105, 17)
        Me.rbBankAccount.TabIndex = 12
        Me.rbBankAccount.TabStop = True
        Me.rbBankAccount.Text = "Bank Account"
        Me.rbBankAccount.UseVisualStyleBackColor = True
        '
        'lblMobilePhoneWarning
        '
        Me.lblMobilePhoneWarning.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobilePhoneWarning.ForeColor = System.Drawing.Color.Red
        Me.lblMobilePhoneWarning.Location = New System.Drawing.Point(176, 50)
        Me.lblMobilePhoneWarning.Name = "lblMobilePhoneWarning"
        Me.lblMobilePhoneWarning.Size = New System.Drawing.Size(103, 47)
        Me.lblMobilePhoneWarning.TabIndex = 4
        Me.lblMobilePhoneWarning.Text = "These options only available if customer has a valid mobile phone number"
        Me.lblMobilePhoneWarning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMobilePhoneWarning.Visible = False
        '
        'btnUpload
        '
        Me.btnUpload.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpload.Location = New System.Drawing.Point(295, 82)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(148, 43)
        Me.btnUpload.TabIndex = 9
        Me.btnUpload.Text = "Upload"
        Me.btnUpload.UseVisualStyleBackColor = False
        '
        'chkSmsExpiredCard
        '
        Me.chkSmsExpiredCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSmsExpiredCard.Location = New System.Drawing.Point(153, 107)
        Me.chkSmsExpiredCard.Name = "chkSmsExpiredCard"
        Me.chkSmsExpiredCard.Size = New System.Drawing.Size(17, 24)
        Me.chkSmsExpiredCard.TabIndex = 8
        Me.chkSmsExpiredCard.Visible = False
        '
        'chkSmsFailedNotification
        '
        Me.chkSmsFailedNotification.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSmsFailedNotification.Location = New System.Drawing.Point(153, 77)
        Me.chkSmsFailedNotification.Name = "chkSmsFailedNotification"
        Me.chkSmsFailedNotification.Size = New System.Drawing.Size(17, 24)
        Me.chkSmsFailedNotification.TabIndex = 6
        Me.chkSmsFailedNotification.Visible = False
        '
        'chkSmsPaymentReminder
        '
        Me.chkSmsPaymentReminder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSmsPaymentReminder.Location = New System.Drawing.Point(153, 47)
        Me.chkSmsPaymentReminder.Name = "chkSmsPaymentReminder"
        Me.chkSmsPaymentReminder.Size = New System.Drawing.Size(17, 24)
        Me.chkSmsPaymentReminder.TabIndex = 3
        Me.chkSmsPaymentReminder.Visible = False
        '
        'dtpStartContract
        '
        Me.dtpStartContract.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartContract.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartContract.Location = New System.Drawing.Point(154, 21)
        Me.dtpStartContract.Name = "dtpStartContract"
        Me.dtpStartContract.Size = New System.Drawing.Size(125, 20)
        Me.dtpStartContract.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Label11)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Label9)
        Me.GroupBox1.Controls.Add(Me.txtGeneralReference)
        Me.GroupBox1.Controls.Add(Me.txtEziReference)
        Me.GroupBox1.Controls.Add(Label8)
        Me.GroupBox1.Controls.Add(Label10)
        Me.GroupBox1.Controls.Add(Me.txtKMReference)
        Me.GroupBox1.Controls.Add(GuardiansSurnameLabel)
        Me.GroupBox1.Controls.Add(Me.txtSurname)
        Me.GroupBox1.Controls.Add(GuardiansFirstNameLabel)
        Me.GroupBox1.Controls.Add(Me.txtFirstname)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(462, 150)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Customer Details"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Info
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(98, 46)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(240, 20)
        Me.txtEmail.TabIndex = 10
        Me.txtEmail.Tag = ""
        '
        'txtGeneralReference
        '
        Me.txtGeneralReference.BackColor = System.Drawing.SystemColors.Info
        Me.txtGeneralReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGeneralReference.Location = New System.Drawing.Point(98, 120)
        Me.txtGeneralReference.Name = "txtGeneralReference"
        Me.txtGeneralReference.ReadOnly = True
        Me.txtGeneralReference.Size = New System.Drawing.Size(240, 20)
        Me.txtGeneralReference.TabIndex = 8
        Me.txtGeneralReference.Tag = "EziYourGeneralReference Field"
        '
        'txtEziReference
        '
        Me.txtEziReference.BackColor = System.Drawing.SystemColors.Info
        Me.txtEziReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEziReference.Location = New System.Drawing.Point(98, 95)
        Me.txtEziReference.Name = "txtEziReference"
        Me.txtEziReference.ReadOnly = True
        Me.txtEziReference.Size = New System.Drawing.Size(240, 20)
        Me.txtEziReference.TabIndex = 7
        Me.txtEziReference.Tag = "EziReference"
        '
        'txtKMReference
        '
        Me.txtKMReference.BackColor = System.Drawing.SystemColors.Info
        Me.txtKMReference.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKMReference.Location = New System.Drawing.Point(98, 72)
        Me.txtKMReference.Name = "txtKMReference"
        Me.txtKMReference.ReadOnly = True
        Me.txtKMReference.Size = New System.Drawing.Size(240, 20)
        Me.txtKMReference.TabIndex = 5
        Me.txtKMReference.Tag = "EziYourSystemReference"
        '
        'txtSurname
        '
        Me.txtSurname.BackColor = System.Drawing.SystemColors.Info
        Me.txtSurname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurname.Location = New System.Drawing.Point(98, 22)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.ReadOnly = True
        Me.txtSurname.Size = New System.Drawing.Size(129, 20)
        Me.txtSurname.TabIndex = 1
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.SystemColors.Info
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(295, 22)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.ReadOnly = True
        Me.txtFirstname.Size = New System.Drawing.Size(124, 20)
        Me.txtFirstname.TabIndex = 3
        '
        'gbCCDetails
        '
        Me.gbCCDetails.Controls.Add(Label7)
        Me.gbCCDetails.Controls.Add(Me.txtCCName)
        Me.gbCCDetails.Controls.Add(Label1)
        Me.gbCCDetails.Controls.Add(Me.txtCCNo)
        Me.gbCCDetails.Controls.Add(Label4)
        Me.gbCCDetails.Controls.Add(Me.txtCCExpiryMonth)
        Me.gbCCDetails.Controls.Add(Label5)
        Me.gbCCDetails.Controls.Add(Me.txtCCExpiryYear)
        Me.gbCCDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCCDetails.Location = New System.Drawing.Point(3, 3)
        Me.gbCCDetails.Name = "gbCCDetails"
        Me.gbCCDetails.Size = New System.Drawing.Size(462, 104)
        Me.gbCCDetails.TabIndex = 13
        Me.gbCCDetails.TabStop = False
        Me.gbCCDetails.Text = "Credit Card Details"
        Me.gbCCDetails.Visible = False
        '
        'txtCCName
        '
        Me.txtCCName.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCName.Location = New System.Drawing.Point(160, 18)
        Me.txtCCName.Name = "txtCCName"
        Me.txtCCName.Size = New System.Drawing.Size(211, 22)
        Me.txtCCName.TabIndex = 1
        '
        'txtCCNo
        '
        Me.txtCCNo.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCNo.Location = New System.Drawing.Point(160, 43)
        Me.txtCCNo.Name = "txtCCNo"
        Me.txtCCNo.Size = New System.Drawing.Size(211, 22)
        Me.txtCCNo.TabIndex = 3
        '
        'txtCCExpiryMonth
        '
        Me.txtCCExpiryMonth.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCExpiryMonth.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCExpiryMonth.Location = New System.Drawing.Point(160, 68)
        Me.txtCCExpiryMonth.Name = "txtCCExpiryMonth"
        Me.txtCCExpiryMonth.Size = New System.Drawing.Size(31, 22)
        Me.txtCCExpiryMonth.TabIndex = 5
        '
        'txtCCExpiryYear
        '
        Me.txtCCExpiryYear.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCExpiryYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCExpiryYear.Location = New System.Drawing.Point(273, 68)
        Me.txtCCExpiryYear.Name = "txtCCExpiryYear"
        Me.txtCCExpiryYear.Size = New System.Drawing.Size(48, 22)
        Me.txtCCExpiryYear.TabIndex = 7
        '
        'gbBankDetails
        '
        Me.gbBankDetails.Controls.Add(lblBankAccName)
        Me.gbBankDetails.Controls.Add(Me.txtBankAccName)
        Me.gbBankDetails.Controls.Add(Label2)
        Me.gbBankDetails.Controls.Add(Me.txtBSB)
        Me.gbBankDetails.Controls.Add(Label3)
        Me.gbBankDetails.Controls.Add(Me.txtBankAccNo)
        Me.gbBankDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbBankDetails.Location = New System.Drawing.Point(3, 113)
        Me.gbBankDetails.Name = "gbBankDetails"
        Me.gbBankDetails.Size = New System.Drawing.Size(462, 104)
        Me.gbBankDetails.TabIndex = 12
        Me.gbBankDetails.TabStop = False
        Me.gbBankDetails.Text = "Bank Details"
        Me.gbBankDetails.Visible = False
        '
        'txtBankAccName
        '
        Me.txtBankAccName.BackColor = System.Drawing.SystemColors.Info
        Me.txtBankAccName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankAccName.Location = New System.Drawing.Point(160, 16)
        Me.txtBankAccName.Name = "txtBankAccName"
        Me.txtBankAccName.Size = New System.Drawing.Size(211, 22)
        Me.txtBankAccName.TabIndex = 1
        '
        'txtBSB
        '
        Me.txtBSB.BackColor = System.Drawing.SystemColors.Info
        Me.txtBSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSB.Location = New System.Drawing.Point(160, 41)
        Me.txtBSB.Name = "txtBSB"
        Me.txtBSB.Size = New System.Drawing.Size(70, 22)
        Me.txtBSB.TabIndex = 3
        '
        'txtBankAccNo
        '
        Me.txtBankAccNo.BackColor = System.Drawing.SystemColors.Info
        Me.txtBankAccNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankAccNo.Location = New System.Drawing.Point(160, 66)
        Me.txtBankAccNo.Name = "txtBankAccNo"
        Me.txtBankAccNo.Size = New System.Drawing.Size(70, 22)
        Me.txtBankAccNo.TabIndex = 5
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnSynchronize)
        Me.pnBottom.Controls.Add(Me.btnSingleSynchronize)
        Me.pnBottom.Controls.Add(Me.lblReturnMessage)
        Me.pnBottom.Controls.Add(Me.btnPrintActiveList)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 520)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1054, 48)
        Me.pnBottom.TabIndex = 18
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.gbCCDetails)
        Me.FlowLayoutPanel1.Controls.Add(Me.gbBankDetails)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1, 331)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(469, 194)
        Me.FlowLayoutPanel1.TabIndex = 19
        '
        'pnRight
        '
        Me.pnRight.Controls.Add(Me.GroupBox1)
        Me.pnRight.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnRight.Controls.Add(Me.gbEziOptions)
        Me.pnRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnRight.Enabled = False
        Me.pnRight.Location = New System.Drawing.Point(581, 0)
        Me.pnRight.Name = "pnRight"
        Me.pnRight.Size = New System.Drawing.Size(473, 520)
        Me.pnRight.TabIndex = 20
        '
        'grdCustomers
        '
        grdCustomers_DesignTimeLayout.LayoutString = resources.GetString("grdCustomers_DesignTimeLayout.LayoutString")
        Me.grdCustomers.DesignTimeLayout = grdCustomers_DesignTimeLayout
        Me.grdCustomers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCustomers.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdCustomers.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdCustomers.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdCustomers.GroupByBoxVisible = False
        Me.grdCustomers.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdCustomers.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCustomers.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdCustomers.Location = New System.Drawing.Point(0, 0)
        Me.grdCustomers.Name = "grdCustomers"
        Me.grdCustomers.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCustomers.Size = New System.Drawing.Size(581, 520)
        Me.grdCustomers.TabIndex = 21
        Me.grdCustomers.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdCustomers.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCustomers.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmEziDebitCustomers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 568)
        Me.Controls.Add(Me.grdCustomers)
        Me.Controls.Add(Me.pnRight)
        Me.Controls.Add(Me.pnBottom)
        Me.Name = "frmEziDebitCustomers"
        Me.ShowIcon = False
        Me.Text = "Customers"
        Me.gbEziOptions.ResumeLayout(False)
        Me.gbEziOptions.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbCCDetails.ResumeLayout(False)
        Me.gbCCDetails.PerformLayout()
        Me.gbBankDetails.ResumeLayout(False)
        Me.gbBankDetails.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnRight.ResumeLayout(False)
        CType(Me.grdCustomers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSingleSynchronize As Button
    Friend WithEvents btnPrintActiveList As Button
    Friend WithEvents btnSynchronize As Button
    Friend WithEvents lblReturnMessage As Label
    Friend WithEvents gbEziOptions As GroupBox
    Friend WithEvents rbCreditCard As RadioButton
    Friend WithEvents rbBankAccount As RadioButton
    Friend WithEvents lblMobilePhoneWarning As Label
    Friend WithEvents btnUpload As Button
    Friend WithEvents chkSmsExpiredCard As CheckBox
    Friend WithEvents chkSmsFailedNotification As CheckBox
    Friend WithEvents chkSmsPaymentReminder As CheckBox
    Friend WithEvents dtpStartContract As DateTimePicker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtGeneralReference As TextBox
    Friend WithEvents txtEziReference As TextBox
    Friend WithEvents txtKMReference As TextBox
    Friend WithEvents txtSurname As TextBox
    Friend WithEvents txtFirstname As TextBox
    Friend WithEvents gbCCDetails As GroupBox
    Friend WithEvents txtCCName As TextBox
    Friend WithEvents txtCCNo As TextBox
    Friend WithEvents txtCCExpiryMonth As TextBox
    Friend WithEvents txtCCExpiryYear As TextBox
    Friend WithEvents gbBankDetails As GroupBox
    Friend WithEvents txtBankAccName As TextBox
    Friend WithEvents txtBSB As TextBox
    Friend WithEvents txtBankAccNo As TextBox
    Friend WithEvents pnBottom As Panel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents pnRight As Panel
    Friend WithEvents grdCustomers As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtEmail As TextBox
End Class
