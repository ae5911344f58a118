<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSListSessionReports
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
        Dim grdReports_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSListSessionReports))
        Me.grdReports = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnSynchroniseAttendances = New System.Windows.Forms.Button()
        Me.lblAttendanceDates = New System.Windows.Forms.Label()
        Me.btnDisplayAttendances = New System.Windows.Forms.Button()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.lblStatusMessage = New System.Windows.Forms.Label()
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdReports
        '
        grdReports_DesignTimeLayout.LayoutString = resources.GetString("grdReports_DesignTimeLayout.LayoutString")
        Me.grdReports.DesignTimeLayout = grdReports_DesignTimeLayout
        Me.grdReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReports.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdReports.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdReports.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdReports.GroupByBoxVisible = False
        Me.grdReports.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.grdReports.Location = New System.Drawing.Point(0, 48)
        Me.grdReports.Name = "grdReports"
        Me.grdReports.Size = New System.Drawing.Size(1339, 509)
        Me.grdReports.TabIndex = 0
        Me.grdReports.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdReports.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdReports.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdReports.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.btnSynchroniseAttendances)
        Me.pnTop.Controls.Add(Me.lblAttendanceDates)
        Me.pnTop.Controls.Add(Me.btnDisplayAttendances)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1339, 48)
        Me.pnTop.TabIndex = 1
        '
        'btnSynchroniseAttendances
        '
        Me.btnSynchroniseAttendances.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSynchroniseAttendances.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSynchroniseAttendances.Enabled = False
        Me.btnSynchroniseAttendances.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSynchroniseAttendances.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSynchroniseAttendances.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.btnSynchroniseAttendances.Location = New System.Drawing.Point(1141, 5)
        Me.btnSynchroniseAttendances.Name = "btnSynchroniseAttendances"
        Me.btnSynchroniseAttendances.Size = New System.Drawing.Size(186, 37)
        Me.btnSynchroniseAttendances.TabIndex = 5
        Me.btnSynchroniseAttendances.Text = "Synchronise Attendances"
        Me.btnSynchroniseAttendances.UseVisualStyleBackColor = False
        '
        'lblAttendanceDates
        '
        Me.lblAttendanceDates.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendanceDates.Location = New System.Drawing.Point(314, 17)
        Me.lblAttendanceDates.Name = "lblAttendanceDates"
        Me.lblAttendanceDates.Size = New System.Drawing.Size(287, 15)
        Me.lblAttendanceDates.TabIndex = 3
        '
        'btnDisplayAttendances
        '
        Me.btnDisplayAttendances.Enabled = False
        Me.btnDisplayAttendances.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisplayAttendances.Location = New System.Drawing.Point(149, 13)
        Me.btnDisplayAttendances.Name = "btnDisplayAttendances"
        Me.btnDisplayAttendances.Size = New System.Drawing.Size(141, 23)
        Me.btnDisplayAttendances.TabIndex = 2
        Me.btnDisplayAttendances.Text = "Display Attendances"
        Me.btnDisplayAttendances.UseVisualStyleBackColor = True
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(90, 13)
        Me.txtYearWeek.Mask = "0000"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtYearWeek.Size = New System.Drawing.Size(53, 23)
        Me.txtYearWeek.TabIndex = 1
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year Week:"
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.lblStatusMessage)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 557)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1339, 37)
        Me.pnBottom.TabIndex = 2
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusMessage.Location = New System.Drawing.Point(3, 3)
        Me.lblStatusMessage.Name = "lblStatusMessage"
        Me.lblStatusMessage.Size = New System.Drawing.Size(724, 30)
        Me.lblStatusMessage.TabIndex = 0
        Me.lblStatusMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCCSListSessionReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1339, 594)
        Me.Controls.Add(Me.grdReports)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSListSessionReports"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCS List of Session Reports Submitted (Attendances)"
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdReports As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents pnBottom As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtYearWeek As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnDisplayAttendances As System.Windows.Forms.Button
    Friend WithEvents lblStatusMessage As Label
    Friend WithEvents lblAttendanceDates As Label
    Friend WithEvents btnSynchroniseAttendances As Button
End Class
