<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBirthdayListSelection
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
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.lblClasses = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoName = New System.Windows.Forms.RadioButton()
        Me.rdoAge = New System.Windows.Forms.RadioButton()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.chkChildrenBooked = New System.Windows.Forms.CheckBox()
        Me.rdoAllChildren = New System.Windows.Forms.RadioButton()
        Me.rdoBookedWeek = New System.Windows.Forms.RadioButton()
        Me.rdoAgeGroup = New System.Windows.Forms.RadioButton()
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.lblPrintingReport = New System.Windows.Forms.Label()
        Me.chkPageBreak = New System.Windows.Forms.CheckBox()
        Me.butExport = New System.Windows.Forms.Button()
        Me.chkPrintAgeAsAt = New System.Windows.Forms.CheckBox()
        Me.dtpAsAt = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(15, 31)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(315, 225)
        Me.lbClasses.TabIndex = 0
        '
        'lblClasses
        '
        Me.lblClasses.AutoSize = True
        Me.lblClasses.Location = New System.Drawing.Point(12, 14)
        Me.lblClasses.Name = "lblClasses"
        Me.lblClasses.Size = New System.Drawing.Size(76, 13)
        Me.lblClasses.TabIndex = 1
        Me.lblClasses.Text = "Select Classes"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoName)
        Me.GroupBox1.Controls.Add(Me.rdoAge)
        Me.GroupBox1.Location = New System.Drawing.Point(382, 199)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 40)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order by"
        '
        'rdoName
        '
        Me.rdoName.AutoSize = True
        Me.rdoName.Checked = True
        Me.rdoName.Location = New System.Drawing.Point(28, 17)
        Me.rdoName.Name = "rdoName"
        Me.rdoName.Size = New System.Drawing.Size(53, 17)
        Me.rdoName.TabIndex = 1
        Me.rdoName.TabStop = True
        Me.rdoName.Text = "Name"
        Me.rdoName.UseVisualStyleBackColor = True
        '
        'rdoAge
        '
        Me.rdoAge.AutoSize = True
        Me.rdoAge.Location = New System.Drawing.Point(106, 17)
        Me.rdoAge.Name = "rdoAge"
        Me.rdoAge.Size = New System.Drawing.Size(44, 17)
        Me.rdoAge.TabIndex = 0
        Me.rdoAge.Text = "Age"
        Me.rdoAge.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(346, 259)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(94, 38)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(446, 173)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(50, 20)
        Me.txtWeekNo.TabIndex = 12
        '
        'chkChildrenBooked
        '
        Me.chkChildrenBooked.AutoSize = True
        Me.chkChildrenBooked.Location = New System.Drawing.Point(346, 100)
        Me.chkChildrenBooked.Name = "chkChildrenBooked"
        Me.chkChildrenBooked.Size = New System.Drawing.Size(212, 17)
        Me.chkChildrenBooked.TabIndex = 13
        Me.chkChildrenBooked.Text = "Only Children with Birthday in the Week"
        Me.chkChildrenBooked.UseVisualStyleBackColor = True
        '
        'rdoAllChildren
        '
        Me.rdoAllChildren.AutoSize = True
        Me.rdoAllChildren.Location = New System.Drawing.Point(346, 31)
        Me.rdoAllChildren.Name = "rdoAllChildren"
        Me.rdoAllChildren.Size = New System.Drawing.Size(77, 17)
        Me.rdoAllChildren.TabIndex = 14
        Me.rdoAllChildren.Text = "All Children"
        Me.rdoAllChildren.UseVisualStyleBackColor = True
        '
        'rdoBookedWeek
        '
        Me.rdoBookedWeek.AutoSize = True
        Me.rdoBookedWeek.Checked = True
        Me.rdoBookedWeek.Location = New System.Drawing.Point(346, 54)
        Me.rdoBookedWeek.Name = "rdoBookedWeek"
        Me.rdoBookedWeek.Size = New System.Drawing.Size(129, 17)
        Me.rdoBookedWeek.TabIndex = 15
        Me.rdoBookedWeek.TabStop = True
        Me.rdoBookedWeek.Text = "Only Booked in Week"
        Me.rdoBookedWeek.UseVisualStyleBackColor = True
        '
        'rdoAgeGroup
        '
        Me.rdoAgeGroup.AutoSize = True
        Me.rdoAgeGroup.Location = New System.Drawing.Point(346, 77)
        Me.rdoAgeGroup.Name = "rdoAgeGroup"
        Me.rdoAgeGroup.Size = New System.Drawing.Size(115, 17)
        Me.rdoAgeGroup.TabIndex = 16
        Me.rdoAgeGroup.TabStop = True
        Me.rdoAgeGroup.Text = "Print By Age Group"
        Me.rdoAgeGroup.UseVisualStyleBackColor = True
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(376, 176)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(64, 13)
        Me.lblWeekNo.TabIndex = 18
        Me.lblWeekNo.Text = "Week No:"
        Me.lblWeekNo.UseWaitCursor = True
        '
        'lblPrintingReport
        '
        Me.lblPrintingReport.AutoSize = True
        Me.lblPrintingReport.Location = New System.Drawing.Point(446, 271)
        Me.lblPrintingReport.Name = "lblPrintingReport"
        Me.lblPrintingReport.Size = New System.Drawing.Size(98, 13)
        Me.lblPrintingReport.TabIndex = 19
        Me.lblPrintingReport.Text = "Printing Report . . . "
        Me.lblPrintingReport.Visible = False
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AutoSize = True
        Me.chkPageBreak.Location = New System.Drawing.Point(346, 123)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.Size = New System.Drawing.Size(125, 17)
        Me.chkPageBreak.TabIndex = 20
        Me.chkPageBreak.Text = "Page Break on Class"
        Me.chkPageBreak.UseVisualStyleBackColor = True
        '
        'butExport
        '
        Me.butExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExport.Location = New System.Drawing.Point(236, 259)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(94, 38)
        Me.butExport.TabIndex = 21
        Me.butExport.Text = "Export"
        Me.butExport.UseVisualStyleBackColor = True
        '
        'chkPrintAgeAsAt
        '
        Me.chkPrintAgeAsAt.AutoSize = True
        Me.chkPrintAgeAsAt.Location = New System.Drawing.Point(346, 146)
        Me.chkPrintAgeAsAt.Name = "chkPrintAgeAsAt"
        Me.chkPrintAgeAsAt.Size = New System.Drawing.Size(97, 17)
        Me.chkPrintAgeAsAt.TabIndex = 22
        Me.chkPrintAgeAsAt.Text = "Print Age As At"
        Me.chkPrintAgeAsAt.UseVisualStyleBackColor = True
        '
        'dtpAsAt
        '
        Me.dtpAsAt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAsAt.Location = New System.Drawing.Point(446, 144)
        Me.dtpAsAt.Name = "dtpAsAt"
        Me.dtpAsAt.Size = New System.Drawing.Size(76, 20)
        Me.dtpAsAt.TabIndex = 25
        Me.dtpAsAt.Visible = False
        '
        'FrmBirthdayListSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 309)
        Me.Controls.Add(Me.dtpAsAt)
        Me.Controls.Add(Me.chkPrintAgeAsAt)
        Me.Controls.Add(Me.butExport)
        Me.Controls.Add(Me.chkPageBreak)
        Me.Controls.Add(Me.lblPrintingReport)
        Me.Controls.Add(Me.lblWeekNo)
        Me.Controls.Add(Me.rdoAgeGroup)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.rdoBookedWeek)
        Me.Controls.Add(Me.rdoAllChildren)
        Me.Controls.Add(Me.chkChildrenBooked)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblClasses)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "FrmBirthdayListSelection"
        Me.Text = "Birthday List Selection"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbClasses As ListBox
    Friend WithEvents lblClasses As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdoName As RadioButton
    Friend WithEvents rdoAge As RadioButton
    Friend WithEvents btnPrint As Button
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents chkChildrenBooked As CheckBox
    Friend WithEvents rdoAllChildren As RadioButton
    Friend WithEvents rdoBookedWeek As RadioButton
    Friend WithEvents rdoAgeGroup As RadioButton
    Friend WithEvents lblWeekNo As Label
    Friend WithEvents lblPrintingReport As Label
    Friend WithEvents chkPageBreak As CheckBox
    Friend WithEvents butExport As Button
    Friend WithEvents chkPrintAgeAsAt As CheckBox
    Friend WithEvents dtpAsAt As DateTimePicker
End Class
