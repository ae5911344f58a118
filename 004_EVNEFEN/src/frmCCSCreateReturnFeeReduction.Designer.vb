<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSCreateReturnFeeReduction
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReportStartDate = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEnrolment = New System.Windows.Forms.TextBox()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtReturnReason = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAmountNotPassedOn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAmountPassedOn = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTotalAmount = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(130, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Report Start Date:"
        '
        'txtReportStartDate
        '
        Me.txtReportStartDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtReportStartDate.Location = New System.Drawing.Point(130, 25)
        Me.txtReportStartDate.Name = "txtReportStartDate"
        Me.txtReportStartDate.ReadOnly = True
        Me.txtReportStartDate.Size = New System.Drawing.Size(101, 23)
        Me.txtReportStartDate.TabIndex = 9
        Me.txtReportStartDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Enrolment ID:"
        '
        'txtEnrolment
        '
        Me.txtEnrolment.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnrolment.Location = New System.Drawing.Point(7, 25)
        Me.txtEnrolment.Name = "txtEnrolment"
        Me.txtEnrolment.ReadOnly = True
        Me.txtEnrolment.Size = New System.Drawing.Size(117, 23)
        Me.txtEnrolment.TabIndex = 7
        Me.txtEnrolment.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.Label7)
        Me.pnMain.Controls.Add(Me.btnCalculate)
        Me.pnMain.Controls.Add(Me.Label6)
        Me.pnMain.Controls.Add(Me.txtReturnReason)
        Me.pnMain.Controls.Add(Me.Label5)
        Me.pnMain.Controls.Add(Me.txtAmountNotPassedOn)
        Me.pnMain.Controls.Add(Me.Label4)
        Me.pnMain.Controls.Add(Me.txtAmountPassedOn)
        Me.pnMain.Controls.Add(Me.Label3)
        Me.pnMain.Controls.Add(Me.txtTotalAmount)
        Me.pnMain.Controls.Add(Me.btnCancel)
        Me.pnMain.Controls.Add(Me.btnSubmit)
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Controls.Add(Me.txtEnrolment)
        Me.pnMain.Controls.Add(Me.txtReportStartDate)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(358, 340)
        Me.pnMain.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 115)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(336, 41)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "The sum of amounts must be equals the total amount, use the calculate amounts but" & _
            "ton."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCalculate.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalculate.Location = New System.Drawing.Point(115, 163)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(129, 31)
        Me.btnCalculate.TabIndex = 23
        Me.btnCalculate.Text = "Calculate Amounts"
        Me.btnCalculate.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(95, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 15)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Return Fee Reduction Reason"
        '
        'txtReturnReason
        '
        Me.txtReturnReason.Location = New System.Drawing.Point(7, 218)
        Me.txtReturnReason.MaxLength = 250
        Me.txtReturnReason.Multiline = True
        Me.txtReturnReason.Name = "txtReturnReason"
        Me.txtReturnReason.Size = New System.Drawing.Size(336, 66)
        Me.txtReturnReason.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(183, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 32)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Amount NOT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Passed on to Individual"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAmountNotPassedOn
        '
        Me.txtAmountNotPassedOn.BackColor = System.Drawing.Color.White
        Me.txtAmountNotPassedOn.Location = New System.Drawing.Point(183, 85)
        Me.txtAmountNotPassedOn.Name = "txtAmountNotPassedOn"
        Me.txtAmountNotPassedOn.Size = New System.Drawing.Size(160, 23)
        Me.txtAmountNotPassedOn.TabIndex = 20
        Me.txtAmountNotPassedOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 32)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Amount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Passed on to Individual"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAmountPassedOn
        '
        Me.txtAmountPassedOn.BackColor = System.Drawing.Color.White
        Me.txtAmountPassedOn.Location = New System.Drawing.Point(7, 85)
        Me.txtAmountPassedOn.Name = "txtAmountPassedOn"
        Me.txtAmountPassedOn.Size = New System.Drawing.Size(160, 23)
        Me.txtAmountPassedOn.TabIndex = 18
        Me.txtAmountPassedOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(250, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Total Amount"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtTotalAmount.Location = New System.Drawing.Point(237, 25)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.ReadOnly = True
        Me.txtTotalAmount.Size = New System.Drawing.Size(106, 23)
        Me.txtTotalAmount.TabIndex = 16
        Me.txtTotalAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.LightCoral
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnCancel.Location = New System.Drawing.Point(7, 297)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 31)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnSubmit.Location = New System.Drawing.Point(242, 297)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(101, 31)
        Me.btnSubmit.TabIndex = 13
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'frmCCSCreateReturnFeeReduction
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 340)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSCreateReturnFeeReduction"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Return Fee Reduction"
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents txtReportStartDate As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtEnrolment As TextBox
    Friend WithEvents pnMain As Panel
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnSubmit As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtTotalAmount As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtAmountNotPassedOn As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtAmountPassedOn As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtReturnReason As TextBox
    Friend WithEvents btnCalculate As Button
    Friend WithEvents Label7 As Label
End Class
