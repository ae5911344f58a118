<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmBondAdd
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
        Me.butSave = New System.Windows.Forms.Button()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblChild = New System.Windows.Forms.Label()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.lblChildsName = New System.Windows.Forms.Label()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.lblReason = New System.Windows.Forms.Label()
        Me.lblPaymentType = New System.Windows.Forms.Label()
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.chkCreateAccountReceipt = New System.Windows.Forms.CheckBox()
        Me.cmbRefundType = New System.Windows.Forms.ComboBox()
        Me.lblRefundType = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(278, 193)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(75, 28)
        Me.butSave.TabIndex = 0
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butCancel
        '
        Me.butCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCancel.Location = New System.Drawing.Point(183, 193)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(75, 28)
        Me.butCancel.TabIndex = 1
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(12, 63)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(44, 20)
        Me.lblDate.TabIndex = 2
        Me.lblDate.Text = "Date"
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(94, 60)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(78, 26)
        Me.txtDate.TabIndex = 3
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(288, 60)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(78, 26)
        Me.txtAmount.TabIndex = 4
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(209, 63)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(65, 20)
        Me.lblAmount.TabIndex = 5
        Me.lblAmount.Text = "Amount"
        '
        'lblChild
        '
        Me.lblChild.AutoSize = True
        Me.lblChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChild.Location = New System.Drawing.Point(12, 6)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(44, 20)
        Me.lblChild.TabIndex = 9
        Me.lblChild.Text = "Child"
        '
        'lblComment
        '
        Me.lblComment.AutoSize = True
        Me.lblComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComment.Location = New System.Drawing.Point(12, 33)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(78, 20)
        Me.lblComment.TabIndex = 7
        Me.lblComment.Text = "Comment"
        '
        'txtComment
        '
        Me.txtComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComment.Location = New System.Drawing.Point(94, 30)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(274, 26)
        Me.txtComment.TabIndex = 10
        '
        'lblChildsName
        '
        Me.lblChildsName.AutoSize = True
        Me.lblChildsName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildsName.Location = New System.Drawing.Point(71, 6)
        Me.lblChildsName.Name = "lblChildsName"
        Me.lblChildsName.Size = New System.Drawing.Size(94, 20)
        Me.lblChildsName.TabIndex = 11
        Me.lblChildsName.Text = "ChildsName"
        '
        'txtReason
        '
        Me.txtReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReason.Location = New System.Drawing.Point(94, 90)
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(272, 26)
        Me.txtReason.TabIndex = 13
        Me.txtReason.Visible = False
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(12, 93)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(65, 20)
        Me.lblReason.TabIndex = 12
        Me.lblReason.Text = "Reason"
        Me.lblReason.Visible = False
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoSize = True
        Me.lblPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentType.Location = New System.Drawing.Point(12, 127)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(71, 20)
        Me.lblPaymentType.TabIndex = 14
        Me.lblPaymentType.Text = "Payment"
        Me.lblPaymentType.Visible = False
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaymentType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Location = New System.Drawing.Point(95, 122)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(271, 28)
        Me.cmbPaymentType.TabIndex = 15
        '
        'chkCreateAccountReceipt
        '
        Me.chkCreateAccountReceipt.AutoSize = True
        Me.chkCreateAccountReceipt.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCreateAccountReceipt.Location = New System.Drawing.Point(20, 201)
        Me.chkCreateAccountReceipt.Name = "chkCreateAccountReceipt"
        Me.chkCreateAccountReceipt.Size = New System.Drawing.Size(140, 17)
        Me.chkCreateAccountReceipt.TabIndex = 16
        Me.chkCreateAccountReceipt.Text = "Create Account Receipt"
        Me.chkCreateAccountReceipt.UseVisualStyleBackColor = True
        '
        'cmbRefundType
        '
        Me.cmbRefundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRefundType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRefundType.FormattingEnabled = True
        Me.cmbRefundType.Location = New System.Drawing.Point(97, 156)
        Me.cmbRefundType.Name = "cmbRefundType"
        Me.cmbRefundType.Size = New System.Drawing.Size(271, 28)
        Me.cmbRefundType.TabIndex = 18
        Me.cmbRefundType.Visible = False
        '
        'lblRefundType
        '
        Me.lblRefundType.AutoSize = True
        Me.lblRefundType.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRefundType.Location = New System.Drawing.Point(14, 161)
        Me.lblRefundType.Name = "lblRefundType"
        Me.lblRefundType.Size = New System.Drawing.Size(62, 20)
        Me.lblRefundType.TabIndex = 17
        Me.lblRefundType.Text = "Refund"
        Me.lblRefundType.Visible = False
        '
        'frmBondAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 228)
        Me.Controls.Add(Me.cmbRefundType)
        Me.Controls.Add(Me.lblRefundType)
        Me.Controls.Add(Me.chkCreateAccountReceipt)
        Me.Controls.Add(Me.cmbPaymentType)
        Me.Controls.Add(Me.lblPaymentType)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.lblChildsName)
        Me.Controls.Add(Me.txtComment)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.lblComment)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butSave)
        Me.Name = "frmBondAdd"
        Me.Text = "Add Bond"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butCancel As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblChild As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents lblChildsName As System.Windows.Forms.Label
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblPaymentType As Label
    Friend WithEvents cmbPaymentType As ComboBox
    Friend WithEvents chkCreateAccountReceipt As CheckBox
    Friend WithEvents cmbRefundType As ComboBox
    Friend WithEvents lblRefundType As Label
End Class
