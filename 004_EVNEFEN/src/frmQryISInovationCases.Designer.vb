<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryISInovationCases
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
        Me.components = New System.ComponentModel.Container()
        Dim GridEXInnovationClaims_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryISInovationCases))
        Dim GridEXInnovationPayments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.butSyncronize = New System.Windows.Forms.Button()
        Me.GridEXInnovationClaims = New Janus.Windows.GridEX.GridEX()
        Me.GridEXInnovationPayments = New Janus.Windows.GridEX.GridEX()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.GridEXInnovationClaims, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEXInnovationPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butSyncronize
        '
        Me.butSyncronize.Location = New System.Drawing.Point(521, 349)
        Me.butSyncronize.Name = "butSyncronize"
        Me.butSyncronize.Size = New System.Drawing.Size(207, 43)
        Me.butSyncronize.TabIndex = 0
        Me.butSyncronize.Text = "Syncronize"
        Me.butSyncronize.UseVisualStyleBackColor = True
        '
        'GridEXInnovationClaims
        '
        Me.GridEXInnovationClaims.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        GridEXInnovationClaims_DesignTimeLayout.LayoutString = resources.GetString("GridEXInnovationClaims_DesignTimeLayout.LayoutString")
        Me.GridEXInnovationClaims.DesignTimeLayout = GridEXInnovationClaims_DesignTimeLayout
        Me.GridEXInnovationClaims.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEXInnovationClaims.GroupByBoxVisible = False
        Me.GridEXInnovationClaims.Location = New System.Drawing.Point(12, 12)
        Me.GridEXInnovationClaims.Name = "GridEXInnovationClaims"
        Me.GridEXInnovationClaims.Size = New System.Drawing.Size(762, 140)
        Me.GridEXInnovationClaims.TabIndex = 14
        '
        'GridEXInnovationPayments
        '
        Me.GridEXInnovationPayments.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        GridEXInnovationPayments_DesignTimeLayout.LayoutString = resources.GetString("GridEXInnovationPayments_DesignTimeLayout.LayoutString")
        Me.GridEXInnovationPayments.DesignTimeLayout = GridEXInnovationPayments_DesignTimeLayout
        Me.GridEXInnovationPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEXInnovationPayments.GroupByBoxVisible = False
        Me.GridEXInnovationPayments.Location = New System.Drawing.Point(12, 173)
        Me.GridEXInnovationPayments.Name = "GridEXInnovationPayments"
        Me.GridEXInnovationPayments.Size = New System.Drawing.Size(762, 140)
        Me.GridEXInnovationPayments.TabIndex = 15
        '
        'frmQryISInovationCases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(786, 416)
        Me.Controls.Add(Me.GridEXInnovationPayments)
        Me.Controls.Add(Me.GridEXInnovationClaims)
        Me.Controls.Add(Me.butSyncronize)
        Me.Name = "frmQryISInovationCases"
        Me.Text = "Query IS Innovation Cases"
        CType(Me.GridEXInnovationClaims, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEXInnovationPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents butSyncronize As Button
    Private WithEvents GridEXInnovationClaims As Janus.Windows.GridEX.GridEX
    Private WithEvents GridEXInnovationPayments As Janus.Windows.GridEX.GridEX
    Friend WithEvents BindingSource1 As BindingSource
End Class
