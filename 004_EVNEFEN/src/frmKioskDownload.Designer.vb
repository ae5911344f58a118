<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskDownload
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
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblYearWeek = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lstLog = New System.Windows.Forms.ListBox()
        Me.pgbProgress = New System.Windows.Forms.ProgressBar()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.lblProgressStats = New System.Windows.Forms.Label()
        Me.chkSaveSignatures = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(173, 81)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(121, 29)
        Me.btnStart.TabIndex = 0
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblYearWeek
        '
        Me.lblYearWeek.AutoSize = True
        Me.lblYearWeek.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearWeek.Location = New System.Drawing.Point(115, 16)
        Me.lblYearWeek.Name = "lblYearWeek"
        Me.lblYearWeek.Size = New System.Drawing.Size(128, 21)
        Me.lblYearWeek.TabIndex = 12
        Me.lblYearWeek.Text = "Enter Year Week"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(366, 16)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(72, 21)
        Me.lblWeekEndingDate.TabIndex = 14
        Me.lblWeekEndingDate.Text = "YW Date"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lstLog)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 145)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(575, 422)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Log"
        '
        'lstLog
        '
        Me.lstLog.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstLog.FormattingEnabled = True
        Me.lstLog.HorizontalScrollbar = True
        Me.lstLog.Location = New System.Drawing.Point(6, 19)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(561, 394)
        Me.lstLog.TabIndex = 0
        '
        'pgbProgress
        '
        Me.pgbProgress.Location = New System.Drawing.Point(12, 129)
        Me.pgbProgress.MarqueeAnimationSpeed = 0
        Me.pgbProgress.Name = "pgbProgress"
        Me.pgbProgress.Size = New System.Drawing.Size(575, 10)
        Me.pgbProgress.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pgbProgress.TabIndex = 17
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(300, 81)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(121, 29)
        Me.btnCancel.TabIndex = 19
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        Me.btnCancel.Visible = False
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtYearWeek.Location = New System.Drawing.Point(249, 16)
        Me.txtYearWeek.Mask = "0 0 0 0"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtYearWeek.Size = New System.Drawing.Size(100, 23)
        Me.txtYearWeek.TabIndex = 20
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblProgressStats
        '
        Me.lblProgressStats.Location = New System.Drawing.Point(467, 114)
        Me.lblProgressStats.Name = "lblProgressStats"
        Me.lblProgressStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProgressStats.Size = New System.Drawing.Size(120, 12)
        Me.lblProgressStats.TabIndex = 22
        Me.lblProgressStats.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSaveSignatures
        '
        Me.chkSaveSignatures.AutoSize = True
        Me.chkSaveSignatures.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveSignatures.Location = New System.Drawing.Point(103, 46)
        Me.chkSaveSignatures.Name = "chkSaveSignatures"
        Me.chkSaveSignatures.Size = New System.Drawing.Size(369, 25)
        Me.chkSaveSignatures.TabIndex = 23
        Me.chkSaveSignatures.Text = "Save the signatures locally for report purposes"
        Me.chkSaveSignatures.UseVisualStyleBackColor = True
        '
        'frmKioskDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(597, 590)
        Me.Controls.Add(Me.chkSaveSignatures)
        Me.Controls.Add(Me.lblProgressStats)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.pgbProgress)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.lblYearWeek)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKioskDownload"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KM Kiosk - Download"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnStart As Button
    Friend WithEvents lblYearWeek As Label
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents pgbProgress As ProgressBar
    Friend WithEvents lstLog As ListBox
    Friend WithEvents btnCancel As Button
    Friend WithEvents txtYearWeek As MaskedTextBox
    Friend WithEvents lblProgressStats As Label
    Friend WithEvents chkSaveSignatures As CheckBox
End Class
