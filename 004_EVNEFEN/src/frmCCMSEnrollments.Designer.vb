<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCMSEnrollments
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
        Me.btnReport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkNotEnrolled = New System.Windows.Forms.CheckBox()
        Me.cmbTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.lblTypeOfCare = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbStatus = New System.Windows.Forms.ComboBox()
        Me.cmbType = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnReport
        '
        Me.btnReport.Location = New System.Drawing.Point(179, 148)
        Me.btnReport.Name = "btnReport"
        Me.btnReport.Size = New System.Drawing.Size(79, 28)
        Me.btnReport.TabIndex = 0
        Me.btnReport.Text = "Print"
        Me.btnReport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkNotEnrolled)
        Me.GroupBox1.Controls.Add(Me.cmbTypeOfCare)
        Me.GroupBox1.Controls.Add(Me.lblTypeOfCare)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmbStatus)
        Me.GroupBox1.Controls.Add(Me.cmbType)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 119)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Report By"
        '
        'chkNotEnrolled
        '
        Me.chkNotEnrolled.AutoSize = True
        Me.chkNotEnrolled.Location = New System.Drawing.Point(93, 91)
        Me.chkNotEnrolled.Name = "chkNotEnrolled"
        Me.chkNotEnrolled.Size = New System.Drawing.Size(108, 17)
        Me.chkNotEnrolled.TabIndex = 9
        Me.chkNotEnrolled.Text = "Not Enrolled Only"
        Me.chkNotEnrolled.UseVisualStyleBackColor = True
        '
        'cmbTypeOfCare
        '
        Me.cmbTypeOfCare.FormattingEnabled = True
        Me.cmbTypeOfCare.Items.AddRange(New Object() {"All"})
        Me.cmbTypeOfCare.Location = New System.Drawing.Point(93, 64)
        Me.cmbTypeOfCare.Name = "cmbTypeOfCare"
        Me.cmbTypeOfCare.Size = New System.Drawing.Size(151, 21)
        Me.cmbTypeOfCare.TabIndex = 7
        Me.cmbTypeOfCare.Visible = False
        '
        'lblTypeOfCare
        '
        Me.lblTypeOfCare.AutoSize = True
        Me.lblTypeOfCare.Location = New System.Drawing.Point(8, 67)
        Me.lblTypeOfCare.Name = "lblTypeOfCare"
        Me.lblTypeOfCare.Size = New System.Drawing.Size(70, 13)
        Me.lblTypeOfCare.TabIndex = 6
        Me.lblTypeOfCare.Text = "Type Of Care"
        Me.lblTypeOfCare.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Status"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Type"
        '
        'cmbStatus
        '
        Me.cmbStatus.FormattingEnabled = True
        Me.cmbStatus.Items.AddRange(New Object() {"All", "Submitted", "Active", "Exited", "Cancelled"})
        Me.cmbStatus.Location = New System.Drawing.Point(93, 42)
        Me.cmbStatus.Name = "cmbStatus"
        Me.cmbStatus.Size = New System.Drawing.Size(151, 21)
        Me.cmbStatus.TabIndex = 3
        '
        'cmbType
        '
        Me.cmbType.FormattingEnabled = True
        Me.cmbType.Items.AddRange(New Object() {"All", "Formal", "Informal", "AMEP/Other", "Service SCCB"})
        Me.cmbType.Location = New System.Drawing.Point(93, 19)
        Me.cmbType.Name = "cmbType"
        Me.cmbType.Size = New System.Drawing.Size(151, 21)
        Me.cmbType.TabIndex = 2
        '
        'frmCCMSEnrollments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(286, 197)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnReport)
        Me.Name = "frmCCMSEnrollments"
        Me.Text = "Enrollments Government Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnReport As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbStatus As System.Windows.Forms.ComboBox
    Friend WithEvents cmbType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTypeOfCare As System.Windows.Forms.ComboBox
    Friend WithEvents lblTypeOfCare As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkNotEnrolled As System.Windows.Forms.CheckBox
End Class
