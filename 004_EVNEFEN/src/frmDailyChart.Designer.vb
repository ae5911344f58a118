<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDailyChart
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
        Me.lblFromWeek = New System.Windows.Forms.Label()
        Me.txtFromWeek = New System.Windows.Forms.TextBox()
        Me.lblToWeek = New System.Windows.Forms.Label()
        Me.txtToWeek = New System.Windows.Forms.TextBox()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.lblAttended = New System.Windows.Forms.Label()
        Me.lblAbsent = New System.Windows.Forms.Label()
        Me.pnlChart = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'lblFromWeek
        '
        Me.lblFromWeek.AutoSize = True
        Me.lblFromWeek.Location = New System.Drawing.Point(12, 15)
        Me.lblFromWeek.Name = "lblFromWeek"
        Me.lblFromWeek.Size = New System.Drawing.Size(61, 13)
        Me.lblFromWeek.TabIndex = 0
        Me.lblFromWeek.Text = "From Week:"
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Location = New System.Drawing.Point(79, 12)
        Me.txtFromWeek.MaxLength = 4
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(50, 20)
        Me.txtFromWeek.TabIndex = 1
        '
        'lblToWeek
        '
        Me.lblToWeek.AutoSize = True
        Me.lblToWeek.Location = New System.Drawing.Point(145, 15)
        Me.lblToWeek.Name = "lblToWeek"
        Me.lblToWeek.Size = New System.Drawing.Size(51, 13)
        Me.lblToWeek.TabIndex = 2
        Me.lblToWeek.Text = "To Week:"
        '
        'txtToWeek
        '
        Me.txtToWeek.Location = New System.Drawing.Point(202, 12)
        Me.txtToWeek.MaxLength = 4
        Me.txtToWeek.Name = "txtToWeek"
        Me.txtToWeek.Size = New System.Drawing.Size(50, 20)
        Me.txtToWeek.TabIndex = 3
        '
        'lblDateRange
        '
        Me.lblDateRange.AutoSize = True
        Me.lblDateRange.Location = New System.Drawing.Point(360, 15)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(0, 13)
        Me.lblDateRange.TabIndex = 5
        '
        'butDisplay
        '
        Me.butDisplay.Location = New System.Drawing.Point(268, 10)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(75, 23)
        Me.butDisplay.TabIndex = 4
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'lblAttended
        '
        Me.lblAttended.AutoSize = True
        Me.lblAttended.BackColor = System.Drawing.Color.SteelBlue
        Me.lblAttended.ForeColor = System.Drawing.Color.White
        Me.lblAttended.Location = New System.Drawing.Point(700, 15)
        Me.lblAttended.Name = "lblAttended"
        Me.lblAttended.Size = New System.Drawing.Size(49, 13)
        Me.lblAttended.TabIndex = 6
        Me.lblAttended.Text = "Attended"
        '
        'lblAbsent
        '
        Me.lblAbsent.AutoSize = True
        Me.lblAbsent.BackColor = System.Drawing.Color.Orange
        Me.lblAbsent.Location = New System.Drawing.Point(760, 15)
        Me.lblAbsent.Name = "lblAbsent"
        Me.lblAbsent.Size = New System.Drawing.Size(40, 13)
        Me.lblAbsent.TabIndex = 7
        Me.lblAbsent.Text = "Absent"
        '
        'pnlChart
        '
        Me.pnlChart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlChart.BackColor = System.Drawing.Color.White
        Me.pnlChart.Location = New System.Drawing.Point(12, 42)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(860, 400)
        Me.pnlChart.TabIndex = 8
        '
        'frmDailyChart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 454)
        Me.Controls.Add(Me.lblFromWeek)
        Me.Controls.Add(Me.txtFromWeek)
        Me.Controls.Add(Me.lblToWeek)
        Me.Controls.Add(Me.txtToWeek)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.lblAttended)
        Me.Controls.Add(Me.lblAbsent)
        Me.Controls.Add(Me.pnlChart)
        Me.Name = "frmDailyChart"
        Me.Text = "Daily Chart"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFromWeek As System.Windows.Forms.Label
    Friend WithEvents txtFromWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblToWeek As System.Windows.Forms.Label
    Friend WithEvents txtToWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents butDisplay As System.Windows.Forms.Button
    Friend WithEvents lblAttended As System.Windows.Forms.Label
    Friend WithEvents lblAbsent As System.Windows.Forms.Label
    Friend WithEvents pnlChart As System.Windows.Forms.Panel
End Class
