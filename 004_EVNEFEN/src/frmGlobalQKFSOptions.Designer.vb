<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalQKFSOptions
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
        Dim GridEXQKSFOptions_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalQKFSOptions))
        Me.GridEXQKSFOptions = New Janus.Windows.GridEX.GridEX()
        Me.btnSave = New System.Windows.Forms.Button()
        CType(Me.GridEXQKSFOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEXQKSFOptions
        '
        Me.GridEXQKSFOptions.AllowColumnDrag = False
        Me.GridEXQKSFOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        GridEXQKSFOptions_DesignTimeLayout.LayoutString = resources.GetString("GridEXQKSFOptions_DesignTimeLayout.LayoutString")
        Me.GridEXQKSFOptions.DesignTimeLayout = GridEXQKSFOptions_DesignTimeLayout
        Me.GridEXQKSFOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEXQKSFOptions.GroupByBoxVisible = False
        Me.GridEXQKSFOptions.Location = New System.Drawing.Point(12, 12)
        Me.GridEXQKSFOptions.Name = "GridEXQKSFOptions"
        Me.GridEXQKSFOptions.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.GridEXQKSFOptions.Size = New System.Drawing.Size(985, 383)
        Me.GridEXQKSFOptions.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Image = My.Resources.Resources.diskette_write_24
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.btnSave.Location = New System.Drawing.Point(912, 415)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'frmGlobalQKFSOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 450)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GridEXQKSFOptions)
        Me.Name = "frmGlobalQKFSOptions"
        Me.Text = "Global QKFS Options"
        CType(Me.GridEXQKSFOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridEXQKSFOptions As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnSave As System.Windows.Forms.Button
End Class
