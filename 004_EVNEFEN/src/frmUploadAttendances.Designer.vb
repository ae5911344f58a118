<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadAttendances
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
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadAttendances))
        Me.btnUploadAttendances = New System.Windows.Forms.Button()
        Me.lblWeekEndingData = New System.Windows.Forms.Label()
        Me.txtWeekEndingDate = New System.Windows.Forms.TextBox()
        Me.butDisplayAttendance = New System.Windows.Forms.Button()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.btnToggleSelection = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdTransactions = New Janus.Windows.GridEX.GridEX()
        Me.chkExpand = New System.Windows.Forms.CheckBox()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.chkShowModifiedNotUploadedOnly = New System.Windows.Forms.CheckBox()
        Me.btnCheckAttendances = New System.Windows.Forms.Button()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.pnLegend = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.lblReminder = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnLegend.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnUploadAttendances
        '
        Me.btnUploadAttendances.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnUploadAttendances.BackColor = System.Drawing.Color.LightGreen
        Me.btnUploadAttendances.Enabled = False
        Me.btnUploadAttendances.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUploadAttendances.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadAttendances.Location = New System.Drawing.Point(1369, 6)
        Me.btnUploadAttendances.Name = "btnUploadAttendances"
        Me.btnUploadAttendances.Size = New System.Drawing.Size(128, 33)
        Me.btnUploadAttendances.TabIndex = 105
        Me.btnUploadAttendances.Text = "Upload Attendances"
        Me.btnUploadAttendances.UseVisualStyleBackColor = False
        '
        'lblWeekEndingData
        '
        Me.lblWeekEndingData.AutoSize = True
        Me.lblWeekEndingData.Location = New System.Drawing.Point(71, 4)
        Me.lblWeekEndingData.Name = "lblWeekEndingData"
        Me.lblWeekEndingData.Size = New System.Drawing.Size(76, 13)
        Me.lblWeekEndingData.TabIndex = 103
        Me.lblWeekEndingData.Text = "Week Ending"
        '
        'txtWeekEndingDate
        '
        Me.txtWeekEndingDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtWeekEndingDate.Enabled = False
        Me.txtWeekEndingDate.Location = New System.Drawing.Point(67, 24)
        Me.txtWeekEndingDate.Name = "txtWeekEndingDate"
        Me.txtWeekEndingDate.Size = New System.Drawing.Size(82, 22)
        Me.txtWeekEndingDate.TabIndex = 98
        '
        'butDisplayAttendance
        '
        Me.butDisplayAttendance.Location = New System.Drawing.Point(155, 13)
        Me.butDisplayAttendance.Name = "butDisplayAttendance"
        Me.butDisplayAttendance.Size = New System.Drawing.Size(128, 33)
        Me.butDisplayAttendance.TabIndex = 102
        Me.butDisplayAttendance.Text = "Display Attendances"
        Me.butDisplayAttendance.UseVisualStyleBackColor = True
        '
        'lblProcessing
        '
        Me.lblProcessing.AutoSize = True
        Me.lblProcessing.BackColor = System.Drawing.Color.Transparent
        Me.lblProcessing.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.ForeColor = System.Drawing.Color.Black
        Me.lblProcessing.Location = New System.Drawing.Point(90, 6)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(117, 16)
        Me.lblProcessing.TabIndex = 100
        Me.lblProcessing.Text = "Gathering Data"
        '
        'btnToggleSelection
        '
        Me.btnToggleSelection.Enabled = False
        Me.btnToggleSelection.Location = New System.Drawing.Point(423, 13)
        Me.btnToggleSelection.Name = "btnToggleSelection"
        Me.btnToggleSelection.Size = New System.Drawing.Size(128, 33)
        Me.btnToggleSelection.TabIndex = 96
        Me.btnToggleSelection.Tag = "True"
        Me.btnToggleSelection.Text = "Select / Unselect All"
        Me.btnToggleSelection.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Week No"
        '
        'grdTransactions
        '
        GridEXLayout1.LayoutString = resources.GetString("grdTransactions_DesignTimeLayout.LayoutString")
        Me.grdTransactions.DesignTimeLayout = GridEXLayout1
        Me.grdTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTransactions.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdTransactions.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdTransactions.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdTransactions.GroupByBoxVisible = False
        Me.grdTransactions.GroupIndent = 14
        Me.grdTransactions.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTransactions.Location = New System.Drawing.Point(0, 69)
        Me.grdTransactions.Name = "grdTransactions"
        Me.grdTransactions.Size = New System.Drawing.Size(1509, 482)
        Me.grdTransactions.TabIndex = 109
        Me.grdTransactions.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTransactions.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTransactions.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdTransactions.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdTransactions.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'chkExpand
        '
        Me.chkExpand.AutoSize = True
        Me.chkExpand.Checked = True
        Me.chkExpand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExpand.Location = New System.Drawing.Point(576, 13)
        Me.chkExpand.Name = "chkExpand"
        Me.chkExpand.Size = New System.Drawing.Size(70, 17)
        Me.chkExpand.TabIndex = 110
        Me.chkExpand.Text = "Collapse"
        Me.chkExpand.UseVisualStyleBackColor = True
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.chkShowModifiedNotUploadedOnly)
        Me.pnTop.Controls.Add(Me.btnCheckAttendances)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.btnToggleSelection)
        Me.pnTop.Controls.Add(Me.chkExpand)
        Me.pnTop.Controls.Add(Me.butDisplayAttendance)
        Me.pnTop.Controls.Add(Me.txtWeekEndingDate)
        Me.pnTop.Controls.Add(Me.lblWeekEndingData)
        Me.pnTop.Controls.Add(Me.pnLegend)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1509, 69)
        Me.pnTop.TabIndex = 113
        '
        'chkShowModifiedNotUploadedOnly
        '
        Me.chkShowModifiedNotUploadedOnly.AutoSize = True
        Me.chkShowModifiedNotUploadedOnly.Location = New System.Drawing.Point(576, 32)
        Me.chkShowModifiedNotUploadedOnly.Name = "chkShowModifiedNotUploadedOnly"
        Me.chkShowModifiedNotUploadedOnly.Size = New System.Drawing.Size(215, 17)
        Me.chkShowModifiedNotUploadedOnly.TabIndex = 115
        Me.chkShowModifiedNotUploadedOnly.Text = "Show Modified / Not Uploaded Only"
        Me.chkShowModifiedNotUploadedOnly.UseVisualStyleBackColor = True
        '
        'btnCheckAttendances
        '
        Me.btnCheckAttendances.Location = New System.Drawing.Point(289, 13)
        Me.btnCheckAttendances.Name = "btnCheckAttendances"
        Me.btnCheckAttendances.Size = New System.Drawing.Size(128, 33)
        Me.btnCheckAttendances.TabIndex = 106
        Me.btnCheckAttendances.Text = "Check Attendances"
        Me.btnCheckAttendances.UseVisualStyleBackColor = True
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(4, 24)
        Me.txtYearWeek.Mask = "0000"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtYearWeek.Size = New System.Drawing.Size(57, 23)
        Me.txtYearWeek.TabIndex = 113
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnLegend
        '
        Me.pnLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnLegend.BackColor = System.Drawing.Color.AliceBlue
        Me.pnLegend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnLegend.Controls.Add(Me.Label7)
        Me.pnLegend.Controls.Add(Me.Label6)
        Me.pnLegend.Controls.Add(Me.Label5)
        Me.pnLegend.Controls.Add(Me.Label4)
        Me.pnLegend.Controls.Add(Me.Label3)
        Me.pnLegend.Controls.Add(Me.Label2)
        Me.pnLegend.Controls.Add(Me.Panel4)
        Me.pnLegend.Controls.Add(Me.Panel5)
        Me.pnLegend.Controls.Add(Me.Panel3)
        Me.pnLegend.Controls.Add(Me.Panel2)
        Me.pnLegend.ForeColor = System.Drawing.Color.Black
        Me.pnLegend.Location = New System.Drawing.Point(866, 6)
        Me.pnLegend.Name = "pnLegend"
        Me.pnLegend.Size = New System.Drawing.Size(637, 58)
        Me.pnLegend.TabIndex = 114
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(301, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(127, 15)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "CAN NOT be uploaded"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(1, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "CAN be uploaded"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(460, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Withdrawn / In manual review"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(460, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 15)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Uploaded / Not Modified"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(134, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(146, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Modified since last upload"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(134, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Not Uploaded"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(434, 27)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 20)
        Me.Panel4.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.PaleGreen
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(434, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(20, 20)
        Me.Panel5.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(107, 29)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(20, 20)
        Me.Panel3.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(107, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 20)
        Me.Panel2.TabIndex = 0
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.lblReminder)
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Controls.Add(Me.btnUploadAttendances)
        Me.pnBottom.Controls.Add(Me.lblProcessing)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 551)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1509, 50)
        Me.pnBottom.TabIndex = 114
        '
        'lblReminder
        '
        Me.lblReminder.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lblReminder.BackColor = System.Drawing.SystemColors.Info
        Me.lblReminder.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReminder.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReminder.ForeColor = System.Drawing.Color.Black
        Me.lblReminder.Location = New System.Drawing.Point(890, 3)
        Me.lblReminder.Name = "lblReminder"
        Me.lblReminder.Size = New System.Drawing.Size(473, 47)
        Me.lblReminder.TabIndex = 107
        Me.lblReminder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblReminder.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnClose.BackColor = System.Drawing.Color.MistyRose
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(6, 6)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(78, 33)
        Me.btnClose.TabIndex = 106
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'frmUploadAttendances
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1509, 601)
        Me.Controls.Add(Me.grdTransactions)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmUploadAttendances"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Attendances"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnLegend.ResumeLayout(False)
        Me.pnLegend.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnUploadAttendances As System.Windows.Forms.Button
    Friend WithEvents lblWeekEndingData As System.Windows.Forms.Label
    Friend WithEvents txtWeekEndingDate As System.Windows.Forms.TextBox
    Friend WithEvents butDisplayAttendance As System.Windows.Forms.Button
    Friend WithEvents lblProcessing As System.Windows.Forms.Label
    Friend WithEvents btnToggleSelection As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdTransactions As Janus.Windows.GridEX.GridEX
    Friend WithEvents chkExpand As System.Windows.Forms.CheckBox
    Friend WithEvents pnTop As Panel
    Friend WithEvents pnBottom As Panel
    Friend WithEvents txtYearWeek As MaskedTextBox
    Friend WithEvents btnCheckAttendances As Button
    Friend WithEvents pnLegend As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents chkShowModifiedNotUploadedOnly As CheckBox
    Friend WithEvents lblReminder As Label
End Class
