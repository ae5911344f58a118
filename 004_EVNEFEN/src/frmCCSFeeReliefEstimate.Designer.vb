<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSFeeReliefEstimate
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
        Me.grdEstimates = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.pnButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnRemoveSelected = New System.Windows.Forms.Button()
        Me.btnRemoveOld = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.grdEstimates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdEstimates
        '
        Me.grdEstimates.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEstimates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEstimates.GroupByBoxVisible = False
        Me.grdEstimates.Location = New System.Drawing.Point(0, 0)
        Me.grdEstimates.Name = "grdEstimates"
        Me.grdEstimates.Size = New System.Drawing.Size(400, 300)
        Me.grdEstimates.TabIndex = 0
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblCount)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(700, 32)
        Me.pnTop.TabIndex = 1
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(10, 8)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TabIndex = 2
        Me.lblCount.Text = ""
        '
        'pnButtons
        '
        Me.pnButtons.Controls.Add(Me.btnRemoveSelected)
        Me.pnButtons.Controls.Add(Me.btnRemoveOld)
        Me.pnButtons.Controls.Add(Me.btnRefresh)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 484)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(700, 36)
        Me.pnButtons.TabIndex = 3
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Location = New System.Drawing.Point(3, 3)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(150, 27)
        Me.btnRemoveSelected.TabIndex = 4
        Me.btnRemoveSelected.Text = "Remove Ticked"
        Me.btnRemoveSelected.UseVisualStyleBackColor = True
        '
        'btnRemoveOld
        '
        Me.btnRemoveOld.Location = New System.Drawing.Point(159, 3)
        Me.btnRemoveOld.Name = "btnRemoveOld"
        Me.btnRemoveOld.Size = New System.Drawing.Size(200, 27)
        Me.btnRemoveOld.TabIndex = 5
        Me.btnRemoveOld.Text = "Remove All Older Than 2 Weeks"
        Me.btnRemoveOld.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(365, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(100, 27)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmCCSFeeReliefEstimate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 520)
        Me.Controls.Add(Me.grdEstimates)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSFeeReliefEstimate"
        Me.Text = "Remove Estimate Amounts"
        CType(Me.grdEstimates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.pnButtons.PerformLayout()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdEstimates As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents pnButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnRemoveSelected As System.Windows.Forms.Button
    Friend WithEvents btnRemoveOld As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
