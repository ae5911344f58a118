<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskAttendanceReport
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
        Me.btnWeeklyAttendance = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnUnselectAllClasses = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lsbClasses = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkFeeGeneratedOnly = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.SuspendLayout
        '
        'btnWeeklyAttendance
        '
        Me.btnWeeklyAttendance.BackColor = System.Drawing.Color.SkyBlue
        Me.btnWeeklyAttendance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWeeklyAttendance.Font = New System.Drawing.Font("Segoe UI Semibold", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnWeeklyAttendance.Location = New System.Drawing.Point(69, 225)
        Me.btnWeeklyAttendance.Name = "btnWeeklyAttendance"
        Me.btnWeeklyAttendance.Size = New System.Drawing.Size(234, 31)
        Me.btnWeeklyAttendance.TabIndex = 1
        Me.btnWeeklyAttendance.Text = "View Report"
        Me.btnWeeklyAttendance.UseVisualStyleBackColor = false
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(165, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Year Week:"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txtYearWeek.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.txtYearWeek.Location = New System.Drawing.Point(139, 29)
        Me.txtYearWeek.Mask = "0 0 0 0"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(128, 25)
        Me.txtYearWeek.TabIndex = 3
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtYearWeek.ValidatingType = GetType(Integer)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(13, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(381, 299)
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkFeeGeneratedOnly)
        Me.TabPage1.Controls.Add(Me.btnUnselectAllClasses)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.lsbClasses)
        Me.TabPage1.Controls.Add(Me.btnWeeklyAttendance)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(373, 269)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Weekly Attendance"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'btnUnselectAllClasses
        '
        Me.btnUnselectAllClasses.Location = New System.Drawing.Point(246, 5)
        Me.btnUnselectAllClasses.Name = "btnUnselectAllClasses"
        Me.btnUnselectAllClasses.Size = New System.Drawing.Size(111, 23)
        Me.btnUnselectAllClasses.TabIndex = 4
        Me.btnUnselectAllClasses.Text = "Unselect All"
        Me.btnUnselectAllClasses.UseVisualStyleBackColor = true
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(133, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Filter by the classes:"
        '
        'lsbClasses
        '
        Me.lsbClasses.FormattingEnabled = true
        Me.lsbClasses.ItemHeight = 17
        Me.lsbClasses.Location = New System.Drawing.Point(15, 31)
        Me.lsbClasses.Name = "lsbClasses"
        Me.lsbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lsbClasses.Size = New System.Drawing.Size(341, 157)
        Me.lsbClasses.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(13, 374)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(377, 54)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Remember to download the last changes from Kiosk before generate the report."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkFeeGeneratedOnly
        '
        Me.chkFeeGeneratedOnly.AutoSize = true
        Me.chkFeeGeneratedOnly.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkFeeGeneratedOnly.Location = New System.Drawing.Point(15, 194)
        Me.chkFeeGeneratedOnly.Name = "chkFeeGeneratedOnly"
        Me.chkFeeGeneratedOnly.Size = New System.Drawing.Size(209, 21)
        Me.chkFeeGeneratedOnly.TabIndex = 5
        Me.chkFeeGeneratedOnly.Text = "Filter by Generated Fees Only"
        Me.chkFeeGeneratedOnly.UseVisualStyleBackColor = true
        '
        'frmKioskAttendanceReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 441)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frmKioskAttendanceReport"
        Me.ShowIcon = false
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kiosk Reports"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Friend WithEvents btnWeeklyAttendance As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtYearWeek As System.Windows.Forms.MaskedTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lsbClasses As System.Windows.Forms.ListBox
    Friend WithEvents btnUnselectAllClasses As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents chkFeeGeneratedOnly As CheckBox
End Class
