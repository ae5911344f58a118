<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlYDExcursions
    Inherits CtrlExcursionRoll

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
        Me.ll_Settings = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'll_Settings
        '
        Me.ll_Settings.AutoSize = True
        Me.ll_Settings.Location = New System.Drawing.Point(320, 10)
        Me.ll_Settings.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ll_Settings.Name = "ll_Settings"
        Me.ll_Settings.Size = New System.Drawing.Size(124, 17)
        Me.ll_Settings.TabIndex = 78
        Me.ll_Settings.TabStop = True
        Me.ll_Settings.Text = "Custom Roll Setup"
        '
        'CtrlYDExcursions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ll_Settings)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "CtrlYDExcursions"
        Me.Size = New System.Drawing.Size(489, 383)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ll_Settings As LinkLabel
End Class
