<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewCentreDetails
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
        Me.txtCentreName = New System.Windows.Forms.TextBox()
        Me.txtLoginName = New System.Windows.Forms.TextBox()
        Me.txtLoginPassword = New System.Windows.Forms.TextBox()
        Me.lblCentreName = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.lblUserPassword = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserSurname = New System.Windows.Forms.TextBox()
        Me.txtUserFirstname = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLoginPasswordConfirm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butOK = New System.Windows.Forms.Button()
        Me.cmbCentreType = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtCentreName
        '
        Me.txtCentreName.Location = New System.Drawing.Point(104, 27)
        Me.txtCentreName.Name = "txtCentreName"
        Me.txtCentreName.Size = New System.Drawing.Size(296, 20)
        Me.txtCentreName.TabIndex = 2
        '
        'txtLoginName
        '
        Me.txtLoginName.Location = New System.Drawing.Point(104, 194)
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(91, 20)
        Me.txtLoginName.TabIndex = 14
        '
        'txtLoginPassword
        '
        Me.txtLoginPassword.Location = New System.Drawing.Point(104, 220)
        Me.txtLoginPassword.Name = "txtLoginPassword"
        Me.txtLoginPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLoginPassword.Size = New System.Drawing.Size(91, 20)
        Me.txtLoginPassword.TabIndex = 16
        '
        'lblCentreName
        '
        Me.lblCentreName.AutoSize = True
        Me.lblCentreName.Location = New System.Drawing.Point(12, 27)
        Me.lblCentreName.Name = "lblCentreName"
        Me.lblCentreName.Size = New System.Drawing.Size(81, 13)
        Me.lblCentreName.TabIndex = 1
        Me.lblCentreName.Text = "Name of Centre"
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Location = New System.Drawing.Point(12, 197)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(64, 13)
        Me.lblUserName.TabIndex = 13
        Me.lblUserName.Text = "Login Name"
        '
        'lblUserPassword
        '
        Me.lblUserPassword.AutoSize = True
        Me.lblUserPassword.Location = New System.Drawing.Point(12, 223)
        Me.lblUserPassword.Name = "lblUserPassword"
        Me.lblUserPassword.Size = New System.Drawing.Size(82, 13)
        Me.lblUserPassword.TabIndex = 15
        Me.lblUserPassword.Text = "Login Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(201, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "User Surname"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "User First Name"
        '
        'txtUserSurname
        '
        Me.txtUserSurname.Location = New System.Drawing.Point(293, 95)
        Me.txtUserSurname.Name = "txtUserSurname"
        Me.txtUserSurname.Size = New System.Drawing.Size(91, 20)
        Me.txtUserSurname.TabIndex = 10
        '
        'txtUserFirstname
        '
        Me.txtUserFirstname.Location = New System.Drawing.Point(104, 95)
        Me.txtUserFirstname.Name = "txtUserFirstname"
        Me.txtUserFirstname.Size = New System.Drawing.Size(91, 20)
        Me.txtUserFirstname.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(101, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(239, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Used to Login each time you start DordaNia"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(101, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(299, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "You can modify these details from -Setting - User Details menu"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 247)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "Confirm Password"
        '
        'txtLoginPasswordConfirm
        '
        Me.txtLoginPasswordConfirm.Location = New System.Drawing.Point(104, 244)
        Me.txtLoginPasswordConfirm.Name = "txtLoginPasswordConfirm"
        Me.txtLoginPasswordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLoginPasswordConfirm.Size = New System.Drawing.Size(91, 20)
        Me.txtLoginPasswordConfirm.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(101, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(308, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "You can modify these details from -Setting - Centre Details menu"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(12, 328)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(55, 13)
        Me.lblStartDate.TabIndex = 20
        Me.lblStartDate.Text = "Start Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(101, 309)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Start Date For DordaNia"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(104, 325)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(205, 20)
        Me.dtpStartDate.TabIndex = 21
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(316, 319)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(60, 30)
        Me.butCancel.TabIndex = 22
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(382, 319)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(60, 30)
        Me.butOK.TabIndex = 23
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'cmbCentreType
        '
        Me.cmbCentreType.FormattingEnabled = True
        Me.cmbCentreType.Location = New System.Drawing.Point(105, 52)
        Me.cmbCentreType.Name = "cmbCentreType"
        Me.cmbCentreType.Size = New System.Drawing.Size(143, 21)
        Me.cmbCentreType.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Centre Type"
        '
        'frmNewCentreDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 359)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbCentreType)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.dtpStartDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtLoginPasswordConfirm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtUserSurname)
        Me.Controls.Add(Me.txtUserFirstname)
        Me.Controls.Add(Me.lblUserPassword)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.lblCentreName)
        Me.Controls.Add(Me.txtLoginPassword)
        Me.Controls.Add(Me.txtLoginName)
        Me.Controls.Add(Me.txtCentreName)
        Me.Name = "frmNewCentreDetails"
        Me.ShowIcon = False
        Me.Text = "New Centre Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtCentreName As System.Windows.Forms.TextBox
    Friend WithEvents txtLoginName As System.Windows.Forms.TextBox
    Friend WithEvents txtLoginPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblCentreName As System.Windows.Forms.Label
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents lblUserPassword As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtUserSurname As System.Windows.Forms.TextBox
    Friend WithEvents txtUserFirstname As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLoginPasswordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents cmbCentreType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
