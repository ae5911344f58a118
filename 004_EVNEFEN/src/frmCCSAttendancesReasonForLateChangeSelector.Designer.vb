<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSAttendancesReasonForLateChangeSelector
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
        Dim grdSessions_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSAttendancesReasonForLateChangeSelector))
        Me.grdSessions = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.btnToggleSelection = New System.Windows.Forms.Button()
        Me.btnApplyToSelection = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdSessions
        '
        grdSessions_DesignTimeLayout.LayoutString = resources.GetString("grdSessions_DesignTimeLayout.LayoutString")
        Me.grdSessions.DesignTimeLayout = grdSessions_DesignTimeLayout
        Me.grdSessions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSessions.GroupByBoxVisible = False
        Me.grdSessions.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSessions.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSessions.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.grdSessions.Location = New System.Drawing.Point(0, 78)
        Me.grdSessions.Name = "grdSessions"
        Me.grdSessions.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdSessions.Size = New System.Drawing.Size(701, 302)
        Me.grdSessions.TabIndex = 3
        Me.grdSessions.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.txtReason)
        Me.pnTop.Controls.Add(Me.btnToggleSelection)
        Me.pnTop.Controls.Add(Me.btnApplyToSelection)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(701, 78)
        Me.pnTop.TabIndex = 4
        '
        'txtReason
        '
        Me.txtReason.Location = New System.Drawing.Point(181, 8)
        Me.txtReason.MaxLength = 1000
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.Size = New System.Drawing.Size(378, 61)
        Me.txtReason.TabIndex = 4
        '
        'btnToggleSelection
        '
        Me.btnToggleSelection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToggleSelection.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToggleSelection.Location = New System.Drawing.Point(12, 12)
        Me.btnToggleSelection.Name = "btnToggleSelection"
        Me.btnToggleSelection.Size = New System.Drawing.Size(102, 23)
        Me.btnToggleSelection.TabIndex = 3
        Me.btnToggleSelection.Tag = "True"
        Me.btnToggleSelection.Text = "Select All"
        Me.btnToggleSelection.UseVisualStyleBackColor = True
        '
        'btnApplyToSelection
        '
        Me.btnApplyToSelection.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnApplyToSelection.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnApplyToSelection.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnApplyToSelection.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApplyToSelection.Location = New System.Drawing.Point(565, 8)
        Me.btnApplyToSelection.Name = "btnApplyToSelection"
        Me.btnApplyToSelection.Size = New System.Drawing.Size(129, 23)
        Me.btnApplyToSelection.TabIndex = 2
        Me.btnApplyToSelection.Text = "Apply to selection"
        Me.btnApplyToSelection.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(129, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reason"
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnOk)
        Me.pnBottom.Controls.Add(Me.btnCancel)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 380)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(701, 53)
        Me.pnBottom.TabIndex = 5
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOk.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(395, 11)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 30)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "Done"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(231, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 30)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'frmCCSAttendancesReasonForLateChangeSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(701, 433)
        Me.Controls.Add(Me.grdSessions)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSAttendancesReasonForLateChangeSelector"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Session Report Late Change Reason Selector"
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdSessions As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As Panel
    Friend WithEvents btnToggleSelection As Button
    Friend WithEvents btnApplyToSelection As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents pnBottom As Panel
    Friend WithEvents btnOk As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents txtReason As TextBox
End Class
