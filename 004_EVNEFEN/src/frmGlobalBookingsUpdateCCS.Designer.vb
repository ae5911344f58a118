<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalBookingsUpdateCCS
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
        Dim grdDays_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalBookingsUpdateCCS))
        Dim grdChildren_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.grdDays = New Janus.Windows.GridEX.GridEX()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblUpdateMessage = New System.Windows.Forms.Label()
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        Me.lbldateRangeMessage = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToWeek = New System.Windows.Forms.Label()
        Me.lblFromWeek = New System.Windows.Forms.Label()
        Me.txtToWeek = New System.Windows.Forms.TextBox()
        Me.txtFromWeek = New System.Windows.Forms.TextBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.butUpdate = New System.Windows.Forms.Button()
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.butRemove = New System.Windows.Forms.Button()
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdDays
        '
        grdDays_DesignTimeLayout.LayoutString = resources.GetString("grdDays_DesignTimeLayout.LayoutString")
        Me.grdDays.DesignTimeLayout = grdDays_DesignTimeLayout
        Me.grdDays.GroupByBoxVisible = False
        Me.grdDays.Location = New System.Drawing.Point(589, 157)
        Me.grdDays.Name = "grdDays"
        Me.grdDays.Size = New System.Drawing.Size(276, 141)
        Me.grdDays.TabIndex = 54
        Me.grdDays.UseWaitCursor = True
        '
        'lblProcessing
        '
        Me.lblProcessing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.Location = New System.Drawing.Point(603, 475)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(262, 21)
        Me.lblProcessing.TabIndex = 53
        Me.lblProcessing.Text = "Processing . . . "
        Me.lblProcessing.UseWaitCursor = True
        Me.lblProcessing.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(603, 499)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(262, 15)
        Me.ProgressBar1.TabIndex = 52
        Me.ProgressBar1.UseWaitCursor = True
        '
        'lblUpdateMessage
        '
        Me.lblUpdateMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateMessage.Location = New System.Drawing.Point(586, 314)
        Me.lblUpdateMessage.Name = "lblUpdateMessage"
        Me.lblUpdateMessage.Size = New System.Drawing.Size(290, 24)
        Me.lblUpdateMessage.TabIndex = 51
        Me.lblUpdateMessage.Text = "Beginning and Ending Weeks to be Updated"
        Me.lblUpdateMessage.UseWaitCursor = True
        '
        'grdChildren
        '
        Me.grdChildren.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        grdChildren_DesignTimeLayout.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = grdChildren_DesignTimeLayout
        Me.grdChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdChildren.Location = New System.Drawing.Point(3, 25)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdChildren.Size = New System.Drawing.Size(577, 497)
        Me.grdChildren.TabIndex = 50
        Me.grdChildren.UseWaitCursor = True
        '
        'lbldateRangeMessage
        '
        Me.lbldateRangeMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldateRangeMessage.Location = New System.Drawing.Point(586, 25)
        Me.lbldateRangeMessage.Name = "lbldateRangeMessage"
        Me.lbldateRangeMessage.Size = New System.Drawing.Size(290, 41)
        Me.lbldateRangeMessage.TabIndex = 49
        Me.lbldateRangeMessage.Text = "Update Bookings from Booking Template."
        Me.lbldateRangeMessage.UseWaitCursor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(702, 369)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(52, 13)
        Me.lblToDate.TabIndex = 48
        Me.lblToDate.Text = "To   Date"
        Me.lblToDate.UseWaitCursor = True
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(702, 339)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(56, 13)
        Me.lblFromDate.TabIndex = 47
        Me.lblFromDate.Text = "From Date"
        Me.lblFromDate.UseWaitCursor = True
        '
        'lblToWeek
        '
        Me.lblToWeek.AutoSize = True
        Me.lblToWeek.Location = New System.Drawing.Point(591, 369)
        Me.lblToWeek.Name = "lblToWeek"
        Me.lblToWeek.Size = New System.Drawing.Size(52, 13)
        Me.lblToWeek.TabIndex = 46
        Me.lblToWeek.Text = "To Week"
        Me.lblToWeek.UseWaitCursor = True
        '
        'lblFromWeek
        '
        Me.lblFromWeek.AutoSize = True
        Me.lblFromWeek.Location = New System.Drawing.Point(591, 339)
        Me.lblFromWeek.Name = "lblFromWeek"
        Me.lblFromWeek.Size = New System.Drawing.Size(62, 13)
        Me.lblFromWeek.TabIndex = 45
        Me.lblFromWeek.Text = "From Week"
        Me.lblFromWeek.UseWaitCursor = True
        '
        'txtToWeek
        '
        Me.txtToWeek.Location = New System.Drawing.Point(659, 371)
        Me.txtToWeek.Name = "txtToWeek"
        Me.txtToWeek.Size = New System.Drawing.Size(36, 20)
        Me.txtToWeek.TabIndex = 44
        Me.txtToWeek.UseWaitCursor = True
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Location = New System.Drawing.Point(660, 341)
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(35, 20)
        Me.txtFromWeek.TabIndex = 43
        Me.txtFromWeek.UseWaitCursor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(3, 3)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(74, 22)
        Me.butSelectAll.TabIndex = 42
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        Me.butSelectAll.UseWaitCursor = True
        '
        'butUpdate
        '
        Me.butUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdate.Location = New System.Drawing.Point(624, 415)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.Size = New System.Drawing.Size(75, 30)
        Me.butUpdate.TabIndex = 41
        Me.butUpdate.Text = "Update"
        Me.butUpdate.UseVisualStyleBackColor = True
        Me.butUpdate.UseWaitCursor = True
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.butRemove)
        Me.pnMain.Controls.Add(Me.ProgressBar2)
        Me.pnMain.Controls.Add(Me.butSelectAll)
        Me.pnMain.Controls.Add(Me.grdDays)
        Me.pnMain.Controls.Add(Me.butUpdate)
        Me.pnMain.Controls.Add(Me.lblProcessing)
        Me.pnMain.Controls.Add(Me.txtFromWeek)
        Me.pnMain.Controls.Add(Me.ProgressBar1)
        Me.pnMain.Controls.Add(Me.txtToWeek)
        Me.pnMain.Controls.Add(Me.lblUpdateMessage)
        Me.pnMain.Controls.Add(Me.lblFromWeek)
        Me.pnMain.Controls.Add(Me.grdChildren)
        Me.pnMain.Controls.Add(Me.lblToWeek)
        Me.pnMain.Controls.Add(Me.lbldateRangeMessage)
        Me.pnMain.Controls.Add(Me.lblFromDate)
        Me.pnMain.Controls.Add(Me.lblToDate)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Enabled = False
        Me.pnMain.Location = New System.Drawing.Point(5, 5)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(889, 551)
        Me.pnMain.TabIndex = 55
        Me.pnMain.UseWaitCursor = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(606, 69)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(259, 24)
        Me.ProgressBar2.TabIndex = 55
        Me.ProgressBar2.UseWaitCursor = True
        '
        'butRemove
        '
        Me.butRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemove.Location = New System.Drawing.Point(759, 415)
        Me.butRemove.Name = "butRemove"
        Me.butRemove.Size = New System.Drawing.Size(75, 30)
        Me.butRemove.TabIndex = 56
        Me.butRemove.Text = "Remove"
        Me.butRemove.UseVisualStyleBackColor = True
        '
        'frmGlobalBookingsUpdateCCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(899, 561)
        Me.Controls.Add(Me.pnMain)
        Me.Name = "frmGlobalBookingsUpdateCCS"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Text = "Global Bookings Update CCS"
        Me.UseWaitCursor = True
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdDays As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblProcessing As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblUpdateMessage As Label
    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
    Friend WithEvents lbldateRangeMessage As Label
    Friend WithEvents lblToDate As Label
    Friend WithEvents lblFromDate As Label
    Friend WithEvents lblToWeek As Label
    Friend WithEvents lblFromWeek As Label
    Friend WithEvents txtToWeek As TextBox
    Friend WithEvents txtFromWeek As TextBox
    Friend WithEvents butSelectAll As Button
    Friend WithEvents butUpdate As Button
    Friend WithEvents pnMain As Panel
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents butRemove As Button
End Class
