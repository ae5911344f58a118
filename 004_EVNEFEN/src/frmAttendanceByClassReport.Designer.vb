<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendanceByClassReport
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
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.chkShowByClass = New System.Windows.Forms.CheckBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.chkIncludeABS = New System.Windows.Forms.CheckBox()
        Me.radioChildNumbers = New System.Windows.Forms.RadioButton()
        Me.radioDollarValue = New System.Windows.Forms.RadioButton()
        Me.chkShowSessions = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(509, 53)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 11
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(509, 30)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(51, 13)
        Me.lblStartDate.TabIndex = 10
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(453, 50)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(50, 20)
        Me.txtEndYW.TabIndex = 9
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(453, 27)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(50, 20)
        Me.txtStartYW.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(347, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(347, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Start Year Week"
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(10, 30)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(319, 199)
        Me.lbClasses.TabIndex = 12
        '
        'chkShowByClass
        '
        Me.chkShowByClass.AutoSize = True
        Me.chkShowByClass.Checked = True
        Me.chkShowByClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowByClass.Location = New System.Drawing.Point(350, 99)
        Me.chkShowByClass.Name = "chkShowByClass"
        Me.chkShowByClass.Size = New System.Drawing.Size(95, 17)
        Me.chkShowByClass.TabIndex = 20
        Me.chkShowByClass.Text = "Show by Class"
        Me.chkShowByClass.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(350, 237)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(107, 40)
        Me.btnPrint.TabIndex = 21
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 254)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(319, 23)
        Me.ProgressBar1.TabIndex = 22
        Me.ProgressBar1.Visible = False
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(12, 238)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(32, 13)
        Me.lblProgress.TabIndex = 23
        Me.lblProgress.Text = "Class"
        '
        'chkIncludeABS
        '
        Me.chkIncludeABS.AutoSize = True
        Me.chkIncludeABS.Checked = True
        Me.chkIncludeABS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeABS.Location = New System.Drawing.Point(350, 76)
        Me.chkIncludeABS.Name = "chkIncludeABS"
        Me.chkIncludeABS.Size = New System.Drawing.Size(111, 17)
        Me.chkIncludeABS.TabIndex = 24
        Me.chkIncludeABS.Text = "Include Absences"
        Me.chkIncludeABS.UseVisualStyleBackColor = True
        '
        'radioChildNumbers
        '
        Me.radioChildNumbers.AutoSize = True
        Me.radioChildNumbers.Checked = True
        Me.radioChildNumbers.Location = New System.Drawing.Point(354, 181)
        Me.radioChildNumbers.Name = "radioChildNumbers"
        Me.radioChildNumbers.Size = New System.Drawing.Size(93, 17)
        Me.radioChildNumbers.TabIndex = 26
        Me.radioChildNumbers.TabStop = True
        Me.radioChildNumbers.Text = "Child Numbers"
        Me.radioChildNumbers.UseVisualStyleBackColor = True
        '
        'radioDollarValue
        '
        Me.radioDollarValue.AutoSize = True
        Me.radioDollarValue.Location = New System.Drawing.Point(354, 204)
        Me.radioDollarValue.Name = "radioDollarValue"
        Me.radioDollarValue.Size = New System.Drawing.Size(87, 17)
        Me.radioDollarValue.TabIndex = 27
        Me.radioDollarValue.Text = "Dollar Values"
        Me.radioDollarValue.UseVisualStyleBackColor = True
        '
        'chkShowSessions
        '
        Me.chkShowSessions.AutoSize = True
        Me.chkShowSessions.Location = New System.Drawing.Point(372, 122)
        Me.chkShowSessions.Name = "chkShowSessions"
        Me.chkShowSessions.Size = New System.Drawing.Size(98, 17)
        Me.chkShowSessions.TabIndex = 28
        Me.chkShowSessions.Text = "Show Sessions"
        Me.chkShowSessions.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(10, 5)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 62
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'frmAttendanceByClassReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 292)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkShowSessions)
        Me.Controls.Add(Me.radioDollarValue)
        Me.Controls.Add(Me.radioChildNumbers)
        Me.Controls.Add(Me.chkIncludeABS)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.chkShowByClass)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmAttendanceByClassReport"
        Me.Text = "Attendance Report - By Class"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents txtEndYW As System.Windows.Forms.TextBox
    Friend WithEvents txtStartYW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
    Friend WithEvents chkShowByClass As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As System.Windows.Forms.Label
    Friend WithEvents chkIncludeABS As System.Windows.Forms.CheckBox
    Friend WithEvents radioChildNumbers As System.Windows.Forms.RadioButton
    Friend WithEvents radioDollarValue As System.Windows.Forms.RadioButton
    Friend WithEvents chkShowSessions As System.Windows.Forms.CheckBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
End Class
