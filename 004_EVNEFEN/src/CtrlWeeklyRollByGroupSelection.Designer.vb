<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlWeeklyRollByGroupSelection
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
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.lblWeekNo1 = New System.Windows.Forms.Label()
        Me.chkBlankPage = New System.Windows.Forms.CheckBox()
        Me.lblIncludeBlankPage = New System.Windows.Forms.Label()
        Me.chkListFormat = New System.Windows.Forms.CheckBox()
        Me.lblListFormat = New System.Windows.Forms.Label()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.chkAge = New System.Windows.Forms.CheckBox()
        Me.lblCheckListOnly = New System.Windows.Forms.Label()
        Me.chkCheckListOnly = New System.Windows.Forms.CheckBox()
        Me.txtWeekNo2 = New System.Windows.Forms.TextBox()
        Me.lblWeekNo2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(5, 30)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbClasses.Size = New System.Drawing.Size(240, 212)
        Me.lbClasses.TabIndex = 0
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(260, 5)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEndingDate.TabIndex = 53
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(351, 27)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo.TabIndex = 52
        '
        'lblWeekNo1
        '
        Me.lblWeekNo1.AutoSize = True
        Me.lblWeekNo1.Location = New System.Drawing.Point(260, 30)
        Me.lblWeekNo1.Name = "lblWeekNo1"
        Me.lblWeekNo1.Size = New System.Drawing.Size(53, 13)
        Me.lblWeekNo1.TabIndex = 51
        Me.lblWeekNo1.Text = "Week No"
        '
        'chkBlankPage
        '
        Me.chkBlankPage.AutoSize = True
        Me.chkBlankPage.Location = New System.Drawing.Point(361, 92)
        Me.chkBlankPage.Name = "chkBlankPage"
        Me.chkBlankPage.Size = New System.Drawing.Size(44, 17)
        Me.chkBlankPage.TabIndex = 54
        Me.chkBlankPage.Text = "Yes"
        Me.chkBlankPage.UseVisualStyleBackColor = True
        '
        'lblIncludeBlankPage
        '
        Me.lblIncludeBlankPage.AutoSize = True
        Me.lblIncludeBlankPage.Location = New System.Drawing.Point(255, 93)
        Me.lblIncludeBlankPage.Name = "lblIncludeBlankPage"
        Me.lblIncludeBlankPage.Size = New System.Drawing.Size(100, 13)
        Me.lblIncludeBlankPage.TabIndex = 55
        Me.lblIncludeBlankPage.Text = "Include Blank Page"
        '
        'chkListFormat
        '
        Me.chkListFormat.AutoSize = True
        Me.chkListFormat.Location = New System.Drawing.Point(361, 120)
        Me.chkListFormat.Name = "chkListFormat"
        Me.chkListFormat.Size = New System.Drawing.Size(44, 17)
        Me.chkListFormat.TabIndex = 56
        Me.chkListFormat.Text = "Yes"
        Me.chkListFormat.UseVisualStyleBackColor = True
        '
        'lblListFormat
        '
        Me.lblListFormat.AutoSize = True
        Me.lblListFormat.Location = New System.Drawing.Point(255, 121)
        Me.lblListFormat.Name = "lblListFormat"
        Me.lblListFormat.Size = New System.Drawing.Size(58, 13)
        Me.lblListFormat.TabIndex = 57
        Me.lblListFormat.Text = "List Format"
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(5, 5)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 62
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblAge
        '
        Me.lblAge.AutoSize = True
        Me.lblAge.Location = New System.Drawing.Point(258, 143)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(41, 13)
        Me.lblAge.TabIndex = 64
        Me.lblAge.Text = "By Age"
        Me.lblAge.Visible = False
        '
        'chkAge
        '
        Me.chkAge.AutoSize = True
        Me.chkAge.Location = New System.Drawing.Point(361, 142)
        Me.chkAge.Name = "chkAge"
        Me.chkAge.Size = New System.Drawing.Size(44, 17)
        Me.chkAge.TabIndex = 63
        Me.chkAge.Text = "Yes"
        Me.chkAge.UseVisualStyleBackColor = True
        Me.chkAge.Visible = False
        '
        'lblCheckListOnly
        '
        Me.lblCheckListOnly.AutoSize = True
        Me.lblCheckListOnly.Location = New System.Drawing.Point(258, 175)
        Me.lblCheckListOnly.Name = "lblCheckListOnly"
        Me.lblCheckListOnly.Size = New System.Drawing.Size(81, 13)
        Me.lblCheckListOnly.TabIndex = 68
        Me.lblCheckListOnly.Text = "Check List Only"
        '
        'chkCheckListOnly
        '
        Me.chkCheckListOnly.AutoSize = True
        Me.chkCheckListOnly.Location = New System.Drawing.Point(361, 174)
        Me.chkCheckListOnly.Name = "chkCheckListOnly"
        Me.chkCheckListOnly.Size = New System.Drawing.Size(44, 17)
        Me.chkCheckListOnly.TabIndex = 67
        Me.chkCheckListOnly.Text = "Yes"
        Me.chkCheckListOnly.UseVisualStyleBackColor = True
        '
        'txtWeekNo2
        '
        Me.txtWeekNo2.Location = New System.Drawing.Point(351, 51)
        Me.txtWeekNo2.Name = "txtWeekNo2"
        Me.txtWeekNo2.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo2.TabIndex = 70
        Me.txtWeekNo2.Visible = False
        '
        'lblWeekNo2
        '
        Me.lblWeekNo2.AutoSize = True
        Me.lblWeekNo2.Location = New System.Drawing.Point(260, 54)
        Me.lblWeekNo2.Name = "lblWeekNo2"
        Me.lblWeekNo2.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekNo2.TabIndex = 69
        Me.lblWeekNo2.Text = "Week No To:"
        Me.lblWeekNo2.Visible = False
        '
        'CtrlWeeklyRollSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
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
        Me.Name = "CtrlWeeklyRollSelection"
        Me.Size = New System.Drawing.Size(430, 340)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents lblWeekNo1 As Label
    Friend WithEvents chkBlankPage As CheckBox
    Friend WithEvents lblIncludeBlankPage As Label
    Friend WithEvents chkListFormat As CheckBox
    Friend WithEvents lblListFormat As Label
    Friend WithEvents butSelectAll As Button
    Friend WithEvents lblAge As Label
    Friend WithEvents chkAge As CheckBox
    Friend WithEvents lblCheckListOnly As Label
    Friend WithEvents chkCheckListOnly As CheckBox
    Friend WithEvents txtWeekNo2 As TextBox
    Friend WithEvents lblWeekNo2 As Label
End Class
