<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThirdPartyDetails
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
        Me.lblPhoneMessage = New System.Windows.Forms.Label()
        Me.lblEziPhone = New System.Windows.Forms.Label()
        Me.txtEziPhone = New System.Windows.Forms.TextBox()
        Me.lblPhone = New System.Windows.Forms.Label()
        Me.txtEziDebitMax = New System.Windows.Forms.TextBox()
        Me.lblEziDebitMax = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkEziDebit = New System.Windows.Forms.CheckBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtMobilePhone = New System.Windows.Forms.TextBox()
        Me.txtPostCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtSuburb = New System.Windows.Forms.TextBox()
        Me.txtStreet = New System.Windows.Forms.TextBox()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.txtSurname = New System.Windows.Forms.TextBox()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOrganisation = New System.Windows.Forms.TextBox()
        Me.lblOrganisation = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.grdThirdParties = New System.Windows.Forms.DataGridView()
        Me.Organisation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        CType(Me.grdThirdParties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPhoneMessage
        '
        Me.lblPhoneMessage.AutoSize = True
        Me.lblPhoneMessage.Location = New System.Drawing.Point(261, 295)
        Me.lblPhoneMessage.Name = "lblPhoneMessage"
        Me.lblPhoneMessage.Size = New System.Drawing.Size(138, 13)
        Me.lblPhoneMessage.TabIndex = 71
        Me.lblPhoneMessage.Text = "For Ezidebit SMS messages"
        Me.lblPhoneMessage.Visible = False
        '
        'lblEziPhone
        '
        Me.lblEziPhone.AutoSize = True
        Me.lblEziPhone.Location = New System.Drawing.Point(31, 295)
        Me.lblEziPhone.Name = "lblEziPhone"
        Me.lblEziPhone.Size = New System.Drawing.Size(38, 13)
        Me.lblEziPhone.TabIndex = 70
        Me.lblEziPhone.Text = "Phone"
        Me.lblEziPhone.Visible = False
        '
        'txtEziPhone
        '
        Me.txtEziPhone.Location = New System.Drawing.Point(116, 292)
        Me.txtEziPhone.Name = "txtEziPhone"
        Me.txtEziPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtEziPhone.TabIndex = 69
        Me.txtEziPhone.Visible = False
        '
        'lblPhone
        '
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(31, 175)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(38, 13)
        Me.lblPhone.TabIndex = 67
        Me.lblPhone.Text = "Phone"
        '
        'txtEziDebitMax
        '
        Me.txtEziDebitMax.Location = New System.Drawing.Point(116, 266)
        Me.txtEziDebitMax.Name = "txtEziDebitMax"
        Me.txtEziDebitMax.Size = New System.Drawing.Size(60, 20)
        Me.txtEziDebitMax.TabIndex = 66
        Me.txtEziDebitMax.Visible = False
        '
        'lblEziDebitMax
        '
        Me.lblEziDebitMax.AutoSize = True
        Me.lblEziDebitMax.Location = New System.Drawing.Point(31, 269)
        Me.lblEziDebitMax.Name = "lblEziDebitMax"
        Me.lblEziDebitMax.Size = New System.Drawing.Size(36, 13)
        Me.lblEziDebitMax.TabIndex = 65
        Me.lblEziDebitMax.Text = "Max $"
        Me.lblEziDebitMax.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(31, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "Ezidebit"
        Me.Label14.Visible = False
        '
        'chkEziDebit
        '
        Me.chkEziDebit.AutoSize = True
        Me.chkEziDebit.Location = New System.Drawing.Point(116, 246)
        Me.chkEziDebit.Name = "chkEziDebit"
        Me.chkEziDebit.Size = New System.Drawing.Size(266, 17)
        Me.chkEziDebit.TabIndex = 64
        Me.chkEziDebit.Text = "Yes Automatically deduct payments using Ezidebits"
        Me.chkEziDebit.UseVisualStyleBackColor = True
        Me.chkEziDebit.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(116, 198)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(270, 20)
        Me.txtEmail.TabIndex = 56
        '
        'txtMobilePhone
        '
        Me.txtMobilePhone.Location = New System.Drawing.Point(116, 172)
        Me.txtMobilePhone.Name = "txtMobilePhone"
        Me.txtMobilePhone.Size = New System.Drawing.Size(138, 20)
        Me.txtMobilePhone.TabIndex = 54
        '
        'txtPostCode
        '
        Me.txtPostCode.Location = New System.Drawing.Point(326, 148)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(60, 20)
        Me.txtPostCode.TabIndex = 52
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(260, 148)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(60, 20)
        Me.txtState.TabIndex = 51
        '
        'txtSuburb
        '
        Me.txtSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtSuburb.Location = New System.Drawing.Point(116, 148)
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(138, 20)
        Me.txtSuburb.TabIndex = 50
        '
        'txtStreet
        '
        Me.txtStreet.Location = New System.Drawing.Point(116, 128)
        Me.txtStreet.Name = "txtStreet"
        Me.txtStreet.Size = New System.Drawing.Size(270, 20)
        Me.txtStreet.TabIndex = 49
        '
        'txtFirstname
        '
        Me.txtFirstname.Location = New System.Drawing.Point(356, 62)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(167, 20)
        Me.txtFirstname.TabIndex = 44
        '
        'txtSurname
        '
        Me.txtSurname.Location = New System.Drawing.Point(116, 59)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtSurname.TabIndex = 42
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(116, 36)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(60, 20)
        Me.txtTitle.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 201)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Email"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(278, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Surname"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Title"
        '
        'txtOrganisation
        '
        Me.txtOrganisation.Location = New System.Drawing.Point(116, 85)
        Me.txtOrganisation.Name = "txtOrganisation"
        Me.txtOrganisation.Size = New System.Drawing.Size(155, 20)
        Me.txtOrganisation.TabIndex = 74
        '
        'lblOrganisation
        '
        Me.lblOrganisation.AutoSize = True
        Me.lblOrganisation.Location = New System.Drawing.Point(31, 88)
        Me.lblOrganisation.Name = "lblOrganisation"
        Me.lblOrganisation.Size = New System.Drawing.Size(66, 13)
        Me.lblOrganisation.TabIndex = 73
        Me.lblOrganisation.Text = "Organisation"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.txtSurname)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtOrganisation)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblOrganisation)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblPhoneMessage)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblEziPhone)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtEziPhone)
        Me.GroupBox1.Controls.Add(Me.txtTitle)
        Me.GroupBox1.Controls.Add(Me.txtFirstname)
        Me.GroupBox1.Controls.Add(Me.lblPhone)
        Me.GroupBox1.Controls.Add(Me.txtStreet)
        Me.GroupBox1.Controls.Add(Me.txtEziDebitMax)
        Me.GroupBox1.Controls.Add(Me.txtSuburb)
        Me.GroupBox1.Controls.Add(Me.lblEziDebitMax)
        Me.GroupBox1.Controls.Add(Me.txtState)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtPostCode)
        Me.GroupBox1.Controls.Add(Me.chkEziDebit)
        Me.GroupBox1.Controls.Add(Me.txtEmail)
        Me.GroupBox1.Controls.Add(Me.txtMobilePhone)
        Me.GroupBox1.Location = New System.Drawing.Point(286, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(563, 345)
        Me.GroupBox1.TabIndex = 76
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details"
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.deletered
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnDelete.Location = New System.Drawing.Point(764, 363)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 80
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(673, 363)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 35)
        Me.btnClose.TabIndex = 79
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.Location = New System.Drawing.Point(582, 363)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 78
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNew.Image = My.Resources.Resources.add_24
        Me.btnAddNew.Location = New System.Drawing.Point(491, 363)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 77
        Me.btnAddNew.Text = "New"
        Me.btnAddNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'grdThirdParties
        '
        Me.grdThirdParties.AllowUserToAddRows = False
        Me.grdThirdParties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdThirdParties.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Organisation})
        Me.grdThirdParties.Location = New System.Drawing.Point(12, 12)
        Me.grdThirdParties.Name = "grdThirdParties"
        Me.grdThirdParties.RowHeadersVisible = False
        Me.grdThirdParties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdThirdParties.Size = New System.Drawing.Size(257, 345)
        Me.grdThirdParties.TabIndex = 81
        '
        'Organisation
        '
        Me.Organisation.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Organisation.DataPropertyName = "Organisation"
        Me.Organisation.HeaderText = "Organisation"
        Me.Organisation.Name = "Organisation"
        Me.Organisation.ReadOnly = True
        '
        'frmThirdPartyDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 411)
        Me.Controls.Add(Me.grdThirdParties)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmThirdPartyDetails"
        Me.Text = "Third Party Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.grdThirdParties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPhoneMessage As Label
    Friend WithEvents lblEziPhone As Label
    Friend WithEvents txtEziPhone As TextBox
    Friend WithEvents lblPhone As Label
    Friend WithEvents txtEziDebitMax As TextBox
    Friend WithEvents lblEziDebitMax As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents chkEziDebit As CheckBox
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents txtMobilePhone As TextBox
    Friend WithEvents txtPostCode As TextBox
    Friend WithEvents txtState As TextBox
    Friend WithEvents txtSuburb As TextBox
    Friend WithEvents txtStreet As TextBox
    Friend WithEvents txtFirstname As TextBox
    Friend WithEvents txtSurname As TextBox
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtOrganisation As TextBox
    Friend WithEvents lblOrganisation As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnAddNew As Button
    Friend WithEvents grdThirdParties As DataGridView
    Friend WithEvents Organisation As DataGridViewTextBoxColumn
End Class
