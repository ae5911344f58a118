<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlBookingsAndClassPercentages
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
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
        Me.chkShowChildren = New System.Windows.Forms.CheckBox()
        Me.chkShowPercentage = New System.Windows.Forms.CheckBox()
        Me.chkShowByClass = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.chkIncludeABS = New System.Windows.Forms.CheckBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'chkShowChildren
        '
        Me.chkShowChildren.AutoSize = True
        Me.chkShowChildren.Checked = True
        Me.chkShowChildren.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowChildren.Location = New System.Drawing.Point(291, 127)
        Me.chkShowChildren.Name = "chkShowChildren"
        Me.chkShowChildren.Size = New System.Drawing.Size(94, 17)
        Me.chkShowChildren.TabIndex = 98
        Me.chkShowChildren.Text = "Show Children"
        Me.chkShowChildren.UseVisualStyleBackColor = True
        '
        'chkShowPercentage
        '
        Me.chkShowPercentage.AutoSize = True
        Me.chkShowPercentage.Checked = True
        Me.chkShowPercentage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowPercentage.Location = New System.Drawing.Point(291, 150)
        Me.chkShowPercentage.Name = "chkShowPercentage"
        Me.chkShowPercentage.Size = New System.Drawing.Size(117, 17)
        Me.chkShowPercentage.TabIndex = 97
        Me.chkShowPercentage.Text = "Show Perecentage"
        Me.chkShowPercentage.UseVisualStyleBackColor = True
        '
        'chkShowByClass
        '
        Me.chkShowByClass.AutoSize = True
        Me.chkShowByClass.Checked = True
        Me.chkShowByClass.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowByClass.Location = New System.Drawing.Point(291, 104)
        Me.chkShowByClass.Name = "chkShowByClass"
        Me.chkShowByClass.Size = New System.Drawing.Size(95, 17)
        Me.chkShowByClass.TabIndex = 96
        Me.chkShowByClass.Text = "Show by Class"
        Me.chkShowByClass.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(14, 5)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 95
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'chkIncludeABS
        '
        Me.chkIncludeABS.AutoSize = True
        Me.chkIncludeABS.Checked = True
        Me.chkIncludeABS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeABS.Location = New System.Drawing.Point(290, 79)
        Me.chkIncludeABS.Name = "chkIncludeABS"
        Me.chkIncludeABS.Size = New System.Drawing.Size(111, 17)
        Me.chkIncludeABS.TabIndex = 94
        Me.chkIncludeABS.Text = "Include Absences"
        Me.chkIncludeABS.UseVisualStyleBackColor = True
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(11, 270)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(32, 13)
        Me.lblProgress.TabIndex = 93
        Me.lblProgress.Text = "Class"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(14, 286)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 23)
        Me.ProgressBar1.TabIndex = 92
        Me.ProgressBar1.Visible = False
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(14, 30)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(271, 212)
        Me.lbClasses.TabIndex = 90
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(513, 52)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(51, 13)
        Me.lblEndDate.TabIndex = 89
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(513, 29)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(51, 13)
        Me.lblStartDate.TabIndex = 88
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(393, 53)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(50, 20)
        Me.txtEndYW.TabIndex = 87
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(393, 30)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(50, 20)
        Me.txtStartYW.TabIndex = 86
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(287, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(287, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Start Year Week"
        '
        'CtrlBookingsAndClassPercentages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkShowChildren)
        Me.Controls.Add(Me.chkShowPercentage)
        Me.Controls.Add(Me.chkShowByClass)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkIncludeABS)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "CtrlBookingsAndClassPercentages"
        Me.Size = New System.Drawing.Size(460, 340)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkShowChildren As CheckBox
    Friend WithEvents chkShowPercentage As CheckBox
    Friend WithEvents chkShowByClass As CheckBox
    Friend WithEvents butSelectAll As Button
    Friend WithEvents chkIncludeABS As CheckBox
    Friend WithEvents lblProgress As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblStartDate As Label
    Friend WithEvents txtEndYW As TextBox
    Friend WithEvents txtStartYW As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
End Class
