<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCWBDeterminations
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
        Me.grdDeterminations = New Janus.Windows.GridEX.GridEX()
        Me.pnButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnDetails = New System.Windows.Forms.Button()
        Me.btnNoLongerAtRisk = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.grdDeterminations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDeterminations
        '
        Me.grdDeterminations.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdDeterminations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDeterminations.GroupByBoxVisible = False
        Me.grdDeterminations.Location = New System.Drawing.Point(0, 0)
        Me.grdDeterminations.Name = "grdDeterminations"
        Me.grdDeterminations.Size = New System.Drawing.Size(400, 300)
        Me.grdDeterminations.TabIndex = 0
        '
        'pnButtons
        '
        Me.pnButtons.Controls.Add(Me.btnNew)
        Me.pnButtons.Controls.Add(Me.btnDetails)
        Me.pnButtons.Controls.Add(Me.btnNoLongerAtRisk)
        Me.pnButtons.Controls.Add(Me.btnRefresh)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 424)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(900, 36)
        Me.pnButtons.TabIndex = 1
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(3, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(150, 27)
        Me.btnNew.TabIndex = 2
        Me.btnNew.Text = "Apply for Determination"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnDetails
        '
        Me.btnDetails.Location = New System.Drawing.Point(159, 3)
        Me.btnDetails.Name = "btnDetails"
        Me.btnDetails.Size = New System.Drawing.Size(150, 27)
        Me.btnDetails.TabIndex = 3
        Me.btnDetails.Text = "Details"
        Me.btnDetails.UseVisualStyleBackColor = True
        '
        'btnNoLongerAtRisk
        '
        Me.btnNoLongerAtRisk.Location = New System.Drawing.Point(315, 3)
        Me.btnNoLongerAtRisk.Name = "btnNoLongerAtRisk"
        Me.btnNoLongerAtRisk.Size = New System.Drawing.Size(150, 27)
        Me.btnNoLongerAtRisk.TabIndex = 4
        Me.btnNoLongerAtRisk.Text = "No Longer At Risk"
        Me.btnNoLongerAtRisk.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(471, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(150, 27)
        Me.btnRefresh.TabIndex = 5
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmCWBDeterminations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 460)
        Me.Controls.Add(Me.grdDeterminations)
        Me.Controls.Add(Me.pnButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCWBDeterminations"
        Me.Text = "Child Wellbeing - Determinations"
        CType(Me.grdDeterminations, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.pnButtons.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdDeterminations As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnDetails As System.Windows.Forms.Button
    Friend WithEvents btnNoLongerAtRisk As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
