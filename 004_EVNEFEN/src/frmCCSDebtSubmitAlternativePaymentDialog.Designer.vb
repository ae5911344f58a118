<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSDebtSubmitAlternativePaymentDialog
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOriginalAmount = New System.Windows.Forms.TextBox()
        Me.txtOutstandingBalance = New System.Windows.Forms.TextBox()
        Me.cboxArrangementType = New System.Windows.Forms.ComboBox()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.cboxPaymentPeriod = New System.Windows.Forms.ComboBox()
        Me.txtOffsettingServiceId = New System.Windows.Forms.TextBox()
        Me.nudOffsettingPercentage = New System.Windows.Forms.NumericUpDown()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.nudOffsettingPercentage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Original Amount:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(150, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Outstanding Balance:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Arrangement Type:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(290, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Start Date:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 113)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Payment Period:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 166)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Service ID:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(170, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Percentage:"
        '
        'txtOriginalAmount
        '
        Me.txtOriginalAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtOriginalAmount.Location = New System.Drawing.Point(11, 25)
        Me.txtOriginalAmount.Name = "txtOriginalAmount"
        Me.txtOriginalAmount.ReadOnly = True
        Me.txtOriginalAmount.Size = New System.Drawing.Size(123, 23)
        Me.txtOriginalAmount.TabIndex = 1
        Me.txtOriginalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOutstandingBalance
        '
        Me.txtOutstandingBalance.BackColor = System.Drawing.SystemColors.Info
        Me.txtOutstandingBalance.Location = New System.Drawing.Point(153, 25)
        Me.txtOutstandingBalance.Name = "txtOutstandingBalance"
        Me.txtOutstandingBalance.ReadOnly = True
        Me.txtOutstandingBalance.Size = New System.Drawing.Size(123, 23)
        Me.txtOutstandingBalance.TabIndex = 2
        Me.txtOutstandingBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboxArrangementType
        '
        Me.cboxArrangementType.Location = New System.Drawing.Point(11, 78)
        Me.cboxArrangementType.Name = "cboxArrangementType"
        Me.cboxArrangementType.Size = New System.Drawing.Size(263, 23)
        Me.cboxArrangementType.TabIndex = 3
        Me.cboxArrangementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(293, 78)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(120, 23)
        Me.dtpStartDate.TabIndex = 4
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        '
        'cboxPaymentPeriod
        '
        Me.cboxPaymentPeriod.Location = New System.Drawing.Point(11, 131)
        Me.cboxPaymentPeriod.Name = "cboxPaymentPeriod"
        Me.cboxPaymentPeriod.Size = New System.Drawing.Size(140, 23)
        Me.cboxPaymentPeriod.TabIndex = 5
        Me.cboxPaymentPeriod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'txtOffsettingServiceId
        '
        Me.txtOffsettingServiceId.Location = New System.Drawing.Point(11, 184)
        Me.txtOffsettingServiceId.Name = "txtOffsettingServiceId"
        Me.txtOffsettingServiceId.Size = New System.Drawing.Size(140, 23)
        Me.txtOffsettingServiceId.TabIndex = 6
        '
        'nudOffsettingPercentage
        '
        Me.nudOffsettingPercentage.Location = New System.Drawing.Point(173, 184)
        Me.nudOffsettingPercentage.Name = "nudOffsettingPercentage"
        Me.nudOffsettingPercentage.Size = New System.Drawing.Size(80, 23)
        Me.nudOffsettingPercentage.TabIndex = 7
        Me.nudOffsettingPercentage.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudOffsettingPercentage.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnClose.Location = New System.Drawing.Point(11, 228)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 31)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.LightCoral
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(312, 228)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(101, 31)
        Me.btnSubmit.TabIndex = 9
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtOriginalAmount)
        Me.Panel1.Controls.Add(Me.txtOutstandingBalance)
        Me.Panel1.Controls.Add(Me.cboxArrangementType)
        Me.Panel1.Controls.Add(Me.dtpStartDate)
        Me.Panel1.Controls.Add(Me.cboxPaymentPeriod)
        Me.Panel1.Controls.Add(Me.txtOffsettingServiceId)
        Me.Panel1.Controls.Add(Me.nudOffsettingPercentage)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Controls.Add(Me.btnSubmit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(425, 272)
        Me.Panel1.TabIndex = 0
        '
        'frmCCSDebtSubmitAlternativePaymentDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(425, 272)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSDebtSubmitAlternativePaymentDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Submit Alternative Payment Arrangement"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.nudOffsettingPercentage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtOriginalAmount As TextBox
    Friend WithEvents txtOutstandingBalance As TextBox
    Friend WithEvents cboxArrangementType As ComboBox
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents cboxPaymentPeriod As ComboBox
    Friend WithEvents txtOffsettingServiceId As TextBox
    Friend WithEvents nudOffsettingPercentage As NumericUpDown
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSubmit As Button
End Class
