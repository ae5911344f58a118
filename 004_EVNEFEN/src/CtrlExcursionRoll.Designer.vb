<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlExcursionRoll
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
        Me.lbExcursion = New System.Windows.Forms.ListBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbExcursion
        '
        Me.lbExcursion.FormattingEnabled = True
        Me.lbExcursion.ItemHeight = 16
        Me.lbExcursion.Location = New System.Drawing.Point(4, 71)
        Me.lbExcursion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lbExcursion.Name = "lbExcursion"
        Me.lbExcursion.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbExcursion.Size = New System.Drawing.Size(440, 292)
        Me.lbExcursion.TabIndex = 66
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(4, 4)
        Me.butSelectAll.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(100, 28)
        Me.butSelectAll.TabIndex = 74
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(195, 10)
        Me.lblWeekEndingDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(84, 17)
        Me.lblWeekEndingDate.TabIndex = 77
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(316, 37)
        Me.txtWeekNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(63, 22)
        Me.txtWeekNo.TabIndex = 76
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(195, 41)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 17)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "From Week No"
        '
        'CtrlExcursionRoll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lbExcursion)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "CtrlExcursionRoll"
        Me.Size = New System.Drawing.Size(489, 383)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbExcursion As ListBox
    Friend WithEvents butSelectAll As Button
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents Label2 As Label
End Class
