<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCreateDBComponents
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblInfo = New System.Windows.Forms.Label()
        Me.butBuild = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblInfo
        '
        Me.lblInfo.Location = New System.Drawing.Point(10, 10)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(360, 40)
        Me.lblInfo.TabIndex = 0
        Me.lblInfo.Text = "Builds the database triggers that give each new record its Guid key."
        '
        'butBuild
        '
        Me.butBuild.Location = New System.Drawing.Point(10, 56)
        Me.butBuild.Name = "butBuild"
        Me.butBuild.Size = New System.Drawing.Size(117, 40)
        Me.butBuild.TabIndex = 1
        Me.butBuild.Text = "Build Components"
        Me.butBuild.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(140, 70)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.TabIndex = 2
        '
        'frmCreateDBComponents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 111)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.butBuild)
        Me.Controls.Add(Me.lblInfo)
        Me.Name = "frmCreateDBComponents"
        Me.Text = "Build Database Components"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInfo As Label
    Friend WithEvents butBuild As Button
    Friend WithEvents lblStatus As Label
End Class
