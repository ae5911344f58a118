<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskUpload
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
        Me.lstLog = New System.Windows.Forms.ListBox()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.lblYearWeek = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.lblWeekDates = New System.Windows.Forms.Label()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstLog
        '
        Me.lstLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLog.IntegralHeight = False
        Me.lstLog.Location = New System.Drawing.Point(0, 44)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(560, 356)
        Me.lstLog.TabIndex = 0
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblYearWeek)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.lblWeekDates)
        Me.pnTop.Controls.Add(Me.btnStart)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(560, 44)
        Me.pnTop.TabIndex = 1
        '
        'lblYearWeek
        '
        Me.lblYearWeek.AutoSize = True
        Me.lblYearWeek.Location = New System.Drawing.Point(10, 13)
        Me.lblYearWeek.Name = "lblYearWeek"
        Me.lblYearWeek.TabIndex = 2
        Me.lblYearWeek.Text = "Week No:"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(80, 9)
        Me.txtYearWeek.MaxLength = 4
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(60, 23)
        Me.txtYearWeek.TabIndex = 3
        '
        'lblWeekDates
        '
        Me.lblWeekDates.AutoSize = True
        Me.lblWeekDates.Location = New System.Drawing.Point(150, 13)
        Me.lblWeekDates.Name = "lblWeekDates"
        Me.lblWeekDates.TabIndex = 4
        Me.lblWeekDates.Text = ""
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(420, 7)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(120, 27)
        Me.btnStart.TabIndex = 5
        Me.btnStart.Text = "Upload"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'frmKioskUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmKioskUpload"
        Me.Text = "Kiosk - Upload Bookings"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents lblYearWeek As System.Windows.Forms.Label
    Friend WithEvents txtYearWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekDates As System.Windows.Forms.Label
    Friend WithEvents btnStart As System.Windows.Forms.Button
End Class
