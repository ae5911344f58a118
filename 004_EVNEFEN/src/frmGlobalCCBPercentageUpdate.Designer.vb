<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalCCBPercentageUpdate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalCCBPercentageUpdate))
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.lblDateDisplay = New System.Windows.Forms.Label()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butUpdateAll = New System.Windows.Forms.Button()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEX1
        '
        Me.GridEX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(12, 34)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(830, 405)
        Me.GridEX1.TabIndex = 0
        '
        'butRefresh
        '
        Me.butRefresh.Location = New System.Drawing.Point(395, 8)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(95, 26)
        Me.butRefresh.TabIndex = 1
        Me.butRefresh.Text = "Refresh Grid"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(154, 8)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(40, 20)
        Me.txtStartYW.TabIndex = 2
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Location = New System.Drawing.Point(12, 15)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(136, 13)
        Me.lblWeekNo.TabIndex = 3
        Me.lblWeekNo.Text = "Compare Against Week No"
        '
        'lblDateDisplay
        '
        Me.lblDateDisplay.AutoSize = True
        Me.lblDateDisplay.Location = New System.Drawing.Point(200, 11)
        Me.lblDateDisplay.Name = "lblDateDisplay"
        Me.lblDateDisplay.Size = New System.Drawing.Size(67, 13)
        Me.lblDateDisplay.TabIndex = 4
        Me.lblDateDisplay.Text = "Date Display"
        '
        'butSave
        '
        Me.butSave.Location = New System.Drawing.Point(598, 8)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(101, 26)
        Me.butSave.TabIndex = 5
        Me.butSave.Text = "Save Changes"
        Me.butSave.UseVisualStyleBackColor = True
        Me.butSave.Visible = False
        '
        'butUpdateAll
        '
        Me.butUpdateAll.Location = New System.Drawing.Point(496, 8)
        Me.butUpdateAll.Name = "butUpdateAll"
        Me.butUpdateAll.Size = New System.Drawing.Size(96, 26)
        Me.butUpdateAll.TabIndex = 6
        Me.butUpdateAll.Text = "Update All"
        Me.butUpdateAll.UseVisualStyleBackColor = True
        Me.butUpdateAll.Visible = False
        '
        'frmGlobalCCBPercentageUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 451)
        Me.Controls.Add(Me.butUpdateAll)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.lblDateDisplay)
        Me.Controls.Add(Me.lblWeekNo)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.GridEX1)
        Me.Name = "frmGlobalCCBPercentageUpdate"
        Me.Text = "Global CCB Percentage Update"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents butRefresh As System.Windows.Forms.Button
    Friend WithEvents txtStartYW As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekNo As System.Windows.Forms.Label
    Friend WithEvents lblDateDisplay As System.Windows.Forms.Label
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butUpdateAll As System.Windows.Forms.Button
End Class
