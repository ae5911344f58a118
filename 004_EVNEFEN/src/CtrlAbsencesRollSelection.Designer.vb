<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CtrlAbsencesRollSelection
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFriday = New System.Windows.Forms.CheckBox()
        Me.chkThursday = New System.Windows.Forms.CheckBox()
        Me.chkWednesday = New System.Windows.Forms.CheckBox()
        Me.chkTuesday = New System.Windows.Forms.CheckBox()
        Me.chkMonday = New System.Windows.Forms.CheckBox()
        Me.chkByClass = New System.Windows.Forms.CheckBox()
        Me.chkByDay = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(9, 4)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 100
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(6, 29)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbClasses.Size = New System.Drawing.Size(240, 199)
        Me.lbClasses.TabIndex = 98
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(266, 8)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(41, 13)
        Me.lblWeekEndingDate.TabIndex = 92
        Me.lblWeekEndingDate.Text = "Display"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(320, 29)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(47, 20)
        Me.txtWeekNo.TabIndex = 91
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(261, 32)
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
        Me.chkFriday.Location = New System.Drawing.Point(269, 152)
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
        Me.chkThursday.Location = New System.Drawing.Point(269, 132)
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
        Me.chkWednesday.Location = New System.Drawing.Point(269, 112)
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
        Me.chkTuesday.Location = New System.Drawing.Point(269, 92)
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
        Me.chkMonday.Location = New System.Drawing.Point(269, 72)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(115, 20)
        Me.chkMonday.TabIndex = 83
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkByClass
        '
        Me.chkByClass.AutoSize = True
        Me.chkByClass.Checked = True
        Me.chkByClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkByClass.Location = New System.Drawing.Point(9, 236)
        Me.chkByClass.Name = "chkByClass"
        Me.chkByClass.Size = New System.Drawing.Size(66, 17)
        Me.chkByClass.TabIndex = 79
        Me.chkByClass.Text = "By Class"
        Me.chkByClass.UseVisualStyleBackColor = True
        '
        'chkByDay
        '
        Me.chkByDay.AutoSize = True
        Me.chkByDay.Location = New System.Drawing.Point(9, 259)
        Me.chkByDay.Name = "chkByDay"
        Me.chkByDay.Size = New System.Drawing.Size(60, 17)
        Me.chkByDay.TabIndex = 99
        Me.chkByDay.Text = "By Day"
        Me.chkByDay.UseVisualStyleBackColor = True
        Me.chkByDay.Visible = False
        '
        'CtrlAbsencesRollSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkByDay)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkFriday)
        Me.Controls.Add(Me.chkThursday)
        Me.Controls.Add(Me.chkWednesday)
        Me.Controls.Add(Me.chkTuesday)
        Me.Controls.Add(Me.chkMonday)
        Me.Controls.Add(Me.chkByClass)
        Me.Name = "CtrlAbsencesRollSelection"
        Me.Size = New System.Drawing.Size(430, 365)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butSelectAll As Button
    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents chkFriday As CheckBox
    Friend WithEvents chkThursday As CheckBox
    Friend WithEvents chkWednesday As CheckBox
    Friend WithEvents chkTuesday As CheckBox
    Friend WithEvents chkMonday As CheckBox
    Friend WithEvents chkByClass As CheckBox
    Friend WithEvents chkByDay As CheckBox
End Class
