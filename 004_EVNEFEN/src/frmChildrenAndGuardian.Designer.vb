<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChildrenAndGuardian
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
        Me.lstClasses = New System.Windows.Forms.ListBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.chkList1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'lstClasses
        '
        Me.lstClasses.FormattingEnabled = True
        Me.lstClasses.Location = New System.Drawing.Point(8, 25)
        Me.lstClasses.Name = "lstClasses"
        Me.lstClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstClasses.Size = New System.Drawing.Size(300, 238)
        Me.lstClasses.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.btnPrint.Location = New System.Drawing.Point(333, 226)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(113, 35)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(330, 45)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEnding.TabIndex = 32
        Me.lblWeekEnding.Text = "Date Range"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(400, 45)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(46, 13)
        Me.lblWeekEndingDate.TabIndex = 31
        Me.lblWeekEndingDate.Text = "From-To"
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(330, 25)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(64, 13)
        Me.lblWeekNo.TabIndex = 30
        Me.lblWeekNo.Text = "Week No:"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(400, 22)
        Me.txtWeekNo.MaxLength = 4
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(34, 20)
        Me.txtWeekNo.TabIndex = 29
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(12, 2)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 79
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'chkList1
        '
        Me.chkList1.AutoSize = True
        Me.chkList1.Location = New System.Drawing.Point(400, 76)
        Me.chkList1.Name = "chkList1"
        Me.chkList1.Size = New System.Drawing.Size(111, 17)
        Me.chkList1.TabIndex = 80
        Me.chkList1.Text = "Simple List Format"
        Me.chkList1.UseVisualStyleBackColor = True
        '
        'frmChildrenAndGuardian
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(564, 271)
        Me.Controls.Add(Me.chkList1)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lblWeekEnding)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.lblWeekNo)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lstClasses)
        Me.Name = "frmChildrenAndGuardian"
        Me.Text = "Child & Guardian Listing"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstClasses As System.Windows.Forms.ListBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents lblWeekEnding As System.Windows.Forms.Label
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents lblWeekNo As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents chkList1 As System.Windows.Forms.CheckBox
End Class
