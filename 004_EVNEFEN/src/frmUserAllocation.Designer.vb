<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAllocation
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
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserAllocation))
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.butSynchronizeAll = New System.Windows.Forms.Button()
        Me.butSave = New System.Windows.Forms.Button()
        Me.lblTOC = New System.Windows.Forms.Label()
        Me.lblCCBApprovalID = New System.Windows.Forms.Label()
        Me.cmbTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.txtCCBApprovalID = New System.Windows.Forms.TextBox()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEX1
        '
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(12, 53)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(1087, 210)
        Me.GridEX1.TabIndex = 0
        Me.GridEX1.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        '
        'butSynchronizeAll
        '
        Me.butSynchronizeAll.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.butSynchronizeAll.Location = New System.Drawing.Point(83, 283)
        Me.butSynchronizeAll.Name = "butSynchronizeAll"
        Me.butSynchronizeAll.Size = New System.Drawing.Size(142, 38)
        Me.butSynchronizeAll.TabIndex = 3
        Me.butSynchronizeAll.Text = "Synchronize CCMS Users"
        Me.butSynchronizeAll.UseVisualStyleBackColor = False
        '
        'butSave
        '
        Me.butSave.Location = New System.Drawing.Point(527, 283)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(111, 38)
        Me.butSave.TabIndex = 89
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'lblTOC
        '
        Me.lblTOC.AutoSize = True
        Me.lblTOC.Location = New System.Drawing.Point(196, 13)
        Me.lblTOC.Name = "lblTOC"
        Me.lblTOC.Size = New System.Drawing.Size(29, 13)
        Me.lblTOC.TabIndex = 87
        Me.lblTOC.Text = "TOC"
        '
        'lblCCBApprovalID
        '
        Me.lblCCBApprovalID.AutoSize = True
        Me.lblCCBApprovalID.Location = New System.Drawing.Point(12, 13)
        Me.lblCCBApprovalID.Name = "lblCCBApprovalID"
        Me.lblCCBApprovalID.Size = New System.Drawing.Size(87, 13)
        Me.lblCCBApprovalID.TabIndex = 88
        Me.lblCCBApprovalID.Text = "CCB Approval ID"
        '
        'cmbTypeOfCare
        '
        Me.cmbTypeOfCare.FormattingEnabled = True
        Me.cmbTypeOfCare.Location = New System.Drawing.Point(422, 10)
        Me.cmbTypeOfCare.Name = "cmbTypeOfCare"
        Me.cmbTypeOfCare.Size = New System.Drawing.Size(89, 21)
        Me.cmbTypeOfCare.TabIndex = 86
        '
        'txtCCBApprovalID
        '
        Me.txtCCBApprovalID.Location = New System.Drawing.Point(105, 10)
        Me.txtCCBApprovalID.Name = "txtCCBApprovalID"
        Me.txtCCBApprovalID.Size = New System.Drawing.Size(73, 20)
        Me.txtCCBApprovalID.TabIndex = 90
        '
        'frmUserAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1112, 333)
        Me.Controls.Add(Me.txtCCBApprovalID)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.lblCCBApprovalID)
        Me.Controls.Add(Me.lblTOC)
        Me.Controls.Add(Me.cmbTypeOfCare)
        Me.Controls.Add(Me.butSynchronizeAll)
        Me.Controls.Add(Me.GridEX1)
        Me.Name = "frmUserAllocation"
        Me.Text = "User Allocation"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents butSynchronizeAll As Button
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents lblTOC As System.Windows.Forms.Label
    Friend WithEvents lblCCBApprovalID As System.Windows.Forms.Label
    Friend WithEvents cmbTypeOfCare As System.Windows.Forms.ComboBox
    Friend WithEvents txtCCBApprovalID As System.Windows.Forms.TextBox
End Class
