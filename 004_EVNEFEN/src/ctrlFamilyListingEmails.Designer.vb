<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlFamilyListingEmails
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.rbReportStyle = New System.Windows.Forms.RadioButton()
        Me.rbListStyle = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'rbReportStyle
        '
        Me.rbReportStyle.AutoSize = True
        Me.rbReportStyle.Checked = True
        Me.rbReportStyle.Location = New System.Drawing.Point(30, 21)
        Me.rbReportStyle.Name = "rbReportStyle"
        Me.rbReportStyle.Size = New System.Drawing.Size(83, 17)
        Me.rbReportStyle.TabIndex = 0
        Me.rbReportStyle.TabStop = True
        Me.rbReportStyle.Text = "Report Style"
        Me.rbReportStyle.UseVisualStyleBackColor = True
        '
        'rbListStyle
        '
        Me.rbListStyle.AutoSize = True
        Me.rbListStyle.Location = New System.Drawing.Point(30, 53)
        Me.rbListStyle.Name = "rbListStyle"
        Me.rbListStyle.Size = New System.Drawing.Size(67, 17)
        Me.rbListStyle.TabIndex = 1
        Me.rbListStyle.Text = "List Style"
        Me.rbListStyle.UseVisualStyleBackColor = True
        '
        'CtrlFamilyListingEmails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.rbListStyle)
        Me.Controls.Add(Me.rbReportStyle)
        Me.Name = "CtrlFamilyListingEmails"
        Me.Size = New System.Drawing.Size(543, 368)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbReportStyle As System.Windows.Forms.RadioButton
    Friend WithEvents rbListStyle As System.Windows.Forms.RadioButton

End Class
