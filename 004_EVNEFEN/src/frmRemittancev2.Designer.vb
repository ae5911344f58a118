<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemittancev2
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
        Me.dtpUpdatedSince = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblText = New System.Windows.Forms.Label()
        Me.chkSummary = New System.Windows.Forms.CheckBox()
        Me.btnRemittanceAdvice = New System.Windows.Forms.Button()
        Me.cmbClearingNumbers = New System.Windows.Forms.ComboBox()
        Me.rdoClearingNumber = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'dtpUpdatedSince
        '
        Me.dtpUpdatedSince.Checked = False
        Me.dtpUpdatedSince.Location = New System.Drawing.Point(168, 69)
        Me.dtpUpdatedSince.Name = "dtpUpdatedSince"
        Me.dtpUpdatedSince.ShowCheckBox = True
        Me.dtpUpdatedSince.Size = New System.Drawing.Size(200, 20)
        Me.dtpUpdatedSince.TabIndex = 18
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Updated Since"
        '
        'lblText
        '
        Me.lblText.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblText.Location = New System.Drawing.Point(33, 160)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(271, 23)
        Me.lblText.TabIndex = 16
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkSummary
        '
        Me.chkSummary.AutoSize = True
        Me.chkSummary.Location = New System.Drawing.Point(36, 95)
        Me.chkSummary.Name = "chkSummary"
        Me.chkSummary.Size = New System.Drawing.Size(93, 17)
        Me.chkSummary.TabIndex = 15
        Me.chkSummary.Text = "Summary Only"
        Me.chkSummary.UseVisualStyleBackColor = True
        '
        'btnRemittanceAdvice
        '
        Me.btnRemittanceAdvice.Location = New System.Drawing.Point(149, 131)
        Me.btnRemittanceAdvice.Name = "btnRemittanceAdvice"
        Me.btnRemittanceAdvice.Size = New System.Drawing.Size(75, 23)
        Me.btnRemittanceAdvice.TabIndex = 14
        Me.btnRemittanceAdvice.Text = "Print"
        Me.btnRemittanceAdvice.UseVisualStyleBackColor = True
        '
        'cmbClearingNumbers
        '
        Me.cmbClearingNumbers.FormattingEnabled = True
        Me.cmbClearingNumbers.Location = New System.Drawing.Point(168, 34)
        Me.cmbClearingNumbers.Name = "cmbClearingNumbers"
        Me.cmbClearingNumbers.Size = New System.Drawing.Size(163, 21)
        Me.cmbClearingNumbers.TabIndex = 13
        '
        'rdoClearingNumber
        '
        Me.rdoClearingNumber.AutoSize = True
        Me.rdoClearingNumber.Location = New System.Drawing.Point(36, 36)
        Me.rdoClearingNumber.Name = "rdoClearingNumber"
        Me.rdoClearingNumber.Size = New System.Drawing.Size(103, 17)
        Me.rdoClearingNumber.TabIndex = 12
        Me.rdoClearingNumber.TabStop = True
        Me.rdoClearingNumber.Text = "Clearing Number"
        Me.rdoClearingNumber.UseVisualStyleBackColor = True
        '
        'frmRemittancev2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 216)
        Me.Controls.Add(Me.dtpUpdatedSince)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.chkSummary)
        Me.Controls.Add(Me.btnRemittanceAdvice)
        Me.Controls.Add(Me.cmbClearingNumbers)
        Me.Controls.Add(Me.rdoClearingNumber)
        Me.Name = "frmRemittancev2"
        Me.ShowIcon = False
        Me.Text = "CCMS Remittance"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpUpdatedSince As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents chkSummary As System.Windows.Forms.CheckBox
    Friend WithEvents btnRemittanceAdvice As System.Windows.Forms.Button
    Friend WithEvents cmbClearingNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents rdoClearingNumber As System.Windows.Forms.RadioButton
End Class
