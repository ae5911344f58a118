<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGatewayRefundPaymentDialog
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRefundDescription = New System.Windows.Forms.TextBox()
        Me.lstRefundItems = New System.Windows.Forms.ListBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnRequest = New System.Windows.Forms.Button()
        Me.txtFamilyName = New System.Windows.Forms.TextBox()
        Me.txtAmountPaid = New System.Windows.Forms.TextBox()
        Me.txtRefundAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.Label4)
        Me.pnMain.Controls.Add(Me.txtRefundDescription)
        Me.pnMain.Controls.Add(Me.lstRefundItems)
        Me.pnMain.Controls.Add(Me.btnCancel)
        Me.pnMain.Controls.Add(Me.btnRequest)
        Me.pnMain.Controls.Add(Me.txtFamilyName)
        Me.pnMain.Controls.Add(Me.txtAmountPaid)
        Me.pnMain.Controls.Add(Me.txtRefundAmount)
        Me.pnMain.Controls.Add(Me.Label3)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(488, 295)
        Me.pnMain.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 19)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Comments:"
        '
        'txtRefundDescription
        '
        Me.txtRefundDescription.Location = New System.Drawing.Point(13, 173)
        Me.txtRefundDescription.MaxLength = 250
        Me.txtRefundDescription.Multiline = True
        Me.txtRefundDescription.Name = "txtRefundDescription"
        Me.txtRefundDescription.Size = New System.Drawing.Size(463, 67)
        Me.txtRefundDescription.TabIndex = 10
        '
        'lstRefundItems
        '
        Me.lstRefundItems.FormattingEnabled = True
        Me.lstRefundItems.Location = New System.Drawing.Point(13, 78)
        Me.lstRefundItems.Name = "lstRefundItems"
        Me.lstRefundItems.Size = New System.Drawing.Size(350, 69)
        Me.lstRefundItems.TabIndex = 9
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColor = System.Drawing.Color.SeaShell
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(12, 250)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(125, 33)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnRequest
        '
        Me.btnRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRequest.BackColor = System.Drawing.Color.Honeydew
        Me.btnRequest.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRequest.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRequest.Location = New System.Drawing.Point(351, 250)
        Me.btnRequest.Name = "btnRequest"
        Me.btnRequest.Size = New System.Drawing.Size(125, 33)
        Me.btnRequest.TabIndex = 7
        Me.btnRequest.Text = "Request"
        Me.btnRequest.UseVisualStyleBackColor = False
        '
        'txtFamilyName
        '
        Me.txtFamilyName.BackColor = System.Drawing.SystemColors.Info
        Me.txtFamilyName.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilyName.Location = New System.Drawing.Point(129, 15)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.ReadOnly = True
        Me.txtFamilyName.Size = New System.Drawing.Size(341, 23)
        Me.txtFamilyName.TabIndex = 6
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.BackColor = System.Drawing.SystemColors.Info
        Me.txtAmountPaid.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmountPaid.Location = New System.Drawing.Point(129, 44)
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.ReadOnly = True
        Me.txtAmountPaid.Size = New System.Drawing.Size(84, 23)
        Me.txtAmountPaid.TabIndex = 5
        Me.txtAmountPaid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRefundAmount
        '
        Me.txtRefundAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtRefundAmount.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefundAmount.ForeColor = System.Drawing.Color.Firebrick
        Me.txtRefundAmount.Location = New System.Drawing.Point(369, 124)
        Me.txtRefundAmount.Name = "txtRefundAmount"
        Me.txtRefundAmount.ReadOnly = True
        Me.txtRefundAmount.Size = New System.Drawing.Size(107, 25)
        Me.txtRefundAmount.TabIndex = 4
        Me.txtRefundAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(365, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 19)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Refund Amount:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 19)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Amount Paid:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Family:"
        '
        'frmGatewayRefundPaymentDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 295)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmGatewayRefundPaymentDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Refund Request"
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnMain As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnRequest As Button
    Friend WithEvents txtFamilyName As TextBox
    Friend WithEvents txtAmountPaid As TextBox
    Friend WithEvents txtRefundAmount As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lstRefundItems As ListBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtRefundDescription As TextBox
End Class
