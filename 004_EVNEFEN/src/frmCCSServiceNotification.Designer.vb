<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSServiceNotification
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNotification = New System.Windows.Forms.TextBox()
        Me.txtNotificationIncident = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rbtnApprovalMatters = New System.Windows.Forms.RadioButton()
        Me.rbtnSeriousIncident = New System.Windows.Forms.RadioButton()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.pnApprovalMatters = New System.Windows.Forms.Panel()
        Me.pnSeriousIncident = New System.Windows.Forms.Panel()
        Me.txtStepsTaken = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.pnApprovalMatters.SuspendLayout()
        Me.pnSeriousIncident.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(56, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Free text fields to add detail of matters affecting approval or serious incidents"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(271, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Notification of matters affecting approval"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(205, 19)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Notification of serious incident"
        '
        'txtNotification
        '
        Me.txtNotification.Location = New System.Drawing.Point(12, 28)
        Me.txtNotification.MaxLength = 1000
        Me.txtNotification.Multiline = True
        Me.txtNotification.Name = "txtNotification"
        Me.txtNotification.Size = New System.Drawing.Size(584, 66)
        Me.txtNotification.TabIndex = 3
        '
        'txtNotificationIncident
        '
        Me.txtNotificationIncident.Location = New System.Drawing.Point(12, 25)
        Me.txtNotificationIncident.MaxLength = 1000
        Me.txtNotificationIncident.Multiline = True
        Me.txtNotificationIncident.Name = "txtNotificationIncident"
        Me.txtNotificationIncident.Size = New System.Drawing.Size(584, 66)
        Me.txtNotificationIncident.TabIndex = 4
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(502, 322)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(113, 37)
        Me.btnSend.TabIndex = 5
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.MistyRose
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(383, 322)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(113, 37)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.FlowLayoutPanel1)
        Me.pnMain.Location = New System.Drawing.Point(12, 95)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(624, 399)
        Me.pnMain.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rbtnSeriousIncident)
        Me.Panel1.Controls.Add(Me.rbtnApprovalMatters)
        Me.Panel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(60, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(496, 32)
        Me.Panel1.TabIndex = 8
        '
        'rbtnApprovalMatters
        '
        Me.rbtnApprovalMatters.AutoSize = True
        Me.rbtnApprovalMatters.Checked = True
        Me.rbtnApprovalMatters.Location = New System.Drawing.Point(102, 6)
        Me.rbtnApprovalMatters.Name = "rbtnApprovalMatters"
        Me.rbtnApprovalMatters.Size = New System.Drawing.Size(122, 19)
        Me.rbtnApprovalMatters.TabIndex = 0
        Me.rbtnApprovalMatters.TabStop = True
        Me.rbtnApprovalMatters.Text = "Approval Matters"
        Me.rbtnApprovalMatters.UseVisualStyleBackColor = True
        '
        'rbtnSeriousIncident
        '
        Me.rbtnSeriousIncident.AutoSize = True
        Me.rbtnSeriousIncident.Location = New System.Drawing.Point(234, 6)
        Me.rbtnSeriousIncident.Name = "rbtnSeriousIncident"
        Me.rbtnSeriousIncident.Size = New System.Drawing.Size(115, 19)
        Me.rbtnSeriousIncident.TabIndex = 1
        Me.rbtnSeriousIncident.Text = "Serious Incident"
        Me.rbtnSeriousIncident.UseVisualStyleBackColor = True
        '
        'dtpDate
        '
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(263, 69)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(96, 23)
        Me.dtpDate.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(215, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(42, 19)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Date:"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.pnApprovalMatters)
        Me.FlowLayoutPanel1.Controls.Add(Me.pnSeriousIncident)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSend)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(618, 384)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'pnApprovalMatters
        '
        Me.pnApprovalMatters.Controls.Add(Me.Label2)
        Me.pnApprovalMatters.Controls.Add(Me.txtNotification)
        Me.pnApprovalMatters.Location = New System.Drawing.Point(5, 3)
        Me.pnApprovalMatters.Name = "pnApprovalMatters"
        Me.pnApprovalMatters.Size = New System.Drawing.Size(610, 108)
        Me.pnApprovalMatters.TabIndex = 0
        '
        'pnSeriousIncident
        '
        Me.pnSeriousIncident.Controls.Add(Me.txtStepsTaken)
        Me.pnSeriousIncident.Controls.Add(Me.Label5)
        Me.pnSeriousIncident.Controls.Add(Me.txtNotificationIncident)
        Me.pnSeriousIncident.Controls.Add(Me.Label3)
        Me.pnSeriousIncident.Location = New System.Drawing.Point(5, 117)
        Me.pnSeriousIncident.Name = "pnSeriousIncident"
        Me.pnSeriousIncident.Size = New System.Drawing.Size(610, 199)
        Me.pnSeriousIncident.TabIndex = 1
        Me.pnSeriousIncident.Visible = False
        '
        'txtStepsTaken
        '
        Me.txtStepsTaken.Location = New System.Drawing.Point(12, 119)
        Me.txtStepsTaken.MaxLength = 255
        Me.txtStepsTaken.Multiline = True
        Me.txtStepsTaken.Name = "txtStepsTaken"
        Me.txtStepsTaken.Size = New System.Drawing.Size(584, 66)
        Me.txtStepsTaken.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 19)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Steps Taken"
        '
        'frmCCSServiceNotification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 506)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmCCSServiceNotification"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Service Notification"
        Me.pnMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.pnApprovalMatters.ResumeLayout(False)
        Me.pnApprovalMatters.PerformLayout()
        Me.pnSeriousIncident.ResumeLayout(False)
        Me.pnSeriousIncident.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtNotification As TextBox
    Friend WithEvents txtNotificationIncident As TextBox
    Friend WithEvents btnSend As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents pnMain As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents rbtnSeriousIncident As RadioButton
    Friend WithEvents rbtnApprovalMatters As RadioButton
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents pnApprovalMatters As Panel
    Friend WithEvents pnSeriousIncident As Panel
    Friend WithEvents txtStepsTaken As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dtpDate As DateTimePicker
    Friend WithEvents Label4 As Label
End Class
