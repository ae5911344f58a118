<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectChildGuardian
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
        Dim gdGuardians_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectChildGuardian))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblChildName = New System.Windows.Forms.Label()
        Me.gdGuardians = New Janus.Windows.GridEX.GridEX()
        CType(Me.gdGuardians, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Child:"
        '
        'lblChildName
        '
        Me.lblChildName.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildName.Location = New System.Drawing.Point(64, 13)
        Me.lblChildName.Name = "lblChildName"
        Me.lblChildName.Size = New System.Drawing.Size(505, 19)
        Me.lblChildName.TabIndex = 1
        '
        'gdGuardians
        '
        Me.gdGuardians.AlternatingColors = True
        gdGuardians_DesignTimeLayout.LayoutString = resources.GetString("gdGuardians_DesignTimeLayout.LayoutString")
        Me.gdGuardians.DesignTimeLayout = gdGuardians_DesignTimeLayout
        Me.gdGuardians.GroupByBoxVisible = False
        Me.gdGuardians.Location = New System.Drawing.Point(13, 36)
        Me.gdGuardians.Name = "gdGuardians"
        Me.gdGuardians.Size = New System.Drawing.Size(558, 153)
        Me.gdGuardians.TabIndex = 2
        Me.gdGuardians.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmSelectChildGuardian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(583, 201)
        Me.Controls.Add(Me.gdGuardians)
        Me.Controls.Add(Me.lblChildName)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectChildGuardian"
        Me.ShowIcon = False
        Me.Text = "Select Child Guardian"
        CType(Me.gdGuardians, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents lblChildName As Label
    Friend WithEvents gdGuardians As Janus.Windows.GridEX.GridEX
End Class
