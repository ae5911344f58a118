<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCMSApprovalUsers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCMSApprovalUsers))
        Me.lblCCMSPersonnelId = New System.Windows.Forms.Label()
        Me.txtCCMSPersonnelId = New System.Windows.Forms.TextBox()
        Me.lblNQAID = New System.Windows.Forms.Label()
        Me.txtNQAId = New System.Windows.Forms.TextBox()
        Me.lblRelational = New System.Windows.Forms.Label()
        Me.cmbRelationship = New System.Windows.Forms.ComboBox()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.cmbPositionType = New System.Windows.Forms.ComboBox()
        Me.lblPositionType = New System.Windows.Forms.Label()
        Me.txtPositionTitle = New System.Windows.Forms.TextBox()
        Me.lblPostionTitle = New System.Windows.Forms.Label()
        Me.lblRole = New System.Windows.Forms.Label()
        Me.cmbRole = New System.Windows.Forms.ComboBox()
        Me.lblDateOfBirth = New System.Windows.Forms.Label()
        Me.dtpDateOfBirth = New System.Windows.Forms.DateTimePicker()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.cmbQualification = New System.Windows.Forms.ComboBox()
        Me.lblQualification1 = New System.Windows.Forms.Label()
        Me.cmbQualification2 = New System.Windows.Forms.ComboBox()
        Me.lblQualification2 = New System.Windows.Forms.Label()
        Me.cmbQualification3 = New System.Windows.Forms.ComboBox()
        Me.lblQualification3 = New System.Windows.Forms.Label()
        Me.txtOtherQualification = New System.Windows.Forms.TextBox()
        Me.lblOtherQualification = New System.Windows.Forms.Label()
        Me.chkIsContact = New System.Windows.Forms.CheckBox()
        Me.chkKeyPerson = New System.Windows.Forms.CheckBox()
        Me.chkAuthPerson = New System.Windows.Forms.CheckBox()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.lblPhoneNumber = New System.Windows.Forms.Label()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.txtLastname = New System.Windows.Forms.TextBox()
        Me.Lastname = New System.Windows.Forms.Label()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.lblFirstname = New System.Windows.Forms.Label()
        Me.txtAddr1 = New System.Windows.Forms.TextBox()
        Me.txtAddr2 = New System.Windows.Forms.TextBox()
        Me.txtSuburb = New System.Windows.Forms.TextBox()
        Me.lblSuburb = New System.Windows.Forms.Label()
        Me.txtPC = New System.Windows.Forms.TextBox()
        Me.lblPostcode = New System.Windows.Forms.Label()
        Me.cmbState = New System.Windows.Forms.ComboBox()
        Me.butUpdateCCMS = New System.Windows.Forms.Button()
        Me.txtSPPersonnelId = New System.Windows.Forms.TextBox()
        Me.lblSPPersonnelId = New System.Windows.Forms.Label()
        Me.dtpDateOfEffect = New System.Windows.Forms.DateTimePicker()
        Me.lblDOE = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.txtAuthorisedPersonID = New System.Windows.Forms.TextBox()
        Me.txtAuthorisedPersonLastname = New System.Windows.Forms.TextBox()
        Me.txtAuthorisedPersonFirstname = New System.Windows.Forms.TextBox()
        Me.gpbCarerAddress = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblLogedInAs = New System.Windows.Forms.Label()
        Me.butSynchronizeAll = New System.Windows.Forms.Button()
        Me.cmbKMUsers = New System.Windows.Forms.ComboBox()
        Me.lblAuthorisedPerson = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPhoneAsterisk = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblCCBApprovalID = New System.Windows.Forms.Label()
        Me.txtCCBApprovalID = New System.Windows.Forms.TextBox()
        Me.lblPositionTypeAsterisk = New System.Windows.Forms.Label()
        Me.txtKM_LogedOnAs = New System.Windows.Forms.TextBox()
        Me.txtDOE = New System.Windows.Forms.TextBox()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.UserName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtAuthorisationStatus = New System.Windows.Forms.TextBox()
        Me.lblKMLogon = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblISCurrent = New System.Windows.Forms.Label()
        Me.lblRoleAsterisk = New System.Windows.Forms.Label()
        Me.CmpFormChanged1 = New EVNEFEN.cmpFormChanged(Me.components)
        Me.lblTOC = New System.Windows.Forms.Label()
        Me.cmbTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.gpbCarerAddress.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCCMSPersonnelId
        '
        Me.lblCCMSPersonnelId.AutoSize = True
        Me.lblCCMSPersonnelId.Location = New System.Drawing.Point(564, 240)
        Me.lblCCMSPersonnelId.Name = "lblCCMSPersonnelId"
        Me.lblCCMSPersonnelId.Size = New System.Drawing.Size(101, 13)
        Me.lblCCMSPersonnelId.TabIndex = 64
        Me.lblCCMSPersonnelId.Text = "CCMS Personnel ID"
        '
        'txtCCMSPersonnelId
        '
        Me.txtCCMSPersonnelId.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCMSPersonnelId.Location = New System.Drawing.Point(680, 240)
        Me.txtCCMSPersonnelId.Name = "txtCCMSPersonnelId"
        Me.txtCCMSPersonnelId.ReadOnly = True
        Me.txtCCMSPersonnelId.Size = New System.Drawing.Size(126, 20)
        Me.txtCCMSPersonnelId.TabIndex = 65
        '
        'lblNQAID
        '
        Me.lblNQAID.AutoSize = True
        Me.lblNQAID.Location = New System.Drawing.Point(245, 260)
        Me.lblNQAID.Name = "lblNQAID"
        Me.lblNQAID.Size = New System.Drawing.Size(42, 13)
        Me.lblNQAID.TabIndex = 33
        Me.lblNQAID.Text = "NQA Id"
        '
        'txtNQAId
        '
        Me.txtNQAId.Location = New System.Drawing.Point(325, 260)
        Me.txtNQAId.MaxLength = 20
        Me.txtNQAId.Name = "txtNQAId"
        Me.txtNQAId.Size = New System.Drawing.Size(200, 20)
        Me.txtNQAId.TabIndex = 36
        '
        'lblRelational
        '
        Me.lblRelational.AutoSize = True
        Me.lblRelational.Location = New System.Drawing.Point(565, 200)
        Me.lblRelational.Name = "lblRelational"
        Me.lblRelational.Size = New System.Drawing.Size(65, 13)
        Me.lblRelational.TabIndex = 62
        Me.lblRelational.Text = "Relationship"
        '
        'cmbRelationship
        '
        Me.cmbRelationship.FormattingEnabled = True
        Me.cmbRelationship.Items.AddRange(New Object() {"", "Staff", "Affiliate", "Carer", "Additional Educator"})
        Me.cmbRelationship.Location = New System.Drawing.Point(680, 200)
        Me.cmbRelationship.MaxLength = 30
        Me.cmbRelationship.Name = "cmbRelationship"
        Me.cmbRelationship.Size = New System.Drawing.Size(170, 21)
        Me.cmbRelationship.TabIndex = 63
        '
        'cmbTitle
        '
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Items.AddRange(New Object() {"", "Chaplain", "Dr", "Father", "Lieutenant", "Major", "Miss", "Mr", "Mrs", "Ms", "Pastor", "Reverend", "Reverend Canon", "Reverend Dr", "Sister"})
        Me.cmbTitle.Location = New System.Drawing.Point(325, 140)
        Me.cmbTitle.MaxLength = 30
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(75, 21)
        Me.cmbTitle.TabIndex = 16
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(245, 140)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(27, 13)
        Me.lblTitle.TabIndex = 15
        Me.lblTitle.Text = "Title"
        '
        'cmbPositionType
        '
        Me.cmbPositionType.FormattingEnabled = True
        Me.cmbPositionType.Items.AddRange(New Object() {"", "Accountant", "Administration", "Assistant Program Manager", "Bursar", "Chairperson", "Chief Executive Officer", "Community Worker", "Consultant", "Coordinator", "Development Officer", "Director", "Executive Officer", "General Manager", "Librarian", "Manager", "Not Specified", "Operator", "President", "Principal", "Program Leader", "Program Manager", "Project Officer", "Secretary", "Team Leader", "Treasurer"})
        Me.cmbPositionType.Location = New System.Drawing.Point(680, 140)
        Me.cmbPositionType.MaxLength = 30
        Me.cmbPositionType.Name = "cmbPositionType"
        Me.cmbPositionType.Size = New System.Drawing.Size(170, 21)
        Me.cmbPositionType.TabIndex = 55
        '
        'lblPositionType
        '
        Me.lblPositionType.AutoSize = True
        Me.lblPositionType.Location = New System.Drawing.Point(565, 140)
        Me.lblPositionType.Name = "lblPositionType"
        Me.lblPositionType.Size = New System.Drawing.Size(71, 13)
        Me.lblPositionType.TabIndex = 54
        Me.lblPositionType.Text = "Position Type"
        '
        'txtPositionTitle
        '
        Me.txtPositionTitle.Location = New System.Drawing.Point(680, 160)
        Me.txtPositionTitle.MaxLength = 100
        Me.txtPositionTitle.Name = "txtPositionTitle"
        Me.txtPositionTitle.Size = New System.Drawing.Size(170, 20)
        Me.txtPositionTitle.TabIndex = 57
        '
        'lblPostionTitle
        '
        Me.lblPostionTitle.AutoSize = True
        Me.lblPostionTitle.Location = New System.Drawing.Point(565, 160)
        Me.lblPostionTitle.Name = "lblPostionTitle"
        Me.lblPostionTitle.Size = New System.Drawing.Size(67, 13)
        Me.lblPostionTitle.TabIndex = 56
        Me.lblPostionTitle.Text = "Position Title"
        '
        'lblRole
        '
        Me.lblRole.AutoSize = True
        Me.lblRole.Location = New System.Drawing.Point(565, 180)
        Me.lblRole.Name = "lblRole"
        Me.lblRole.Size = New System.Drawing.Size(29, 13)
        Me.lblRole.TabIndex = 59
        Me.lblRole.Text = "Role"
        '
        'cmbRole
        '
        Me.cmbRole.FormattingEnabled = True
        Me.cmbRole.Items.AddRange(New Object() {"", "Authorised Person", "Service Contact", "Key Personnel", "General Staff"})
        Me.cmbRole.Location = New System.Drawing.Point(680, 180)
        Me.cmbRole.MaxLength = 30
        Me.cmbRole.Name = "cmbRole"
        Me.cmbRole.Size = New System.Drawing.Size(170, 21)
        Me.cmbRole.TabIndex = 60
        '
        'lblDateOfBirth
        '
        Me.lblDateOfBirth.AutoSize = True
        Me.lblDateOfBirth.Location = New System.Drawing.Point(245, 220)
        Me.lblDateOfBirth.Name = "lblDateOfBirth"
        Me.lblDateOfBirth.Size = New System.Drawing.Size(30, 13)
        Me.lblDateOfBirth.TabIndex = 28
        Me.lblDateOfBirth.Text = "DOB"
        '
        'dtpDateOfBirth
        '
        Me.dtpDateOfBirth.Checked = False
        Me.dtpDateOfBirth.Location = New System.Drawing.Point(405, 220)
        Me.dtpDateOfBirth.Name = "dtpDateOfBirth"
        Me.dtpDateOfBirth.Size = New System.Drawing.Size(16, 20)
        Me.dtpDateOfBirth.TabIndex = 30
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(325, 240)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(199, 20)
        Me.txtEmail.TabIndex = 35
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(245, 240)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(32, 13)
        Me.lblEmail.TabIndex = 31
        Me.lblEmail.Text = "Email"
        '
        'cmbQualification
        '
        Me.cmbQualification.FormattingEnabled = True
        Me.cmbQualification.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Chldhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification.Location = New System.Drawing.Point(325, 280)
        Me.cmbQualification.MaxLength = 30
        Me.cmbQualification.Name = "cmbQualification"
        Me.cmbQualification.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification.TabIndex = 38
        '
        'lblQualification1
        '
        Me.lblQualification1.AutoSize = True
        Me.lblQualification1.Location = New System.Drawing.Point(245, 280)
        Me.lblQualification1.Name = "lblQualification1"
        Me.lblQualification1.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification1.TabIndex = 37
        Me.lblQualification1.Text = "Qualification 1"
        '
        'cmbQualification2
        '
        Me.cmbQualification2.FormattingEnabled = True
        Me.cmbQualification2.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Chldhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification2.Location = New System.Drawing.Point(325, 301)
        Me.cmbQualification2.MaxLength = 30
        Me.cmbQualification2.Name = "cmbQualification2"
        Me.cmbQualification2.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification2.TabIndex = 40
        '
        'lblQualification2
        '
        Me.lblQualification2.AutoSize = True
        Me.lblQualification2.Location = New System.Drawing.Point(245, 301)
        Me.lblQualification2.Name = "lblQualification2"
        Me.lblQualification2.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification2.TabIndex = 39
        Me.lblQualification2.Text = "Qualification 2"
        '
        'cmbQualification3
        '
        Me.cmbQualification3.FormattingEnabled = True
        Me.cmbQualification3.Items.AddRange(New Object() {"", "Advncd Cert in Child Care", "Advncd Dip in Child Services", "Advncd Dip of Commnty Services", "Assc Dip Social Science", "Bach Arts in Educ", "Bach Arts(Early Childhd Educ)", "Bach Degree", "Bach of Child and Family St", "Bach of Childrens Services", "Bach of Early Childhd Educ", "Bach of Early Childhd Learng", "Bach of Early Childhd Studies", "Bach of Early Childhd Teachg", "Bach of Early Childhood", "Bach of Early Years Studies", "Bach of Educ", "Bach of Educ in Mid School", "Bach of Educ in Primary Teach", "Bach of Educ-Erly Chldhd Educ", "Bach of Educ-Primary", "Bach of Educ-Secondary", "Bach of Learng Design", "Bach of Learng Mgmnt", "Bach of Psych", "Bach of Social Science", "Bach of Social Work", "Bach of Sport and Rec", "Bach of Teachg", "Bach Teachg and Learng", "Bach of Teachg(Primary)", "Cert III Child Services", "Cert in Child Care", "Cert IV Lifestyle and Leisure", "Cert IV Outside Schl Hrs Care", "Dip in Outside School Hrs Care", "Dip of Child Services", "Dip of Childs Services(OSHC)", "Dip of Commty Devlpmnt", "Dip of Commty Services", "Dip of Disability", "Dip of Educ", "Dip of Educ Support", "Dip of Leisure and Health", "Dip of Teacg", "Dip of Youth Work", "Grad Cert Erly Childhd Educ", "Grad Cert in ECE(K-PP)", "Grad Cert in ECEC", "Grad Cert in Educ", "Grad Cert in Educ Stud(ECE)", "Grad Cert in Educ(Erly Chldhd)", "Grad Dip Child and Family", "Grad Dip Erly Childhd Educ", "Grad Dip Erly Childhd Teachg", "Grad Dip in ECEC", "Grad Dip in Educ", "Grad Dip in Educ Scndry Teachg", "Grad Dip in Educ Studies(ECE)", "Grad Dip in Educ(Erly Childhd)", "Grad Dip in Educ(Erly Yrs)", "Grad Dip in Erly Childhd", "Grad Dip in Teachg and Learng", "Grad Dip of Early Childhd Educ", "Grad Dip of Learng Mgmnt", "Mster in Educ(Erly Childhd)", "Mster of Education", "Mster of Erly Childhd Educ", "Mster of Human Services", "Mster of Teachg Birth-12", "Mster of Teaching Birth-5", "Mster of Teachg(Erly Childhd)", "Mster of Teachg(Erly Yrs)", "Mster of Teachg(K-7)", "Mster of Teachg/Bach Teachg", "Postgrd Dip of Teachg", "Other", "Information Not Provided", "No Formal Qualifications", "Incomplete Qualifications"})
        Me.cmbQualification3.Location = New System.Drawing.Point(325, 322)
        Me.cmbQualification3.Name = "cmbQualification3"
        Me.cmbQualification3.Size = New System.Drawing.Size(200, 21)
        Me.cmbQualification3.TabIndex = 43
        '
        'lblQualification3
        '
        Me.lblQualification3.AutoSize = True
        Me.lblQualification3.Location = New System.Drawing.Point(245, 322)
        Me.lblQualification3.Name = "lblQualification3"
        Me.lblQualification3.Size = New System.Drawing.Size(74, 13)
        Me.lblQualification3.TabIndex = 42
        Me.lblQualification3.Text = "Qualification 3"
        '
        'txtOtherQualification
        '
        Me.txtOtherQualification.Location = New System.Drawing.Point(325, 346)
        Me.txtOtherQualification.MaxLength = 255
        Me.txtOtherQualification.Multiline = True
        Me.txtOtherQualification.Name = "txtOtherQualification"
        Me.txtOtherQualification.Size = New System.Drawing.Size(200, 60)
        Me.txtOtherQualification.TabIndex = 45
        '
        'lblOtherQualification
        '
        Me.lblOtherQualification.Location = New System.Drawing.Point(245, 346)
        Me.lblOtherQualification.Name = "lblOtherQualification"
        Me.lblOtherQualification.Size = New System.Drawing.Size(74, 31)
        Me.lblOtherQualification.TabIndex = 44
        Me.lblOtherQualification.Text = "Other Qualification"
        '
        'chkIsContact
        '
        Me.chkIsContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsContact.Location = New System.Drawing.Point(567, 72)
        Me.chkIsContact.Name = "chkIsContact"
        Me.chkIsContact.Size = New System.Drawing.Size(130, 21)
        Me.chkIsContact.TabIndex = 51
        Me.chkIsContact.Text = "Contact     Person"
        Me.chkIsContact.UseVisualStyleBackColor = True
        '
        'chkKeyPerson
        '
        Me.chkKeyPerson.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKeyPerson.Location = New System.Drawing.Point(567, 112)
        Me.chkKeyPerson.Name = "chkKeyPerson"
        Me.chkKeyPerson.Size = New System.Drawing.Size(130, 23)
        Me.chkKeyPerson.TabIndex = 53
        Me.chkKeyPerson.Text = "Key            Person"
        Me.chkKeyPerson.UseVisualStyleBackColor = True
        '
        'chkAuthPerson
        '
        Me.chkAuthPerson.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAuthPerson.Location = New System.Drawing.Point(567, 92)
        Me.chkAuthPerson.Name = "chkAuthPerson"
        Me.chkAuthPerson.Size = New System.Drawing.Size(130, 23)
        Me.chkAuthPerson.TabIndex = 52
        Me.chkAuthPerson.Text = "Authorised Person"
        Me.chkAuthPerson.UseVisualStyleBackColor = True
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(325, 200)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(200, 20)
        Me.txtPhoneNumber.TabIndex = 25
        '
        'lblPhoneNumber
        '
        Me.lblPhoneNumber.AutoSize = True
        Me.lblPhoneNumber.Location = New System.Drawing.Point(245, 200)
        Me.lblPhoneNumber.Name = "lblPhoneNumber"
        Me.lblPhoneNumber.Size = New System.Drawing.Size(38, 13)
        Me.lblPhoneNumber.TabIndex = 24
        Me.lblPhoneNumber.Text = "Phone"
        '
        'lblAddress1
        '
        Me.lblAddress1.AutoSize = True
        Me.lblAddress1.Location = New System.Drawing.Point(5, 20)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(48, 13)
        Me.lblAddress1.TabIndex = 0
        Me.lblAddress1.Text = "Address "
        '
        'txtLastname
        '
        Me.txtLastname.Location = New System.Drawing.Point(325, 180)
        Me.txtLastname.MaxLength = 50
        Me.txtLastname.Name = "txtLastname"
        Me.txtLastname.Size = New System.Drawing.Size(199, 20)
        Me.txtLastname.TabIndex = 22
        '
        'Lastname
        '
        Me.Lastname.AutoSize = True
        Me.Lastname.Location = New System.Drawing.Point(245, 180)
        Me.Lastname.Name = "Lastname"
        Me.Lastname.Size = New System.Drawing.Size(53, 13)
        Me.Lastname.TabIndex = 21
        Me.Lastname.Text = "Lastname"
        '
        'txtFirstname
        '
        Me.txtFirstname.Location = New System.Drawing.Point(325, 160)
        Me.txtFirstname.MaxLength = 50
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(200, 20)
        Me.txtFirstname.TabIndex = 19
        '
        'lblFirstname
        '
        Me.lblFirstname.AutoSize = True
        Me.lblFirstname.Location = New System.Drawing.Point(245, 160)
        Me.lblFirstname.Name = "lblFirstname"
        Me.lblFirstname.Size = New System.Drawing.Size(52, 13)
        Me.lblFirstname.TabIndex = 18
        Me.lblFirstname.Text = "Firstname"
        '
        'txtAddr1
        '
        Me.txtAddr1.Location = New System.Drawing.Point(70, 18)
        Me.txtAddr1.MaxLength = 60
        Me.txtAddr1.Name = "txtAddr1"
        Me.txtAddr1.Size = New System.Drawing.Size(248, 20)
        Me.txtAddr1.TabIndex = 1
        '
        'txtAddr2
        '
        Me.txtAddr2.Location = New System.Drawing.Point(70, 40)
        Me.txtAddr2.MaxLength = 100
        Me.txtAddr2.Name = "txtAddr2"
        Me.txtAddr2.Size = New System.Drawing.Size(248, 20)
        Me.txtAddr2.TabIndex = 3
        '
        'txtSuburb
        '
        Me.txtSuburb.Location = New System.Drawing.Point(70, 60)
        Me.txtSuburb.MaxLength = 50
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(100, 20)
        Me.txtSuburb.TabIndex = 6
        '
        'lblSuburb
        '
        Me.lblSuburb.AutoSize = True
        Me.lblSuburb.Location = New System.Drawing.Point(5, 60)
        Me.lblSuburb.Name = "lblSuburb"
        Me.lblSuburb.Size = New System.Drawing.Size(41, 13)
        Me.lblSuburb.TabIndex = 5
        Me.lblSuburb.Text = "Suburb"
        '
        'txtPC
        '
        Me.txtPC.Location = New System.Drawing.Point(268, 60)
        Me.txtPC.MaxLength = 30
        Me.txtPC.Name = "txtPC"
        Me.txtPC.Size = New System.Drawing.Size(50, 20)
        Me.txtPC.TabIndex = 11
        '
        'lblPostcode
        '
        Me.lblPostcode.AutoSize = True
        Me.lblPostcode.Location = New System.Drawing.Point(241, 65)
        Me.lblPostcode.Name = "lblPostcode"
        Me.lblPostcode.Size = New System.Drawing.Size(21, 13)
        Me.lblPostcode.TabIndex = 10
        Me.lblPostcode.Text = "PC"
        '
        'cmbState
        '
        Me.cmbState.FormattingEnabled = True
        Me.cmbState.Items.AddRange(New Object() {"", "ACT", "NSW", "NT", "QLD", "SA", "TAS", "VIC", "WA"})
        Me.cmbState.Location = New System.Drawing.Point(176, 59)
        Me.cmbState.MaxLength = 10
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Size = New System.Drawing.Size(59, 21)
        Me.cmbState.TabIndex = 8
        '
        'butUpdateCCMS
        '
        Me.butUpdateCCMS.BackColor = System.Drawing.SystemColors.Highlight
        Me.butUpdateCCMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdateCCMS.Location = New System.Drawing.Point(677, 500)
        Me.butUpdateCCMS.Name = "butUpdateCCMS"
        Me.butUpdateCCMS.Size = New System.Drawing.Size(173, 51)
        Me.butUpdateCCMS.TabIndex = 2
        Me.butUpdateCCMS.Text = "Save and Send To CCMS for this User"
        Me.butUpdateCCMS.UseVisualStyleBackColor = False
        '
        'txtSPPersonnelId
        '
        Me.txtSPPersonnelId.BackColor = System.Drawing.SystemColors.Info
        Me.txtSPPersonnelId.Location = New System.Drawing.Point(680, 260)
        Me.txtSPPersonnelId.MaxLength = 20
        Me.txtSPPersonnelId.Name = "txtSPPersonnelId"
        Me.txtSPPersonnelId.ReadOnly = True
        Me.txtSPPersonnelId.Size = New System.Drawing.Size(126, 20)
        Me.txtSPPersonnelId.TabIndex = 67
        '
        'lblSPPersonnelId
        '
        Me.lblSPPersonnelId.AutoSize = True
        Me.lblSPPersonnelId.Location = New System.Drawing.Point(564, 260)
        Me.lblSPPersonnelId.Name = "lblSPPersonnelId"
        Me.lblSPPersonnelId.Size = New System.Drawing.Size(83, 13)
        Me.lblSPPersonnelId.TabIndex = 66
        Me.lblSPPersonnelId.Text = "SP Personnel Id"
        '
        'dtpDateOfEffect
        '
        Me.dtpDateOfEffect.Checked = False
        Me.dtpDateOfEffect.Location = New System.Drawing.Point(405, 70)
        Me.dtpDateOfEffect.Name = "dtpDateOfEffect"
        Me.dtpDateOfEffect.Size = New System.Drawing.Size(16, 20)
        Me.dtpDateOfEffect.TabIndex = 8
        '
        'lblDOE
        '
        Me.lblDOE.AutoSize = True
        Me.lblDOE.Location = New System.Drawing.Point(245, 70)
        Me.lblDOE.Name = "lblDOE"
        Me.lblDOE.Size = New System.Drawing.Size(73, 13)
        Me.lblDOE.TabIndex = 6
        Me.lblDOE.Text = "Date of Effect"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(245, 90)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblStartDate.TabIndex = 9
        Me.lblStartDate.Text = "Start Date"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Checked = False
        Me.dtpStartDate.Location = New System.Drawing.Point(405, 90)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(16, 20)
        Me.dtpStartDate.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(245, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "End Date"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Checked = False
        Me.dtpEndDate.Location = New System.Drawing.Point(405, 110)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(16, 20)
        Me.dtpEndDate.TabIndex = 14
        '
        'txtAuthorisedPersonID
        '
        Me.txtAuthorisedPersonID.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonID.Location = New System.Drawing.Point(680, 361)
        Me.txtAuthorisedPersonID.Name = "txtAuthorisedPersonID"
        Me.txtAuthorisedPersonID.ReadOnly = True
        Me.txtAuthorisedPersonID.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonID.TabIndex = 74
        '
        'txtAuthorisedPersonLastname
        '
        Me.txtAuthorisedPersonLastname.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonLastname.Location = New System.Drawing.Point(680, 340)
        Me.txtAuthorisedPersonLastname.Name = "txtAuthorisedPersonLastname"
        Me.txtAuthorisedPersonLastname.ReadOnly = True
        Me.txtAuthorisedPersonLastname.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonLastname.TabIndex = 73
        '
        'txtAuthorisedPersonFirstname
        '
        Me.txtAuthorisedPersonFirstname.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisedPersonFirstname.Location = New System.Drawing.Point(680, 320)
        Me.txtAuthorisedPersonFirstname.Name = "txtAuthorisedPersonFirstname"
        Me.txtAuthorisedPersonFirstname.ReadOnly = True
        Me.txtAuthorisedPersonFirstname.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisedPersonFirstname.TabIndex = 72
        '
        'gpbCarerAddress
        '
        Me.gpbCarerAddress.Controls.Add(Me.Label13)
        Me.gpbCarerAddress.Controls.Add(Me.Label12)
        Me.gpbCarerAddress.Controls.Add(Me.Label11)
        Me.gpbCarerAddress.Controls.Add(Me.txtAddr2)
        Me.gpbCarerAddress.Controls.Add(Me.lblAddress1)
        Me.gpbCarerAddress.Controls.Add(Me.txtAddr1)
        Me.gpbCarerAddress.Controls.Add(Me.lblSuburb)
        Me.gpbCarerAddress.Controls.Add(Me.txtSuburb)
        Me.gpbCarerAddress.Controls.Add(Me.lblPostcode)
        Me.gpbCarerAddress.Controls.Add(Me.txtPC)
        Me.gpbCarerAddress.Controls.Add(Me.cmbState)
        Me.gpbCarerAddress.Location = New System.Drawing.Point(567, 388)
        Me.gpbCarerAddress.Name = "gpbCarerAddress"
        Me.gpbCarerAddress.Size = New System.Drawing.Size(345, 86)
        Me.gpbCarerAddress.TabIndex = 75
        Me.gpbCarerAddress.TabStop = False
        Me.gpbCarerAddress.Text = "Carer Address"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(321, 59)
        Me.Label13.Margin = New System.Windows.Forms.Padding(0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(15, 15)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "*"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(321, 39)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(15, 15)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "*"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(321, 20)
        Me.Label11.Margin = New System.Windows.Forms.Padding(0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "*"
        '
        'lblLogedInAs
        '
        Me.lblLogedInAs.AutoSize = True
        Me.lblLogedInAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogedInAs.Location = New System.Drawing.Point(5, 9)
        Me.lblLogedInAs.Name = "lblLogedInAs"
        Me.lblLogedInAs.Size = New System.Drawing.Size(193, 16)
        Me.lblLogedInAs.TabIndex = 0
        Me.lblLogedInAs.Text = "Logged into DordaNia as:"
        '
        'butSynchronizeAll
        '
        Me.butSynchronizeAll.BackColor = System.Drawing.SystemColors.Highlight
        Me.butSynchronizeAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSynchronizeAll.Location = New System.Drawing.Point(248, 500)
        Me.butSynchronizeAll.Name = "butSynchronizeAll"
        Me.butSynchronizeAll.Size = New System.Drawing.Size(173, 51)
        Me.butSynchronizeAll.TabIndex = 1
        Me.butSynchronizeAll.Text = "Synchronize All User Details With CCMS"
        Me.butSynchronizeAll.UseVisualStyleBackColor = False
        '
        'cmbKMUsers
        '
        Me.cmbKMUsers.FormattingEnabled = True
        Me.cmbKMUsers.Location = New System.Drawing.Point(324, 460)
        Me.cmbKMUsers.Name = "cmbKMUsers"
        Me.cmbKMUsers.Size = New System.Drawing.Size(200, 21)
        Me.cmbKMUsers.TabIndex = 47
        '
        'lblAuthorisedPerson
        '
        Me.lblAuthorisedPerson.AutoSize = True
        Me.lblAuthorisedPerson.Location = New System.Drawing.Point(564, 320)
        Me.lblAuthorisedPerson.Name = "lblAuthorisedPerson"
        Me.lblAuthorisedPerson.Size = New System.Drawing.Size(93, 13)
        Me.lblAuthorisedPerson.TabIndex = 70
        Me.lblAuthorisedPerson.Text = "Authorised Person"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(525, 73)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 60
        Me.Label1.Text = "*"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(853, 204)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 15)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "*"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(525, 93)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 15)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "*"
        '
        'lblPhoneAsterisk
        '
        Me.lblPhoneAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoneAsterisk.Location = New System.Drawing.Point(525, 206)
        Me.lblPhoneAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPhoneAsterisk.Name = "lblPhoneAsterisk"
        Me.lblPhoneAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblPhoneAsterisk.TabIndex = 27
        Me.lblPhoneAsterisk.Text = "*"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(525, 186)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 15)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "*"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(525, 166)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 15)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "*"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(525, 146)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 15)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "*"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(525, 285)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "*"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(525, 463)
        Me.Label10.Margin = New System.Windows.Forms.Padding(0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 15)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "*"
        '
        'lblCCBApprovalID
        '
        Me.lblCCBApprovalID.AutoSize = True
        Me.lblCCBApprovalID.Location = New System.Drawing.Point(193, 36)
        Me.lblCCBApprovalID.Name = "lblCCBApprovalID"
        Me.lblCCBApprovalID.Size = New System.Drawing.Size(87, 13)
        Me.lblCCBApprovalID.TabIndex = 3
        Me.lblCCBApprovalID.Text = "CCB Approval ID"
        '
        'txtCCBApprovalID
        '
        Me.txtCCBApprovalID.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCBApprovalID.Location = New System.Drawing.Point(327, 33)
        Me.txtCCBApprovalID.Name = "txtCCBApprovalID"
        Me.txtCCBApprovalID.ReadOnly = True
        Me.txtCCBApprovalID.Size = New System.Drawing.Size(94, 20)
        Me.txtCCBApprovalID.TabIndex = 4
        '
        'lblPositionTypeAsterisk
        '
        Me.lblPositionTypeAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPositionTypeAsterisk.Location = New System.Drawing.Point(853, 146)
        Me.lblPositionTypeAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblPositionTypeAsterisk.Name = "lblPositionTypeAsterisk"
        Me.lblPositionTypeAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblPositionTypeAsterisk.TabIndex = 58
        Me.lblPositionTypeAsterisk.Text = "*"
        '
        'txtKM_LogedOnAs
        '
        Me.txtKM_LogedOnAs.BackColor = System.Drawing.SystemColors.Info
        Me.txtKM_LogedOnAs.Location = New System.Drawing.Point(200, 8)
        Me.txtKM_LogedOnAs.Name = "txtKM_LogedOnAs"
        Me.txtKM_LogedOnAs.ReadOnly = True
        Me.txtKM_LogedOnAs.Size = New System.Drawing.Size(221, 20)
        Me.txtKM_LogedOnAs.TabIndex = 1
        '
        'txtDOE
        '
        Me.txtDOE.Location = New System.Drawing.Point(325, 70)
        Me.txtDOE.Name = "txtDOE"
        Me.txtDOE.Size = New System.Drawing.Size(75, 20)
        Me.txtDOE.TabIndex = 7
        '
        'txtStartDate
        '
        Me.txtStartDate.Location = New System.Drawing.Point(325, 90)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(75, 20)
        Me.txtStartDate.TabIndex = 10
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(325, 220)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(75, 20)
        Me.txtDOB.TabIndex = 29
        '
        'txtEndDate
        '
        Me.txtEndDate.Location = New System.Drawing.Point(325, 110)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(75, 20)
        Me.txtEndDate.TabIndex = 13
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UserName})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 70)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(212, 411)
        Me.DataGridView1.TabIndex = 5
        '
        'UserName
        '
        Me.UserName.DataPropertyName = "Name"
        Me.UserName.HeaderText = "User Name"
        Me.UserName.Name = "UserName"
        Me.UserName.ReadOnly = True
        Me.UserName.Width = 200
        '
        'btnAddNew
        '
        Me.btnAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.Image = My.Resources.Resources.add_24
        Me.btnAddNew.Location = New System.Drawing.Point(818, 33)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 77
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 500)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(208, 16)
        Me.ProgressBar1.TabIndex = 76
        Me.ProgressBar1.Visible = False
        '
        'txtAuthorisationStatus
        '
        Me.txtAuthorisationStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtAuthorisationStatus.Location = New System.Drawing.Point(680, 280)
        Me.txtAuthorisationStatus.Name = "txtAuthorisationStatus"
        Me.txtAuthorisationStatus.Size = New System.Drawing.Size(126, 20)
        Me.txtAuthorisationStatus.TabIndex = 69
        '
        'lblKMLogon
        '
        Me.lblKMLogon.AutoSize = True
        Me.lblKMLogon.Location = New System.Drawing.Point(242, 460)
        Me.lblKMLogon.Name = "lblKMLogon"
        Me.lblKMLogon.Size = New System.Drawing.Size(56, 13)
        Me.lblKMLogon.TabIndex = 46
        Me.lblKMLogon.Text = "KM Logon"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(565, 280)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(37, 13)
        Me.lblStatus.TabIndex = 68
        Me.lblStatus.Text = "Status"
        '
        'lblISCurrent
        '
        Me.lblISCurrent.AutoSize = True
        Me.lblISCurrent.Location = New System.Drawing.Point(808, 283)
        Me.lblISCurrent.Name = "lblISCurrent"
        Me.lblISCurrent.Size = New System.Drawing.Size(41, 13)
        Me.lblISCurrent.TabIndex = 78
        Me.lblISCurrent.Text = "Current"
        Me.lblISCurrent.Visible = False
        '
        'lblRoleAsterisk
        '
        Me.lblRoleAsterisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoleAsterisk.Location = New System.Drawing.Point(853, 185)
        Me.lblRoleAsterisk.Margin = New System.Windows.Forms.Padding(0)
        Me.lblRoleAsterisk.Name = "lblRoleAsterisk"
        Me.lblRoleAsterisk.Size = New System.Drawing.Size(15, 15)
        Me.lblRoleAsterisk.TabIndex = 79
        Me.lblRoleAsterisk.Text = "*"
        '
        'CmpFormChanged1
        '
        Me.CmpFormChanged1.Changed = False
        Me.CmpFormChanged1.Loading = False
        '
        'lblTOC
        '
        Me.lblTOC.AutoSize = True
        Me.lblTOC.Location = New System.Drawing.Point(7, 36)
        Me.lblTOC.Name = "lblTOC"
        Me.lblTOC.Size = New System.Drawing.Size(70, 13)
        Me.lblTOC.TabIndex = 2
        Me.lblTOC.Text = "Type Of Care"
        '
        'cmbTypeOfCare
        '
        Me.cmbTypeOfCare.FormattingEnabled = True
        Me.cmbTypeOfCare.Location = New System.Drawing.Point(92, 33)
        Me.cmbTypeOfCare.Name = "cmbTypeOfCare"
        Me.cmbTypeOfCare.Size = New System.Drawing.Size(71, 21)
        Me.cmbTypeOfCare.TabIndex = 1
        '
        'frmCCMSApprovalUsers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 563)
        Me.Controls.Add(Me.lblRoleAsterisk)
        Me.Controls.Add(Me.lblISCurrent)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.txtAuthorisationStatus)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.cmbRole)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.txtDOB)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.txtKM_LogedOnAs)
        Me.Controls.Add(Me.butUpdateCCMS)
        Me.Controls.Add(Me.lblTOC)
        Me.Controls.Add(Me.txtDOE)
        Me.Controls.Add(Me.butSynchronizeAll)
        Me.Controls.Add(Me.cmbTypeOfCare)
        Me.Controls.Add(Me.cmbKMUsers)
        Me.Controls.Add(Me.lblLogedInAs)
        Me.Controls.Add(Me.lblKMLogon)
        Me.Controls.Add(Me.lblCCBApprovalID)
        Me.Controls.Add(Me.lblPositionTypeAsterisk)
        Me.Controls.Add(Me.txtCCBApprovalID)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkKeyPerson)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkIsContact)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.chkAuthPerson)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbQualification2)
        Me.Controls.Add(Me.lblQualification3)
        Me.Controls.Add(Me.lblPhoneNumber)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblQualification2)
        Me.Controls.Add(Me.lblRelational)
        Me.Controls.Add(Me.txtPhoneNumber)
        Me.Controls.Add(Me.lblPhoneAsterisk)
        Me.Controls.Add(Me.cmbQualification)
        Me.Controls.Add(Me.cmbRelationship)
        Me.Controls.Add(Me.Lastname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblQualification1)
        Me.Controls.Add(Me.lblPositionType)
        Me.Controls.Add(Me.txtLastname)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.cmbPositionType)
        Me.Controls.Add(Me.lblFirstname)
        Me.Controls.Add(Me.lblPostionTitle)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtPositionTitle)
        Me.Controls.Add(Me.txtFirstname)
        Me.Controls.Add(Me.lblAuthorisedPerson)
        Me.Controls.Add(Me.dtpDateOfBirth)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSPPersonnelId)
        Me.Controls.Add(Me.txtAuthorisedPersonLastname)
        Me.Controls.Add(Me.lblDateOfBirth)
        Me.Controls.Add(Me.lblRole)
        Me.Controls.Add(Me.txtSPPersonnelId)
        Me.Controls.Add(Me.txtAuthorisedPersonFirstname)
        Me.Controls.Add(Me.cmbTitle)
        Me.Controls.Add(Me.cmbQualification3)
        Me.Controls.Add(Me.dtpDateOfEffect)
        Me.Controls.Add(Me.lblOtherQualification)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtOtherQualification)
        Me.Controls.Add(Me.lblDOE)
        Me.Controls.Add(Me.gpbCarerAddress)
        Me.Controls.Add(Me.txtNQAId)
        Me.Controls.Add(Me.txtAuthorisedPersonID)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNQAID)
        Me.Controls.Add(Me.lblCCMSPersonnelId)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.dtpEndDate)
        Me.Controls.Add(Me.txtCCMSPersonnelId)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCCMSApprovalUsers"
        Me.Text = "CCMS User Profile"
        Me.gpbCarerAddress.ResumeLayout(False)
        Me.gpbCarerAddress.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCCMSPersonnelId As System.Windows.Forms.Label
    Friend WithEvents txtCCMSPersonnelId As System.Windows.Forms.TextBox
    Friend WithEvents lblNQAID As System.Windows.Forms.Label
    Friend WithEvents txtNQAId As System.Windows.Forms.TextBox
    Friend WithEvents lblRelational As System.Windows.Forms.Label
    Friend WithEvents cmbRelationship As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents cmbPositionType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPositionType As System.Windows.Forms.Label
    Friend WithEvents txtPositionTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblPostionTitle As System.Windows.Forms.Label
    Friend WithEvents lblRole As System.Windows.Forms.Label
    Friend WithEvents cmbRole As System.Windows.Forms.ComboBox
    Friend WithEvents lblDateOfBirth As System.Windows.Forms.Label
    Friend WithEvents dtpDateOfBirth As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents cmbQualification As System.Windows.Forms.ComboBox
    Friend WithEvents lblQualification1 As System.Windows.Forms.Label
    Friend WithEvents cmbQualification2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblQualification2 As System.Windows.Forms.Label
    Friend WithEvents cmbQualification3 As System.Windows.Forms.ComboBox
    Friend WithEvents lblQualification3 As System.Windows.Forms.Label
    Friend WithEvents txtOtherQualification As System.Windows.Forms.TextBox
    Friend WithEvents lblOtherQualification As System.Windows.Forms.Label
    Friend WithEvents chkIsContact As System.Windows.Forms.CheckBox
    Friend WithEvents chkKeyPerson As System.Windows.Forms.CheckBox
    Friend WithEvents chkAuthPerson As System.Windows.Forms.CheckBox
    Friend WithEvents txtPhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblPhoneNumber As System.Windows.Forms.Label
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents txtLastname As System.Windows.Forms.TextBox
    Friend WithEvents Lastname As System.Windows.Forms.Label
    Friend WithEvents txtFirstname As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstname As System.Windows.Forms.Label
    Friend WithEvents txtAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSuburb As System.Windows.Forms.TextBox
    Friend WithEvents lblSuburb As System.Windows.Forms.Label
    Friend WithEvents txtPC As System.Windows.Forms.TextBox
    Friend WithEvents lblPostcode As System.Windows.Forms.Label
    Friend WithEvents cmbState As System.Windows.Forms.ComboBox
    Friend WithEvents butUpdateCCMS As System.Windows.Forms.Button
    Friend WithEvents txtSPPersonnelId As System.Windows.Forms.TextBox
    Friend WithEvents lblSPPersonnelId As System.Windows.Forms.Label
    Friend WithEvents dtpDateOfEffect As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDOE As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtAuthorisedPersonLastname As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthorisedPersonFirstname As System.Windows.Forms.TextBox
    Friend WithEvents gpbCarerAddress As System.Windows.Forms.GroupBox
    Friend WithEvents txtAuthorisedPersonID As System.Windows.Forms.TextBox
    Friend WithEvents lblLogedInAs As System.Windows.Forms.Label
    Friend WithEvents butSynchronizeAll As System.Windows.Forms.Button
    Friend WithEvents cmbKMUsers As System.Windows.Forms.ComboBox
    Friend WithEvents lblAuthorisedPerson As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneAsterisk As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblCCBApprovalID As System.Windows.Forms.Label
    Friend WithEvents txtCCBApprovalID As System.Windows.Forms.TextBox
    Friend WithEvents lblPositionTypeAsterisk As System.Windows.Forms.Label
    Friend WithEvents txtKM_LogedOnAs As System.Windows.Forms.TextBox
    Friend WithEvents txtDOE As System.Windows.Forms.TextBox
    Friend WithEvents txtStartDate As System.Windows.Forms.TextBox
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents txtEndDate As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents UserName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmpFormChanged1 As EVNEFEN.cmpFormChanged
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtAuthorisationStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblKMLogon As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblISCurrent As System.Windows.Forms.Label
    Friend WithEvents lblRoleAsterisk As System.Windows.Forms.Label
    Friend WithEvents lblTOC As System.Windows.Forms.Label
    Friend WithEvents cmbTypeOfCare As System.Windows.Forms.ComboBox
End Class
