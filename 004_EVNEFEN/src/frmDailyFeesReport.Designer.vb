<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDailyFeesReport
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoOrderByDate = New System.Windows.Forms.RadioButton()
        Me.rdoOrderByWeek = New System.Windows.Forms.RadioButton()
        Me.butPrintReport = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.txtEnd = New System.Windows.Forms.TextBox()
        Me.txtStart = New System.Windows.Forms.TextBox()
        Me.lblEnd = New System.Windows.Forms.Label()
        Me.lblStart = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkExcursionFees = New System.Windows.Forms.CheckBox()
        Me.chkAdditionalFees = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoOrderByDate)
        Me.GroupBox1.Controls.Add(Me.rdoOrderByWeek)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(125, 70)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order By"
        '
        'rdoOrderByDate
        '
        Me.rdoOrderByDate.AutoSize = True
        Me.rdoOrderByDate.Location = New System.Drawing.Point(17, 44)
        Me.rdoOrderByDate.Name = "rdoOrderByDate"
        Me.rdoOrderByDate.Size = New System.Drawing.Size(48, 17)
        Me.rdoOrderByDate.TabIndex = 1
        Me.rdoOrderByDate.TabStop = True
        Me.rdoOrderByDate.Text = "Date"
        Me.rdoOrderByDate.UseVisualStyleBackColor = True
        '
        'rdoOrderByWeek
        '
        Me.rdoOrderByWeek.AutoSize = True
        Me.rdoOrderByWeek.Checked = True
        Me.rdoOrderByWeek.Location = New System.Drawing.Point(17, 21)
        Me.rdoOrderByWeek.Name = "rdoOrderByWeek"
        Me.rdoOrderByWeek.Size = New System.Drawing.Size(54, 17)
        Me.rdoOrderByWeek.TabIndex = 0
        Me.rdoOrderByWeek.TabStop = True
        Me.rdoOrderByWeek.Text = "Week"
        Me.rdoOrderByWeek.UseVisualStyleBackColor = True
        '
        'butPrintReport
        '
        Me.butPrintReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintReport.Location = New System.Drawing.Point(214, 98)
        Me.butPrintReport.Name = "butPrintReport"
        Me.butPrintReport.Size = New System.Drawing.Size(100, 38)
        Me.butPrintReport.TabIndex = 27
        Me.butPrintReport.Text = "Print Report"
        Me.butPrintReport.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(12, 153)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(302, 21)
        Me.ProgressBar1.TabIndex = 26
        Me.ProgressBar1.Visible = False
        '
        'txtEnd
        '
        Me.txtEnd.Location = New System.Drawing.Point(101, 116)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(83, 20)
        Me.txtEnd.TabIndex = 23
        '
        'txtStart
        '
        Me.txtStart.Location = New System.Drawing.Point(101, 92)
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Size = New System.Drawing.Size(83, 20)
        Me.txtStart.TabIndex = 22
        '
        'lblEnd
        '
        Me.lblEnd.AutoSize = True
        Me.lblEnd.Location = New System.Drawing.Point(9, 119)
        Me.lblEnd.Name = "lblEnd"
        Me.lblEnd.Size = New System.Drawing.Size(58, 13)
        Me.lblEnd.TabIndex = 19
        Me.lblEnd.Text = "End Week"
        '
        'lblStart
        '
        Me.lblStart.AutoSize = True
        Me.lblStart.Location = New System.Drawing.Point(9, 95)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(61, 13)
        Me.lblStart.TabIndex = 18
        Me.lblStart.Text = "Start Week"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkAdditionalFees)
        Me.GroupBox2.Controls.Add(Me.chkExcursionFees)
        Me.GroupBox2.Location = New System.Drawing.Point(152, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(162, 70)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Include"
        '
        'chkExcursionFees
        '
        Me.chkExcursionFees.AutoSize = True
        Me.chkExcursionFees.Location = New System.Drawing.Point(6, 21)
        Me.chkExcursionFees.Name = "chkExcursionFees"
        Me.chkExcursionFees.Size = New System.Drawing.Size(98, 17)
        Me.chkExcursionFees.TabIndex = 1
        Me.chkExcursionFees.Text = "Excursion Fees"
        Me.chkExcursionFees.UseVisualStyleBackColor = True
        '
        'chkAdditionalFees
        '
        Me.chkAdditionalFees.AutoSize = True
        Me.chkAdditionalFees.Location = New System.Drawing.Point(6, 44)
        Me.chkAdditionalFees.Name = "chkAdditionalFees"
        Me.chkAdditionalFees.Size = New System.Drawing.Size(98, 17)
        Me.chkAdditionalFees.TabIndex = 2
        Me.chkAdditionalFees.Text = "Additional Fees"
        Me.chkAdditionalFees.UseVisualStyleBackColor = True
        '
        'frmDailyFeesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(335, 186)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.butPrintReport)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txtEnd)
        Me.Controls.Add(Me.txtStart)
        Me.Controls.Add(Me.lblEnd)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmDailyFeesReport"
        Me.Text = "Daily Fees Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoOrderByDate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOrderByWeek As System.Windows.Forms.RadioButton
    Friend WithEvents butPrintReport As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents txtEnd As System.Windows.Forms.TextBox
    Friend WithEvents txtStart As System.Windows.Forms.TextBox
    Friend WithEvents lblEnd As System.Windows.Forms.Label
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAdditionalFees As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcursionFees As System.Windows.Forms.CheckBox
End Class
