<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSSynchroniseChildrenEntitlementDialog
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
        Me.lstLog = New System.Windows.Forms.ListBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.pnTop = New System.Windows.Forms.Panel
        Me.lblProgressInfo = New System.Windows.Forms.Label
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstLog
        '
        Me.lstLog.Dock = System.Windows.Forms.DockStyle.Top
        Me.lstLog.FormattingEnabled = True
        Me.lstLog.ItemHeight = 15
        Me.lstLog.Location = New System.Drawing.Point(0, 45)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(493, 259)
        Me.lstLog.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.PaleGreen
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.Enabled = False
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(191, 320)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblProgressInfo)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(493, 45)
        Me.pnTop.TabIndex = 2
        '
        'lblProgressInfo
        '
        Me.lblProgressInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgressInfo.Font = New System.Drawing.Font("Segoe UI", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProgressInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblProgressInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblProgressInfo.Name = "lblProgressInfo"
        Me.lblProgressInfo.Padding = New System.Windows.Forms.Padding(7)
        Me.lblProgressInfo.Size = New System.Drawing.Size(493, 45)
        Me.lblProgressInfo.TabIndex = 3
        Me.lblProgressInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCCSSynchroniseChildrenEntitlementDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 357)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSSynchroniseChildrenEntitlementDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Synchronise Children Entitlement Dialog"
        Me.pnTop.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents lblProgressInfo As System.Windows.Forms.Label
End Class
