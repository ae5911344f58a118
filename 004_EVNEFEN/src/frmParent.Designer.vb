Partial Class frmParent
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParent))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblDisplayFamilyGuid = New System.Windows.Forms.Label()
        Me.butCopyFamilyGuid = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkKioskPartnerContactVisible = New System.Windows.Forms.CheckBox()
        Me.chkIncludeEmail2 = New System.Windows.Forms.CheckBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPartnerEmail = New System.Windows.Forms.TextBox()
        Me.lnkCopyAddress = New System.Windows.Forms.LinkLabel()
        Me.txtPartnerEmployerPhone = New System.Windows.Forms.TextBox()
        Me.txtPartnerEmployer = New System.Windows.Forms.TextBox()
        Me.txtPartnerMobile = New System.Windows.Forms.TextBox()
        Me.txtPartnerHomePh = New System.Windows.Forms.TextBox()
        Me.txtPartnerPostcode = New System.Windows.Forms.TextBox()
        Me.txtPartnerState = New System.Windows.Forms.TextBox()
        Me.txtPartnerSuburb = New System.Windows.Forms.TextBox()
        Me.txtPartnerAddress = New System.Windows.Forms.TextBox()
        Me.txtPartnerFirstName = New System.Windows.Forms.TextBox()
        Me.txtPartnerSurname = New System.Windows.Forms.TextBox()
        Me.txtPartnerTitle = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPhoneMessage = New System.Windows.Forms.Label()
        Me.lblEziPhone = New System.Windows.Forms.Label()
        Me.txtEziPhone = New System.Windows.Forms.TextBox()
        Me.lblGuardinPhone2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtCCCAHealthCare = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblCRNTick = New System.Windows.Forms.Label()
        Me.txtEziDebitMax = New System.Windows.Forms.TextBox()
        Me.lblEziDebitMax = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkEziDebit = New System.Windows.Forms.CheckBox()
        Me.txtGuardianEmployerPhone = New System.Windows.Forms.TextBox()
        Me.txtGuardianEmployer = New System.Windows.Forms.TextBox()
        Me.txtGuardianEmail = New System.Windows.Forms.TextBox()
        Me.txtGuardianMobile = New System.Windows.Forms.TextBox()
        Me.txtGuardianPhone = New System.Windows.Forms.TextBox()
        Me.txtGuardianPostCode = New System.Windows.Forms.TextBox()
        Me.txtGuardianState = New System.Windows.Forms.TextBox()
        Me.txtGuardianSuburb = New System.Windows.Forms.TextBox()
        Me.txtGuardianAddress1 = New System.Windows.Forms.TextBox()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.txtGuardianFirstname = New System.Windows.Forms.TextBox()
        Me.txtGuardianSurname = New System.Windows.Forms.TextBox()
        Me.txtGuardianTitle = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblGuardiansEmail = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.gbKioskEmergencyOptions = New System.Windows.Forms.GroupBox()
        Me.chkKioskContact3Visible = New System.Windows.Forms.CheckBox()
        Me.chkKioskContact2Visible = New System.Windows.Forms.CheckBox()
        Me.chkKioskContact1Visible = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDentistPhone = New System.Windows.Forms.TextBox()
        Me.lblDentistPhone = New System.Windows.Forms.Label()
        Me.txtDentist = New System.Windows.Forms.TextBox()
        Me.lblDentist = New System.Windows.Forms.Label()
        Me.chkEmergency = New System.Windows.Forms.CheckBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtMedicare = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtDoctorPhone = New System.Windows.Forms.TextBox()
        Me.lblDoctorPhone = New System.Windows.Forms.Label()
        Me.txtDoctor = New System.Windows.Forms.TextBox()
        Me.lblDoctor = New System.Windows.Forms.Label()
        Me.txtContact3Mobile = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtContact3Phone = New System.Windows.Forms.TextBox()
        Me.lblContact3Phone = New System.Windows.Forms.Label()
        Me.txtContact3 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtContact2Mobile = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtContact2Phone = New System.Windows.Forms.TextBox()
        Me.lblContact2Phone = New System.Windows.Forms.Label()
        Me.txtContact2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtContact1Mobile = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtContact1Phone = New System.Windows.Forms.TextBox()
        Me.lblContact1Phone = New System.Windows.Forms.Label()
        Me.txtContact1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.gbParentPortal = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.butDeleteMessage = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.butUploadMessageToParentPortal = New System.Windows.Forms.Button()
        Me.lblFamilyPortalMessage = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.lblUpdated2 = New System.Windows.Forms.Label()
        Me.lblUpdated3 = New System.Windows.Forms.Label()
        Me.lblUpdated1 = New System.Windows.Forms.Label()
        Me.butParentPortalReset = New System.Windows.Forms.Button()
        Me.butParentPortalRemove = New System.Windows.Forms.Button()
        Me.txtParentPortalPin = New System.Windows.Forms.TextBox()
        Me.chkParentPortal = New System.Windows.Forms.CheckBox()
        Me.butParentPortalAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GuardianName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmpFormChanged1 = New EVNEFEN.cmpFormChanged(Me.components)
        Me.ModifiedOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParentPortal_NewsFeedGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.gbKioskEmergencyOptions.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.gbParentPortal.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(251, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(823, 486)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblDisplayFamilyGuid)
        Me.TabPage1.Controls.Add(Me.butCopyFamilyGuid)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(815, 460)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Personal"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblDisplayFamilyGuid
        '
        Me.lblDisplayFamilyGuid.AutoSize = True
        Me.lblDisplayFamilyGuid.Location = New System.Drawing.Point(494, 3)
        Me.lblDisplayFamilyGuid.Name = "lblDisplayFamilyGuid"
        Me.lblDisplayFamilyGuid.Size = New System.Drawing.Size(29, 13)
        Me.lblDisplayFamilyGuid.TabIndex = 43
        Me.lblDisplayFamilyGuid.Text = "Guid"
        '
        'butCopyFamilyGuid
        '
        Me.butCopyFamilyGuid.Location = New System.Drawing.Point(749, 3)
        Me.butCopyFamilyGuid.Name = "butCopyFamilyGuid"
        Me.butCopyFamilyGuid.Size = New System.Drawing.Size(60, 23)
        Me.butCopyFamilyGuid.TabIndex = 42
        Me.butCopyFamilyGuid.Text = "Copy"
        Me.butCopyFamilyGuid.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkKioskPartnerContactVisible)
        Me.GroupBox2.Controls.Add(Me.chkIncludeEmail2)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtPartnerEmail)
        Me.GroupBox2.Controls.Add(Me.lnkCopyAddress)
        Me.GroupBox2.Controls.Add(Me.txtPartnerEmployerPhone)
        Me.GroupBox2.Controls.Add(Me.txtPartnerEmployer)
        Me.GroupBox2.Controls.Add(Me.txtPartnerMobile)
        Me.GroupBox2.Controls.Add(Me.txtPartnerHomePh)
        Me.GroupBox2.Controls.Add(Me.txtPartnerPostcode)
        Me.GroupBox2.Controls.Add(Me.txtPartnerState)
        Me.GroupBox2.Controls.Add(Me.txtPartnerSuburb)
        Me.GroupBox2.Controls.Add(Me.txtPartnerAddress)
        Me.GroupBox2.Controls.Add(Me.txtPartnerFirstName)
        Me.GroupBox2.Controls.Add(Me.txtPartnerSurname)
        Me.GroupBox2.Controls.Add(Me.txtPartnerTitle)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Location = New System.Drawing.Point(410, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(388, 412)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Partner"
        '
        'chkKioskPartnerContactVisible
        '
        Me.chkKioskPartnerContactVisible.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkKioskPartnerContactVisible, True)
        Me.chkKioskPartnerContactVisible.Location = New System.Drawing.Point(81, 298)
        Me.chkKioskPartnerContactVisible.Name = "chkKioskPartnerContactVisible"
        Me.chkKioskPartnerContactVisible.Size = New System.Drawing.Size(155, 17)
        Me.chkKioskPartnerContactVisible.TabIndex = 23
        Me.chkKioskPartnerContactVisible.Text = "Is contact visible on Kiosk?"
        Me.chkKioskPartnerContactVisible.UseVisualStyleBackColor = True
        '
        'chkIncludeEmail2
        '
        Me.chkIncludeEmail2.AutoSize = True
        Me.chkIncludeEmail2.Location = New System.Drawing.Point(81, 200)
        Me.chkIncludeEmail2.Name = "chkIncludeEmail2"
        Me.chkIncludeEmail2.Size = New System.Drawing.Size(162, 17)
        Me.chkIncludeEmail2.TabIndex = 18
        Me.chkIncludeEmail2.Text = "Include when sending emails"
        Me.chkIncludeEmail2.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 138)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(38, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "Mobile"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 157)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Home:"
        '
        'txtPartnerEmail
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerEmail, True)
        Me.txtPartnerEmail.Location = New System.Drawing.Point(81, 175)
        Me.txtPartnerEmail.Name = "txtPartnerEmail"
        Me.txtPartnerEmail.Size = New System.Drawing.Size(270, 20)
        Me.txtPartnerEmail.TabIndex = 17
        '
        'lnkCopyAddress
        '
        Me.lnkCopyAddress.AutoSize = True
        Me.lnkCopyAddress.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lnkCopyAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCopyAddress.Location = New System.Drawing.Point(81, 79)
        Me.lnkCopyAddress.Name = "lnkCopyAddress"
        Me.lnkCopyAddress.Size = New System.Drawing.Size(194, 13)
        Me.lnkCopyAddress.TabIndex = 6
        Me.lnkCopyAddress.TabStop = True
        Me.lnkCopyAddress.Text = "Copy address and phone from Guardian"
        '
        'txtPartnerEmployerPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerEmployerPhone, True)
        Me.txtPartnerEmployerPhone.Location = New System.Drawing.Point(81, 240)
        Me.txtPartnerEmployerPhone.Name = "txtPartnerEmployerPhone"
        Me.txtPartnerEmployerPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtPartnerEmployerPhone.TabIndex = 22
        '
        'txtPartnerEmployer
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerEmployer, True)
        Me.txtPartnerEmployer.Location = New System.Drawing.Point(81, 220)
        Me.txtPartnerEmployer.Name = "txtPartnerEmployer"
        Me.txtPartnerEmployer.Size = New System.Drawing.Size(270, 20)
        Me.txtPartnerEmployer.TabIndex = 20
        '
        'txtPartnerMobile
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerMobile, True)
        Me.txtPartnerMobile.Location = New System.Drawing.Point(81, 135)
        Me.txtPartnerMobile.Name = "txtPartnerMobile"
        Me.txtPartnerMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtPartnerMobile.TabIndex = 13
        '
        'txtPartnerHomePh
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerHomePh, True)
        Me.txtPartnerHomePh.Location = New System.Drawing.Point(81, 155)
        Me.txtPartnerHomePh.Name = "txtPartnerHomePh"
        Me.txtPartnerHomePh.Size = New System.Drawing.Size(138, 20)
        Me.txtPartnerHomePh.TabIndex = 15
        '
        'txtPartnerPostcode
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerPostcode, True)
        Me.txtPartnerPostcode.Location = New System.Drawing.Point(292, 115)
        Me.txtPartnerPostcode.Name = "txtPartnerPostcode"
        Me.txtPartnerPostcode.Size = New System.Drawing.Size(60, 20)
        Me.txtPartnerPostcode.TabIndex = 11
        '
        'txtPartnerState
        '
        Me.txtPartnerState.AcceptsReturn = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerState, True)
        Me.txtPartnerState.Location = New System.Drawing.Point(226, 115)
        Me.txtPartnerState.Name = "txtPartnerState"
        Me.txtPartnerState.Size = New System.Drawing.Size(60, 20)
        Me.txtPartnerState.TabIndex = 10
        '
        'txtPartnerSuburb
        '
        Me.txtPartnerSuburb.AcceptsReturn = True
        Me.txtPartnerSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPartnerSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerSuburb, True)
        Me.txtPartnerSuburb.Location = New System.Drawing.Point(81, 115)
        Me.txtPartnerSuburb.Name = "txtPartnerSuburb"
        Me.txtPartnerSuburb.Size = New System.Drawing.Size(138, 20)
        Me.txtPartnerSuburb.TabIndex = 9
        '
        'txtPartnerAddress
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerAddress, True)
        Me.txtPartnerAddress.Location = New System.Drawing.Point(81, 95)
        Me.txtPartnerAddress.Name = "txtPartnerAddress"
        Me.txtPartnerAddress.Size = New System.Drawing.Size(270, 20)
        Me.txtPartnerAddress.TabIndex = 8
        '
        'txtPartnerFirstName
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerFirstName, True)
        Me.txtPartnerFirstName.Location = New System.Drawing.Point(81, 50)
        Me.txtPartnerFirstName.Name = "txtPartnerFirstName"
        Me.txtPartnerFirstName.Size = New System.Drawing.Size(155, 20)
        Me.txtPartnerFirstName.TabIndex = 5
        '
        'txtPartnerSurname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerSurname, True)
        Me.txtPartnerSurname.Location = New System.Drawing.Point(81, 30)
        Me.txtPartnerSurname.Name = "txtPartnerSurname"
        Me.txtPartnerSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtPartnerSurname.TabIndex = 3
        '
        'txtPartnerTitle
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtPartnerTitle, True)
        Me.txtPartnerTitle.Location = New System.Drawing.Point(81, 10)
        Me.txtPartnerTitle.Name = "txtPartnerTitle"
        Me.txtPartnerTitle.Size = New System.Drawing.Size(60, 20)
        Me.txtPartnerTitle.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 249)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Phone"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 222)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Employer"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 108)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "Address"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 53)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "First Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(8, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(49, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Surname"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(27, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Title"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 179)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(32, 13)
        Me.Label40.TabIndex = 16
        Me.Label40.Text = "Email"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblPhoneMessage)
        Me.GroupBox1.Controls.Add(Me.lblEziPhone)
        Me.GroupBox1.Controls.Add(Me.txtEziPhone)
        Me.GroupBox1.Controls.Add(Me.lblGuardinPhone2)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.txtCCCAHealthCare)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.lblCRNTick)
        Me.GroupBox1.Controls.Add(Me.txtEziDebitMax)
        Me.GroupBox1.Controls.Add(Me.lblEziDebitMax)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.chkEziDebit)
        Me.GroupBox1.Controls.Add(Me.txtGuardianEmployerPhone)
        Me.GroupBox1.Controls.Add(Me.txtGuardianEmployer)
        Me.GroupBox1.Controls.Add(Me.txtGuardianEmail)
        Me.GroupBox1.Controls.Add(Me.txtGuardianMobile)
        Me.GroupBox1.Controls.Add(Me.txtGuardianPhone)
        Me.GroupBox1.Controls.Add(Me.txtGuardianPostCode)
        Me.GroupBox1.Controls.Add(Me.txtGuardianState)
        Me.GroupBox1.Controls.Add(Me.txtGuardianSuburb)
        Me.GroupBox1.Controls.Add(Me.txtGuardianAddress1)
        Me.GroupBox1.Controls.Add(Me.txtDOB)
        Me.GroupBox1.Controls.Add(Me.txtCRN)
        Me.GroupBox1.Controls.Add(Me.txtGuardianFirstname)
        Me.GroupBox1.Controls.Add(Me.txtGuardianSurname)
        Me.GroupBox1.Controls.Add(Me.txtGuardianTitle)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblGuardiansEmail)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(388, 412)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Guardian"
        '
        'lblPhoneMessage
        '
        Me.lblPhoneMessage.AutoSize = True
        Me.lblPhoneMessage.Location = New System.Drawing.Point(238, 330)
        Me.lblPhoneMessage.Name = "lblPhoneMessage"
        Me.lblPhoneMessage.Size = New System.Drawing.Size(98, 13)
        Me.lblPhoneMessage.TabIndex = 2
        Me.lblPhoneMessage.Text = "For SMS messages"
        Me.lblPhoneMessage.Visible = False
        '
        'lblEziPhone
        '
        Me.lblEziPhone.AutoSize = True
        Me.lblEziPhone.Location = New System.Drawing.Point(9, 330)
        Me.lblEziPhone.Name = "lblEziPhone"
        Me.lblEziPhone.Size = New System.Drawing.Size(38, 13)
        Me.lblEziPhone.TabIndex = 0
        Me.lblEziPhone.Text = "Phone"
        Me.lblEziPhone.Visible = False
        '
        'txtEziPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtEziPhone, True)
        Me.txtEziPhone.Location = New System.Drawing.Point(93, 326)
        Me.txtEziPhone.Name = "txtEziPhone"
        Me.txtEziPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtEziPhone.TabIndex = 1
        Me.txtEziPhone.Visible = False
        '
        'lblGuardinPhone2
        '
        Me.lblGuardinPhone2.AutoSize = True
        Me.lblGuardinPhone2.Location = New System.Drawing.Point(9, 157)
        Me.lblGuardinPhone2.Name = "lblGuardinPhone2"
        Me.lblGuardinPhone2.Size = New System.Drawing.Size(38, 13)
        Me.lblGuardinPhone2.TabIndex = 18
        Me.lblGuardinPhone2.Text = "Home:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(9, 138)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Mobile"
        '
        'txtCCCAHealthCare
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtCCCAHealthCare, True)
        Me.txtCCCAHealthCare.Location = New System.Drawing.Point(93, 260)
        Me.txtCCCAHealthCare.Name = "txtCCCAHealthCare"
        Me.txtCCCAHealthCare.Size = New System.Drawing.Size(138, 20)
        Me.txtCCCAHealthCare.TabIndex = 31
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(9, 263)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(83, 13)
        Me.Label41.TabIndex = 30
        Me.Label41.Text = "Health Care No:"
        '
        'lblCRNTick
        '
        Me.lblCRNTick.AutoSize = True
        Me.lblCRNTick.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCRNTick.Location = New System.Drawing.Point(200, 75)
        Me.lblCRNTick.Name = "lblCRNTick"
        Me.lblCRNTick.Size = New System.Drawing.Size(0, 12)
        Me.lblCRNTick.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.lblCRNTick, "Valid check digit")
        '
        'txtEziDebitMax
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtEziDebitMax, True)
        Me.txtEziDebitMax.Location = New System.Drawing.Point(93, 306)
        Me.txtEziDebitMax.Name = "txtEziDebitMax"
        Me.txtEziDebitMax.Size = New System.Drawing.Size(60, 20)
        Me.txtEziDebitMax.TabIndex = 35
        '
        'lblEziDebitMax
        '
        Me.lblEziDebitMax.AutoSize = True
        Me.lblEziDebitMax.Location = New System.Drawing.Point(9, 309)
        Me.lblEziDebitMax.Name = "lblEziDebitMax"
        Me.lblEziDebitMax.Size = New System.Drawing.Size(36, 13)
        Me.lblEziDebitMax.TabIndex = 34
        Me.lblEziDebitMax.Text = "Max $"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 289)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 32
        Me.Label14.Text = "Payment Gateway"
        '
        'chkEziDebit
        '
        Me.chkEziDebit.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkEziDebit, True)
        Me.chkEziDebit.Location = New System.Drawing.Point(108, 289)
        Me.chkEziDebit.Name = "chkEziDebit"
        Me.chkEziDebit.Size = New System.Drawing.Size(193, 17)
        Me.chkEziDebit.TabIndex = 33
        Me.chkEziDebit.Text = "Yes Automatically deduct payments"
        Me.chkEziDebit.UseVisualStyleBackColor = True
        '
        'txtGuardianEmployerPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianEmployerPhone, True)
        Me.txtGuardianEmployerPhone.Location = New System.Drawing.Point(93, 240)
        Me.txtGuardianEmployerPhone.Name = "txtGuardianEmployerPhone"
        Me.txtGuardianEmployerPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtGuardianEmployerPhone.TabIndex = 29
        '
        'txtGuardianEmployer
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianEmployer, True)
        Me.txtGuardianEmployer.Location = New System.Drawing.Point(93, 220)
        Me.txtGuardianEmployer.Name = "txtGuardianEmployer"
        Me.txtGuardianEmployer.Size = New System.Drawing.Size(270, 20)
        Me.txtGuardianEmployer.TabIndex = 24
        '
        'txtGuardianEmail
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianEmail, True)
        Me.txtGuardianEmail.Location = New System.Drawing.Point(93, 175)
        Me.txtGuardianEmail.Name = "txtGuardianEmail"
        Me.txtGuardianEmail.Size = New System.Drawing.Size(270, 20)
        Me.txtGuardianEmail.TabIndex = 21
        '
        'txtGuardianMobile
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianMobile, True)
        Me.txtGuardianMobile.Location = New System.Drawing.Point(93, 135)
        Me.txtGuardianMobile.Name = "txtGuardianMobile"
        Me.txtGuardianMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtGuardianMobile.TabIndex = 17
        '
        'txtGuardianPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianPhone, True)
        Me.txtGuardianPhone.Location = New System.Drawing.Point(93, 155)
        Me.txtGuardianPhone.Name = "txtGuardianPhone"
        Me.txtGuardianPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtGuardianPhone.TabIndex = 19
        '
        'txtGuardianPostCode
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianPostCode, True)
        Me.txtGuardianPostCode.Location = New System.Drawing.Point(303, 115)
        Me.txtGuardianPostCode.Name = "txtGuardianPostCode"
        Me.txtGuardianPostCode.Size = New System.Drawing.Size(60, 20)
        Me.txtGuardianPostCode.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtGuardianPostCode, "Post Code")
        '
        'txtGuardianState
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianState, True)
        Me.txtGuardianState.Location = New System.Drawing.Point(237, 115)
        Me.txtGuardianState.Name = "txtGuardianState"
        Me.txtGuardianState.Size = New System.Drawing.Size(60, 20)
        Me.txtGuardianState.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtGuardianState, "State")
        '
        'txtGuardianSuburb
        '
        Me.txtGuardianSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtGuardianSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianSuburb, True)
        Me.txtGuardianSuburb.Location = New System.Drawing.Point(93, 115)
        Me.txtGuardianSuburb.Name = "txtGuardianSuburb"
        Me.txtGuardianSuburb.Size = New System.Drawing.Size(138, 20)
        Me.txtGuardianSuburb.TabIndex = 13
        '
        'txtGuardianAddress1
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianAddress1, True)
        Me.txtGuardianAddress1.Location = New System.Drawing.Point(93, 95)
        Me.txtGuardianAddress1.Name = "txtGuardianAddress1"
        Me.txtGuardianAddress1.Size = New System.Drawing.Size(270, 20)
        Me.txtGuardianAddress1.TabIndex = 12
        '
        'txtDOB
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDOB, True)
        Me.txtDOB.Location = New System.Drawing.Point(254, 70)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(109, 20)
        Me.txtDOB.TabIndex = 10
        '
        'txtCRN
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtCRN, True)
        Me.txtCRN.Location = New System.Drawing.Point(93, 70)
        Me.txtCRN.MaxLength = 10
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(95, 20)
        Me.txtCRN.TabIndex = 7
        '
        'txtGuardianFirstname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianFirstname, True)
        Me.txtGuardianFirstname.Location = New System.Drawing.Point(93, 50)
        Me.txtGuardianFirstname.Name = "txtGuardianFirstname"
        Me.txtGuardianFirstname.Size = New System.Drawing.Size(155, 20)
        Me.txtGuardianFirstname.TabIndex = 5
        '
        'txtGuardianSurname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianSurname, True)
        Me.txtGuardianSurname.Location = New System.Drawing.Point(93, 30)
        Me.txtGuardianSurname.Name = "txtGuardianSurname"
        Me.txtGuardianSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtGuardianSurname.TabIndex = 3
        '
        'txtGuardianTitle
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtGuardianTitle, True)
        Me.txtGuardianTitle.Location = New System.Drawing.Point(93, 10)
        Me.txtGuardianTitle.Name = "txtGuardianTitle"
        Me.txtGuardianTitle.Size = New System.Drawing.Size(60, 20)
        Me.txtGuardianTitle.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 245)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Phone"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Employer"
        '
        'lblGuardiansEmail
        '
        Me.lblGuardiansEmail.AutoSize = True
        Me.lblGuardiansEmail.Location = New System.Drawing.Point(9, 179)
        Me.lblGuardiansEmail.Name = "lblGuardiansEmail"
        Me.lblGuardiansEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblGuardiansEmail.TabIndex = 20
        Me.lblGuardiansEmail.Text = "Email"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(218, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "DOB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CRN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Surname"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.gbKioskEmergencyOptions)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.txtDentistPhone)
        Me.TabPage2.Controls.Add(Me.lblDentistPhone)
        Me.TabPage2.Controls.Add(Me.txtDentist)
        Me.TabPage2.Controls.Add(Me.lblDentist)
        Me.TabPage2.Controls.Add(Me.chkEmergency)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.txtMedicare)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.txtDoctorPhone)
        Me.TabPage2.Controls.Add(Me.lblDoctorPhone)
        Me.TabPage2.Controls.Add(Me.txtDoctor)
        Me.TabPage2.Controls.Add(Me.lblDoctor)
        Me.TabPage2.Controls.Add(Me.txtContact3Mobile)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.txtContact3Phone)
        Me.TabPage2.Controls.Add(Me.lblContact3Phone)
        Me.TabPage2.Controls.Add(Me.txtContact3)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.txtContact2Mobile)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.txtContact2Phone)
        Me.TabPage2.Controls.Add(Me.lblContact2Phone)
        Me.TabPage2.Controls.Add(Me.txtContact2)
        Me.TabPage2.Controls.Add(Me.Label27)
        Me.TabPage2.Controls.Add(Me.txtContact1Mobile)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.txtContact1Phone)
        Me.TabPage2.Controls.Add(Me.lblContact1Phone)
        Me.TabPage2.Controls.Add(Me.txtContact1)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(815, 460)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Emergencies"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'gbKioskEmergencyOptions
        '
        Me.gbKioskEmergencyOptions.Controls.Add(Me.chkKioskContact3Visible)
        Me.gbKioskEmergencyOptions.Controls.Add(Me.chkKioskContact2Visible)
        Me.gbKioskEmergencyOptions.Controls.Add(Me.chkKioskContact1Visible)
        Me.gbKioskEmergencyOptions.Location = New System.Drawing.Point(29, 278)
        Me.gbKioskEmergencyOptions.Name = "gbKioskEmergencyOptions"
        Me.gbKioskEmergencyOptions.Size = New System.Drawing.Size(386, 100)
        Me.gbKioskEmergencyOptions.TabIndex = 33
        Me.gbKioskEmergencyOptions.TabStop = False
        Me.gbKioskEmergencyOptions.Text = "Contacts Visibility on Kiosk"
        '
        'chkKioskContact3Visible
        '
        Me.chkKioskContact3Visible.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkKioskContact3Visible, True)
        Me.chkKioskContact3Visible.Location = New System.Drawing.Point(189, 39)
        Me.chkKioskContact3Visible.Name = "chkKioskContact3Visible"
        Me.chkKioskContact3Visible.Size = New System.Drawing.Size(72, 17)
        Me.chkKioskContact3Visible.TabIndex = 2
        Me.chkKioskContact3Visible.Text = "Contact 3"
        Me.chkKioskContact3Visible.UseVisualStyleBackColor = True
        '
        'chkKioskContact2Visible
        '
        Me.chkKioskContact2Visible.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkKioskContact2Visible, True)
        Me.chkKioskContact2Visible.Location = New System.Drawing.Point(105, 39)
        Me.chkKioskContact2Visible.Name = "chkKioskContact2Visible"
        Me.chkKioskContact2Visible.Size = New System.Drawing.Size(72, 17)
        Me.chkKioskContact2Visible.TabIndex = 1
        Me.chkKioskContact2Visible.Text = "Contact 2"
        Me.chkKioskContact2Visible.UseVisualStyleBackColor = True
        '
        'chkKioskContact1Visible
        '
        Me.chkKioskContact1Visible.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkKioskContact1Visible, True)
        Me.chkKioskContact1Visible.Location = New System.Drawing.Point(18, 39)
        Me.chkKioskContact1Visible.Name = "chkKioskContact1Visible"
        Me.chkKioskContact1Visible.Size = New System.Drawing.Size(72, 17)
        Me.chkKioskContact1Visible.TabIndex = 0
        Me.chkKioskContact1Visible.Text = "Contact 1"
        Me.chkKioskContact1Visible.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(649, 30)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(146, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "If no answer call 2nd number."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(469, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(105, 13)
        Me.Label23.TabIndex = 31
        Me.Label23.Text = "Call this Number first."
        '
        'txtDentistPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDentistPhone, True)
        Me.txtDentistPhone.Location = New System.Drawing.Point(472, 159)
        Me.txtDentistPhone.Name = "txtDentistPhone"
        Me.txtDentistPhone.Size = New System.Drawing.Size(124, 20)
        Me.txtDentistPhone.TabIndex = 30
        '
        'lblDentistPhone
        '
        Me.lblDentistPhone.AutoSize = True
        Me.lblDentistPhone.Location = New System.Drawing.Point(434, 162)
        Me.lblDentistPhone.Name = "lblDentistPhone"
        Me.lblDentistPhone.Size = New System.Drawing.Size(23, 13)
        Me.lblDentistPhone.TabIndex = 29
        Me.lblDentistPhone.Text = "Ph:"
        '
        'txtDentist
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDentist, True)
        Me.txtDentist.Location = New System.Drawing.Point(97, 159)
        Me.txtDentist.Name = "txtDentist"
        Me.txtDentist.Size = New System.Drawing.Size(318, 20)
        Me.txtDentist.TabIndex = 28
        '
        'lblDentist
        '
        Me.lblDentist.AutoSize = True
        Me.lblDentist.Location = New System.Drawing.Point(26, 162)
        Me.lblDentist.Name = "lblDentist"
        Me.lblDentist.Size = New System.Drawing.Size(40, 13)
        Me.lblDentist.TabIndex = 27
        Me.lblDentist.Text = "Dentist"
        '
        'chkEmergency
        '
        Me.chkEmergency.AutoSize = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.chkEmergency, True)
        Me.chkEmergency.Location = New System.Drawing.Point(472, 246)
        Me.chkEmergency.Name = "chkEmergency"
        Me.chkEmergency.Size = New System.Drawing.Size(44, 17)
        Me.chkEmergency.TabIndex = 26
        Me.chkEmergency.Text = "Yes"
        Me.chkEmergency.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(26, 237)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(428, 38)
        Me.Label34.TabIndex = 25
        Me.Label34.Text = "In the event of parent/guardian or nominated person being uncontactable, would you" &
    " accept our arrangements for emergency treatment, medical, hospital or ambulance?" &
    ""
        '
        'txtMedicare
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtMedicare, True)
        Me.txtMedicare.Location = New System.Drawing.Point(97, 185)
        Me.txtMedicare.Name = "txtMedicare"
        Me.txtMedicare.Size = New System.Drawing.Size(124, 20)
        Me.txtMedicare.TabIndex = 24
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(26, 188)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "Medicare No:"
        '
        'txtDoctorPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDoctorPhone, True)
        Me.txtDoctorPhone.Location = New System.Drawing.Point(472, 133)
        Me.txtDoctorPhone.Name = "txtDoctorPhone"
        Me.txtDoctorPhone.Size = New System.Drawing.Size(124, 20)
        Me.txtDoctorPhone.TabIndex = 22
        '
        'lblDoctorPhone
        '
        Me.lblDoctorPhone.AutoSize = True
        Me.lblDoctorPhone.Location = New System.Drawing.Point(434, 136)
        Me.lblDoctorPhone.Name = "lblDoctorPhone"
        Me.lblDoctorPhone.Size = New System.Drawing.Size(23, 13)
        Me.lblDoctorPhone.TabIndex = 21
        Me.lblDoctorPhone.Text = "Ph:"
        '
        'txtDoctor
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDoctor, True)
        Me.txtDoctor.Location = New System.Drawing.Point(97, 133)
        Me.txtDoctor.Name = "txtDoctor"
        Me.txtDoctor.Size = New System.Drawing.Size(318, 20)
        Me.txtDoctor.TabIndex = 20
        '
        'lblDoctor
        '
        Me.lblDoctor.AutoSize = True
        Me.lblDoctor.Location = New System.Drawing.Point(26, 136)
        Me.lblDoctor.Name = "lblDoctor"
        Me.lblDoctor.Size = New System.Drawing.Size(39, 13)
        Me.lblDoctor.TabIndex = 19
        Me.lblDoctor.Text = "Doctor"
        '
        'txtContact3Mobile
        '
        Me.txtContact3Mobile.AcceptsReturn = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact3Mobile, True)
        Me.txtContact3Mobile.Location = New System.Drawing.Point(652, 107)
        Me.txtContact3Mobile.Name = "txtContact3Mobile"
        Me.txtContact3Mobile.Size = New System.Drawing.Size(124, 20)
        Me.txtContact3Mobile.TabIndex = 18
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(614, 110)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(32, 13)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Ph 2:"
        '
        'txtContact3Phone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact3Phone, True)
        Me.txtContact3Phone.Location = New System.Drawing.Point(472, 107)
        Me.txtContact3Phone.Name = "txtContact3Phone"
        Me.txtContact3Phone.Size = New System.Drawing.Size(124, 20)
        Me.txtContact3Phone.TabIndex = 16
        '
        'lblContact3Phone
        '
        Me.lblContact3Phone.AutoSize = True
        Me.lblContact3Phone.Location = New System.Drawing.Point(434, 110)
        Me.lblContact3Phone.Name = "lblContact3Phone"
        Me.lblContact3Phone.Size = New System.Drawing.Size(32, 13)
        Me.lblContact3Phone.TabIndex = 15
        Me.lblContact3Phone.Text = "Ph 1:"
        '
        'txtContact3
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact3, True)
        Me.txtContact3.Location = New System.Drawing.Point(97, 107)
        Me.txtContact3.Name = "txtContact3"
        Me.txtContact3.Size = New System.Drawing.Size(318, 20)
        Me.txtContact3.TabIndex = 14
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(26, 110)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Contact 3"
        '
        'txtContact2Mobile
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact2Mobile, True)
        Me.txtContact2Mobile.Location = New System.Drawing.Point(652, 81)
        Me.txtContact2Mobile.Name = "txtContact2Mobile"
        Me.txtContact2Mobile.Size = New System.Drawing.Size(124, 20)
        Me.txtContact2Mobile.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(614, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(32, 13)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Ph 2:"
        '
        'txtContact2Phone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact2Phone, True)
        Me.txtContact2Phone.Location = New System.Drawing.Point(472, 81)
        Me.txtContact2Phone.Name = "txtContact2Phone"
        Me.txtContact2Phone.Size = New System.Drawing.Size(124, 20)
        Me.txtContact2Phone.TabIndex = 10
        '
        'lblContact2Phone
        '
        Me.lblContact2Phone.AutoSize = True
        Me.lblContact2Phone.Location = New System.Drawing.Point(434, 84)
        Me.lblContact2Phone.Name = "lblContact2Phone"
        Me.lblContact2Phone.Size = New System.Drawing.Size(32, 13)
        Me.lblContact2Phone.TabIndex = 9
        Me.lblContact2Phone.Text = "Ph 1:"
        '
        'txtContact2
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact2, True)
        Me.txtContact2.Location = New System.Drawing.Point(97, 81)
        Me.txtContact2.Name = "txtContact2"
        Me.txtContact2.Size = New System.Drawing.Size(318, 20)
        Me.txtContact2.TabIndex = 8
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(26, 84)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "Contact 2"
        '
        'txtContact1Mobile
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact1Mobile, True)
        Me.txtContact1Mobile.Location = New System.Drawing.Point(652, 55)
        Me.txtContact1Mobile.Name = "txtContact1Mobile"
        Me.txtContact1Mobile.Size = New System.Drawing.Size(124, 20)
        Me.txtContact1Mobile.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(614, 58)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "Ph 2:"
        '
        'txtContact1Phone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact1Phone, True)
        Me.txtContact1Phone.Location = New System.Drawing.Point(472, 55)
        Me.txtContact1Phone.Name = "txtContact1Phone"
        Me.txtContact1Phone.Size = New System.Drawing.Size(124, 20)
        Me.txtContact1Phone.TabIndex = 4
        '
        'lblContact1Phone
        '
        Me.lblContact1Phone.AutoSize = True
        Me.lblContact1Phone.Location = New System.Drawing.Point(434, 58)
        Me.lblContact1Phone.Name = "lblContact1Phone"
        Me.lblContact1Phone.Size = New System.Drawing.Size(32, 13)
        Me.lblContact1Phone.TabIndex = 3
        Me.lblContact1Phone.Text = "Ph 1:"
        '
        'txtContact1
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtContact1, True)
        Me.txtContact1.Location = New System.Drawing.Point(97, 55)
        Me.txtContact1.Name = "txtContact1"
        Me.txtContact1.Size = New System.Drawing.Size(318, 20)
        Me.txtContact1.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(26, 58)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Contact 1"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(94, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(340, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "In case of emergency name of contacts (other than parent or guardian)"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtNotes)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(815, 460)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Notes"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtNotes, True)
        Me.txtNotes.Location = New System.Drawing.Point(6, 19)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(568, 411)
        Me.txtNotes.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.gbParentPortal)
        Me.TabPage4.Controls.Add(Me.DataGridView2)
        Me.TabPage4.Controls.Add(Me.lblUpdated2)
        Me.TabPage4.Controls.Add(Me.lblUpdated3)
        Me.TabPage4.Controls.Add(Me.lblUpdated1)
        Me.TabPage4.Controls.Add(Me.butParentPortalReset)
        Me.TabPage4.Controls.Add(Me.butParentPortalRemove)
        Me.TabPage4.Controls.Add(Me.txtParentPortalPin)
        Me.TabPage4.Controls.Add(Me.chkParentPortal)
        Me.TabPage4.Controls.Add(Me.butParentPortalAdd)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(815, 460)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Parent Portal"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'gbParentPortal
        '
        Me.gbParentPortal.Controls.Add(Me.Button1)
        Me.gbParentPortal.Controls.Add(Me.butDeleteMessage)
        Me.gbParentPortal.Controls.Add(Me.RichTextBox1)
        Me.gbParentPortal.Controls.Add(Me.butUploadMessageToParentPortal)
        Me.gbParentPortal.Controls.Add(Me.lblFamilyPortalMessage)
        Me.gbParentPortal.Location = New System.Drawing.Point(31, 225)
        Me.gbParentPortal.Name = "gbParentPortal"
        Me.gbParentPortal.Size = New System.Drawing.Size(739, 196)
        Me.gbParentPortal.TabIndex = 17
        Me.gbParentPortal.TabStop = False
        Me.gbParentPortal.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(5, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 37)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "New Message"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'butDeleteMessage
        '
        Me.butDeleteMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDeleteMessage.Location = New System.Drawing.Point(532, 150)
        Me.butDeleteMessage.Name = "butDeleteMessage"
        Me.butDeleteMessage.Size = New System.Drawing.Size(166, 37)
        Me.butDeleteMessage.TabIndex = 15
        Me.butDeleteMessage.Text = "Delete Message"
        Me.butDeleteMessage.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 48)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(693, 96)
        Me.RichTextBox1.TabIndex = 14
        Me.RichTextBox1.Text = ""
        '
        'butUploadMessageToParentPortal
        '
        Me.butUploadMessageToParentPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUploadMessageToParentPortal.Location = New System.Drawing.Point(177, 150)
        Me.butUploadMessageToParentPortal.Name = "butUploadMessageToParentPortal"
        Me.butUploadMessageToParentPortal.Size = New System.Drawing.Size(166, 37)
        Me.butUploadMessageToParentPortal.TabIndex = 13
        Me.butUploadMessageToParentPortal.Text = "Upload Message"
        Me.butUploadMessageToParentPortal.UseVisualStyleBackColor = True
        '
        'lblFamilyPortalMessage
        '
        Me.lblFamilyPortalMessage.AutoSize = True
        Me.lblFamilyPortalMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamilyPortalMessage.Location = New System.Drawing.Point(1, 25)
        Me.lblFamilyPortalMessage.Name = "lblFamilyPortalMessage"
        Me.lblFamilyPortalMessage.Size = New System.Drawing.Size(170, 20)
        Me.lblFamilyPortalMessage.TabIndex = 11
        Me.lblFamilyPortalMessage.Text = "Parent Portal Message"
        Me.lblFamilyPortalMessage.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModifiedOn, Me.DataGridViewTextBoxColumn1, Me.FamilyGuid, Me.ParentPortal_NewsFeedGuid})
        Me.DataGridView2.Location = New System.Drawing.Point(566, 5)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(204, 214)
        Me.DataGridView2.TabIndex = 7
        '
        'lblUpdated2
        '
        Me.lblUpdated2.AutoSize = True
        Me.lblUpdated2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdated2.Location = New System.Drawing.Point(318, 92)
        Me.lblUpdated2.Name = "lblUpdated2"
        Me.lblUpdated2.Size = New System.Drawing.Size(71, 20)
        Me.lblUpdated2.TabIndex = 8
        Me.lblUpdated2.Text = "Updated"
        Me.lblUpdated2.Visible = False
        '
        'lblUpdated3
        '
        Me.lblUpdated3.AutoSize = True
        Me.lblUpdated3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdated3.Location = New System.Drawing.Point(318, 148)
        Me.lblUpdated3.Name = "lblUpdated3"
        Me.lblUpdated3.Size = New System.Drawing.Size(71, 20)
        Me.lblUpdated3.TabIndex = 7
        Me.lblUpdated3.Text = "Updated"
        Me.lblUpdated3.Visible = False
        '
        'lblUpdated1
        '
        Me.lblUpdated1.AutoSize = True
        Me.lblUpdated1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdated1.Location = New System.Drawing.Point(318, 38)
        Me.lblUpdated1.Name = "lblUpdated1"
        Me.lblUpdated1.Size = New System.Drawing.Size(71, 20)
        Me.lblUpdated1.TabIndex = 6
        Me.lblUpdated1.Text = "Updated"
        Me.lblUpdated1.Visible = False
        '
        'butParentPortalReset
        '
        Me.butParentPortalReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butParentPortalReset.Location = New System.Drawing.Point(26, 140)
        Me.butParentPortalReset.Name = "butParentPortalReset"
        Me.butParentPortalReset.Size = New System.Drawing.Size(238, 37)
        Me.butParentPortalReset.TabIndex = 5
        Me.butParentPortalReset.Text = "Parent Portal Reset"
        Me.butParentPortalReset.UseVisualStyleBackColor = True
        '
        'butParentPortalRemove
        '
        Me.butParentPortalRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butParentPortalRemove.Location = New System.Drawing.Point(26, 84)
        Me.butParentPortalRemove.Name = "butParentPortalRemove"
        Me.butParentPortalRemove.Size = New System.Drawing.Size(238, 37)
        Me.butParentPortalRemove.TabIndex = 4
        Me.butParentPortalRemove.Text = "Remove From Parent Portal"
        Me.butParentPortalRemove.UseVisualStyleBackColor = True
        '
        'txtParentPortalPin
        '
        Me.txtParentPortalPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParentPortalPin.Location = New System.Drawing.Point(457, 5)
        Me.txtParentPortalPin.Name = "txtParentPortalPin"
        Me.txtParentPortalPin.Size = New System.Drawing.Size(81, 26)
        Me.txtParentPortalPin.TabIndex = 2
        Me.txtParentPortalPin.Visible = False
        '
        'chkParentPortal
        '
        Me.chkParentPortal.AutoSize = True
        Me.chkParentPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkParentPortal.Location = New System.Drawing.Point(322, 5)
        Me.chkParentPortal.Name = "chkParentPortal"
        Me.chkParentPortal.Size = New System.Drawing.Size(120, 24)
        Me.chkParentPortal.TabIndex = 1
        Me.chkParentPortal.Text = "Portal Option"
        Me.chkParentPortal.UseVisualStyleBackColor = True
        Me.chkParentPortal.Visible = False
        '
        'butParentPortalAdd
        '
        Me.butParentPortalAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butParentPortalAdd.Location = New System.Drawing.Point(26, 30)
        Me.butParentPortalAdd.Name = "butParentPortalAdd"
        Me.butParentPortalAdd.Size = New System.Drawing.Size(238, 37)
        Me.butParentPortalAdd.TabIndex = 0
        Me.butParentPortalAdd.Text = "Add to Parent Portal"
        Me.butParentPortalAdd.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.deletered
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnDelete.Location = New System.Drawing.Point(981, 498)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(890, 498)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 35)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.Location = New System.Drawing.Point(799, 498)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.Image = My.Resources.Resources.add_24
        Me.btnAddNew.Location = New System.Drawing.Point(708, 498)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 3
        Me.btnAddNew.Text = "New"
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GuardianName})
        Me.DataGridView1.Location = New System.Drawing.Point(1, 6)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(244, 506)
        Me.DataGridView1.TabIndex = 0
        '
        'GuardianName
        '
        Me.GuardianName.DataPropertyName = "GuardianName"
        Me.GuardianName.HeaderText = "Guardian Name"
        Me.GuardianName.Name = "GuardianName"
        Me.GuardianName.ReadOnly = True
        Me.GuardianName.Width = 240
        '
        'CmpFormChanged1
        '
        Me.CmpFormChanged1.Changed = False
        Me.CmpFormChanged1.Loading = False
        '
        'ModifiedOn
        '
        Me.ModifiedOn.DataPropertyName = "ModifiedOn"
        Me.ModifiedOn.HeaderText = "Date"
        Me.ModifiedOn.Name = "ModifiedOn"
        Me.ModifiedOn.Width = 90
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Message"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 240
        '
        'FamilyGuid
        '
        Me.FamilyGuid.HeaderText = "FamilyGuid"
        Me.FamilyGuid.Name = "FamilyGuid"
        Me.FamilyGuid.Visible = False
        '
        'ParentPortal_NewsFeedGuid
        '
        Me.ParentPortal_NewsFeedGuid.HeaderText = "ParentPortal_NewsFeedGuid"
        Me.ParentPortal_NewsFeedGuid.Name = "ParentPortal_NewsFeedGuid"
        Me.ParentPortal_NewsFeedGuid.Visible = False
        '
        'frmParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1078, 544)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddNew)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmParent"
        Me.Text = "Families"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.gbKioskEmergencyOptions.ResumeLayout(False)
        Me.gbKioskEmergencyOptions.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.gbParentPortal.ResumeLayout(False)
        Me.gbParentPortal.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
