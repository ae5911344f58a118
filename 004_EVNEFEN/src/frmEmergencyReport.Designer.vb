<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmergencyReport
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
        Me.lblWeekNo = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.chkPrintMedication = New System.Windows.Forms.CheckBox()
        Me.chkPrintAllergies = New System.Windows.Forms.CheckBox()
        Me.chkPrintDoctorDentist = New System.Windows.Forms.CheckBox()
        Me.lblHeadings = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblOptions = New System.Windows.Forms.Label()
        Me.chkIncludeAll = New System.Windows.Forms.CheckBox()
        Me.rdoHeadingChildandGuardian = New System.Windows.Forms.RadioButton()
        Me.rdoHeadingChildOnly = New System.Windows.Forms.RadioButton()
        Me.chkPageBreak = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(8, 25)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(300, 290)
        Me.lbClasses.TabIndex = 3
        '
        'lblWeekNo
        '
        Me.lblWeekNo.AutoSize = True
        Me.lblWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNo.Location = New System.Drawing.Point(330, 25)
        Me.lblWeekNo.Name = "lblWeekNo"
        Me.lblWeekNo.Size = New System.Drawing.Size(64, 13)
        Me.lblWeekNo.TabIndex = 26
        Me.lblWeekNo.Text = "Week No:"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(400, 22)
        Me.txtWeekNo.MaxLength = 4
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(46, 20)
        Me.txtWeekNo.TabIndex = 25
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(330, 45)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEnding.TabIndex = 28
        Me.lblWeekEnding.Text = "Date Range"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(400, 45)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(46, 13)
        Me.lblWeekEndingDate.TabIndex = 27
        Me.lblWeekEndingDate.Text = "From-To"
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintSelected.Location = New System.Drawing.Point(332, 280)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(113, 35)
        Me.btnPrintSelected.TabIndex = 30
        Me.btnPrintSelected.Text = "Print"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'chkPrintMedication
        '
        Me.chkPrintMedication.AutoSize = True
        Me.chkPrintMedication.Checked = True
        Me.chkPrintMedication.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintMedication.Location = New System.Drawing.Point(364, 168)
        Me.chkPrintMedication.Name = "chkPrintMedication"
        Me.chkPrintMedication.Size = New System.Drawing.Size(107, 17)
        Me.chkPrintMedication.TabIndex = 31
        Me.chkPrintMedication.Text = "Print Medications"
        Me.chkPrintMedication.UseVisualStyleBackColor = True
        '
        'chkPrintAllergies
        '
        Me.chkPrintAllergies.AutoSize = True
        Me.chkPrintAllergies.Checked = True
        Me.chkPrintAllergies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintAllergies.Location = New System.Drawing.Point(364, 191)
        Me.chkPrintAllergies.Name = "chkPrintAllergies"
        Me.chkPrintAllergies.Size = New System.Drawing.Size(89, 17)
        Me.chkPrintAllergies.TabIndex = 32
        Me.chkPrintAllergies.Text = "Print Allergies"
        Me.chkPrintAllergies.UseVisualStyleBackColor = True
        '
        'chkPrintDoctorDentist
        '
        Me.chkPrintDoctorDentist.AutoSize = True
        Me.chkPrintDoctorDentist.Location = New System.Drawing.Point(364, 145)
        Me.chkPrintDoctorDentist.Name = "chkPrintDoctorDentist"
        Me.chkPrintDoctorDentist.Size = New System.Drawing.Size(118, 17)
        Me.chkPrintDoctorDentist.TabIndex = 33
        Me.chkPrintDoctorDentist.Text = "Print Doctor Dentist"
        Me.chkPrintDoctorDentist.UseVisualStyleBackColor = True
        '
        'lblHeadings
        '
        Me.lblHeadings.AutoSize = True
        Me.lblHeadings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadings.Location = New System.Drawing.Point(330, 64)
        Me.lblHeadings.Name = "lblHeadings"
        Me.lblHeadings.Size = New System.Drawing.Size(54, 13)
        Me.lblHeadings.TabIndex = 38
        Me.lblHeadings.Text = "Heading"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(353, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Details"
        '
        'lblOptions
        '
        Me.lblOptions.AutoSize = True
        Me.lblOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptions.Location = New System.Drawing.Point(330, 221)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(50, 13)
        Me.lblOptions.TabIndex = 40
        Me.lblOptions.Text = "Options"
        '
        'chkIncludeAll
        '
        Me.chkIncludeAll.AutoSize = True
        Me.chkIncludeAll.Location = New System.Drawing.Point(341, 237)
        Me.chkIncludeAll.Name = "chkIncludeAll"
        Me.chkIncludeAll.Size = New System.Drawing.Size(156, 17)
        Me.chkIncludeAll.TabIndex = 41
        Me.chkIncludeAll.Text = "Include All Booked Children"
        Me.chkIncludeAll.UseVisualStyleBackColor = True
        '
        'rdoHeadingChildandGuardian
        '
        Me.rdoHeadingChildandGuardian.AutoSize = True
        Me.rdoHeadingChildandGuardian.Checked = True
        Me.rdoHeadingChildandGuardian.Location = New System.Drawing.Point(341, 80)
        Me.rdoHeadingChildandGuardian.Name = "rdoHeadingChildandGuardian"
        Me.rdoHeadingChildandGuardian.Size = New System.Drawing.Size(115, 17)
        Me.rdoHeadingChildandGuardian.TabIndex = 42
        Me.rdoHeadingChildandGuardian.TabStop = True
        Me.rdoHeadingChildandGuardian.Text = "Child and Guardian"
        Me.rdoHeadingChildandGuardian.UseVisualStyleBackColor = True
        '
        'rdoHeadingChildOnly
        '
        Me.rdoHeadingChildOnly.AutoSize = True
        Me.rdoHeadingChildOnly.Location = New System.Drawing.Point(341, 103)
        Me.rdoHeadingChildOnly.Name = "rdoHeadingChildOnly"
        Me.rdoHeadingChildOnly.Size = New System.Drawing.Size(48, 17)
        Me.rdoHeadingChildOnly.TabIndex = 43
        Me.rdoHeadingChildOnly.Text = "Child"
        Me.rdoHeadingChildOnly.UseVisualStyleBackColor = True
        '
        'chkPageBreak
        '
        Me.chkPageBreak.AutoSize = True
        Me.chkPageBreak.Location = New System.Drawing.Point(341, 257)
        Me.chkPageBreak.Name = "chkPageBreak"
        Me.chkPageBreak.Size = New System.Drawing.Size(132, 17)
        Me.chkPageBreak.TabIndex = 44
        Me.chkPageBreak.Text = "New Page Each Class"
        Me.chkPageBreak.UseVisualStyleBackColor = True
        Me.chkPageBreak.Visible = False
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(8, 0)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 80
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'frmEmergencyReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 349)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkPageBreak)
        Me.Controls.Add(Me.rdoHeadingChildOnly)
        Me.Controls.Add(Me.rdoHeadingChildandGuardian)
        Me.Controls.Add(Me.chkIncludeAll)
        Me.Controls.Add(Me.lblOptions)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblHeadings)
        Me.Controls.Add(Me.chkPrintDoctorDentist)
        Me.Controls.Add(Me.chkPrintAllergies)
        Me.Controls.Add(Me.chkPrintMedication)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.Controls.Add(Me.lblWeekEnding)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.lblWeekNo)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "frmEmergencyReport"
        Me.Text = "Emergency Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
    Friend WithEvents lblWeekNo As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekEnding As System.Windows.Forms.Label
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents btnPrintSelected As System.Windows.Forms.Button
    Friend WithEvents chkPrintMedication As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintAllergies As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintDoctorDentist As System.Windows.Forms.CheckBox
    Friend WithEvents lblHeadings As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents chkIncludeAll As System.Windows.Forms.CheckBox
    Friend WithEvents rdoHeadingChildandGuardian As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHeadingChildOnly As System.Windows.Forms.RadioButton
    Friend WithEvents chkPageBreak As System.Windows.Forms.CheckBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
End Class
