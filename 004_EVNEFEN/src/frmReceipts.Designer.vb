<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceipts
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
        Me.butPrintReceipts = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.cmbEndFamily = New System.Windows.Forms.ComboBox()
        Me.cmbStartFamily = New System.Windows.Forms.ComboBox()
        Me.txtEnd = New System.Windows.Forms.TextBox()
        Me.txtStart = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.rdoReceipt = New System.Windows.Forms.RadioButton()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.rdoDate = New System.Windows.Forms.RadioButton()
        Me.rdoWeek = New System.Windows.Forms.RadioButton()
        Me.grpOptions = New System.Windows.Forms.GroupBox()
        Me.rdoRefund = New System.Windows.Forms.RadioButton()
        Me.rdoPay = New System.Windows.Forms.RadioButton()
        Me.grpOrderBy = New System.Windows.Forms.GroupBox()
        Me.grpOptions.SuspendLayout()
        Me.grpOrderBy.SuspendLayout()
        Me.SuspendLayout()
        '
        'butPrintReceipts
        '
        Me.butPrintReceipts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintReceipts.Location = New System.Drawing.Point(240, 231)
        Me.butPrintReceipts.Name = "butPrintReceipts"
        Me.butPrintReceipts.Size = New System.Drawing.Size(100, 38)
        Me.butPrintReceipts.TabIndex = 25
        Me.butPrintReceipts.Text = "Print Receipts"
        Me.butPrintReceipts.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 279)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(332, 21)
        Me.ProgressBar1.TabIndex = 24
        Me.ProgressBar1.Visible = False
        '
        'cmbEndFamily
        '
        Me.cmbEndFamily.FormattingEnabled = True
        Me.cmbEndFamily.Location = New System.Drawing.Point(100, 204)
        Me.cmbEndFamily.Name = "cmbEndFamily"
        Me.cmbEndFamily.Size = New System.Drawing.Size(240, 21)
        Me.cmbEndFamily.TabIndex = 23
        '
        'cmbStartFamily
        '
        Me.cmbStartFamily.FormattingEnabled = True
        Me.cmbStartFamily.Location = New System.Drawing.Point(100, 177)
        Me.cmbStartFamily.Name = "cmbStartFamily"
        Me.cmbStartFamily.Size = New System.Drawing.Size(240, 21)
        Me.cmbStartFamily.TabIndex = 22
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(100, 152)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(78, 20)
        Me.txtEnd.TabIndex = 21
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(100, 128)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Size = New System.Drawing.Size(78, 20)
        Me.txtStart.TabIndex = 20
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 207)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Ending Family"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 180)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Starting Family"
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Location = New System.Drawing.Point(8, 155)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(58, 13)
        Me.lblEnd.TabIndex = 17
        Me.lblEnd.Text = "End Week"
        '
        'rdoReceipt
        '
        Me.rdoReceipt.AutoSize = True
        Me.rdoReceipt.Location = New System.Drawing.Point(17, 67)
        Me.rdoReceipt.Name = "rdoReceipt"
        Me.rdoReceipt.Size = New System.Drawing.Size(79, 17)
        Me.rdoReceipt.TabIndex = 2
        Me.rdoReceipt.TabStop = True
        Me.rdoReceipt.Text = "Receipt No"
        Me.rdoReceipt.UseVisualStyleBackColor = True
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Location = New System.Drawing.Point(8, 131)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(61, 13)
        Me.lblStart.TabIndex = 16
        Me.lblStart.Text = "Start Week"
        '
        'rdoDate
        '
        Me.rdoDate.AutoSize = True
        Me.rdoDate.Location = New System.Drawing.Point(17, 44)
        Me.rdoDate.Name = "rdoDate"
        Me.rdoDate.Size = New System.Drawing.Size(48, 17)
        Me.rdoDate.TabIndex = 1
        Me.rdoDate.TabStop = True
        Me.rdoDate.Text = "Date"
        Me.rdoDate.UseVisualStyleBackColor = True
        '
        'rdoWeek
        '
        Me.rdoWeek.AutoSize = True
        Me.rdoWeek.Checked = True
        Me.rdoWeek.Location = New System.Drawing.Point(17, 21)
        Me.rdoWeek.Name = "rdoWeek"
        Me.rdoWeek.Size = New System.Drawing.Size(54, 17)
        Me.rdoWeek.TabIndex = 0
        Me.rdoWeek.TabStop = True
        Me.rdoWeek.Text = "Week"
        Me.rdoWeek.UseVisualStyleBackColor = True
        '
        'grpOptions
        '
        Me.grpOptions.Controls.Add(Me.rdoRefund)
        Me.grpOptions.Controls.Add(Me.rdoPay)
        Me.grpOptions.Location = New System.Drawing.Point(187, 7)
        Me.grpOptions.Name = "grpOptions"
        Me.grpOptions.Size = New System.Drawing.Size(153, 108)
        Me.grpOptions.TabIndex = 15
        Me.grpOptions.TabStop = False
        Me.grpOptions.Text = "Options"
        '
        'rdoRefund
        '
        Me.rdoRefund.AutoSize = True
        Me.rdoRefund.Location = New System.Drawing.Point(11, 45)
        Me.rdoRefund.Name = "rdoRefund"
        Me.rdoRefund.Size = New System.Drawing.Size(65, 17)
        Me.rdoRefund.TabIndex = 5
        Me.rdoRefund.Text = "Refunds"
        Me.rdoRefund.UseVisualStyleBackColor = True
        '
        'rdoPay
        '
        Me.rdoPay.AutoSize = True
        Me.rdoPay.Checked = True
        Me.rdoPay.Location = New System.Drawing.Point(11, 22)
        Me.rdoPay.Name = "rdoPay"
        Me.rdoPay.Size = New System.Drawing.Size(67, 17)
        Me.rdoPay.TabIndex = 4
        Me.rdoPay.TabStop = True
        Me.rdoPay.Text = "Receipts"
        Me.rdoPay.UseVisualStyleBackColor = True
        '
        'grpOrderBy
        '
        Me.grpOrderBy.Controls.Add(Me.rdoReceipt)
        Me.grpOrderBy.Controls.Add(Me.rdoDate)
        Me.grpOrderBy.Controls.Add(Me.rdoWeek)
        Me.grpOrderBy.Location = New System.Drawing.Point(8, 7)
        Me.grpOrderBy.Name = "grpOrderBy"
        Me.grpOrderBy.Size = New System.Drawing.Size(170, 108)
        Me.grpOrderBy.TabIndex = 14
        Me.grpOrderBy.TabStop = False
        Me.grpOrderBy.Text = "Order By"
        '
        'frmReceipts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(353, 324)
        Me.Controls.Add(Me.butPrintReceipts)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.cmbEndFamily)
        Me.Controls.Add(Me.cmbStartFamily)
        Me.Controls.Add(Me.txtEnd)
        Me.Controls.Add(Me.txtStart)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.grpOptions)
        Me.Controls.Add(Me.grpOrderBy)
        Me.Name = "frmReceipts"
        Me.Text = "Receipts /Refunds"
        Me.grpOptions.ResumeLayout(False)
        Me.grpOptions.PerformLayout()
        Me.grpOrderBy.ResumeLayout(False)
        Me.grpOrderBy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butPrintReceipts As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents cmbEndFamily As ComboBox
    Friend WithEvents cmbStartFamily As ComboBox
    Friend WithEvents txtEnd As TextBox
    Friend WithEvents txtStart As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblEnd As Label
    Friend WithEvents rdoReceipt As RadioButton
    Friend WithEvents lblStart As Label
    Friend WithEvents rdoDate As RadioButton
    Friend WithEvents rdoWeek As RadioButton
    Friend WithEvents grpOptions As GroupBox
    Friend WithEvents rdoRefund As RadioButton
    Friend WithEvents rdoPay As RadioButton
    Friend WithEvents grpOrderBy As GroupBox
End Class
