<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccountEntryReceiptsAddNew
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
        Dim grdRefunds_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccountEntryReceiptsAddNew))
        Dim grdReceipts_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lblPaymentBalance = New System.Windows.Forms.Label()
        Me.txtCheckPaymentTotal = New System.Windows.Forms.TextBox()
        Me.butSaveAndPrint = New System.Windows.Forms.Button()
        Me.lblSaving = New System.Windows.Forms.Label()
        Me.grdRefunds = New Janus.Windows.GridEX.GridEX()
        Me.lblRefundType = New System.Windows.Forms.Label()
        Me.txtRefundNo = New System.Windows.Forms.TextBox()
        Me.cmbRefundType = New System.Windows.Forms.ComboBox()
        Me.lblRefundNo = New System.Windows.Forms.Label()
        Me.txtRefundTotal = New System.Windows.Forms.TextBox()
        Me.grdReceipts = New Janus.Windows.GridEX.GridEX()
        Me.lblPaymentTotal = New System.Windows.Forms.Label()
        Me.tbReceipts = New System.Windows.Forms.TabPage()
        Me.lblPaymentType = New System.Windows.Forms.Label()
        Me.txtReceiptNo = New System.Windows.Forms.TextBox()
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.lblReceiptNo = New System.Windows.Forms.Label()
        Me.txtReceiptTotal = New System.Windows.Forms.TextBox()
        Me.tbRefunds = New System.Windows.Forms.TabPage()
        Me.cmbDate = New System.Windows.Forms.ComboBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.txtFamilyName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblVoucherBalance = New System.Windows.Forms.Label()
        CType(Me.grdRefunds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReceipts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbReceipts.SuspendLayout()
        Me.tbRefunds.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPaymentBalance
        '
        Me.lblPaymentBalance.AutoSize = True
        Me.lblPaymentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentBalance.Location = New System.Drawing.Point(308, 69)
        Me.lblPaymentBalance.Name = "lblPaymentBalance"
        Me.lblPaymentBalance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblPaymentBalance.Size = New System.Drawing.Size(35, 15)
        Me.lblPaymentBalance.TabIndex = 31
        Me.lblPaymentBalance.Text = "0.00"
        Me.lblPaymentBalance.Visible = False
        '
        'txtCheckPaymentTotal
        '
        Me.txtCheckPaymentTotal.Location = New System.Drawing.Point(296, 46)
        Me.txtCheckPaymentTotal.Name = "txtCheckPaymentTotal"
        Me.txtCheckPaymentTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCheckPaymentTotal.Size = New System.Drawing.Size(55, 20)
        Me.txtCheckPaymentTotal.TabIndex = 29
        Me.txtCheckPaymentTotal.Visible = False
        '
        'butSaveAndPrint
        '
        Me.butSaveAndPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSaveAndPrint.Location = New System.Drawing.Point(228, 328)
        Me.butSaveAndPrint.Name = "butSaveAndPrint"
        Me.butSaveAndPrint.Size = New System.Drawing.Size(95, 23)
        Me.butSaveAndPrint.TabIndex = 28
        Me.butSaveAndPrint.Text = "Save and Print"
        Me.butSaveAndPrint.UseVisualStyleBackColor = True
        '
        'lblSaving
        '
        Me.lblSaving.AutoSize = True
        Me.lblSaving.Location = New System.Drawing.Point(21, 333)
        Me.lblSaving.Name = "lblSaving"
        Me.lblSaving.Size = New System.Drawing.Size(58, 13)
        Me.lblSaving.TabIndex = 27
        Me.lblSaving.Text = "Saving . . ."
        '
        'grdRefunds
        '
        Me.grdRefunds.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdRefunds.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        grdRefunds_DesignTimeLayout.LayoutString = resources.GetString("grdRefunds_DesignTimeLayout.LayoutString")
        Me.grdRefunds.DesignTimeLayout = grdRefunds_DesignTimeLayout
        Me.grdRefunds.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdRefunds.GroupByBoxVisible = False
        Me.grdRefunds.Location = New System.Drawing.Point(8, 43)
        Me.grdRefunds.Name = "grdRefunds"
        Me.grdRefunds.Size = New System.Drawing.Size(496, 133)
        Me.grdRefunds.TabIndex = 14
        '
        'lblRefundType
        '
        Me.lblRefundType.AutoSize = True
        Me.lblRefundType.Location = New System.Drawing.Point(163, 13)
        Me.lblRefundType.Name = "lblRefundType"
        Me.lblRefundType.Size = New System.Drawing.Size(31, 13)
        Me.lblRefundType.TabIndex = 19
        Me.lblRefundType.Text = "Type"
        '
        'txtRefundNo
        '
        Me.txtRefundNo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtRefundNo.Location = New System.Drawing.Point(75, 11)
        Me.txtRefundNo.Name = "txtRefundNo"
        Me.txtRefundNo.Size = New System.Drawing.Size(69, 20)
        Me.txtRefundNo.TabIndex = 16
        '
        'cmbRefundType
        '
        Me.cmbRefundType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRefundType.FormattingEnabled = True
        Me.cmbRefundType.Location = New System.Drawing.Point(200, 10)
        Me.cmbRefundType.Name = "cmbRefundType"
        Me.cmbRefundType.Size = New System.Drawing.Size(156, 21)
        Me.cmbRefundType.TabIndex = 18
        '
        'lblRefundNo
        '
        Me.lblRefundNo.AutoSize = True
        Me.lblRefundNo.Location = New System.Drawing.Point(8, 14)
        Me.lblRefundNo.Name = "lblRefundNo"
        Me.lblRefundNo.Size = New System.Drawing.Size(59, 13)
        Me.lblRefundNo.TabIndex = 15
        Me.lblRefundNo.Text = "Refund No"
        '
        'txtRefundTotal
        '
        Me.txtRefundTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRefundTotal.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtRefundTotal.Location = New System.Drawing.Point(370, 182)
        Me.txtRefundTotal.Name = "txtRefundTotal"
        Me.txtRefundTotal.Size = New System.Drawing.Size(55, 20)
        Me.txtRefundTotal.TabIndex = 17
        '
        'grdReceipts
        '
        Me.grdReceipts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdReceipts.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        grdReceipts_DesignTimeLayout.LayoutString = resources.GetString("grdReceipts_DesignTimeLayout.LayoutString")
        Me.grdReceipts.DesignTimeLayout = grdReceipts_DesignTimeLayout
        Me.grdReceipts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdReceipts.GroupByBoxVisible = False
        Me.grdReceipts.Location = New System.Drawing.Point(8, 43)
        Me.grdReceipts.Name = "grdReceipts"
        Me.grdReceipts.Size = New System.Drawing.Size(496, 133)
        Me.grdReceipts.TabIndex = 3
        '
        'lblPaymentTotal
        '
        Me.lblPaymentTotal.AutoSize = True
        Me.lblPaymentTotal.Location = New System.Drawing.Point(170, 49)
        Me.lblPaymentTotal.Name = "lblPaymentTotal"
        Me.lblPaymentTotal.Size = New System.Drawing.Size(123, 13)
        Me.lblPaymentTotal.TabIndex = 30
        Me.lblPaymentTotal.Text = "(Optional) Total Payment"
        Me.lblPaymentTotal.Visible = False
        '
        'tbReceipts
        '
        Me.tbReceipts.Controls.Add(Me.grdReceipts)
        Me.tbReceipts.Controls.Add(Me.lblPaymentType)
        Me.tbReceipts.Controls.Add(Me.txtReceiptNo)
        Me.tbReceipts.Controls.Add(Me.cmbPaymentType)
        Me.tbReceipts.Controls.Add(Me.lblReceiptNo)
        Me.tbReceipts.Controls.Add(Me.txtReceiptTotal)
        Me.tbReceipts.Location = New System.Drawing.Point(4, 22)
        Me.tbReceipts.Name = "tbReceipts"
        Me.tbReceipts.Padding = New System.Windows.Forms.Padding(3)
        Me.tbReceipts.Size = New System.Drawing.Size(524, 211)
        Me.tbReceipts.TabIndex = 0
        Me.tbReceipts.Text = "Receipts"
        Me.tbReceipts.UseVisualStyleBackColor = True
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoSize = True
        Me.lblPaymentType.Location = New System.Drawing.Point(163, 13)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(31, 13)
        Me.lblPaymentType.TabIndex = 13
        Me.lblPaymentType.Text = "Type"
        '
        'txtReceiptNo
        '
        Me.txtReceiptNo.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtReceiptNo.Location = New System.Drawing.Point(75, 11)
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Size = New System.Drawing.Size(69, 20)
        Me.txtReceiptNo.TabIndex = 6
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Location = New System.Drawing.Point(200, 10)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(179, 21)
        Me.cmbPaymentType.TabIndex = 12
        '
        'lblReceiptNo
        '
        Me.lblReceiptNo.AutoSize = True
        Me.lblReceiptNo.Location = New System.Drawing.Point(8, 14)
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Size = New System.Drawing.Size(61, 13)
        Me.lblReceiptNo.TabIndex = 5
        Me.lblReceiptNo.Text = "Receipt No"
        '
        'txtReceiptTotal
        '
        Me.txtReceiptTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReceiptTotal.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtReceiptTotal.Enabled = False
        Me.txtReceiptTotal.Location = New System.Drawing.Point(370, 182)
        Me.txtReceiptTotal.Name = "txtReceiptTotal"
        Me.txtReceiptTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtReceiptTotal.Size = New System.Drawing.Size(55, 20)
        Me.txtReceiptTotal.TabIndex = 8
        '
        'tbRefunds
        '
        Me.tbRefunds.Controls.Add(Me.grdRefunds)
        Me.tbRefunds.Controls.Add(Me.lblRefundType)
        Me.tbRefunds.Controls.Add(Me.txtRefundNo)
        Me.tbRefunds.Controls.Add(Me.cmbRefundType)
        Me.tbRefunds.Controls.Add(Me.lblRefundNo)
        Me.tbRefunds.Controls.Add(Me.txtRefundTotal)
        Me.tbRefunds.Location = New System.Drawing.Point(4, 22)
        Me.tbRefunds.Name = "tbRefunds"
        Me.tbRefunds.Padding = New System.Windows.Forms.Padding(3)
        Me.tbRefunds.Size = New System.Drawing.Size(524, 211)
        Me.tbRefunds.TabIndex = 1
        Me.tbRefunds.Text = "Refunds"
        Me.tbRefunds.UseVisualStyleBackColor = True
        '
        'cmbDate
        '
        Me.cmbDate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDate.FormattingEnabled = True
        Me.cmbDate.Location = New System.Drawing.Point(64, 44)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.Size = New System.Drawing.Size(100, 21)
        Me.cmbDate.TabIndex = 25
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(14, 48)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 24
        Me.lblDate.Text = "Date"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(454, 327)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(366, 327)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 22
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tbReceipts)
        Me.TabControl1.Controls.Add(Me.tbRefunds)
        Me.TabControl1.Location = New System.Drawing.Point(17, 87)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(532, 237)
        Me.TabControl1.TabIndex = 26
        '
        'txtFamilyName
        '
        Me.txtFamilyName.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtFamilyName.Location = New System.Drawing.Point(64, 15)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.Size = New System.Drawing.Size(279, 20)
        Me.txtFamilyName.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Guardian"
        '
        'lblVoucherBalance
        '
        Me.lblVoucherBalance.AutoSize = True
        Me.lblVoucherBalance.Location = New System.Drawing.Point(421, 52)
        Me.lblVoucherBalance.Name = "lblVoucherBalance"
        Me.lblVoucherBalance.Size = New System.Drawing.Size(89, 13)
        Me.lblVoucherBalance.TabIndex = 32
        Me.lblVoucherBalance.Text = "Voucher Balance"
        Me.lblVoucherBalance.Visible = False
        '
        'frmAccountEntryReceiptsAddNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(557, 367)
        Me.Controls.Add(Me.lblVoucherBalance)
        Me.Controls.Add(Me.lblPaymentBalance)
        Me.Controls.Add(Me.txtCheckPaymentTotal)
        Me.Controls.Add(Me.butSaveAndPrint)
        Me.Controls.Add(Me.lblSaving)
        Me.Controls.Add(Me.lblPaymentTotal)
        Me.Controls.Add(Me.cmbDate)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtFamilyName)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frmAccountEntryReceiptsAddNew"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Receipts"
        CType(Me.grdRefunds, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReceipts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbReceipts.ResumeLayout(False)
        Me.tbReceipts.PerformLayout()
        Me.tbRefunds.ResumeLayout(False)
        Me.tbRefunds.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPaymentBalance As System.Windows.Forms.Label
    Friend WithEvents txtCheckPaymentTotal As System.Windows.Forms.TextBox
    Friend WithEvents butSaveAndPrint As System.Windows.Forms.Button
    Friend WithEvents lblSaving As System.Windows.Forms.Label
    Friend WithEvents grdRefunds As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblRefundType As System.Windows.Forms.Label
    Friend WithEvents txtRefundNo As System.Windows.Forms.TextBox
    Friend WithEvents cmbRefundType As System.Windows.Forms.ComboBox
    Friend WithEvents lblRefundNo As System.Windows.Forms.Label
    Friend WithEvents txtRefundTotal As System.Windows.Forms.TextBox
    Friend WithEvents grdReceipts As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblPaymentTotal As System.Windows.Forms.Label
    Friend WithEvents tbReceipts As System.Windows.Forms.TabPage
    Friend WithEvents lblPaymentType As System.Windows.Forms.Label
    Friend WithEvents txtReceiptNo As System.Windows.Forms.TextBox
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblReceiptNo As System.Windows.Forms.Label
    Friend WithEvents txtReceiptTotal As System.Windows.Forms.TextBox
    Friend WithEvents tbRefunds As System.Windows.Forms.TabPage
    Friend WithEvents cmbDate As System.Windows.Forms.ComboBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblVoucherBalance As System.Windows.Forms.Label

End Class
