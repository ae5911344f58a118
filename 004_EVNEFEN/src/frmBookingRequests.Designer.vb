<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingRequests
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
        Me.grdRequests = New Janus.Windows.GridEX.GridEX()
        Me.pnButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.chkPendingOnly = New System.Windows.Forms.CheckBox()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnUnavailable = New System.Windows.Forms.Button()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        CType(Me.grdRequests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdRequests
        '
        Me.grdRequests.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdRequests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdRequests.GroupByBoxVisible = False
        Me.grdRequests.Location = New System.Drawing.Point(0, 0)
        Me.grdRequests.Name = "grdRequests"
        Me.grdRequests.Size = New System.Drawing.Size(400, 300)
        Me.grdRequests.TabIndex = 0
        '
        'pnButtons
        '
        Me.pnButtons.Controls.Add(Me.chkPendingOnly)
        Me.pnButtons.Controls.Add(Me.btnConfirm)
        Me.pnButtons.Controls.Add(Me.btnUnavailable)
        Me.pnButtons.Controls.Add(Me.btnUndo)
        Me.pnButtons.Controls.Add(Me.btnRefresh)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 524)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(1000, 36)
        Me.pnButtons.TabIndex = 1
        '
        'chkPendingOnly
        '
        Me.chkPendingOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPendingOnly.Checked = True
        Me.chkPendingOnly.Location = New System.Drawing.Point(3, 8)
        Me.chkPendingOnly.Name = "chkPendingOnly"
        Me.chkPendingOnly.Size = New System.Drawing.Size(120, 19)
        Me.chkPendingOnly.TabIndex = 2
        Me.chkPendingOnly.Text = "Pending only"
        '
        'btnConfirm
        '
        Me.btnConfirm.Location = New System.Drawing.Point(129, 3)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(120, 27)
        Me.btnConfirm.TabIndex = 3
        Me.btnConfirm.Text = "Confirm"
        Me.btnConfirm.UseVisualStyleBackColor = True
        '
        'btnUnavailable
        '
        Me.btnUnavailable.Location = New System.Drawing.Point(255, 3)
        Me.btnUnavailable.Name = "btnUnavailable"
        Me.btnUnavailable.Size = New System.Drawing.Size(120, 27)
        Me.btnUnavailable.TabIndex = 4
        Me.btnUnavailable.Text = "Unavailable"
        Me.btnUnavailable.UseVisualStyleBackColor = True
        '
        'btnUndo
        '
        Me.btnUndo.Location = New System.Drawing.Point(381, 3)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(120, 27)
        Me.btnUndo.TabIndex = 5
        Me.btnUndo.Text = "Undo"
        Me.btnUndo.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(507, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(120, 27)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmBookingRequests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 560)
        Me.Controls.Add(Me.grdRequests)
        Me.Controls.Add(Me.pnButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmBookingRequests"
        Me.Text = "Online Bookings - Manage Bookings"
        CType(Me.grdRequests, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.pnButtons.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdRequests As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents chkPendingOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnConfirm As System.Windows.Forms.Button
    Friend WithEvents btnUnavailable As System.Windows.Forms.Button
    Friend WithEvents btnUndo As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
End Class
