<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmQryISInnovationCasesv2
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
        Me.components = New System.ComponentModel.Container()
        Dim GridEXInnovationPayments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryISInnovationCasesv2))
        Dim GridEXInnovationClaims_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.GridEXInnovationPayments = New Janus.Windows.GridEX.GridEX()
        Me.GridEXInnovationClaims = New Janus.Windows.GridEX.GridEX()
        Me.butSyncronize = New System.Windows.Forms.Button()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCaseId = New System.Windows.Forms.TextBox()
        Me.txtCaseClaimId = New System.Windows.Forms.TextBox()
        CType(Me.GridEXInnovationPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridEXInnovationClaims, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEXInnovationPayments
        '
        Me.GridEXInnovationPayments.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        GridEXInnovationPayments_DesignTimeLayout.LayoutString = resources.GetString("GridEXInnovationPayments_DesignTimeLayout.LayoutString")
        Me.GridEXInnovationPayments.DesignTimeLayout = GridEXInnovationPayments_DesignTimeLayout
        Me.GridEXInnovationPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEXInnovationPayments.GroupByBoxVisible = False
        Me.GridEXInnovationPayments.Location = New System.Drawing.Point(12, 213)
        Me.GridEXInnovationPayments.Name = "GridEXInnovationPayments"
        Me.GridEXInnovationPayments.Size = New System.Drawing.Size(762, 140)
        Me.GridEXInnovationPayments.TabIndex = 18
        '
        'GridEXInnovationClaims
        '
        Me.GridEXInnovationClaims.AlternatingRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        GridEXInnovationClaims_DesignTimeLayout.LayoutString = resources.GetString("GridEXInnovationClaims_DesignTimeLayout.LayoutString")
        Me.GridEXInnovationClaims.DesignTimeLayout = GridEXInnovationClaims_DesignTimeLayout
        Me.GridEXInnovationClaims.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEXInnovationClaims.GroupByBoxVisible = False
        Me.GridEXInnovationClaims.Location = New System.Drawing.Point(12, 52)
        Me.GridEXInnovationClaims.Name = "GridEXInnovationClaims"
        Me.GridEXInnovationClaims.Size = New System.Drawing.Size(762, 140)
        Me.GridEXInnovationClaims.TabIndex = 17
        '
        'butSyncronize
        '
        Me.butSyncronize.Location = New System.Drawing.Point(567, 361)
        Me.butSyncronize.Name = "butSyncronize"
        Me.butSyncronize.Size = New System.Drawing.Size(207, 43)
        Me.butSyncronize.TabIndex = 16
        Me.butSyncronize.Text = "Syncronize"
        Me.butSyncronize.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(159, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Case ID:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(378, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Case Claim ID:"
        '
        'txtCaseId
        '
        Me.txtCaseId.Location = New System.Drawing.Point(222, 9)
        Me.txtCaseId.Name = "txtCaseId"
        Me.txtCaseId.Size = New System.Drawing.Size(133, 20)
        Me.txtCaseId.TabIndex = 21
        '
        'txtCaseClaimId
        '
        Me.txtCaseClaimId.Location = New System.Drawing.Point(477, 9)
        Me.txtCaseClaimId.Name = "txtCaseClaimId"
        Me.txtCaseClaimId.Size = New System.Drawing.Size(133, 20)
        Me.txtCaseClaimId.TabIndex = 22
        '
        'frmQryISInnovationCasesv2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(786, 416)
        Me.Controls.Add(Me.txtCaseClaimId)
        Me.Controls.Add(Me.txtCaseId)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GridEXInnovationPayments)
        Me.Controls.Add(Me.GridEXInnovationClaims)
        Me.Controls.Add(Me.butSyncronize)
        Me.Name = "frmQryISInnovationCasesv2"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Query IS Innovation Cases"
        CType(Me.GridEXInnovationPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEXInnovationClaims, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents GridEXInnovationPayments As Janus.Windows.GridEX.GridEX
    Private WithEvents GridEXInnovationClaims As Janus.Windows.GridEX.GridEX
    Friend WithEvents butSyncronize As Button
    Friend WithEvents BindingSource1 As BindingSource
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtCaseId As TextBox
    Friend WithEvents txtCaseClaimId As TextBox
End Class
