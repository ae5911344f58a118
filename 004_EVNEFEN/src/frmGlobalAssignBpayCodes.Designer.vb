<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalAssignBpayCodes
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
        Dim grdFamilies_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalAssignBpayCodes))
        Me.grdFamilies = New Janus.Windows.GridEX.GridEX()
        Me.butUpdate = New System.Windows.Forms.Button()
        Me.pgbFamilies = New System.Windows.Forms.ProgressBar()
        CType(Me.grdFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdFamilies
        '
        Me.grdFamilies.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdFamilies.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        grdFamilies_DesignTimeLayout.LayoutString = resources.GetString("grdFamilies_DesignTimeLayout.LayoutString")
        Me.grdFamilies.DesignTimeLayout = grdFamilies_DesignTimeLayout
        Me.grdFamilies.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFamilies.GroupByBoxVisible = False
        Me.grdFamilies.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdFamilies.Location = New System.Drawing.Point(4, 45)
        Me.grdFamilies.Name = "grdFamilies"
        Me.grdFamilies.RowFormatStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFamilies.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdFamilies.Size = New System.Drawing.Size(392, 484)
        Me.grdFamilies.TabIndex = 17
        '
        'butUpdate
        '
        Me.butUpdate.Location = New System.Drawing.Point(278, 9)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.Size = New System.Drawing.Size(100, 30)
        Me.butUpdate.TabIndex = 18
        Me.butUpdate.Text = "Update"
        Me.butUpdate.UseVisualStyleBackColor = True
        '
        'pgbFamilies
        '
        Me.pgbFamilies.Location = New System.Drawing.Point(9, 15)
        Me.pgbFamilies.Name = "pgbFamilies"
        Me.pgbFamilies.Size = New System.Drawing.Size(263, 14)
        Me.pgbFamilies.TabIndex = 19
        '
        'frmGlobalAssignBpayCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 544)
        Me.Controls.Add(Me.pgbFamilies)
        Me.Controls.Add(Me.butUpdate)
        Me.Controls.Add(Me.grdFamilies)
        Me.Name = "frmGlobalAssignBpayCodes"
        Me.Text = "Global Assign BPay Codes"
        CType(Me.grdFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdFamilies As Janus.Windows.GridEX.GridEX
    Friend WithEvents butUpdate As System.Windows.Forms.Button
    Friend WithEvents pgbFamilies As System.Windows.Forms.ProgressBar
End Class
