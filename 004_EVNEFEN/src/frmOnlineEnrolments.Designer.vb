<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmOnlineEnrolments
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.GuardianName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblGuardinPhone2 = New System.Windows.Forms.Label()
        Me.lblGuardianPhone1 = New System.Windows.Forms.Label()
        Me.lblCRNTick = New System.Windows.Forms.Label()
        Me.txtGuardianEmail = New System.Windows.Forms.TextBox()
        Me.txtGuardianPh1 = New System.Windows.Forms.TextBox()
        Me.txtGuardianPh2 = New System.Windows.Forms.TextBox()
        Me.txtGuardianPostCode = New System.Windows.Forms.TextBox()
        Me.txtGuardianState = New System.Windows.Forms.TextBox()
        Me.txtGuardianSuburb = New System.Windows.Forms.TextBox()
        Me.txtGuardianAddress1 = New System.Windows.Forms.TextBox()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.txtGuardianFirstname = New System.Windows.Forms.TextBox()
        Me.txtGuardianSurname = New System.Windows.Forms.TextBox()
        Me.lblGuardiansEmail = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.gbChildDetails = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.lblCourtOderInPlace = New System.Windows.Forms.Label()
        Me.chkCourtOrderInPlace = New System.Windows.Forms.CheckBox()
        Me.chkSocialMedia = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkObservations = New System.Windows.Forms.CheckBox()
        Me.rdoFemale = New System.Windows.Forms.RadioButton()
        Me.lblDaysRequired = New System.Windows.Forms.Label()
        Me.rdoMale = New System.Windows.Forms.RadioButton()
        Me.txtDaysRequired = New System.Windows.Forms.TextBox()
        Me.lblChildsAge = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtChildDOB = New System.Windows.Forms.TextBox()
        Me.txtChildCrn = New System.Windows.Forms.TextBox()
        Me.txtChildFirstname = New System.Windows.Forms.TextBox()
        Me.txtChildSurname = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.butImport = New System.Windows.Forms.Button()
        Me.butRemoveEnrolment = New System.Windows.Forms.Button()
        Me.butSendToWaitingList = New System.Windows.Forms.Button()
        Me.txtEnrolmentDetailsGuid = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpGuardians = New System.Windows.Forms.TabPage()
        Me.tpMeds = New System.Windows.Forms.TabPage()
        Me.lblAllergies = New System.Windows.Forms.Label()
        Me.lblMedications = New System.Windows.Forms.Label()
        Me.txtAllergies = New System.Windows.Forms.TextBox()
        Me.txtMedications = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.gbChildDetails.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpGuardians.SuspendLayout()
        Me.tpMeds.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GuardianName})
        Me.DataGridView1.Location = New System.Drawing.Point(3, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(239, 442)
        Me.DataGridView1.TabIndex = 42
        '
        'GuardianName
        '
        Me.GuardianName.DataPropertyName = "GuardiansName"
        Me.GuardianName.HeaderText = "Guardian Name"
        Me.GuardianName.Name = "GuardianName"
        Me.GuardianName.ReadOnly = True
        Me.GuardianName.Width = 240
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblGuardinPhone2)
        Me.GroupBox1.Controls.Add(Me.lblGuardianPhone1)
        Me.GroupBox1.Controls.Add(Me.lblCRNTick)
        Me.GroupBox1.Controls.Add(Me.txtGuardianEmail)
        Me.GroupBox1.Controls.Add(Me.txtGuardianPh1)
        Me.GroupBox1.Controls.Add(Me.txtGuardianPh2)
        Me.GroupBox1.Controls.Add(Me.txtGuardianPostCode)
        Me.GroupBox1.Controls.Add(Me.txtGuardianState)
        Me.GroupBox1.Controls.Add(Me.txtGuardianSuburb)
        Me.GroupBox1.Controls.Add(Me.txtGuardianAddress1)
        Me.GroupBox1.Controls.Add(Me.txtDOB)
        Me.GroupBox1.Controls.Add(Me.txtCRN)
        Me.GroupBox1.Controls.Add(Me.txtGuardianFirstname)
        Me.GroupBox1.Controls.Add(Me.txtGuardianSurname)
        Me.GroupBox1.Controls.Add(Me.lblGuardiansEmail)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(379, 294)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Guardian"
        '
        'lblGuardinPhone2
        '
        Me.lblGuardinPhone2.AutoSize = True
        Me.lblGuardinPhone2.Location = New System.Drawing.Point(9, 210)
        Me.lblGuardinPhone2.Name = "lblGuardinPhone2"
        Me.lblGuardinPhone2.Size = New System.Drawing.Size(71, 16)
        Me.lblGuardinPhone2.TabIndex = 18
        Me.lblGuardinPhone2.Text = "Mobile Ph:"
        '
        'lblGuardianPhone1
        '
        Me.lblGuardianPhone1.AutoSize = True
        Me.lblGuardianPhone1.Location = New System.Drawing.Point(9, 188)
        Me.lblGuardianPhone1.Name = "lblGuardianPhone1"
        Me.lblGuardianPhone1.Size = New System.Drawing.Size(67, 16)
        Me.lblGuardianPhone1.TabIndex = 16
        Me.lblGuardianPhone1.Text = "Home Ph:"
        '
        'lblCRNTick
        '
        Me.lblCRNTick.AutoSize = True
        Me.lblCRNTick.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCRNTick.Location = New System.Drawing.Point(200, 75)
        Me.lblCRNTick.Name = "lblCRNTick"
        Me.lblCRNTick.Size = New System.Drawing.Size(0, 12)
        Me.lblCRNTick.TabIndex = 8
        '
        'txtGuardianEmail
        '
        Me.txtGuardianEmail.Location = New System.Drawing.Point(93, 229)
        Me.txtGuardianEmail.Name = "txtGuardianEmail"
        Me.txtGuardianEmail.Size = New System.Drawing.Size(270, 22)
        Me.txtGuardianEmail.TabIndex = 21
        '
        'txtGuardianPh1
        '
        Me.txtGuardianPh1.Location = New System.Drawing.Point(93, 185)
        Me.txtGuardianPh1.Name = "txtGuardianPh1"
        Me.txtGuardianPh1.Size = New System.Drawing.Size(138, 22)
        Me.txtGuardianPh1.TabIndex = 17
        '
        'txtGuardianPh2
        '
        Me.txtGuardianPh2.Location = New System.Drawing.Point(93, 207)
        Me.txtGuardianPh2.Name = "txtGuardianPh2"
        Me.txtGuardianPh2.Size = New System.Drawing.Size(138, 22)
        Me.txtGuardianPh2.TabIndex = 19
        '
        'txtGuardianPostCode
        '
        Me.txtGuardianPostCode.Location = New System.Drawing.Point(303, 163)
        Me.txtGuardianPostCode.Name = "txtGuardianPostCode"
        Me.txtGuardianPostCode.Size = New System.Drawing.Size(60, 22)
        Me.txtGuardianPostCode.TabIndex = 15
        '
        'txtGuardianState
        '
        Me.txtGuardianState.Location = New System.Drawing.Point(237, 163)
        Me.txtGuardianState.Name = "txtGuardianState"
        Me.txtGuardianState.Size = New System.Drawing.Size(60, 22)
        Me.txtGuardianState.TabIndex = 14
        '
        'txtGuardianSuburb
        '
        Me.txtGuardianSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtGuardianSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtGuardianSuburb.Location = New System.Drawing.Point(93, 163)
        Me.txtGuardianSuburb.Name = "txtGuardianSuburb"
        Me.txtGuardianSuburb.Size = New System.Drawing.Size(138, 22)
        Me.txtGuardianSuburb.TabIndex = 13
        '
        'txtGuardianAddress1
        '
        Me.txtGuardianAddress1.Location = New System.Drawing.Point(93, 141)
        Me.txtGuardianAddress1.Name = "txtGuardianAddress1"
        Me.txtGuardianAddress1.Size = New System.Drawing.Size(270, 22)
        Me.txtGuardianAddress1.TabIndex = 12
        '
        'txtDOB
        '
        Me.txtDOB.Location = New System.Drawing.Point(91, 95)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(109, 22)
        Me.txtDOB.TabIndex = 10
        '
        'txtCRN
        '
        Me.txtCRN.Location = New System.Drawing.Point(91, 73)
        Me.txtCRN.MaxLength = 10
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(109, 22)
        Me.txtCRN.TabIndex = 7
        '
        'txtGuardianFirstname
        '
        Me.txtGuardianFirstname.Location = New System.Drawing.Point(91, 51)
        Me.txtGuardianFirstname.Name = "txtGuardianFirstname"
        Me.txtGuardianFirstname.Size = New System.Drawing.Size(155, 22)
        Me.txtGuardianFirstname.TabIndex = 5
        '
        'txtGuardianSurname
        '
        Me.txtGuardianSurname.Location = New System.Drawing.Point(91, 29)
        Me.txtGuardianSurname.Name = "txtGuardianSurname"
        Me.txtGuardianSurname.Size = New System.Drawing.Size(155, 22)
        Me.txtGuardianSurname.TabIndex = 3
        '
        'lblGuardiansEmail
        '
        Me.lblGuardiansEmail.AutoSize = True
        Me.lblGuardiansEmail.Location = New System.Drawing.Point(9, 232)
        Me.lblGuardiansEmail.Name = "lblGuardiansEmail"
        Me.lblGuardiansEmail.Size = New System.Drawing.Size(42, 16)
        Me.lblGuardiansEmail.TabIndex = 20
        Me.lblGuardiansEmail.Text = "Email"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "DOB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 16)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "CRN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Surname"
        '
        'txtContact3Mobile
        '
        Me.txtContact3Mobile.AcceptsReturn = True
        Me.txtContact3Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact3Mobile.Location = New System.Drawing.Point(610, 357)
        Me.txtContact3Mobile.Name = "txtContact3Mobile"
        Me.txtContact3Mobile.Size = New System.Drawing.Size(124, 22)
        Me.txtContact3Mobile.TabIndex = 62
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(572, 360)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 16)
        Me.Label28.TabIndex = 61
        Me.Label28.Text = "Ph 2:"
        '
        'txtContact3Phone
        '
        Me.txtContact3Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact3Phone.Location = New System.Drawing.Point(430, 357)
        Me.txtContact3Phone.Name = "txtContact3Phone"
        Me.txtContact3Phone.Size = New System.Drawing.Size(124, 22)
        Me.txtContact3Phone.TabIndex = 60
        '
        'lblContact3Phone
        '
        Me.lblContact3Phone.AutoSize = True
        Me.lblContact3Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact3Phone.Location = New System.Drawing.Point(392, 360)
        Me.lblContact3Phone.Name = "lblContact3Phone"
        Me.lblContact3Phone.Size = New System.Drawing.Size(37, 16)
        Me.lblContact3Phone.TabIndex = 59
        Me.lblContact3Phone.Text = "Ph 1:"
        '
        'txtContact3
        '
        Me.txtContact3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact3.Location = New System.Drawing.Point(83, 361)
        Me.txtContact3.Name = "txtContact3"
        Me.txtContact3.Size = New System.Drawing.Size(224, 22)
        Me.txtContact3.TabIndex = 58
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(12, 364)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 16)
        Me.Label30.TabIndex = 57
        Me.Label30.Text = "Contact 3"
        '
        'txtContact2Mobile
        '
        Me.txtContact2Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact2Mobile.Location = New System.Drawing.Point(610, 331)
        Me.txtContact2Mobile.Name = "txtContact2Mobile"
        Me.txtContact2Mobile.Size = New System.Drawing.Size(124, 22)
        Me.txtContact2Mobile.TabIndex = 56
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(572, 334)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 16)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "Ph 2:"
        '
        'txtContact2Phone
        '
        Me.txtContact2Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact2Phone.Location = New System.Drawing.Point(430, 331)
        Me.txtContact2Phone.Name = "txtContact2Phone"
        Me.txtContact2Phone.Size = New System.Drawing.Size(124, 22)
        Me.txtContact2Phone.TabIndex = 54
        '
        'lblContact2Phone
        '
        Me.lblContact2Phone.AutoSize = True
        Me.lblContact2Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact2Phone.Location = New System.Drawing.Point(392, 334)
        Me.lblContact2Phone.Name = "lblContact2Phone"
        Me.lblContact2Phone.Size = New System.Drawing.Size(37, 16)
        Me.lblContact2Phone.TabIndex = 53
        Me.lblContact2Phone.Text = "Ph 1:"
        '
        'txtContact2
        '
        Me.txtContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact2.Location = New System.Drawing.Point(83, 335)
        Me.txtContact2.Name = "txtContact2"
        Me.txtContact2.Size = New System.Drawing.Size(224, 22)
        Me.txtContact2.TabIndex = 52
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(12, 338)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 16)
        Me.Label27.TabIndex = 51
        Me.Label27.Text = "Contact 2"
        '
        'txtContact1Mobile
        '
        Me.txtContact1Mobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact1Mobile.Location = New System.Drawing.Point(610, 305)
        Me.txtContact1Mobile.Name = "txtContact1Mobile"
        Me.txtContact1Mobile.Size = New System.Drawing.Size(124, 22)
        Me.txtContact1Mobile.TabIndex = 50
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(572, 308)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 16)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "Ph 2:"
        '
        'txtContact1Phone
        '
        Me.txtContact1Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact1Phone.Location = New System.Drawing.Point(430, 305)
        Me.txtContact1Phone.Name = "txtContact1Phone"
        Me.txtContact1Phone.Size = New System.Drawing.Size(124, 22)
        Me.txtContact1Phone.TabIndex = 48
        '
        'lblContact1Phone
        '
        Me.lblContact1Phone.AutoSize = True
        Me.lblContact1Phone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact1Phone.Location = New System.Drawing.Point(392, 308)
        Me.lblContact1Phone.Name = "lblContact1Phone"
        Me.lblContact1Phone.Size = New System.Drawing.Size(37, 16)
        Me.lblContact1Phone.TabIndex = 47
        Me.lblContact1Phone.Text = "Ph 1:"
        '
        'txtContact1
        '
        Me.txtContact1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact1.Location = New System.Drawing.Point(83, 309)
        Me.txtContact1.Name = "txtContact1"
        Me.txtContact1.Size = New System.Drawing.Size(224, 22)
        Me.txtContact1.TabIndex = 46
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 312)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Contact 1"
        '
        'gbChildDetails
        '
        Me.gbChildDetails.Controls.Add(Me.RadioButton1)
        Me.gbChildDetails.Controls.Add(Me.lblCourtOderInPlace)
        Me.gbChildDetails.Controls.Add(Me.chkCourtOrderInPlace)
        Me.gbChildDetails.Controls.Add(Me.chkSocialMedia)
        Me.gbChildDetails.Controls.Add(Me.Label8)
        Me.gbChildDetails.Controls.Add(Me.Label7)
        Me.gbChildDetails.Controls.Add(Me.Label1)
        Me.gbChildDetails.Controls.Add(Me.chkObservations)
        Me.gbChildDetails.Controls.Add(Me.rdoFemale)
        Me.gbChildDetails.Controls.Add(Me.lblDaysRequired)
        Me.gbChildDetails.Controls.Add(Me.rdoMale)
        Me.gbChildDetails.Controls.Add(Me.txtDaysRequired)
        Me.gbChildDetails.Controls.Add(Me.lblChildsAge)
        Me.gbChildDetails.Controls.Add(Me.Label16)
        Me.gbChildDetails.Controls.Add(Me.txtChildDOB)
        Me.gbChildDetails.Controls.Add(Me.txtChildCrn)
        Me.gbChildDetails.Controls.Add(Me.txtChildFirstname)
        Me.gbChildDetails.Controls.Add(Me.txtChildSurname)
        Me.gbChildDetails.Controls.Add(Me.Label26)
        Me.gbChildDetails.Controls.Add(Me.Label32)
        Me.gbChildDetails.Controls.Add(Me.Label34)
        Me.gbChildDetails.Controls.Add(Me.Label35)
        Me.gbChildDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbChildDetails.Location = New System.Drawing.Point(395, 6)
        Me.gbChildDetails.Name = "gbChildDetails"
        Me.gbChildDetails.Size = New System.Drawing.Size(340, 294)
        Me.gbChildDetails.TabIndex = 73
        Me.gbChildDetails.TabStop = False
        Me.gbChildDetails.Text = "Child"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(248, 120)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(64, 20)
        Me.RadioButton1.TabIndex = 18
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Binary"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'lblCourtOderInPlace
        '
        Me.lblCourtOderInPlace.AutoSize = True
        Me.lblCourtOderInPlace.Location = New System.Drawing.Point(11, 194)
        Me.lblCourtOderInPlace.Name = "lblCourtOderInPlace"
        Me.lblCourtOderInPlace.Size = New System.Drawing.Size(76, 16)
        Me.lblCourtOderInPlace.TabIndex = 17
        Me.lblCourtOderInPlace.Text = "Court Order"
        '
        'chkCourtOrderInPlace
        '
        Me.chkCourtOrderInPlace.AutoSize = True
        Me.chkCourtOrderInPlace.Location = New System.Drawing.Point(104, 193)
        Me.chkCourtOrderInPlace.Name = "chkCourtOrderInPlace"
        Me.chkCourtOrderInPlace.Size = New System.Drawing.Size(163, 20)
        Me.chkCourtOrderInPlace.TabIndex = 16
        Me.chkCourtOrderInPlace.Text = "Has Active Court Order"
        Me.chkCourtOrderInPlace.UseVisualStyleBackColor = True
        '
        'chkSocialMedia
        '
        Me.chkSocialMedia.AutoSize = True
        Me.chkSocialMedia.Location = New System.Drawing.Point(104, 168)
        Me.chkSocialMedia.Name = "chkSocialMedia"
        Me.chkSocialMedia.Size = New System.Drawing.Size(159, 20)
        Me.chkSocialMedia.TabIndex = 15
        Me.chkSocialMedia.Text = "Allow for Social Media"
        Me.chkSocialMedia.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 16)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Photo/Video"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 16)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Photo/Video"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Gender"
        '
        'chkObservations
        '
        Me.chkObservations.AutoSize = True
        Me.chkObservations.Location = New System.Drawing.Point(104, 147)
        Me.chkObservations.Name = "chkObservations"
        Me.chkObservations.Size = New System.Drawing.Size(160, 20)
        Me.chkObservations.TabIndex = 11
        Me.chkObservations.Text = "Allow for Observations"
        Me.chkObservations.UseVisualStyleBackColor = True
        '
        'rdoFemale
        '
        Me.rdoFemale.AutoSize = True
        Me.rdoFemale.Location = New System.Drawing.Point(166, 120)
        Me.rdoFemale.Name = "rdoFemale"
        Me.rdoFemale.Size = New System.Drawing.Size(72, 20)
        Me.rdoFemale.TabIndex = 1
        Me.rdoFemale.TabStop = True
        Me.rdoFemale.Text = "Female"
        Me.rdoFemale.UseVisualStyleBackColor = True
        '
        'lblDaysRequired
        '
        Me.lblDaysRequired.AutoSize = True
        Me.lblDaysRequired.Location = New System.Drawing.Point(6, 216)
        Me.lblDaysRequired.Name = "lblDaysRequired"
        Me.lblDaysRequired.Size = New System.Drawing.Size(99, 16)
        Me.lblDaysRequired.TabIndex = 10
        Me.lblDaysRequired.Text = "Days Required"
        '
        'rdoMale
        '
        Me.rdoMale.AutoSize = True
        Me.rdoMale.Location = New System.Drawing.Point(104, 120)
        Me.rdoMale.Name = "rdoMale"
        Me.rdoMale.Size = New System.Drawing.Size(56, 20)
        Me.rdoMale.TabIndex = 0
        Me.rdoMale.TabStop = True
        Me.rdoMale.Text = "Male"
        Me.rdoMale.UseVisualStyleBackColor = True
        '
        'txtDaysRequired
        '
        Me.txtDaysRequired.Location = New System.Drawing.Point(11, 238)
        Me.txtDaysRequired.Multiline = True
        Me.txtDaysRequired.Name = "txtDaysRequired"
        Me.txtDaysRequired.Size = New System.Drawing.Size(323, 43)
        Me.txtDaysRequired.TabIndex = 9
        '
        'lblChildsAge
        '
        Me.lblChildsAge.AutoSize = True
        Me.lblChildsAge.Location = New System.Drawing.Point(206, 98)
        Me.lblChildsAge.Name = "lblChildsAge"
        Me.lblChildsAge.Size = New System.Drawing.Size(73, 16)
        Me.lblChildsAge.TabIndex = 7
        Me.lblChildsAge.Text = "Childs Age"
        Me.lblChildsAge.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.Label16.Location = New System.Drawing.Point(200, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(0, 12)
        Me.Label16.TabIndex = 4
        '
        'txtChildDOB
        '
        Me.txtChildDOB.Location = New System.Drawing.Point(104, 92)
        Me.txtChildDOB.Name = "txtChildDOB"
        Me.txtChildDOB.Size = New System.Drawing.Size(96, 22)
        Me.txtChildDOB.TabIndex = 4
        '
        'txtChildCrn
        '
        Me.txtChildCrn.Location = New System.Drawing.Point(104, 73)
        Me.txtChildCrn.MaxLength = 10
        Me.txtChildCrn.Name = "txtChildCrn"
        Me.txtChildCrn.Size = New System.Drawing.Size(96, 22)
        Me.txtChildCrn.TabIndex = 3
        '
        'txtChildFirstname
        '
        Me.txtChildFirstname.Location = New System.Drawing.Point(104, 51)
        Me.txtChildFirstname.Name = "txtChildFirstname"
        Me.txtChildFirstname.Size = New System.Drawing.Size(200, 22)
        Me.txtChildFirstname.TabIndex = 2
        '
        'txtChildSurname
        '
        Me.txtChildSurname.AcceptsReturn = True
        Me.txtChildSurname.Location = New System.Drawing.Point(104, 29)
        Me.txtChildSurname.Name = "txtChildSurname"
        Me.txtChildSurname.Size = New System.Drawing.Size(200, 22)
        Me.txtChildSurname.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(8, 98)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "DOB"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(6, 79)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 16)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "CRN"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 57)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(73, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "First Name"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 35)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 16)
        Me.Label35.TabIndex = 1
        Me.Label35.Text = "Surname"
        '
        'butImport
        '
        Me.butImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butImport.Location = New System.Drawing.Point(15, 391)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(219, 37)
        Me.butImport.TabIndex = 74
        Me.butImport.Text = "Import Guardian and Child"
        Me.butImport.UseVisualStyleBackColor = True
        '
        'butRemoveEnrolment
        '
        Me.butRemoveEnrolment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemoveEnrolment.Location = New System.Drawing.Point(525, 391)
        Me.butRemoveEnrolment.Name = "butRemoveEnrolment"
        Me.butRemoveEnrolment.Size = New System.Drawing.Size(210, 37)
        Me.butRemoveEnrolment.TabIndex = 75
        Me.butRemoveEnrolment.Text = "Remove Enrolment"
        Me.butRemoveEnrolment.UseVisualStyleBackColor = True
        '
        'butSendToWaitingList
        '
        Me.butSendToWaitingList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSendToWaitingList.Location = New System.Drawing.Point(285, 391)
        Me.butSendToWaitingList.Name = "butSendToWaitingList"
        Me.butSendToWaitingList.Size = New System.Drawing.Size(219, 37)
        Me.butSendToWaitingList.TabIndex = 76
        Me.butSendToWaitingList.Text = "Send to Waiting List"
        Me.butSendToWaitingList.UseVisualStyleBackColor = True
        '
        'txtEnrolmentDetailsGuid
        '
        Me.txtEnrolmentDetailsGuid.Location = New System.Drawing.Point(3, 450)
        Me.txtEnrolmentDetailsGuid.Name = "txtEnrolmentDetailsGuid"
        Me.txtEnrolmentDetailsGuid.Size = New System.Drawing.Size(239, 20)
        Me.txtEnrolmentDetailsGuid.TabIndex = 77
        Me.txtEnrolmentDetailsGuid.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpGuardians)
        Me.TabControl1.Controls.Add(Me.tpMeds)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(248, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(769, 468)
        Me.TabControl1.TabIndex = 78
        '
        'tpGuardians
        '
        Me.tpGuardians.Controls.Add(Me.GroupBox1)
        Me.tpGuardians.Controls.Add(Me.butRemoveEnrolment)
        Me.tpGuardians.Controls.Add(Me.gbChildDetails)
        Me.tpGuardians.Controls.Add(Me.butSendToWaitingList)
        Me.tpGuardians.Controls.Add(Me.Label19)
        Me.tpGuardians.Controls.Add(Me.txtContact1)
        Me.tpGuardians.Controls.Add(Me.butImport)
        Me.tpGuardians.Controls.Add(Me.lblContact1Phone)
        Me.tpGuardians.Controls.Add(Me.txtContact1Phone)
        Me.tpGuardians.Controls.Add(Me.txtContact3Mobile)
        Me.tpGuardians.Controls.Add(Me.Label24)
        Me.tpGuardians.Controls.Add(Me.Label28)
        Me.tpGuardians.Controls.Add(Me.txtContact1Mobile)
        Me.tpGuardians.Controls.Add(Me.txtContact3Phone)
        Me.tpGuardians.Controls.Add(Me.Label27)
        Me.tpGuardians.Controls.Add(Me.lblContact3Phone)
        Me.tpGuardians.Controls.Add(Me.txtContact2)
        Me.tpGuardians.Controls.Add(Me.txtContact3)
        Me.tpGuardians.Controls.Add(Me.lblContact2Phone)
        Me.tpGuardians.Controls.Add(Me.Label30)
        Me.tpGuardians.Controls.Add(Me.txtContact2Phone)
        Me.tpGuardians.Controls.Add(Me.txtContact2Mobile)
        Me.tpGuardians.Controls.Add(Me.Label25)
        Me.tpGuardians.Location = New System.Drawing.Point(4, 25)
        Me.tpGuardians.Name = "tpGuardians"
        Me.tpGuardians.Padding = New System.Windows.Forms.Padding(3)
        Me.tpGuardians.Size = New System.Drawing.Size(761, 439)
        Me.tpGuardians.TabIndex = 0
        Me.tpGuardians.Text = "Guardians"
        Me.tpGuardians.UseVisualStyleBackColor = True
        '
        'tpMeds
        '
        Me.tpMeds.Controls.Add(Me.lblAllergies)
        Me.tpMeds.Controls.Add(Me.lblMedications)
        Me.tpMeds.Controls.Add(Me.txtAllergies)
        Me.tpMeds.Controls.Add(Me.txtMedications)
        Me.tpMeds.Location = New System.Drawing.Point(4, 25)
        Me.tpMeds.Name = "tpMeds"
        Me.tpMeds.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMeds.Size = New System.Drawing.Size(761, 439)
        Me.tpMeds.TabIndex = 1
        Me.tpMeds.Text = "Medications"
        Me.tpMeds.UseVisualStyleBackColor = True
        '
        'lblAllergies
        '
        Me.lblAllergies.AutoSize = True
        Me.lblAllergies.Location = New System.Drawing.Point(24, 212)
        Me.lblAllergies.Name = "lblAllergies"
        Me.lblAllergies.Size = New System.Drawing.Size(61, 16)
        Me.lblAllergies.TabIndex = 3
        Me.lblAllergies.Text = "Allergies"
        '
        'lblMedications
        '
        Me.lblMedications.AutoSize = True
        Me.lblMedications.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedications.Location = New System.Drawing.Point(25, 10)
        Me.lblMedications.Name = "lblMedications"
        Me.lblMedications.Size = New System.Drawing.Size(81, 16)
        Me.lblMedications.TabIndex = 2
        Me.lblMedications.Text = "Medications"
        '
        'txtAllergies
        '
        Me.txtAllergies.Location = New System.Drawing.Point(15, 231)
        Me.txtAllergies.Multiline = True
        Me.txtAllergies.Name = "txtAllergies"
        Me.txtAllergies.Size = New System.Drawing.Size(722, 186)
        Me.txtAllergies.TabIndex = 1
        '
        'txtMedications
        '
        Me.txtMedications.Location = New System.Drawing.Point(15, 26)
        Me.txtMedications.Multiline = True
        Me.txtMedications.Name = "txtMedications"
        Me.txtMedications.Size = New System.Drawing.Size(722, 172)
        Me.txtMedications.TabIndex = 0
        '
        'frmOnlineEnrolments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 481)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtEnrolmentDetailsGuid)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmOnlineEnrolments"
        Me.Text = "Online Enrolments Requests"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbChildDetails.ResumeLayout(False)
        Me.gbChildDetails.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpGuardians.ResumeLayout(False)
        Me.tpGuardians.PerformLayout()
        Me.tpMeds.ResumeLayout(False)
        Me.tpMeds.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblGuardinPhone2 As Label
    Friend WithEvents lblGuardianPhone1 As Label
    Friend WithEvents lblCRNTick As Label
    Friend WithEvents txtGuardianEmail As TextBox
    Friend WithEvents txtGuardianPh1 As TextBox
    Friend WithEvents txtGuardianPh2 As TextBox
    Friend WithEvents txtGuardianPostCode As TextBox
    Friend WithEvents txtGuardianState As TextBox
    Friend WithEvents txtGuardianSuburb As TextBox
    Friend WithEvents txtGuardianAddress1 As TextBox
    Friend WithEvents txtDOB As TextBox
    Friend WithEvents txtCRN As TextBox
    Friend WithEvents txtGuardianFirstname As TextBox
    Friend WithEvents txtGuardianSurname As TextBox
    Friend WithEvents lblGuardiansEmail As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtContact3Mobile As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents txtContact3Phone As TextBox
    Friend WithEvents lblContact3Phone As Label
    Friend WithEvents txtContact3 As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtContact2Mobile As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtContact2Phone As TextBox
    Friend WithEvents lblContact2Phone As Label
    Friend WithEvents txtContact2 As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtContact1Mobile As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtContact1Phone As TextBox
    Friend WithEvents lblContact1Phone As Label
    Friend WithEvents txtContact1 As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents GuardianName As DataGridViewTextBoxColumn
    Friend WithEvents gbChildDetails As GroupBox
    Friend WithEvents rdoFemale As RadioButton
    Friend WithEvents rdoMale As RadioButton
    Friend WithEvents lblChildsAge As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents txtChildDOB As TextBox
    Friend WithEvents txtChildCrn As TextBox
    Friend WithEvents txtChildFirstname As TextBox
    Friend WithEvents txtChildSurname As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents lblDaysRequired As Label
    Friend WithEvents txtDaysRequired As TextBox
    Friend WithEvents butImport As Button
    Friend WithEvents butRemoveEnrolment As Button
    Friend WithEvents butSendToWaitingList As Button
    Friend WithEvents txtEnrolmentDetailsGuid As TextBox
    Friend WithEvents chkObservations As CheckBox
    Friend WithEvents chkSocialMedia As CheckBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chkCourtOrderInPlace As CheckBox
    Friend WithEvents lblCourtOderInPlace As Label
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents tpGuardians As TabPage
    Friend WithEvents tpMeds As TabPage
    Friend WithEvents txtMedications As TextBox
    Friend WithEvents lblAllergies As Label
    Friend WithEvents lblMedications As Label
    Friend WithEvents txtAllergies As TextBox
End Class
