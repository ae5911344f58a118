<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSessionReportWithdrawDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSessionReportWithdrawDialog))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEnrolment = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReportStartDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboxReasons = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReasonForLateWithdrawal = New System.Windows.Forms.TextBox()
        Me.pnLateWithdrawalReason = New System.Windows.Forms.Panel()
        Me.btnSubmit = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.pnLateWithdrawalReason.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enrolment ID:"
        '
        'txtEnrolment
        '
        Me.txtEnrolment.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnrolment.Location = New System.Drawing.Point(9, 26)
        Me.txtEnrolment.Name = "txtEnrolment"
        Me.txtEnrolment.ReadOnly = True
        Me.txtEnrolment.Size = New System.Drawing.Size(117, 23)
        Me.txtEnrolment.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(132, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Report Start Date:"
        '
        'txtReportStartDate
        '
        Me.txtReportStartDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtReportStartDate.Location = New System.Drawing.Point(132, 26)
        Me.txtReportStartDate.Name = "txtReportStartDate"
        Me.txtReportStartDate.ReadOnly = True
        Me.txtReportStartDate.Size = New System.Drawing.Size(148, 23)
        Me.txtReportStartDate.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(9, 57)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Reason:"
        '
        'cboxReasons
        '
        Me.cboxReasons.FormattingEnabled = True
        Me.cboxReasons.Location = New System.Drawing.Point(9, 76)
        Me.cboxReasons.Name = "cboxReasons"
        Me.cboxReasons.Size = New System.Drawing.Size(271, 23)
        Me.cboxReasons.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Late withdrawal reason:"
        '
        'txtReasonForLateWithdrawal
        '
        Me.txtReasonForLateWithdrawal.Location = New System.Drawing.Point(3, 22)
        Me.txtReasonForLateWithdrawal.Multiline = True
        Me.txtReasonForLateWithdrawal.Name = "txtReasonForLateWithdrawal"
        Me.txtReasonForLateWithdrawal.Size = New System.Drawing.Size(271, 66)
        Me.txtReasonForLateWithdrawal.TabIndex = 9
        '
        'pnLateWithdrawalReason
        '
        Me.pnLateWithdrawalReason.Controls.Add(Me.Label4)
        Me.pnLateWithdrawalReason.Controls.Add(Me.txtReasonForLateWithdrawal)
        Me.pnLateWithdrawalReason.Location = New System.Drawing.Point(6, 101)
        Me.pnLateWithdrawalReason.Name = "pnLateWithdrawalReason"
        Me.pnLateWithdrawalReason.Size = New System.Drawing.Size(278, 93)
        Me.pnLateWithdrawalReason.TabIndex = 10
        Me.pnLateWithdrawalReason.Visible = False
        '
        'btnSubmit
        '
        Me.btnSubmit.BackColor = System.Drawing.Color.LightCoral
        Me.btnSubmit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSubmit.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubmit.Location = New System.Drawing.Point(183, 334)
        Me.btnSubmit.Name = "btnSubmit"
        Me.btnSubmit.Size = New System.Drawing.Size(101, 31)
        Me.btnSubmit.TabIndex = 11
        Me.btnSubmit.Text = "Submit"
        Me.btnSubmit.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnCancel.Location = New System.Drawing.Point(10, 334)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(101, 31)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 202)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(274, 119)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = resources.GetString("Label7.Text")
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSessionReportWithdrawDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 375)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSubmit)
        Me.Controls.Add(Me.pnLateWithdrawalReason)
        Me.Controls.Add(Me.cboxReasons)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtReportStartDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtEnrolment)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSessionReportWithdrawDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Report Withdraw Dialog"
        Me.pnLateWithdrawalReason.ResumeLayout(False)
        Me.pnLateWithdrawalReason.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtEnrolment As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtReportStartDate As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents cboxReasons As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtReasonForLateWithdrawal As TextBox
    Friend WithEvents pnLateWithdrawalReason As Panel
    Friend WithEvents btnSubmit As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Label7 As Label
End Class
