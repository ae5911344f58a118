<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalBookingsUpdate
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
        Dim grdChildren_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalBookingsUpdate))
        Dim grdDays_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.butUpdate = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.txtFromWeek = New System.Windows.Forms.TextBox()
        Me.txtToWeek = New System.Windows.Forms.TextBox()
        Me.lblFromWeek = New System.Windows.Forms.Label()
        Me.lblToWeek = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.txtTempleWeek = New System.Windows.Forms.TextBox()
        Me.lblTempateWeek = New System.Windows.Forms.Label()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.lbldateRangeMessage = New System.Windows.Forms.Label()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        Me.lblUpdateMessage = New System.Windows.Forms.Label()
        Me.lblUseWeek_AsTemplate = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.grdDays = New Janus.Windows.GridEX.GridEX()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butUpdate
        '
        Me.butUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdate.Location = New System.Drawing.Point(633, 424)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.Size = New System.Drawing.Size(75, 30)
        Me.butUpdate.TabIndex = 1
        Me.butUpdate.Text = "Update"
        Me.butUpdate.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(12, 12)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(74, 22)
        Me.butSelectAll.TabIndex = 2
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Location = New System.Drawing.Point(669, 350)
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(35, 20)
        Me.txtFromWeek.TabIndex = 3
        '
        'txtToWeek
        '
        Me.txtToWeek.Location = New System.Drawing.Point(668, 380)
        Me.txtToWeek.Name = "txtToWeek"
        Me.txtToWeek.Size = New System.Drawing.Size(36, 20)
        Me.txtToWeek.TabIndex = 4
        '
        'lblFromWeek
        '
        Me.lblFromWeek.AutoSize = True
        Me.lblFromWeek.Location = New System.Drawing.Point(605, 353)
        Me.lblFromWeek.Name = "lblFromWeek"
        Me.lblFromWeek.Size = New System.Drawing.Size(62, 13)
        Me.lblFromWeek.TabIndex = 5
        Me.lblFromWeek.Text = "From Week"
        '
        'lblToWeek
        '
        Me.lblToWeek.AutoSize = True
        Me.lblToWeek.Location = New System.Drawing.Point(605, 383)
        Me.lblToWeek.Name = "lblToWeek"
        Me.lblToWeek.Size = New System.Drawing.Size(52, 13)
        Me.lblToWeek.TabIndex = 6
        Me.lblToWeek.Text = "To Week"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(716, 353)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(56, 13)
        Me.lblFromDate.TabIndex = 7
        Me.lblFromDate.Text = "From Date"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(716, 383)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(52, 13)
        Me.lblToDate.TabIndex = 8
        Me.lblToDate.Text = "To   Date"
        '
        'txtTempleWeek
        '
        Me.txtTempleWeek.Location = New System.Drawing.Point(672, 78)
        Me.txtTempleWeek.Name = "txtTempleWeek"
        Me.txtTempleWeek.Size = New System.Drawing.Size(36, 20)
        Me.txtTempleWeek.TabIndex = 9
        '
        'lblTempateWeek
        '
        Me.lblTempateWeek.AutoSize = True
        Me.lblTempateWeek.Location = New System.Drawing.Point(609, 80)
        Me.lblTempateWeek.Name = "lblTempateWeek"
        Me.lblTempateWeek.Size = New System.Drawing.Size(56, 13)
        Me.lblTempateWeek.TabIndex = 10
        Me.lblTempateWeek.Text = "Week No:"
        '
        'lblDateRange
        '
        Me.lblDateRange.AutoSize = True
        Me.lblDateRange.Location = New System.Drawing.Point(720, 80)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(65, 13)
        Me.lblDateRange.TabIndex = 11
        Me.lblDateRange.Text = "Date Range"
        '
        'lbldateRangeMessage
        '
        Me.lbldateRangeMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldateRangeMessage.Location = New System.Drawing.Point(595, 34)
        Me.lbldateRangeMessage.Name = "lbldateRangeMessage"
        Me.lbldateRangeMessage.Size = New System.Drawing.Size(290, 41)
        Me.lbldateRangeMessage.TabIndex = 12
        Me.lbldateRangeMessage.Text = "Use the booking from this week to be repeated for the selected range of weeks bel" & _
            "ow."
        '
        'butRefresh
        '
        Me.butRefresh.Location = New System.Drawing.Point(633, 104)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(75, 34)
        Me.butRefresh.TabIndex = 15
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'grdChildren
        '
        Me.grdChildren.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        grdChildren_DesignTimeLayout.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = grdChildren_DesignTimeLayout
        Me.grdChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.HideSelection = Janus.Windows.GridEX.HideSelection.WithoutInactiveGridStyle
        Me.grdChildren.Location = New System.Drawing.Point(12, 34)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdChildren.Size = New System.Drawing.Size(577, 497)
        Me.grdChildren.TabIndex = 16
        '
        'lblUpdateMessage
        '
        Me.lblUpdateMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateMessage.Location = New System.Drawing.Point(595, 323)
        Me.lblUpdateMessage.Name = "lblUpdateMessage"
        Me.lblUpdateMessage.Size = New System.Drawing.Size(290, 24)
        Me.lblUpdateMessage.TabIndex = 17
        Me.lblUpdateMessage.Text = "Beginning and Ending Weeks to be Updated"
        '
        'lblUseWeek_AsTemplate
        '
        Me.lblUseWeek_AsTemplate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUseWeek_AsTemplate.Location = New System.Drawing.Point(105, 9)
        Me.lblUseWeek_AsTemplate.Name = "lblUseWeek_AsTemplate"
        Me.lblUseWeek_AsTemplate.Size = New System.Drawing.Size(450, 24)
        Me.lblUseWeek_AsTemplate.TabIndex = 18
        Me.lblUseWeek_AsTemplate.Text = "Use Week XXXX as Template"
        Me.lblUseWeek_AsTemplate.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(612, 508)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(262, 15)
        Me.ProgressBar1.TabIndex = 19
        '
        'lblProcessing
        '
        Me.lblProcessing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.Location = New System.Drawing.Point(612, 484)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(156, 21)
        Me.lblProcessing.TabIndex = 20
        Me.lblProcessing.Text = "Processing . . . "
        Me.lblProcessing.Visible = False
        '
        'grdDays
        '
        grdDays_DesignTimeLayout.LayoutString = resources.GetString("grdDays_DesignTimeLayout.LayoutString")
        Me.grdDays.DesignTimeLayout = grdDays_DesignTimeLayout
        Me.grdDays.GroupByBoxVisible = False
        Me.grdDays.Location = New System.Drawing.Point(598, 166)
        Me.grdDays.Name = "grdDays"
        Me.grdDays.Size = New System.Drawing.Size(276, 141)
        Me.grdDays.TabIndex = 21
        '
        'frmGlobalBookingsUpdate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 543)
        Me.Controls.Add(Me.grdDays)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblUseWeek_AsTemplate)
        Me.Controls.Add(Me.lblUpdateMessage)
        Me.Controls.Add(Me.grdChildren)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.lbldateRangeMessage)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.lblTempateWeek)
        Me.Controls.Add(Me.txtTempleWeek)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblToWeek)
        Me.Controls.Add(Me.lblFromWeek)
        Me.Controls.Add(Me.txtToWeek)
        Me.Controls.Add(Me.txtFromWeek)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butUpdate)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmGlobalBookingsUpdate"
        Me.Text = "Global Bookings Update"
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butUpdate As System.Windows.Forms.Button
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents txtFromWeek As System.Windows.Forms.TextBox
    Friend WithEvents txtToWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblFromWeek As System.Windows.Forms.Label
    Friend WithEvents lblToWeek As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents txtTempleWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblTempateWeek As System.Windows.Forms.Label
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents lbldateRangeMessage As System.Windows.Forms.Label
    Friend WithEvents butRefresh As System.Windows.Forms.Button
    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblUpdateMessage As System.Windows.Forms.Label
    Friend WithEvents lblUseWeek_AsTemplate As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProcessing As System.Windows.Forms.Label
    Friend WithEvents grdDays As Janus.Windows.GridEX.GridEX
End Class
