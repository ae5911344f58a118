<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestingProcedures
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
        Me.butSP1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'butSP1
        '
        Me.butSP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSP1.Location = New System.Drawing.Point(33, 23)
        Me.butSP1.Name = "butSP1"
        Me.butSP1.Size = New System.Drawing.Size(221, 43)
        Me.butSP1.TabIndex = 0
        Me.butSP1.Text = "Stored Procedure 1"
        Me.butSP1.UseVisualStyleBackColor = True
        '
        'frmTestingProcedures
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.butSP1)
        Me.Name = "frmTestingProcedures"
        Me.Text = "Testing Procedures"
        Me.ResumeLayout(False)

End Sub

    Friend WithEvents butSP1 As System.Windows.Forms.Button
End Class
