<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeekAttendanceFromServer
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
        Me.grdBookings = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.lblYearWeek = New System.Windows.Forms.Label()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.lblWeekDates = New System.Windows.Forms.Label()
        Me.lblPending = New System.Windows.Forms.Label()
        Me.pnButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSaveTimes = New System.Windows.Forms.Button()
        Me.btnRemoveSignIn = New System.Windows.Forms.Button()
        Me.btnRemoveSignOut = New System.Windows.Forms.Button()
        Me.btnRemoveAbsence = New System.Windows.Forms.Button()
        Me.btnDownload = New System.Windows.Forms.Button()
        Me.btnUpload = New System.Windows.Forms.Button()
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdBookings
        '
        Me.grdBookings.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBookings.GroupByBoxVisible = False
        Me.grdBookings.Location = New System.Drawing.Point(0, 0)
        Me.grdBookings.Name = "grdBookings"
        Me.grdBookings.Size = New System.Drawing.Size(400, 300)
        Me.grdBookings.TabIndex = 0
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblYearWeek)
        Me.pnTop.Controls.Add(Me.btnPrevious)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.btnNext)
        Me.pnTop.Controls.Add(Me.btnRefresh)
        Me.pnTop.Controls.Add(Me.lblWeekDates)
        Me.pnTop.Controls.Add(Me.lblPending)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1000, 40)
        Me.pnTop.TabIndex = 1
        '
        'lblYearWeek
        '
        Me.lblYearWeek.AutoSize = True
        Me.lblYearWeek.Location = New System.Drawing.Point(10, 12)
        Me.lblYearWeek.Name = "lblYearWeek"
        Me.lblYearWeek.TabIndex = 2
        Me.lblYearWeek.Text = "Week No:"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(75, 6)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(35, 27)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(115, 8)
        Me.txtYearWeek.MaxLength = 4
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(60, 23)
        Me.txtYearWeek.TabIndex = 4
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(180, 6)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(35, 27)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(225, 6)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 27)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "Show"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'lblWeekDates
        '
        Me.lblWeekDates.AutoSize = True
        Me.lblWeekDates.Location = New System.Drawing.Point(325, 12)
        Me.lblWeekDates.Name = "lblWeekDates"
        Me.lblWeekDates.TabIndex = 7
        Me.lblWeekDates.Text = ""
        '
        'lblPending
        '
        Me.lblPending.AutoSize = True
        Me.lblPending.ForeColor = System.Drawing.Color.DarkRed
        Me.lblPending.Location = New System.Drawing.Point(560, 12)
        Me.lblPending.Name = "lblPending"
        Me.lblPending.TabIndex = 8
        Me.lblPending.Text = "There are changes waiting to be downloaded."
        Me.lblPending.Visible = False
        '
        'pnButtons
        '
        Me.pnButtons.Controls.Add(Me.btnSaveTimes)
        Me.pnButtons.Controls.Add(Me.btnRemoveSignIn)
        Me.pnButtons.Controls.Add(Me.btnRemoveSignOut)
        Me.pnButtons.Controls.Add(Me.btnRemoveAbsence)
        Me.pnButtons.Controls.Add(Me.btnDownload)
        Me.pnButtons.Controls.Add(Me.btnUpload)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 524)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(1000, 36)
        Me.pnButtons.TabIndex = 9
        '
        'btnSaveTimes
        '
        Me.btnSaveTimes.Location = New System.Drawing.Point(3, 3)
        Me.btnSaveTimes.Name = "btnSaveTimes"
        Me.btnSaveTimes.Size = New System.Drawing.Size(120, 27)
        Me.btnSaveTimes.TabIndex = 10
        Me.btnSaveTimes.Text = "Save Times"
        Me.btnSaveTimes.UseVisualStyleBackColor = True
        '
        'btnRemoveSignIn
        '
        Me.btnRemoveSignIn.Location = New System.Drawing.Point(129, 3)
        Me.btnRemoveSignIn.Name = "btnRemoveSignIn"
        Me.btnRemoveSignIn.Size = New System.Drawing.Size(130, 27)
        Me.btnRemoveSignIn.TabIndex = 11
        Me.btnRemoveSignIn.Text = "Remove Sign In"
        Me.btnRemoveSignIn.UseVisualStyleBackColor = True
        '
        'btnRemoveSignOut
        '
        Me.btnRemoveSignOut.Location = New System.Drawing.Point(265, 3)
        Me.btnRemoveSignOut.Name = "btnRemoveSignOut"
        Me.btnRemoveSignOut.Size = New System.Drawing.Size(130, 27)
        Me.btnRemoveSignOut.TabIndex = 12
        Me.btnRemoveSignOut.Text = "Remove Sign Out"
        Me.btnRemoveSignOut.UseVisualStyleBackColor = True
        '
        'btnRemoveAbsence
        '
        Me.btnRemoveAbsence.Location = New System.Drawing.Point(401, 3)
        Me.btnRemoveAbsence.Name = "btnRemoveAbsence"
        Me.btnRemoveAbsence.Size = New System.Drawing.Size(130, 27)
        Me.btnRemoveAbsence.TabIndex = 13
        Me.btnRemoveAbsence.Text = "Remove Absence"
        Me.btnRemoveAbsence.UseVisualStyleBackColor = True
        '
        'btnDownload
        '
        Me.btnDownload.Location = New System.Drawing.Point(537, 3)
        Me.btnDownload.Name = "btnDownload"
        Me.btnDownload.Size = New System.Drawing.Size(120, 27)
        Me.btnDownload.TabIndex = 14
        Me.btnDownload.Text = "Download"
        Me.btnDownload.UseVisualStyleBackColor = True
        '
        'btnUpload
        '
        Me.btnUpload.Location = New System.Drawing.Point(663, 3)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(120, 27)
        Me.btnUpload.TabIndex = 15
        Me.btnUpload.Text = "Upload"
        Me.btnUpload.UseVisualStyleBackColor = True
        '
        'frmWeekAttendanceFromServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 560)
        Me.Controls.Add(Me.grdBookings)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmWeekAttendanceFromServer"
        Me.Text = "Booking List"
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.pnButtons.PerformLayout()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdBookings As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents lblYearWeek As System.Windows.Forms.Label
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents txtYearWeek As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents lblWeekDates As System.Windows.Forms.Label
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents pnButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSaveTimes As System.Windows.Forms.Button
    Friend WithEvents btnRemoveSignIn As System.Windows.Forms.Button
    Friend WithEvents btnRemoveSignOut As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAbsence As System.Windows.Forms.Button
    Friend WithEvents btnDownload As System.Windows.Forms.Button
    Friend WithEvents btnUpload As System.Windows.Forms.Button
End Class
