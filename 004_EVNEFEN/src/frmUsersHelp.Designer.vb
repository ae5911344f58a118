<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUsersHelp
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
        Me.txtDisplayText = New System.Windows.Forms.TextBox()
        Me.rtbDisplayText = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'txtDisplayText
        '
        Me.txtDisplayText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtDisplayText.Location = New System.Drawing.Point(0, 0)
        Me.txtDisplayText.Margin = New System.Windows.Forms.Padding(0)
        Me.txtDisplayText.Multiline = True
        Me.txtDisplayText.Name = "txtDisplayText"
        Me.txtDisplayText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDisplayText.Size = New System.Drawing.Size(487, 319)
        Me.txtDisplayText.TabIndex = 0
        '
        'rtbDisplayText
        '
        Me.rtbDisplayText.Location = New System.Drawing.Point(12, 333)
        Me.rtbDisplayText.Name = "rtbDisplayText"
        Me.rtbDisplayText.Size = New System.Drawing.Size(460, 89)
        Me.rtbDisplayText.TabIndex = 1
        Me.rtbDisplayText.Text = ""
        '
        'frmUsersHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 478)
        Me.Controls.Add(Me.rtbDisplayText)
        Me.Controls.Add(Me.txtDisplayText)
        Me.Name = "frmUsersHelp"
        Me.Text = "Please Explain"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDisplayText As System.Windows.Forms.TextBox
    Friend WithEvents rtbDisplayText As System.Windows.Forms.RichTextBox
End Class
