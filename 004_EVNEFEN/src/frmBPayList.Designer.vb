<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBPayList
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
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.rbPrintByFamily = New System.Windows.Forms.RadioButton()
        Me.rbPrintByBPayCode = New System.Windows.Forms.RadioButton()
        Me.rbPrintByChild = New System.Windows.Forms.RadioButton()
        Me.lblPrintByFamily = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPrintByChild = New System.Windows.Forms.Label()
        Me.lblPrintByBpayCode = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(168, 98)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(102, 31)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'rbPrintByFamily
        '
        Me.rbPrintByFamily.AutoSize = True
        Me.rbPrintByFamily.Location = New System.Drawing.Point(113, 29)
        Me.rbPrintByFamily.Name = "rbPrintByFamily"
        Me.rbPrintByFamily.Size = New System.Drawing.Size(14, 13)
        Me.rbPrintByFamily.TabIndex = 1
        Me.rbPrintByFamily.UseVisualStyleBackColor = True
        '
        'rbPrintByBPayCode
        '
        Me.rbPrintByBPayCode.AutoSize = True
        Me.rbPrintByBPayCode.Checked = True
        Me.rbPrintByBPayCode.Location = New System.Drawing.Point(113, 73)
        Me.rbPrintByBPayCode.Name = "rbPrintByBPayCode"
        Me.rbPrintByBPayCode.Size = New System.Drawing.Size(14, 13)
        Me.rbPrintByBPayCode.TabIndex = 2
        Me.rbPrintByBPayCode.TabStop = True
        Me.rbPrintByBPayCode.UseVisualStyleBackColor = True
        '
        'rbPrintByChild
        '
        Me.rbPrintByChild.AutoSize = True
        Me.rbPrintByChild.Location = New System.Drawing.Point(113, 52)
        Me.rbPrintByChild.Name = "rbPrintByChild"
        Me.rbPrintByChild.Size = New System.Drawing.Size(14, 13)
        Me.rbPrintByChild.TabIndex = 3
        Me.rbPrintByChild.TabStop = True
        Me.rbPrintByChild.UseVisualStyleBackColor = True
        '
        'lblPrintByFamily
        '
        Me.lblPrintByFamily.AutoSize = True
        Me.lblPrintByFamily.Location = New System.Drawing.Point(39, 29)
        Me.lblPrintByFamily.Name = "lblPrintByFamily"
        Me.lblPrintByFamily.Size = New System.Drawing.Size(36, 13)
        Me.lblPrintByFamily.TabIndex = 4
        Me.lblPrintByFamily.Text = "Family"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Order By"
        '
        'lblPrintByChild
        '
        Me.lblPrintByChild.AutoSize = True
        Me.lblPrintByChild.Location = New System.Drawing.Point(39, 52)
        Me.lblPrintByChild.Name = "lblPrintByChild"
        Me.lblPrintByChild.Size = New System.Drawing.Size(30, 13)
        Me.lblPrintByChild.TabIndex = 6
        Me.lblPrintByChild.Text = "Child"
        '
        'lblPrintByBpayCode
        '
        Me.lblPrintByBpayCode.AutoSize = True
        Me.lblPrintByBpayCode.Location = New System.Drawing.Point(39, 73)
        Me.lblPrintByBpayCode.Name = "lblPrintByBpayCode"
        Me.lblPrintByBpayCode.Size = New System.Drawing.Size(60, 13)
        Me.lblPrintByBpayCode.TabIndex = 7
        Me.lblPrintByBpayCode.Text = "BPay Code"
        '
        'frmBPayList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 138)
        Me.Controls.Add(Me.lblPrintByBpayCode)
        Me.Controls.Add(Me.lblPrintByChild)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPrintByFamily)
        Me.Controls.Add(Me.rbPrintByChild)
        Me.Controls.Add(Me.rbPrintByBPayCode)
        Me.Controls.Add(Me.rbPrintByFamily)
        Me.Controls.Add(Me.btnPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmBPayList"
        Me.Text = "BPay List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents rbPrintByFamily As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrintByBPayCode As System.Windows.Forms.RadioButton
    Friend WithEvents rbPrintByChild As System.Windows.Forms.RadioButton
    Friend WithEvents lblPrintByFamily As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPrintByChild As System.Windows.Forms.Label
    Friend WithEvents lblPrintByBpayCode As System.Windows.Forms.Label

End Class
