<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAttendanceByAgeGroupReport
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
        Me.radioDollarValue = New System.Windows.Forms.RadioButton()
        Me.radioChildNumbers = New System.Windows.Forms.RadioButton()
        Me.chkShowBySession = New System.Windows.Forms.CheckBox()
        Me.chkIncludeABS = New System.Windows.Forms.CheckBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.chkShowByClass = New System.Windows.Forms.CheckBox()
        Me.lbAgeGroup = New System.Windows.Forms.ListBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAgeGroups = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'radioDollarValue
        '
        Me.radioDollarValue.AutoSize = True
        Me.radioDollarValue.Location = New System.Drawing.Point(350, 203)
        Me.radioDollarValue.Name = "radioDollarValue"
        Me.radioDollarValue.Size = New System.Drawing.Size(87, 17)
        Me.radioDollarValue.TabIndex = 43
        Me.radioDollarValue.Text = "Dollar Values"
        Me.radioDollarValue.UseVisualStyleBackColor = True
        '
        'radioChildNumbers
        '
        Me.radioChildNumbers.AutoSize = True
        Me.radioChildNumbers.Checked = True
        Me.radioChildNumbers.Location = New System.Drawing.Point(350, 180)
        Me.radioChildNumbers.Name = "radioChildNumbers"
        Me.radioChildNumbers.Size = New System.Drawing.Size(93, 17)
        Me.radioChildNumbers.TabIndex = 42
        Me.radioChildNumbers.TabStop = True
        Me.radioChildNumbers.Text = "Child Numbers"
        Me.radioChildNumbers.UseVisualStyleBackColor = True
        '
        'chkShowBySession
        '
        Me.chkShowBySession.AutoSize = True
        Me.chkShowBySession.Location = New System.Drawing.Point(392, 147)
        Me.chkShowBySession.Name = "chkShowBySession"
        Me.chkShowBySession.Size = New System.Drawing.Size(107, 17)
        Me.chkShowBySession.TabIndex = 41
        Me.chkShowBySession.Text = "Show by Session"
        Me.chkShowBySession.UseVisualStyleBackColor = True
        Me.chkShowBySession.Visible = False
        '
        'chkIncludeABS
        '
        Me.chkIncludeABS.AutoSize = True
        Me.chkIncludeABS.Checked = True
        Me.chkIncludeABS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeABS.Location = New System.Drawing.Point(350, 75)
        Me.chkIncludeABS.Name = "chkIncludeABS"
        Me.chkIncludeABS.Size = New System.Drawing.Size(111, 17)
        Me.chkIncludeABS.TabIndex = 40
        Me.chkIncludeABS.Text = "Include Absences"
        Me.chkIncludeABS.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(12, 237)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(32, 13)
        Me.lblProgress.TabIndex = 39
        Me.lblProgress.Text = "Class"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 253)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(319, 23)
        Me.ProgressBar1.TabIndex = 38
        Me.ProgressBar1.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(350, 236)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 40)
        Me.btnPrint.TabIndex = 37
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'chkShowByClass
        '
        Me.chkShowByClass.AutoSize = True
        Me.chkShowByClass.Location = New System.Drawing.Point(371, 124)
        Me.chkShowByClass.Name = "chkShowByClass"
        Me.chkShowByClass.Size = New System.Drawing.Size(95, 17)
        Me.chkShowByClass.TabIndex = 36
        Me.chkShowByClass.Text = "Show by Class"
        Me.chkShowByClass.UseVisualStyleBackColor = True
        '
        'lbAgeGroup
        '
        Me.lbAgeGroup.FormattingEnabled = True
        Me.lbAgeGroup.Location = New System.Drawing.Point(10, 30)
        Me.lbAgeGroup.Name = "lbAgeGroup"
        Me.lbAgeGroup.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbAgeGroup.Size = New System.Drawing.Size(319, 199)
        Me.lbAgeGroup.TabIndex = 34
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(509, 52)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 33
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(509, 29)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(51, 13)
        Me.lblStartDate.TabIndex = 32
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(453, 49)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(50, 20)
        Me.txtEndYW.TabIndex = 31
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(453, 26)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(50, 20)
        Me.txtStartYW.TabIndex = 30
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(347, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(347, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Start Year Week"
        '
        'chkAgeGroups
        '
        Me.chkAgeGroups.AutoSize = True
        Me.chkAgeGroups.Checked = True
        Me.chkAgeGroups.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAgeGroups.Location = New System.Drawing.Point(349, 99)
        Me.chkAgeGroups.Name = "chkAgeGroups"
        Me.chkAgeGroups.Size = New System.Drawing.Size(112, 17)
        Me.chkAgeGroups.TabIndex = 44
        Me.chkAgeGroups.Text = "Show Age Groups"
        Me.chkAgeGroups.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(10, 5)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 63
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'frmAttendanceByAgeGroupReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 291)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkAgeGroups)
        Me.Controls.Add(Me.radioDollarValue)
        Me.Controls.Add(Me.radioChildNumbers)
        Me.Controls.Add(Me.chkShowBySession)
        Me.Controls.Add(Me.chkIncludeABS)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.chkShowByClass)
        Me.Controls.Add(Me.lbAgeGroup)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmAttendanceByAgeGroupReport"
        Me.Text = "Attendance By Age Group Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents radioDollarValue As RadioButton
    Friend WithEvents radioChildNumbers As RadioButton
    Friend WithEvents chkShowBySession As CheckBox
    Friend WithEvents chkIncludeABS As CheckBox
    Friend WithEvents lblProgress As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents btnPrint As Button
    Friend WithEvents chkShowByClass As CheckBox
    Friend WithEvents lbAgeGroup As ListBox
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblStartDate As Label
    Friend WithEvents txtEndYW As TextBox
    Friend WithEvents txtStartYW As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chkAgeGroups As CheckBox
    Friend WithEvents butSelectAll As Button
End Class
