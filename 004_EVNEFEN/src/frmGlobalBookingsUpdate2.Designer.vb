<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalBookingsUpdate2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalBookingsUpdate2))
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
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdDays
        '
        grdDays_DesignTimeLayout.LayoutString = resources.GetString("grdDays_DesignTimeLayout.LayoutString")
        Me.grdDays.DesignTimeLayout = grdDays_DesignTimeLayout
        Me.grdDays.GroupByBoxVisible = False
        Me.grdDays.Location = New System.Drawing.Point(595, 165)
        Me.grdDays.Name = "grdDays"
        Me.grdDays.Size = New System.Drawing.Size(276, 141)
        Me.grdDays.TabIndex = 40
        '
        'lblProcessing
        '
        Me.lblProcessing.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcessing.Location = New System.Drawing.Point(609, 483)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(262, 21)
        Me.lblProcessing.TabIndex = 39
        Me.lblProcessing.Text = "Processing . . . "
        Me.lblProcessing.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(609, 507)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(262, 15)
        Me.ProgressBar1.TabIndex = 38
        '
        'lblUpdateMessage
        '
        Me.lblUpdateMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdateMessage.Location = New System.Drawing.Point(592, 322)
        Me.lblUpdateMessage.Name = "lblUpdateMessage"
        Me.lblUpdateMessage.Size = New System.Drawing.Size(290, 24)
        Me.lblUpdateMessage.TabIndex = 36
        Me.lblUpdateMessage.Text = "Beginning and Ending Weeks to be Updated"
        '
        'grdChildren
        '
        Me.grdChildren.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        grdChildren_DesignTimeLayout.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = grdChildren_DesignTimeLayout
        Me.grdChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.grdChildren.Location = New System.Drawing.Point(9, 33)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdChildren.Size = New System.Drawing.Size(577, 497)
        Me.grdChildren.TabIndex = 35
        '
        'lbldateRangeMessage
        '
        Me.lbldateRangeMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldateRangeMessage.Location = New System.Drawing.Point(592, 33)
        Me.lbldateRangeMessage.Name = "lbldateRangeMessage"
        Me.lbldateRangeMessage.Size = New System.Drawing.Size(290, 41)
        Me.lbldateRangeMessage.TabIndex = 33
        Me.lbldateRangeMessage.Text = "Update Bookings from Booking Template."
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(713, 382)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(52, 13)
        Me.lblToDate.TabIndex = 29
        Me.lblToDate.Text = "To   Date"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(713, 352)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(56, 13)
        Me.lblFromDate.TabIndex = 28
        Me.lblFromDate.Text = "From Date"
        '
        'lblToWeek
        '
        Me.lblToWeek.AutoSize = True
        Me.lblToWeek.Location = New System.Drawing.Point(602, 382)
        Me.lblToWeek.Name = "lblToWeek"
        Me.lblToWeek.Size = New System.Drawing.Size(52, 13)
        Me.lblToWeek.TabIndex = 27
        Me.lblToWeek.Text = "To Week"
        '
        'lblFromWeek
        '
        Me.lblFromWeek.AutoSize = True
        Me.lblFromWeek.Location = New System.Drawing.Point(602, 352)
        Me.lblFromWeek.Name = "lblFromWeek"
        Me.lblFromWeek.Size = New System.Drawing.Size(62, 13)
        Me.lblFromWeek.TabIndex = 26
        Me.lblFromWeek.Text = "From Week"
        '
        'txtToWeek
        '
        Me.txtToWeek.Location = New System.Drawing.Point(665, 379)
        Me.txtToWeek.Name = "txtToWeek"
        Me.txtToWeek.Size = New System.Drawing.Size(36, 20)
        Me.txtToWeek.TabIndex = 25
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Location = New System.Drawing.Point(666, 349)
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(35, 20)
        Me.txtFromWeek.TabIndex = 24
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(9, 11)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(74, 22)
        Me.butSelectAll.TabIndex = 23
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'butUpdate
        '
        Me.butUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdate.Location = New System.Drawing.Point(630, 423)
        Me.butUpdate.Name = "butUpdate"
        Me.butUpdate.Size = New System.Drawing.Size(75, 30)
        Me.butUpdate.TabIndex = 22
        Me.butUpdate.Text = "Update"
        Me.butUpdate.UseVisualStyleBackColor = True
        '
        'frmGlobalBookingsUpdate2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 549)
        Me.Controls.Add(Me.grdDays)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lblUpdateMessage)
        Me.Controls.Add(Me.grdChildren)
        Me.Controls.Add(Me.lbldateRangeMessage)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblToWeek)
        Me.Controls.Add(Me.lblFromWeek)
        Me.Controls.Add(Me.txtToWeek)
        Me.Controls.Add(Me.txtFromWeek)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butUpdate)
        Me.Name = "frmGlobalBookingsUpdate2"
        Me.Text = "Global Bookings Update (old)"
        CType(Me.grdDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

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
End Class
