<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskSettings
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
        Me.grdDevices = New Janus.Windows.GridEX.GridEX()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.btnChangePassword = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPinNumber = New System.Windows.Forms.TextBox()
        Me.chkAllowSkipPendingSignature = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.chkWeeklyReport = New System.Windows.Forms.CheckBox()
        Me.chkWeekCompleted = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblDevices = New System.Windows.Forms.Label()
        CType(Me.grdDevices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDevices
        '
        Me.grdDevices.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdDevices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDevices.GroupByBoxVisible = False
        Me.grdDevices.Location = New System.Drawing.Point(0, 0)
        Me.grdDevices.Name = "grdDevices"
        Me.grdDevices.Size = New System.Drawing.Size(400, 300)
        Me.grdDevices.TabIndex = 0
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Controls.Add(Me.txtUserName)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Controls.Add(Me.txtNewPassword)
        Me.pnMain.Controls.Add(Me.btnChangePassword)
        Me.pnMain.Controls.Add(Me.Label3)
        Me.pnMain.Controls.Add(Me.txtPinNumber)
        Me.pnMain.Controls.Add(Me.chkAllowSkipPendingSignature)
        Me.pnMain.Controls.Add(Me.Label4)
        Me.pnMain.Controls.Add(Me.txtEmail)
        Me.pnMain.Controls.Add(Me.chkWeeklyReport)
        Me.pnMain.Controls.Add(Me.chkWeekCompleted)
        Me.pnMain.Controls.Add(Me.btnSave)
        Me.pnMain.Controls.Add(Me.lblDevices)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(620, 200)
        Me.pnMain.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Kiosk user:"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(150, 9)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(200, 23)
        Me.txtUserName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "New password:"
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(150, 38)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.Size = New System.Drawing.Size(200, 23)
        Me.txtNewPassword.TabIndex = 5
        Me.txtNewPassword.UseSystemPasswordChar = True
        '
        'btnChangePassword
        '
        Me.btnChangePassword.Location = New System.Drawing.Point(360, 36)
        Me.btnChangePassword.Name = "btnChangePassword"
        Me.btnChangePassword.Size = New System.Drawing.Size(150, 27)
        Me.btnChangePassword.TabIndex = 6
        Me.btnChangePassword.Text = "Change Password"
        Me.btnChangePassword.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Settings PIN:"
        '
        'txtPinNumber
        '
        Me.txtPinNumber.Location = New System.Drawing.Point(150, 77)
        Me.txtPinNumber.Name = "txtPinNumber"
        Me.txtPinNumber.Size = New System.Drawing.Size(100, 23)
        Me.txtPinNumber.TabIndex = 8
        '
        'chkAllowSkipPendingSignature
        '
        Me.chkAllowSkipPendingSignature.Location = New System.Drawing.Point(270, 79)
        Me.chkAllowSkipPendingSignature.Name = "chkAllowSkipPendingSignature"
        Me.chkAllowSkipPendingSignature.Size = New System.Drawing.Size(260, 19)
        Me.chkAllowSkipPendingSignature.TabIndex = 9
        Me.chkAllowSkipPendingSignature.Text = "Allow skipping pending signatures"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Notification e-mail:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(150, 106)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(300, 23)
        Me.txtEmail.TabIndex = 11
        '
        'chkWeeklyReport
        '
        Me.chkWeeklyReport.Location = New System.Drawing.Point(150, 135)
        Me.chkWeeklyReport.Name = "chkWeeklyReport"
        Me.chkWeeklyReport.Size = New System.Drawing.Size(140, 19)
        Me.chkWeeklyReport.TabIndex = 12
        Me.chkWeeklyReport.Text = "Weekly report"
        '
        'chkWeekCompleted
        '
        Me.chkWeekCompleted.Location = New System.Drawing.Point(300, 135)
        Me.chkWeekCompleted.Name = "chkWeekCompleted"
        Me.chkWeekCompleted.Size = New System.Drawing.Size(160, 19)
        Me.chkWeekCompleted.TabIndex = 13
        Me.chkWeekCompleted.Text = "Week completed"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(150, 162)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(150, 27)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save Settings"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblDevices
        '
        Me.lblDevices.AutoSize = True
        Me.lblDevices.Location = New System.Drawing.Point(12, 180)
        Me.lblDevices.Name = "lblDevices"
        Me.lblDevices.TabIndex = 15
        Me.lblDevices.Text = "Connected devices:"
        '
        'frmKioskSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 480)
        Me.Controls.Add(Me.grdDevices)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmKioskSettings"
        Me.Text = "Kiosk Settings"
        CType(Me.grdDevices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdDevices As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents btnChangePassword As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPinNumber As System.Windows.Forms.TextBox
    Friend WithEvents chkAllowSkipPendingSignature As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkWeeklyReport As System.Windows.Forms.CheckBox
    Friend WithEvents chkWeekCompleted As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblDevices As System.Windows.Forms.Label
End Class
