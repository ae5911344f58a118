<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAutoReports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.butStart = New System.Windows.Forms.Button()
        Me.lblBookingReport = New System.Windows.Forms.Label()
        Me.chkBookingReport = New System.Windows.Forms.CheckBox()
        Me.chkTeachersRoll = New System.Windows.Forms.CheckBox()
        Me.lblTeachersRoll = New System.Windows.Forms.Label()
        Me.lblBirthdayReport = New System.Windows.Forms.Label()
        Me.chkBirthdayReportByAge = New System.Windows.Forms.CheckBox()
        Me.lblEmergencyList = New System.Windows.Forms.Label()
        Me.chkChildandGuardian = New System.Windows.Forms.CheckBox()
        Me.lblChildandGuardian = New System.Windows.Forms.Label()
        Me.chkEmergencyList = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(45, 9)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEndingDate.TabIndex = 59
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(97, 29)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo.TabIndex = 58
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Week No"
        '
        'butStart
        '
        Me.butStart.Location = New System.Drawing.Point(40, 219)
        Me.butStart.Name = "butStart"
        Me.butStart.Size = New System.Drawing.Size(162, 33)
        Me.butStart.TabIndex = 60
        Me.butStart.Text = "Start"
        Me.butStart.UseVisualStyleBackColor = True
        '
        'lblBookingReport
        '
        Me.lblBookingReport.AutoSize = True
        Me.lblBookingReport.Location = New System.Drawing.Point(39, 72)
        Me.lblBookingReport.Name = "lblBookingReport"
        Me.lblBookingReport.Size = New System.Drawing.Size(81, 13)
        Me.lblBookingReport.TabIndex = 61
        Me.lblBookingReport.Text = "Booking Report"
        '
        'chkBookingReport
        '
        Me.chkBookingReport.AutoSize = True
        Me.chkBookingReport.Location = New System.Drawing.Point(170, 72)
        Me.chkBookingReport.Name = "chkBookingReport"
        Me.chkBookingReport.Size = New System.Drawing.Size(44, 17)
        Me.chkBookingReport.TabIndex = 62
        Me.chkBookingReport.Text = "Yes"
        Me.chkBookingReport.UseVisualStyleBackColor = True
        '
        'chkTeachersRoll
        '
        Me.chkTeachersRoll.AutoSize = True
        Me.chkTeachersRoll.Location = New System.Drawing.Point(170, 99)
        Me.chkTeachersRoll.Name = "chkTeachersRoll"
        Me.chkTeachersRoll.Size = New System.Drawing.Size(44, 17)
        Me.chkTeachersRoll.TabIndex = 63
        Me.chkTeachersRoll.Text = "Yes"
        Me.chkTeachersRoll.UseVisualStyleBackColor = True
        '
        'lblTeachersRoll
        '
        Me.lblTeachersRoll.AutoSize = True
        Me.lblTeachersRoll.Location = New System.Drawing.Point(39, 99)
        Me.lblTeachersRoll.Name = "lblTeachersRoll"
        Me.lblTeachersRoll.Size = New System.Drawing.Size(73, 13)
        Me.lblTeachersRoll.TabIndex = 64
        Me.lblTeachersRoll.Text = "Teachers Roll"
        '
        'lblBirthdayReport
        '
        Me.lblBirthdayReport.AutoSize = True
        Me.lblBirthdayReport.Location = New System.Drawing.Point(39, 127)
        Me.lblBirthdayReport.Name = "lblBirthdayReport"
        Me.lblBirthdayReport.Size = New System.Drawing.Size(123, 13)
        Me.lblBirthdayReport.TabIndex = 66
        Me.lblBirthdayReport.Text = "Birthday Report - By Age"
        '
        'chkBirthdayReportByAge
        '
        Me.chkBirthdayReportByAge.AutoSize = True
        Me.chkBirthdayReportByAge.Location = New System.Drawing.Point(170, 127)
        Me.chkBirthdayReportByAge.Name = "chkBirthdayReportByAge"
        Me.chkBirthdayReportByAge.Size = New System.Drawing.Size(44, 17)
        Me.chkBirthdayReportByAge.TabIndex = 65
        Me.chkBirthdayReportByAge.Text = "Yes"
        Me.chkBirthdayReportByAge.UseVisualStyleBackColor = True
        '
        'lblEmergencyList
        '
        Me.lblEmergencyList.AutoSize = True
        Me.lblEmergencyList.Location = New System.Drawing.Point(39, 181)
        Me.lblEmergencyList.Name = "lblEmergencyList"
        Me.lblEmergencyList.Size = New System.Drawing.Size(82, 13)
        Me.lblEmergencyList.TabIndex = 68
        Me.lblEmergencyList.Text = "Emergency List "
        '
        'chkChildandGuardian
        '
        Me.chkChildandGuardian.AutoSize = True
        Me.chkChildandGuardian.Location = New System.Drawing.Point(170, 153)
        Me.chkChildandGuardian.Name = "chkChildandGuardian"
        Me.chkChildandGuardian.Size = New System.Drawing.Size(44, 17)
        Me.chkChildandGuardian.TabIndex = 67
        Me.chkChildandGuardian.Text = "Yes"
        Me.chkChildandGuardian.UseVisualStyleBackColor = True
        '
        'lblChildandGuardian
        '
        Me.lblChildandGuardian.AutoSize = True
        Me.lblChildandGuardian.Location = New System.Drawing.Point(39, 154)
        Me.lblChildandGuardian.Name = "lblChildandGuardian"
        Me.lblChildandGuardian.Size = New System.Drawing.Size(97, 13)
        Me.lblChildandGuardian.TabIndex = 70
        Me.lblChildandGuardian.Text = "Child and Guardian"
        '
        'chkEmergencyList
        '
        Me.chkEmergencyList.AutoSize = True
        Me.chkEmergencyList.Location = New System.Drawing.Point(170, 181)
        Me.chkEmergencyList.Name = "chkEmergencyList"
        Me.chkEmergencyList.Size = New System.Drawing.Size(44, 17)
        Me.chkEmergencyList.TabIndex = 69
        Me.chkEmergencyList.Text = "Yes"
        Me.chkEmergencyList.UseVisualStyleBackColor = True
        '
        'frmAutoReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 264)
        Me.Controls.Add(Me.lblChildandGuardian)
        Me.Controls.Add(Me.chkEmergencyList)
        Me.Controls.Add(Me.lblEmergencyList)
        Me.Controls.Add(Me.chkChildandGuardian)
        Me.Controls.Add(Me.lblBirthdayReport)
        Me.Controls.Add(Me.chkBirthdayReportByAge)
        Me.Controls.Add(Me.lblTeachersRoll)
        Me.Controls.Add(Me.chkTeachersRoll)
        Me.Controls.Add(Me.chkBookingReport)
        Me.Controls.Add(Me.lblBookingReport)
        Me.Controls.Add(Me.butStart)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Name = "frmAutoReports"
        Me.Text = "Auto Reports"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents butStart As Button
    Friend WithEvents lblBookingReport As Label
    Friend WithEvents chkBookingReport As CheckBox
    Friend WithEvents chkTeachersRoll As CheckBox
    Friend WithEvents lblTeachersRoll As Label
    Friend WithEvents lblBirthdayReport As Label
    Friend WithEvents chkBirthdayReportByAge As CheckBox
    Friend WithEvents lblEmergencyList As Label
    Friend WithEvents chkChildandGuardian As CheckBox
    Friend WithEvents lblChildandGuardian As Label
    Friend WithEvents chkEmergencyList As CheckBox
End Class
