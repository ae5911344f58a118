<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskBookingSessionsUpdate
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
        Dim grdBookings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKioskBookingSessionsUpdate))
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.grdBookings = New Janus.Windows.GridEX.GridEX()
        Me.btnSaveChanges = New System.Windows.Forms.Button()
        Me.lblUpdateProgress = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.pnMain.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.grdBookings)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(1157, 504)
        Me.pnMain.TabIndex = 0
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Controls.Add(Me.lblUpdateProgress)
        Me.pnBottom.Controls.Add(Me.btnSaveChanges)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 504)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1157, 100)
        Me.pnBottom.TabIndex = 1
        '
        'grdBookings
        '
        grdBookings_DesignTimeLayout.LayoutString = resources.GetString("grdBookings_DesignTimeLayout.LayoutString")
        Me.grdBookings.DesignTimeLayout = grdBookings_DesignTimeLayout
        Me.grdBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBookings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdBookings.GroupByBoxVisible = False
        Me.grdBookings.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdBookings.Location = New System.Drawing.Point(0, 0)
        Me.grdBookings.Name = "grdBookings"
        Me.grdBookings.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.grdBookings.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdBookings.Size = New System.Drawing.Size(1157, 504)
        Me.grdBookings.TabIndex = 0
        Me.grdBookings.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnSaveChanges
        '
        Me.btnSaveChanges.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveChanges.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSaveChanges.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveChanges.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveChanges.Location = New System.Drawing.Point(1015, 49)
        Me.btnSaveChanges.Name = "btnSaveChanges"
        Me.btnSaveChanges.Size = New System.Drawing.Size(130, 39)
        Me.btnSaveChanges.TabIndex = 0
        Me.btnSaveChanges.Text = "Save Changes"
        Me.btnSaveChanges.UseVisualStyleBackColor = False
        '
        'lblUpdateProgress
        '
        Me.lblUpdateProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUpdateProgress.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateProgress.Location = New System.Drawing.Point(0, 0)
        Me.lblUpdateProgress.Name = "lblUpdateProgress"
        Me.lblUpdateProgress.Size = New System.Drawing.Size(1157, 39)
        Me.lblUpdateProgress.TabIndex = 1
        Me.lblUpdateProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Salmon
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(12, 49)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(130, 39)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmKioskBookingSessionsUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1157, 604)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmKioskBookingSessionsUpdate"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[KM Kiosk] Booking Sessions Update"
        Me.pnMain.ResumeLayout(False)
        Me.pnBottom.ResumeLayout(False)
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnMain As System.Windows.Forms.Panel
    Friend WithEvents pnBottom As System.Windows.Forms.Panel
    Friend WithEvents grdBookings As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblUpdateProgress As Label
    Friend WithEvents btnSaveChanges As Button
    Friend WithEvents btnClose As Button
End Class
