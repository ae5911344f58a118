<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSEnrolmentDisplayUpdates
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
        Me.grdUpdates = New Janus.Windows.GridEX.GridEX()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.grdUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdUpdates
        '
        Me.grdUpdates.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdUpdates.ColumnAutoResize = True
        Me.grdUpdates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdUpdates.GroupByBoxVisible = False
        Me.grdUpdates.Location = New System.Drawing.Point(0, 0)
        Me.grdUpdates.Name = "grdUpdates"
        Me.grdUpdates.Size = New System.Drawing.Size(400, 300)
        Me.grdUpdates.TabIndex = 0
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.lblCount)
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 380)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(640, 40)
        Me.pnBottom.TabIndex = 1
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(10, 12)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TabIndex = 2
        Me.lblCount.Text = ""
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(530, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 27)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmCCSEnrolmentDisplayUpdates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.grdUpdates)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSEnrolmentDisplayUpdates"
        Me.Text = "CCS Updates"
        CType(Me.grdUpdates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdUpdates As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnBottom As System.Windows.Forms.Panel
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
