<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEzyPayPaymentDetails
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
        Dim grdTransactionFee_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEzyPayPaymentDetails))
        Dim grdPayments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.btnTransferFees = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnRetry = New System.Windows.Forms.Button()
        Me.btnWriteOff = New System.Windows.Forms.Button()
        Me.grdTransactionFee = New Janus.Windows.GridEX.GridEX()
        Me.grdPayments = New Janus.Windows.GridEX.GridEX()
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
        Me.txtDocumentNumber = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInvoiceId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPaymentId = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtManualRetryPossible = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPaymentMethodInvalid = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.pnMain.SuspendLayout()
        CType(Me.grdTransactionFee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.txtPaymentMethodInvalid)
        Me.pnMain.Controls.Add(Me.Label11)
        Me.pnMain.Controls.Add(Me.txtManualRetryPossible)
        Me.pnMain.Controls.Add(Me.Label10)
        Me.pnMain.Controls.Add(Me.btnTransferFees)
        Me.pnMain.Controls.Add(Me.Button1)
        Me.pnMain.Controls.Add(Me.btnRetry)
        Me.pnMain.Controls.Add(Me.btnWriteOff)
        Me.pnMain.Controls.Add(Me.grdTransactionFee)
        Me.pnMain.Controls.Add(Me.grdPayments)
        Me.pnMain.Controls.Add(Me.txtFailedPaymentReason)
        Me.pnMain.Controls.Add(Me.Label9)
        Me.pnMain.Controls.Add(Me.txtPaymentMethod)
        Me.pnMain.Controls.Add(Me.Label8)
        Me.pnMain.Controls.Add(Me.txtSettlementDate)
        Me.pnMain.Controls.Add(Me.Label7)
        Me.pnMain.Controls.Add(Me.txtPaymentDate)
        Me.pnMain.Controls.Add(Me.Label6)
        Me.pnMain.Controls.Add(Me.txtStatus)
        Me.pnMain.Controls.Add(Me.Label5)
        Me.pnMain.Controls.Add(Me.txtReferenceCode)
        Me.pnMain.Controls.Add(Me.Label4)
        Me.pnMain.Controls.Add(Me.txtDocumentNumber)
        Me.pnMain.Controls.Add(Me.Label3)
        Me.pnMain.Controls.Add(Me.txtInvoiceId)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Controls.Add(Me.txtPaymentId)
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(842, 410)
        Me.pnMain.TabIndex = 0
        '
        'btnTransferFees
        '
        Me.btnTransferFees.BackColor = System.Drawing.Color.Pink
        Me.btnTransferFees.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTransferFees.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransferFees.Location = New System.Drawing.Point(481, 358)
        Me.btnTransferFees.Name = "btnTransferFees"
        Me.btnTransferFees.Size = New System.Drawing.Size(145, 40)
        Me.btnTransferFees.TabIndex = 27
        Me.btnTransferFees.Text = "Transfer Fees to Parent's Account"
        Me.btnTransferFees.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(688, 358)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(145, 40)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnRetry
        '
        Me.btnRetry.BackColor = System.Drawing.Color.LightGreen
        Me.btnRetry.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRetry.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRetry.Location = New System.Drawing.Point(269, 358)
        Me.btnRetry.Name = "btnRetry"
        Me.btnRetry.Size = New System.Drawing.Size(145, 40)
        Me.btnRetry.TabIndex = 25
        Me.btnRetry.Text = "Retry Payment"
        Me.btnRetry.UseVisualStyleBackColor = False
        '
        'btnWriteOff
        '
        Me.btnWriteOff.BackColor = System.Drawing.Color.PeachPuff
        Me.btnWriteOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWriteOff.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWriteOff.Location = New System.Drawing.Point(15, 358)
        Me.btnWriteOff.Name = "btnWriteOff"
        Me.btnWriteOff.Size = New System.Drawing.Size(145, 40)
        Me.btnWriteOff.TabIndex = 24
        Me.btnWriteOff.Text = "Write Off"
        Me.btnWriteOff.UseVisualStyleBackColor = False
        '
        'grdTransactionFee
        '
        grdTransactionFee_DesignTimeLayout.LayoutString = resources.GetString("grdTransactionFee_DesignTimeLayout.LayoutString")
        Me.grdTransactionFee.DesignTimeLayout = grdTransactionFee_DesignTimeLayout
        Me.grdTransactionFee.GroupByBoxVisible = False
        Me.grdTransactionFee.Location = New System.Drawing.Point(431, 168)
        Me.grdTransactionFee.Name = "grdTransactionFee"
        Me.grdTransactionFee.Size = New System.Drawing.Size(402, 184)
        Me.grdTransactionFee.TabIndex = 21
        Me.grdTransactionFee.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTransactionFee.TableHeaderFormatStyle.FontSize = 10.0!
        Me.grdTransactionFee.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdTransactionFee.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTransactionFee.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTransactionFee.TotalRowFormatStyle.BackColor = System.Drawing.Color.MistyRose
        Me.grdTransactionFee.TotalRowFormatStyle.FontSize = 10.0!
        Me.grdTransactionFee.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdTransactionFee.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'grdPayments
        '
        grdPayments_DesignTimeLayout.LayoutString = resources.GetString("grdPayments_DesignTimeLayout.LayoutString")
        Me.grdPayments.DesignTimeLayout = grdPayments_DesignTimeLayout
        Me.grdPayments.GroupByBoxVisible = False
        Me.grdPayments.Location = New System.Drawing.Point(12, 168)
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.Size = New System.Drawing.Size(402, 184)
        Me.grdPayments.TabIndex = 20
        Me.grdPayments.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdPayments.TableHeaderFormatStyle.FontSize = 10.0!
        Me.grdPayments.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdPayments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPayments.TotalRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grdPayments.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdPayments.TotalRowFormatStyle.FontSize = 10.0!
        Me.grdPayments.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdPayments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtFailedPaymentReason
        '
        Me.txtFailedPaymentReason.BackColor = System.Drawing.SystemColors.Info
        Me.txtFailedPaymentReason.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFailedPaymentReason.Location = New System.Drawing.Point(15, 120)
        Me.txtFailedPaymentReason.Multiline = True
        Me.txtFailedPaymentReason.Name = "txtFailedPaymentReason"
        Me.txtFailedPaymentReason.ReadOnly = True
        Me.txtFailedPaymentReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFailedPaymentReason.Size = New System.Drawing.Size(534, 42)
        Me.txtFailedPaymentReason.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 101)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(134, 15)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Failed Payment Reason"
        '
        'txtPaymentMethod
        '
        Me.txtPaymentMethod.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentMethod.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentMethod.Location = New System.Drawing.Point(555, 28)
        Me.txtPaymentMethod.Name = "txtPaymentMethod"
        Me.txtPaymentMethod.ReadOnly = True
        Me.txtPaymentMethod.Size = New System.Drawing.Size(278, 23)
        Me.txtPaymentMethod.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(552, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(103, 15)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Payment Method"
        '
        'txtSettlementDate
        '
        Me.txtSettlementDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtSettlementDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSettlementDate.Location = New System.Drawing.Point(555, 74)
        Me.txtSettlementDate.Name = "txtSettlementDate"
        Me.txtSettlementDate.ReadOnly = True
        Me.txtSettlementDate.Size = New System.Drawing.Size(129, 23)
        Me.txtSettlementDate.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(552, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Settlement Date"
        '
        'txtPaymentDate
        '
        Me.txtPaymentDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentDate.Location = New System.Drawing.Point(420, 74)
        Me.txtPaymentDate.Name = "txtPaymentDate"
        Me.txtPaymentDate.ReadOnly = True
        Me.txtPaymentDate.Size = New System.Drawing.Size(129, 23)
        Me.txtPaymentDate.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(417, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Payment Date"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(420, 28)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(129, 23)
        Me.txtStatus.TabIndex = 9
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(417, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Status"
        '
        'txtReferenceCode
        '
        Me.txtReferenceCode.BackColor = System.Drawing.SystemColors.Info
        Me.txtReferenceCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtReferenceCode.Location = New System.Drawing.Point(15, 74)
        Me.txtReferenceCode.Name = "txtReferenceCode"
        Me.txtReferenceCode.ReadOnly = True
        Me.txtReferenceCode.Size = New System.Drawing.Size(264, 23)
        Me.txtReferenceCode.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Reference Code"
        '
        'txtDocumentNumber
        '
        Me.txtDocumentNumber.BackColor = System.Drawing.SystemColors.Info
        Me.txtDocumentNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDocumentNumber.Location = New System.Drawing.Point(285, 74)
        Me.txtDocumentNumber.Name = "txtDocumentNumber"
        Me.txtDocumentNumber.ReadOnly = True
        Me.txtDocumentNumber.Size = New System.Drawing.Size(129, 23)
        Me.txtDocumentNumber.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(282, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Document Number"
        '
        'txtInvoiceId
        '
        Me.txtInvoiceId.BackColor = System.Drawing.SystemColors.Info
        Me.txtInvoiceId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvoiceId.Location = New System.Drawing.Point(285, 28)
        Me.txtInvoiceId.Name = "txtInvoiceId"
        Me.txtInvoiceId.ReadOnly = True
        Me.txtInvoiceId.Size = New System.Drawing.Size(129, 23)
        Me.txtInvoiceId.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(282, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Invoice Id"
        '
        'txtPaymentId
        '
        Me.txtPaymentId.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentId.Location = New System.Drawing.Point(15, 28)
        Me.txtPaymentId.Name = "txtPaymentId"
        Me.txtPaymentId.ReadOnly = True
        Me.txtPaymentId.Size = New System.Drawing.Size(264, 23)
        Me.txtPaymentId.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Payment Id"
        '
        'txtManualRetryPossible
        '
        Me.txtManualRetryPossible.BackColor = System.Drawing.SystemColors.Info
        Me.txtManualRetryPossible.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtManualRetryPossible.Location = New System.Drawing.Point(555, 139)
        Me.txtManualRetryPossible.Name = "txtManualRetryPossible"
        Me.txtManualRetryPossible.ReadOnly = True
        Me.txtManualRetryPossible.Size = New System.Drawing.Size(129, 23)
        Me.txtManualRetryPossible.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(552, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 15)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Manual Retry Possible"
        '
        'txtPaymentMethodInvalid
        '
        Me.txtPaymentMethodInvalid.BackColor = System.Drawing.SystemColors.Info
        Me.txtPaymentMethodInvalid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaymentMethodInvalid.Location = New System.Drawing.Point(690, 139)
        Me.txtPaymentMethodInvalid.Name = "txtPaymentMethodInvalid"
        Me.txtPaymentMethodInvalid.ReadOnly = True
        Me.txtPaymentMethodInvalid.Size = New System.Drawing.Size(129, 23)
        Me.txtPaymentMethodInvalid.TabIndex = 31
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(687, 120)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 15)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Payment Method Invalid"
        '
        'frmEzyPayPaymentDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(842, 410)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEzyPayPaymentDetails"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ezypay Payment Details"
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        CType(Me.grdTransactionFee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnMain As Panel
    Friend WithEvents txtPaymentId As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtStatus As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtReferenceCode As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDocumentNumber As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtInvoiceId As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtSettlementDate As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtPaymentDate As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtFailedPaymentReason As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtPaymentMethod As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents grdPayments As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdTransactionFee As Janus.Windows.GridEX.GridEX
    Friend WithEvents Button1 As Button
    Friend WithEvents btnRetry As Button
    Friend WithEvents btnWriteOff As Button
    Friend WithEvents btnTransferFees As Button
    Friend WithEvents txtPaymentMethodInvalid As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtManualRetryPossible As TextBox
    Friend WithEvents Label10 As Label
End Class
