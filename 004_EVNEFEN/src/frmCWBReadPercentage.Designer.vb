<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCWBReadPercentage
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
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnReadPercentage = New System.Windows.Forms.Button()
        Me.btnLocateChild = New System.Windows.Forms.Button()
        Me.lblChildDetails = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtProviderId = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtServiceId = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCertApplicationRequired = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtNumberOfChildAtRisk = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPercentChildAtRisk = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPercentage = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtQueryDate = New System.Windows.Forms.TextBox()
        Me.dtpQueryDate = New System.Windows.Forms.DateTimePicker()
        Me.pnTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnTop.Controls.Add(Me.dtpQueryDate)
        Me.pnTop.Controls.Add(Me.btnClear)
        Me.pnTop.Controls.Add(Me.btnReadPercentage)
        Me.pnTop.Controls.Add(Me.btnLocateChild)
        Me.pnTop.Controls.Add(Me.lblChildDetails)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(549, 91)
        Me.pnTop.TabIndex = 0
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(491, 14)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(53, 23)
        Me.btnClear.TabIndex = 5
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnReadPercentage
        '
        Me.btnReadPercentage.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnReadPercentage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReadPercentage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadPercentage.ForeColor = System.Drawing.Color.LightCyan
        Me.btnReadPercentage.Location = New System.Drawing.Point(391, 53)
        Me.btnReadPercentage.Name = "btnReadPercentage"
        Me.btnReadPercentage.Size = New System.Drawing.Size(141, 23)
        Me.btnReadPercentage.TabIndex = 4
        Me.btnReadPercentage.Text = "Read Percentage"
        Me.btnReadPercentage.UseVisualStyleBackColor = False
        '
        'btnLocateChild
        '
        Me.btnLocateChild.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocateChild.Location = New System.Drawing.Point(15, 9)
        Me.btnLocateChild.Name = "btnLocateChild"
        Me.btnLocateChild.Size = New System.Drawing.Size(109, 33)
        Me.btnLocateChild.TabIndex = 3
        Me.btnLocateChild.Text = "Locate Child"
        Me.btnLocateChild.UseVisualStyleBackColor = True
        '
        'lblChildDetails
        '
        Me.lblChildDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildDetails.Location = New System.Drawing.Point(132, 9)
        Me.lblChildDetails.Name = "lblChildDetails"
        Me.lblChildDetails.Size = New System.Drawing.Size(353, 33)
        Me.lblChildDetails.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Query Date:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtProviderId)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtServiceId)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtCertApplicationRequired)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtNumberOfChildAtRisk)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtPercentChildAtRisk)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtPercentage)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtQueryDate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(549, 127)
        Me.Panel1.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(278, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 15)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Provider ID:"
        '
        'txtProviderId
        '
        Me.txtProviderId.BackColor = System.Drawing.SystemColors.Info
        Me.txtProviderId.Location = New System.Drawing.Point(415, 6)
        Me.txtProviderId.Name = "txtProviderId"
        Me.txtProviderId.ReadOnly = True
        Me.txtProviderId.Size = New System.Drawing.Size(117, 23)
        Me.txtProviderId.TabIndex = 21
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Service ID:"
        '
        'txtServiceId
        '
        Me.txtServiceId.BackColor = System.Drawing.SystemColors.Info
        Me.txtServiceId.Location = New System.Drawing.Point(149, 6)
        Me.txtServiceId.Name = "txtServiceId"
        Me.txtServiceId.ReadOnly = True
        Me.txtServiceId.Size = New System.Drawing.Size(117, 23)
        Me.txtServiceId.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(135, 30)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Certificate / Application " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to be submitted"
        '
        'txtCertApplicationRequired
        '
        Me.txtCertApplicationRequired.BackColor = System.Drawing.SystemColors.Info
        Me.txtCertApplicationRequired.Location = New System.Drawing.Point(149, 91)
        Me.txtCertApplicationRequired.Name = "txtCertApplicationRequired"
        Me.txtCertApplicationRequired.ReadOnly = True
        Me.txtCertApplicationRequired.Size = New System.Drawing.Size(117, 23)
        Me.txtCertApplicationRequired.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(277, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 15)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "(%) of Child at Risk"
        '
        'txtNumberOfChildAtRisk
        '
        Me.txtNumberOfChildAtRisk.BackColor = System.Drawing.SystemColors.Info
        Me.txtNumberOfChildAtRisk.Location = New System.Drawing.Point(415, 34)
        Me.txtNumberOfChildAtRisk.Name = "txtNumberOfChildAtRisk"
        Me.txtNumberOfChildAtRisk.ReadOnly = True
        Me.txtNumberOfChildAtRisk.Size = New System.Drawing.Size(117, 23)
        Me.txtNumberOfChildAtRisk.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(277, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 15)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Number of Child at Risk"
        '
        'txtPercentChildAtRisk
        '
        Me.txtPercentChildAtRisk.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercentChildAtRisk.Location = New System.Drawing.Point(415, 63)
        Me.txtPercentChildAtRisk.Name = "txtPercentChildAtRisk"
        Me.txtPercentChildAtRisk.ReadOnly = True
        Me.txtPercentChildAtRisk.Size = New System.Drawing.Size(117, 23)
        Me.txtPercentChildAtRisk.TabIndex = 13
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 15)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "ACCS Percentage Cap"
        '
        'txtPercentage
        '
        Me.txtPercentage.BackColor = System.Drawing.SystemColors.Info
        Me.txtPercentage.Location = New System.Drawing.Point(149, 62)
        Me.txtPercentage.Name = "txtPercentage"
        Me.txtPercentage.ReadOnly = True
        Me.txtPercentage.Size = New System.Drawing.Size(117, 23)
        Me.txtPercentage.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Query Date:"
        '
        'txtQueryDate
        '
        Me.txtQueryDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtQueryDate.Location = New System.Drawing.Point(149, 34)
        Me.txtQueryDate.Name = "txtQueryDate"
        Me.txtQueryDate.ReadOnly = True
        Me.txtQueryDate.Size = New System.Drawing.Size(117, 23)
        Me.txtQueryDate.TabIndex = 9
        '
        'dtpQueryDate
        '
        Me.dtpQueryDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpQueryDate.Location = New System.Drawing.Point(89, 59)
        Me.dtpQueryDate.MinDate = New Date(2018, 7, 2, 0, 0, 0, 0)
        Me.dtpQueryDate.Name = "dtpQueryDate"
        Me.dtpQueryDate.Size = New System.Drawing.Size(100, 23)
        Me.dtpQueryDate.TabIndex = 6
        '
        'frmCWBReadPercentage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 218)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCWBReadPercentage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ACCS Child Wellbeing Percentage"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblChildDetails As System.Windows.Forms.Label
    Friend WithEvents btnLocateChild As System.Windows.Forms.Button
    Friend WithEvents btnReadPercentage As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCertApplicationRequired As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNumberOfChildAtRisk As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPercentChildAtRisk As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPercentage As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtQueryDate As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtProviderId As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtServiceId As System.Windows.Forms.TextBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents dtpQueryDate As System.Windows.Forms.DateTimePicker
End Class
