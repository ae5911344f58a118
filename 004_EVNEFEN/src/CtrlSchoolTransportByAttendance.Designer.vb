<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlSchoolTransportByAttendance
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFriday = New System.Windows.Forms.CheckBox()
        Me.chkThursday = New System.Windows.Forms.CheckBox()
        Me.chkWednesday = New System.Windows.Forms.CheckBox()
        Me.chkTuesday = New System.Windows.Forms.CheckBox()
        Me.chkMonday = New System.Windows.Forms.CheckBox()
        Me.rbReportFormatOnBoardOnly = New System.Windows.Forms.RadioButton()
        Me.rbReportFormatInOut = New System.Windows.Forms.RadioButton()
        Me.lblReportFormat = New System.Windows.Forms.Label()
        Me.txtCustomFooter6 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter7 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter8 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter5 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter2 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter3 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter4 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkCustomFieldsRight = New System.Windows.Forms.CheckBox()
        Me.chkCustomFieldsLeft = New System.Windows.Forms.CheckBox()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblTypeOfCare = New System.Windows.Forms.Label()
        Me.cmbTOC = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(16, 8)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 100
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(273, 13)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(41, 13)
        Me.lblWeekEndingDate.TabIndex = 92
        Me.lblWeekEndingDate.Text = "Display"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(327, 34)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(47, 20)
        Me.txtWeekNo.TabIndex = 91
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(268, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 90
        Me.Label2.Text = "Week No"
        '
        'chkFriday
        '
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Checked = True
        Me.chkFriday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFriday.Location = New System.Drawing.Point(271, 146)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(115, 20)
        Me.chkFriday.TabIndex = 87
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Checked = True
        Me.chkThursday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThursday.Location = New System.Drawing.Point(271, 126)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(115, 20)
        Me.chkThursday.TabIndex = 86
        Me.chkThursday.Text = "Thursday"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Checked = True
        Me.chkWednesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWednesday.Location = New System.Drawing.Point(271, 106)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(115, 20)
        Me.chkWednesday.TabIndex = 85
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Checked = True
        Me.chkTuesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTuesday.Location = New System.Drawing.Point(271, 86)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(115, 18)
        Me.chkTuesday.TabIndex = 84
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Checked = True
        Me.chkMonday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonday.Location = New System.Drawing.Point(271, 66)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(115, 20)
        Me.chkMonday.TabIndex = 83
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'rbReportFormatOnBoardOnly
        '
        Me.rbReportFormatOnBoardOnly.AutoSize = True
        Me.rbReportFormatOnBoardOnly.Location = New System.Drawing.Point(17, 296)
        Me.rbReportFormatOnBoardOnly.Name = "rbReportFormatOnBoardOnly"
        Me.rbReportFormatOnBoardOnly.Size = New System.Drawing.Size(94, 17)
        Me.rbReportFormatOnBoardOnly.TabIndex = 114
        Me.rbReportFormatOnBoardOnly.Text = "On Board Only"
        Me.rbReportFormatOnBoardOnly.UseVisualStyleBackColor = True
        '
        'rbReportFormatInOut
        '
        Me.rbReportFormatInOut.AutoSize = True
        Me.rbReportFormatInOut.Checked = True
        Me.rbReportFormatInOut.Location = New System.Drawing.Point(17, 272)
        Me.rbReportFormatInOut.Name = "rbReportFormatInOut"
        Me.rbReportFormatInOut.Size = New System.Drawing.Size(118, 17)
        Me.rbReportFormatInOut.TabIndex = 113
        Me.rbReportFormatInOut.TabStop = True
        Me.rbReportFormatInOut.Text = "With Times In / Out"
        Me.rbReportFormatInOut.UseVisualStyleBackColor = True
        '
        'lblReportFormat
        '
        Me.lblReportFormat.AutoSize = True
        Me.lblReportFormat.Location = New System.Drawing.Point(14, 238)
        Me.lblReportFormat.Name = "lblReportFormat"
        Me.lblReportFormat.Size = New System.Drawing.Size(77, 13)
        Me.lblReportFormat.TabIndex = 112
        Me.lblReportFormat.Text = "Report Format:"
        '
        'txtCustomFooter6
        '
        Me.txtCustomFooter6.Location = New System.Drawing.Point(327, 293)
        Me.txtCustomFooter6.Name = "txtCustomFooter6"
        Me.txtCustomFooter6.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter6.TabIndex = 111
        Me.txtCustomFooter6.Visible = False
        '
        'txtCustomFooter7
        '
        Me.txtCustomFooter7.Location = New System.Drawing.Point(327, 313)
        Me.txtCustomFooter7.Name = "txtCustomFooter7"
        Me.txtCustomFooter7.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter7.TabIndex = 110
        Me.txtCustomFooter7.Visible = False
        '
        'txtCustomFooter8
        '
        Me.txtCustomFooter8.Location = New System.Drawing.Point(327, 333)
        Me.txtCustomFooter8.Name = "txtCustomFooter8"
        Me.txtCustomFooter8.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter8.TabIndex = 109
        Me.txtCustomFooter8.Visible = False
        '
        'txtCustomFooter5
        '
        Me.txtCustomFooter5.Location = New System.Drawing.Point(327, 273)
        Me.txtCustomFooter5.Name = "txtCustomFooter5"
        Me.txtCustomFooter5.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter5.TabIndex = 108
        Me.txtCustomFooter5.Visible = False
        '
        'txtCustomFooter2
        '
        Me.txtCustomFooter2.Location = New System.Drawing.Point(221, 293)
        Me.txtCustomFooter2.Name = "txtCustomFooter2"
        Me.txtCustomFooter2.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter2.TabIndex = 107
        Me.txtCustomFooter2.Visible = False
        '
        'txtCustomFooter3
        '
        Me.txtCustomFooter3.Location = New System.Drawing.Point(221, 313)
        Me.txtCustomFooter3.Name = "txtCustomFooter3"
        Me.txtCustomFooter3.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter3.TabIndex = 106
        Me.txtCustomFooter3.Visible = False
        '
        'txtCustomFooter4
        '
        Me.txtCustomFooter4.Location = New System.Drawing.Point(221, 333)
        Me.txtCustomFooter4.Name = "txtCustomFooter4"
        Me.txtCustomFooter4.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter4.TabIndex = 105
        Me.txtCustomFooter4.Visible = False
        '
        'txtCustomFooter1
        '
        Me.txtCustomFooter1.Location = New System.Drawing.Point(221, 273)
        Me.txtCustomFooter1.Name = "txtCustomFooter1"
        Me.txtCustomFooter1.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter1.TabIndex = 104
        Me.txtCustomFooter1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(218, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Custom Footer"
        '
        'chkCustomFieldsRight
        '
        Me.chkCustomFieldsRight.AutoSize = True
        Me.chkCustomFieldsRight.Location = New System.Drawing.Point(327, 256)
        Me.chkCustomFieldsRight.Name = "chkCustomFieldsRight"
        Me.chkCustomFieldsRight.Size = New System.Drawing.Size(75, 17)
        Me.chkCustomFieldsRight.TabIndex = 102
        Me.chkCustomFieldsRight.Text = "Right Side"
        Me.chkCustomFieldsRight.UseVisualStyleBackColor = True
        '
        'chkCustomFieldsLeft
        '
        Me.chkCustomFieldsLeft.AutoSize = True
        Me.chkCustomFieldsLeft.Location = New System.Drawing.Point(222, 256)
        Me.chkCustomFieldsLeft.Name = "chkCustomFieldsLeft"
        Me.chkCustomFieldsLeft.Size = New System.Drawing.Size(71, 17)
        Me.chkCustomFieldsLeft.TabIndex = 101
        Me.chkCustomFieldsLeft.Text = " Left Side"
        Me.chkCustomFieldsLeft.UseVisualStyleBackColor = True
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(16, 37)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbClasses.Size = New System.Drawing.Size(240, 173)
        Me.lbClasses.TabIndex = 115
        '
        'lblTypeOfCare
        '
        Me.lblTypeOfCare.AutoSize = True
        Me.lblTypeOfCare.Location = New System.Drawing.Point(273, 188)
        Me.lblTypeOfCare.Name = "lblTypeOfCare"
        Me.lblTypeOfCare.Size = New System.Drawing.Size(70, 13)
        Me.lblTypeOfCare.TabIndex = 119
        Me.lblTypeOfCare.Text = "Type Of Care"
        '
        'cmbTOC
        '
        Me.cmbTOC.FormattingEnabled = True
        Me.cmbTOC.Location = New System.Drawing.Point(349, 185)
        Me.cmbTOC.Name = "cmbTOC"
        Me.cmbTOC.Size = New System.Drawing.Size(78, 21)
        Me.cmbTOC.TabIndex = 118
        '
        'CtrlSchoolTransportByAttendance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblTypeOfCare)
        Me.Controls.Add(Me.cmbTOC)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.rbReportFormatOnBoardOnly)
        Me.Controls.Add(Me.rbReportFormatInOut)
        Me.Controls.Add(Me.lblReportFormat)
        Me.Controls.Add(Me.txtCustomFooter6)
        Me.Controls.Add(Me.txtCustomFooter7)
        Me.Controls.Add(Me.txtCustomFooter8)
        Me.Controls.Add(Me.txtCustomFooter5)
        Me.Controls.Add(Me.txtCustomFooter2)
        Me.Controls.Add(Me.txtCustomFooter3)
        Me.Controls.Add(Me.txtCustomFooter4)
        Me.Controls.Add(Me.txtCustomFooter1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkCustomFieldsRight)
        Me.Controls.Add(Me.chkCustomFieldsLeft)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkFriday)
        Me.Controls.Add(Me.chkThursday)
        Me.Controls.Add(Me.chkWednesday)
        Me.Controls.Add(Me.chkTuesday)
        Me.Controls.Add(Me.chkMonday)
        Me.Name = "CtrlSchoolTransportByAttendance"
        Me.Size = New System.Drawing.Size(430, 365)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSelectAll As Button
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chkFriday As CheckBox
    Friend WithEvents chkThursday As CheckBox
    Friend WithEvents chkWednesday As CheckBox
    Friend WithEvents chkTuesday As CheckBox
    Friend WithEvents chkMonday As CheckBox
    Friend WithEvents rbReportFormatOnBoardOnly As RadioButton
    Friend WithEvents rbReportFormatInOut As RadioButton
    Friend WithEvents lblReportFormat As Label
    Friend WithEvents txtCustomFooter6 As TextBox
    Friend WithEvents txtCustomFooter7 As TextBox
    Friend WithEvents txtCustomFooter8 As TextBox
    Friend WithEvents txtCustomFooter5 As TextBox
    Friend WithEvents txtCustomFooter2 As TextBox
    Friend WithEvents txtCustomFooter3 As TextBox
    Friend WithEvents txtCustomFooter4 As TextBox
    Friend WithEvents txtCustomFooter1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkCustomFieldsRight As CheckBox
    Friend WithEvents chkCustomFieldsLeft As CheckBox
    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblTypeOfCare As Label
    Friend WithEvents cmbTOC As ComboBox
End Class
