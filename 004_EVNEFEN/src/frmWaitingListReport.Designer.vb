<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmWaitingListReport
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
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblClasses = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoDateRequired = New System.Windows.Forms.RadioButton()
        Me.rdoDateApplied = New System.Windows.Forms.RadioButton()
        Me.rdoPriority = New System.Windows.Forms.RadioButton()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblPrintingReport = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkPending = New System.Windows.Forms.CheckBox()
        Me.chkExisting = New System.Windows.Forms.CheckBox()
        Me.dtpAsAt = New System.Windows.Forms.DateTimePicker()
        Me.chkPrintAgeAsAt = New System.Windows.Forms.CheckBox()
        Me.rdoByAge = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.ItemHeight = 16
        Me.lbClasses.Location = New System.Drawing.Point(16, 32)
        Me.lbClasses.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(419, 324)
        Me.lbClasses.TabIndex = 0
        '
        'lblClasses
        '
        Me.lblClasses.AutoSize = True
        Me.lblClasses.Location = New System.Drawing.Point(12, 11)
        Me.lblClasses.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClasses.Name = "lblClasses"
        Me.lblClasses.Size = New System.Drawing.Size(100, 17)
        Me.lblClasses.TabIndex = 1
        Me.lblClasses.Text = "Select Classes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoByAge)
        Me.GroupBox1.Controls.Add(Me.rdoDateRequired)
        Me.GroupBox1.Controls.Add(Me.rdoDateApplied)
        Me.GroupBox1.Controls.Add(Me.rdoPriority)
        Me.GroupBox1.Location = New System.Drawing.Point(465, 128)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(167, 126)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order by"
        '
        'rdoDateRequired
        '
        Me.rdoDateRequired.AutoSize = True
        Me.rdoDateRequired.Location = New System.Drawing.Point(9, 46)
        Me.rdoDateRequired.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoDateRequired.Name = "rdoDateRequired"
        Me.rdoDateRequired.Size = New System.Drawing.Size(121, 21)
        Me.rdoDateRequired.TabIndex = 2
        Me.rdoDateRequired.Text = "Date Required"
        Me.rdoDateRequired.UseVisualStyleBackColor = True
        '
        'rdoDateApplied
        '
        Me.rdoDateApplied.AutoSize = True
        Me.rdoDateApplied.Checked = True
        Me.rdoDateApplied.Location = New System.Drawing.Point(8, 21)
        Me.rdoDateApplied.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoDateApplied.Name = "rdoDateApplied"
        Me.rdoDateApplied.Size = New System.Drawing.Size(110, 21)
        Me.rdoDateApplied.TabIndex = 1
        Me.rdoDateApplied.TabStop = True
        Me.rdoDateApplied.Text = "Date Applied"
        Me.rdoDateApplied.UseVisualStyleBackColor = True
        '
        'rdoPriority
        '
        Me.rdoPriority.AutoSize = True
        Me.rdoPriority.Location = New System.Drawing.Point(9, 72)
        Me.rdoPriority.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rdoPriority.Name = "rdoPriority"
        Me.rdoPriority.Size = New System.Drawing.Size(73, 21)
        Me.rdoPriority.TabIndex = 0
        Me.rdoPriority.Text = "Priority"
        Me.rdoPriority.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(463, 310)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(125, 47)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblPrintingReport
        '
        Me.lblPrintingReport.AutoSize = True
        Me.lblPrintingReport.Location = New System.Drawing.Point(596, 325)
        Me.lblPrintingReport.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPrintingReport.Name = "lblPrintingReport"
        Me.lblPrintingReport.Size = New System.Drawing.Size(131, 17)
        Me.lblPrintingReport.TabIndex = 19
        Me.lblPrintingReport.Text = "Printing Report . . . "
        Me.lblPrintingReport.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPending)
        Me.GroupBox2.Controls.Add(Me.chkExisting)
        Me.GroupBox2.Location = New System.Drawing.Point(465, 32)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(167, 89)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Include"
        '
        'chkPending
        '
        Me.chkPending.AutoSize = True
        Me.chkPending.Checked = True
        Me.chkPending.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPending.Location = New System.Drawing.Point(9, 52)
        Me.chkPending.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPending.Name = "chkPending"
        Me.chkPending.Size = New System.Drawing.Size(138, 21)
        Me.chkPending.TabIndex = 1
        Me.chkPending.Text = "Pending Children"
        Me.chkPending.UseVisualStyleBackColor = True
        '
        'chkExisting
        '
        Me.chkExisting.AutoSize = True
        Me.chkExisting.Checked = True
        Me.chkExisting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExisting.Location = New System.Drawing.Point(9, 23)
        Me.chkExisting.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkExisting.Name = "chkExisting"
        Me.chkExisting.Size = New System.Drawing.Size(134, 21)
        Me.chkExisting.TabIndex = 0
        Me.chkExisting.Text = "Existing Children"
        Me.chkExisting.UseVisualStyleBackColor = True
        '
        'dtpAsAt
        '
        Me.dtpAsAt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAsAt.Location = New System.Drawing.Point(598, 262)
        Me.dtpAsAt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpAsAt.Name = "dtpAsAt"
        Me.dtpAsAt.Size = New System.Drawing.Size(100, 22)
        Me.dtpAsAt.TabIndex = 27
        Me.dtpAsAt.Visible = False
        '
        'chkPrintAgeAsAt
        '
        Me.chkPrintAgeAsAt.AutoSize = True
        Me.chkPrintAgeAsAt.Location = New System.Drawing.Point(465, 265)
        Me.chkPrintAgeAsAt.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkPrintAgeAsAt.Name = "chkPrintAgeAsAt"
        Me.chkPrintAgeAsAt.Size = New System.Drawing.Size(125, 21)
        Me.chkPrintAgeAsAt.TabIndex = 26
        Me.chkPrintAgeAsAt.Text = "Print Age As At"
        Me.chkPrintAgeAsAt.UseVisualStyleBackColor = True
        '
        'rdoByAge
        '
        Me.rdoByAge.AutoSize = True
        Me.rdoByAge.Location = New System.Drawing.Point(9, 97)
        Me.rdoByAge.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoByAge.Name = "rdoByAge"
        Me.rdoByAge.Size = New System.Drawing.Size(54, 21)
        Me.rdoByAge.TabIndex = 3
        Me.rdoByAge.Text = "Age"
        Me.rdoByAge.UseVisualStyleBackColor = True
        '
        'frmWaitingListReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 384)
        Me.Controls.Add(Me.dtpAsAt)
        Me.Controls.Add(Me.chkPrintAgeAsAt)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblPrintingReport)
        Me.Controls.Add(Me.lbClasses)
        Me.Controls.Add(Me.lblClasses)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPrint)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmWaitingListReport"
        Me.Text = "Waiting List"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblClasses As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdoDateApplied As RadioButton
    Friend WithEvents rdoPriority As RadioButton
    Friend WithEvents btnPrint As Button
    Friend WithEvents lblPrintingReport As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents chkPending As CheckBox
    Friend WithEvents chkExisting As CheckBox
    Friend WithEvents rdoDateRequired As RadioButton
    Friend WithEvents dtpAsAt As DateTimePicker
    Friend WithEvents chkPrintAgeAsAt As CheckBox
    Friend WithEvents rdoByAge As RadioButton
End Class
