<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCEasyPayPaymentDetails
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
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.txtFailedPaymentReason = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPaymentMethod = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSettlementDate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtPaymentDate = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtReferenceCode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPaymentId = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.txtAllFieldsPayload = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCustomer = New System.Windows.Forms.TextBox()
        Me.txtPaymentAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBaseAmount = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnMarkTransactionAsCancelled = New System.Windows.Forms.Button()
        Me.pnMain.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.TabControl1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(705, 383)
        Me.pnMain.TabIndex = 0
        '
        'txtFailedPaymentReason
        '
        Me.txtFailedPaymentReason.BackColor = System.Drawing.SystemColors.Info
        Me.txtFailedPaymentReason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFailedPaymentReason.Location = New System.Drawing.Point(9, 169)
        Me.txtFailedPaymentReason.Multiline = True
        Me.txtFailedPaymentReason.Name = "txtFailedPaymentReason"
        Me.txtFailedPaymentReason.ReadOnly = True
        Me.txtFailedPaymentReason.Size = New System.Drawing.Size(534, 102)
        Me.txtFailedPaymentReason.TabIndex = 35
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(6, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 15)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "Failed Payment Reason"
        '
        'txtPaymentMethod
        '
        Me.txtPaymentMethod.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentMethod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentMethod.Location = New System.Drawing.Point(9, 119)
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.ReadOnly = True
        Me.txtPaymentMethod.Size = New System.Drawing.Size(264, 23)
        Me.txtPaymentMethod.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(6, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 15)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Payment Method"
        '
        'txtSettlementDate
        '
        Me.txtSettlementDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtSettlementDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSettlementDate.Location = New System.Drawing.Point(481, 119)
        Me.txtSettlementDate.Name = "txtSettlementDate"
        Me.txtSettlementDate.ReadOnly = True
        Me.txtSettlementDate.Size = New System.Drawing.Size(129, 23)
        Me.txtSettlementDate.TabIndex = 31
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(478, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 15)
        Me.Label7.TabIndex = 30
        Me.Label7.Text = "Settlement Date"
        '
        'txtPaymentDate
        '
        Me.txtPaymentDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentDate.Location = New System.Drawing.Point(279, 119)
        Me.txtPaymentDate.Name = "txtPaymentDate"
        Me.txtPaymentDate.ReadOnly = True
        Me.txtPaymentDate.Size = New System.Drawing.Size(196, 23)
        Me.txtPaymentDate.TabIndex = 29
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(280, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Payment Date"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(549, 22)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(129, 23)
        Me.txtStatus.TabIndex = 27
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(546, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 15)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Status"
        '
        'txtReferenceCode
        '
        Me.txtReferenceCode.BackColor = System.Drawing.SystemColors.Info
        Me.txtReferenceCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReferenceCode.Location = New System.Drawing.Point(279, 22)
        Me.txtReferenceCode.Name = "txtReferenceCode"
        Me.txtReferenceCode.ReadOnly = True
        Me.txtReferenceCode.Size = New System.Drawing.Size(264, 23)
        Me.txtReferenceCode.TabIndex = 25
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(276, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 15)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Reference Code"
        '
        'txtPaymentId
        '
        Me.txtPaymentId.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentId.Location = New System.Drawing.Point(9, 22)
        Me.txtPaymentId.Name = "txtPaymentId"
        Me.txtPaymentId.ReadOnly = True
        Me.txtPaymentId.Size = New System.Drawing.Size(264, 23)
        Me.txtPaymentId.TabIndex = 19
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Payment Id"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(4, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(697, 374)
        Me.TabControl1.TabIndex = 36
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnMarkTransactionAsCancelled)
        Me.TabPage1.Controls.Add(Me.txtBaseAmount)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.txtPaymentAmount)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.txtCustomer)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtFailedPaymentReason)
        Me.TabPage1.Controls.Add(Me.txtPaymentId)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.txtPaymentMethod)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtSettlementDate)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtPaymentDate)
        Me.TabPage1.Controls.Add(Me.txtReferenceCode)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtStatus)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(689, 346)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtAllFieldsPayload)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(689, 346)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "All Fields"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtAllFieldsPayload
        '
        Me.txtAllFieldsPayload.BackColor = System.Drawing.SystemColors.Info
        Me.txtAllFieldsPayload.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAllFieldsPayload.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAllFieldsPayload.Location = New System.Drawing.Point(3, 3)
        Me.txtAllFieldsPayload.Multiline = True
        Me.txtAllFieldsPayload.Name = "txtAllFieldsPayload"
        Me.txtAllFieldsPayload.ReadOnly = True
        Me.txtAllFieldsPayload.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAllFieldsPayload.Size = New System.Drawing.Size(683, 340)
        Me.txtAllFieldsPayload.TabIndex = 36
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "Customer"
        '
        'txtCustomer
        '
        Me.txtCustomer.BackColor = System.Drawing.SystemColors.Info
        Me.txtCustomer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCustomer.Location = New System.Drawing.Point(9, 68)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.ReadOnly = True
        Me.txtCustomer.Size = New System.Drawing.Size(264, 23)
        Me.txtCustomer.TabIndex = 37
        '
        'txtPaymentAmount
        '
        Me.txtPaymentAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentAmount.Location = New System.Drawing.Point(279, 68)
        Me.txtPaymentAmount.Name = "txtPaymentAmount"
        Me.txtPaymentAmount.ReadOnly = True
        Me.txtPaymentAmount.Size = New System.Drawing.Size(129, 23)
        Me.txtPaymentAmount.TabIndex = 39
        Me.txtPaymentAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(276, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 15)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Payment Amount"
        '
        'txtBaseAmount
        '
        Me.txtBaseAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtBaseAmount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBaseAmount.Location = New System.Drawing.Point(414, 68)
        Me.txtBaseAmount.Name = "txtBaseAmount"
        Me.txtBaseAmount.ReadOnly = True
        Me.txtBaseAmount.Size = New System.Drawing.Size(129, 23)
        Me.txtBaseAmount.TabIndex = 41
        Me.txtBaseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(411, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 15)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Base Amount"
        '
        'btnMarkTransactionAsCancelled
        '
        Me.btnMarkTransactionAsCancelled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMarkTransactionAsCancelled.BackColor = System.Drawing.Color.LightCoral
        Me.btnMarkTransactionAsCancelled.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMarkTransactionAsCancelled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarkTransactionAsCancelled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMarkTransactionAsCancelled.Location = New System.Drawing.Point(282, 298)
        Me.btnMarkTransactionAsCancelled.Name = "btnMarkTransactionAsCancelled"
        Me.btnMarkTransactionAsCancelled.Size = New System.Drawing.Size(132, 28)
        Me.btnMarkTransactionAsCancelled.TabIndex = 42
        Me.btnMarkTransactionAsCancelled.Text = "Mark as Cancelled"
        Me.btnMarkTransactionAsCancelled.UseVisualStyleBackColor = False
        Me.btnMarkTransactionAsCancelled.Visible = False
        '
        'frmCCEasyPayPaymentDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(705, 383)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "frmCCEasyPayPaymentDetails"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Childcare EasyPay - Payment Details"
        Me.pnMain.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnMain As Panel
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Label1 As Label
    Friend WithEvents txtFailedPaymentReason As TextBox
    Friend WithEvents txtPaymentId As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtPaymentMethod As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtSettlementDate As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPaymentDate As TextBox
    Friend WithEvents txtReferenceCode As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtStatus As TextBox
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents txtAllFieldsPayload As TextBox
    Friend WithEvents txtPaymentAmount As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCustomer As TextBox
    Friend WithEvents txtBaseAmount As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents btnMarkTransactionAsCancelled As Button
End Class
