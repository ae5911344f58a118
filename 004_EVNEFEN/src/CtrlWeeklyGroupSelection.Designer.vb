<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlWeeklyGroupSelection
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
        Me.txtWeekNo2 = New System.Windows.Forms.TextBox()
        Me.lblWeekNo2 = New System.Windows.Forms.Label()
        Me.lblCheckListOnly = New System.Windows.Forms.Label()
        Me.chkCheckListOnly = New System.Windows.Forms.CheckBox()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.chkAge = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblListFormat = New System.Windows.Forms.Label()
        Me.chkListFormat = New System.Windows.Forms.CheckBox()
        Me.lblIncludeBlankPage = New System.Windows.Forms.Label()
        Me.chkBlankPage = New System.Windows.Forms.CheckBox()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.lblWeekNo1 = New System.Windows.Forms.Label()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblPageBreak = New System.Windows.Forms.Label()
        Me.chkPageBreak = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'txtWeekNo2
        '
        Me.txtWeekNo2.Location = New System.Drawing.Point(349, 55)
        Me.txtWeekNo2.Name = "txtWeekNo2"
        Me.txtWeekNo2.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo2.TabIndex = 85
        Me.txtWeekNo2.Visible = False
        '
        'lblWeekNo2
        '
        Me.lblWeekNo2.AutoSize = True
        Me.lblWeekNo2.Location = New System.Drawing.Point(258, 58)
        Me.lblWeekNo2.Name = "lblWeekNo2"
        Me.lblWeekNo2.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekNo2.TabIndex = 84
        Me.lblWeekNo2.Text = "Week No To:"
        Me.lblWeekNo2.Visible = False
        '
        'lblCheckListOnly
        '
        Me.lblCheckListOnly.AutoSize = True
        Me.lblCheckListOnly.Location = New System.Drawing.Point(258, 194)
        Me.lblCheckListOnly.Name = "lblCheckListOnly"
        Me.lblCheckListOnly.Size = New System.Drawing.Size(81, 13)
        Me.lblCheckListOnly.TabIndex = 83
        Me.lblCheckListOnly.Text = "Check List Only"
        '
        'chkCheckListOnly
        '
        Me.chkCheckListOnly.AutoSize = True
        Me.chkCheckListOnly.Location = New System.Drawing.Point(367, 193)
        Me.chkCheckListOnly.Name = "chkCheckListOnly"
        Me.chkCheckListOnly.Size = New System.Drawing.Size(44, 17)
        Me.chkCheckListOnly.TabIndex = 82
        Me.chkCheckListOnly.Text = "Yes"
        Me.chkCheckListOnly.UseVisualStyleBackColor = True
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(258, 162)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(41, 13)
        Me.lblAge.TabIndex = 81
        Me.lblAge.Text = "By Age"
        Me.lblAge.Visible = False
        '
        'chkAge
        '
        Me.chkAge.AutoSize = True
        Me.chkAge.Location = New System.Drawing.Point(367, 161)
        Me.chkAge.Name = "chkAge"
        Me.chkAge.Size = New System.Drawing.Size(44, 17)
        Me.chkAge.TabIndex = 80
        Me.chkAge.Text = "Yes"
        Me.chkAge.UseVisualStyleBackColor = True
        Me.chkAge.Visible = False
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(3, 9)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 79
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblListFormat
        '
        Me.lblListFormat.AutoSize = True
        Me.lblListFormat.Location = New System.Drawing.Point(255, 140)
        Me.lblListFormat.Name = "lblListFormat"
        Me.lblListFormat.Size = New System.Drawing.Size(58, 13)
        Me.lblListFormat.TabIndex = 78
        Me.lblListFormat.Text = "List Format"
        '
        'chkListFormat
        '
        Me.chkListFormat.AutoSize = True
        Me.chkListFormat.Location = New System.Drawing.Point(367, 139)
        Me.chkListFormat.Name = "chkListFormat"
        Me.chkListFormat.Size = New System.Drawing.Size(44, 17)
        Me.chkListFormat.TabIndex = 77
        Me.chkListFormat.Text = "Yes"
        Me.chkListFormat.UseVisualStyleBackColor = True
        '
        'lblIncludeBlankPage
        '
        Me.lblIncludeBlankPage.AutoSize = True
        Me.lblIncludeBlankPage.Location = New System.Drawing.Point(255, 112)
        Me.lblIncludeBlankPage.Name = "lblIncludeBlankPage"
        Me.lblIncludeBlankPage.Size = New System.Drawing.Size(100, 13)
        Me.lblIncludeBlankPage.TabIndex = 76
        Me.lblIncludeBlankPage.Text = "Include Blank Page"
        '
        'chkBlankPage
        '
        Me.chkBlankPage.AutoSize = True
        Me.chkBlankPage.Location = New System.Drawing.Point(367, 111)
        Me.chkBlankPage.Name = "chkBlankPage"
        Me.chkBlankPage.Size = New System.Drawing.Size(44, 17)
        Me.chkBlankPage.TabIndex = 75
        Me.chkBlankPage.Text = "Yes"
        Me.chkBlankPage.UseVisualStyleBackColor = True
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(258, 9)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEndingDate.TabIndex = 74
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(349, 31)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo.TabIndex = 73
        '
        'lblWeekNo1
        '
        Me.lblWeekNo1.AutoSize = True
        Me.lblWeekNo1.Location = New System.Drawing.Point(258, 34)
        Me.lblWeekNo1.Name = "lblWeekNo1"
        Me.lblWeekNo1.Size = New System.Drawing.Size(53, 13)
        Me.lblWeekNo1.TabIndex = 72
        Me.lblWeekNo1.Text = "Week No"
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(3, 34)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbClasses.Size = New System.Drawing.Size(240, 212)
        Me.lbClasses.TabIndex = 71
        '
        'lblPageBreak
        '
        Me.lblPageBreak.AutoSize = True
        Me.lblPageBreak.Location = New System.Drawing.Point(253, 90)
        Me.lblPageBreak.Name = "lblPageBreak"
        Me.lblPageBreak.Size = New System.Drawing.Size(109, 13)
        Me.lblPageBreak.TabIndex = 87
        Me.lblPageBreak.Text = "Page Break per Class"
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AutoSize = True
        Me.chkPageBreak.Location = New System.Drawing.Point(367, 86)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.Size = New System.Drawing.Size(44, 17)
        Me.chkPageBreak.TabIndex = 86
        Me.chkPageBreak.Text = "Yes"
        Me.chkPageBreak.UseVisualStyleBackColor = True
        '
        'CtrlWeeklyGroupSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblPageBreak)
        Me.Controls.Add(Me.chkPageBreak)
        Me.Controls.Add(Me.txtWeekNo2)
        Me.Controls.Add(Me.lblWeekNo2)
        Me.Controls.Add(Me.lblCheckListOnly)
        Me.Controls.Add(Me.chkCheckListOnly)
        Me.Controls.Add(Me.lblAge)
        Me.Controls.Add(Me.chkAge)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lblListFormat)
        Me.Controls.Add(Me.chkListFormat)
        Me.Controls.Add(Me.lblIncludeBlankPage)
        Me.Controls.Add(Me.chkBlankPage)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.lblWeekNo1)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "CtrlWeeklyGroupSelection"
        Me.Size = New System.Drawing.Size(430, 340)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtWeekNo2 As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekNo2 As System.Windows.Forms.Label
    Friend WithEvents lblCheckListOnly As System.Windows.Forms.Label
    Friend WithEvents chkCheckListOnly As System.Windows.Forms.CheckBox
    Friend WithEvents lblAge As System.Windows.Forms.Label
    Friend WithEvents chkAge As System.Windows.Forms.CheckBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents lblListFormat As System.Windows.Forms.Label
    Friend WithEvents chkListFormat As System.Windows.Forms.CheckBox
    Friend WithEvents lblIncludeBlankPage As System.Windows.Forms.Label
    Friend WithEvents chkBlankPage As System.Windows.Forms.CheckBox
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekNo1 As System.Windows.Forms.Label
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
    Friend WithEvents lblPageBreak As System.Windows.Forms.Label
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox

End Class
