<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CtrlSchoolTransport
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbSchools = New System.Windows.Forms.ListBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.txtCustomFooter6 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter7 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter8 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter5 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter2 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter3 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter4 = New System.Windows.Forms.TextBox()
        Me.txtCustomFooter1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkCustomFieldsRight = New System.Windows.Forms.CheckBox()
        Me.chkCustomFieldsLeft = New System.Windows.Forms.CheckBox()
        Me.lblReportFormat = New System.Windows.Forms.Label()
        Me.rbReportFormatInOut = New System.Windows.Forms.RadioButton()
        Me.rbReportFormatOnBoardOnly = New System.Windows.Forms.RadioButton()
        Me.PM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AM = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Days = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDays = New System.Windows.Forms.DataGridView()
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSchools
        '
        Me.lbSchools.FormattingEnabled = True
        Me.lbSchools.Location = New System.Drawing.Point(0, 28)
        Me.lbSchools.Name = "lbSchools"
        Me.lbSchools.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbSchools.Size = New System.Drawing.Size(256, 212)
        Me.lbSchools.TabIndex = 56
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(3, 3)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 62
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'txtCustomFooter6
        '
        Me.txtCustomFooter6.Location = New System.Drawing.Point(374, 249)
        Me.txtCustomFooter6.Name = "txtCustomFooter6"
        Me.txtCustomFooter6.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter6.TabIndex = 84
        Me.txtCustomFooter6.Visible = False
        '
        'txtCustomFooter7
        '
        Me.txtCustomFooter7.Location = New System.Drawing.Point(374, 269)
        Me.txtCustomFooter7.Name = "txtCustomFooter7"
        Me.txtCustomFooter7.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter7.TabIndex = 83
        Me.txtCustomFooter7.Visible = False
        '
        'txtCustomFooter8
        '
        Me.txtCustomFooter8.Location = New System.Drawing.Point(374, 289)
        Me.txtCustomFooter8.Name = "txtCustomFooter8"
        Me.txtCustomFooter8.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter8.TabIndex = 82
        Me.txtCustomFooter8.Visible = False
        '
        'txtCustomFooter5
        '
        Me.txtCustomFooter5.Location = New System.Drawing.Point(374, 229)
        Me.txtCustomFooter5.Name = "txtCustomFooter5"
        Me.txtCustomFooter5.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter5.TabIndex = 81
        Me.txtCustomFooter5.Visible = False
        '
        'txtCustomFooter2
        '
        Me.txtCustomFooter2.Location = New System.Drawing.Point(268, 249)
        Me.txtCustomFooter2.Name = "txtCustomFooter2"
        Me.txtCustomFooter2.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter2.TabIndex = 80
        Me.txtCustomFooter2.Visible = False
        '
        'txtCustomFooter3
        '
        Me.txtCustomFooter3.Location = New System.Drawing.Point(268, 269)
        Me.txtCustomFooter3.Name = "txtCustomFooter3"
        Me.txtCustomFooter3.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter3.TabIndex = 79
        Me.txtCustomFooter3.Visible = False
        '
        'txtCustomFooter4
        '
        Me.txtCustomFooter4.Location = New System.Drawing.Point(268, 289)
        Me.txtCustomFooter4.Name = "txtCustomFooter4"
        Me.txtCustomFooter4.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter4.TabIndex = 78
        Me.txtCustomFooter4.Visible = False
        '
        'txtCustomFooter1
        '
        Me.txtCustomFooter1.Location = New System.Drawing.Point(268, 229)
        Me.txtCustomFooter1.Name = "txtCustomFooter1"
        Me.txtCustomFooter1.Size = New System.Drawing.Size(100, 20)
        Me.txtCustomFooter1.TabIndex = 77
        Me.txtCustomFooter1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(265, 194)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "Custom Footer"
        '
        'chkCustomFieldsRight
        '
        Me.chkCustomFieldsRight.AutoSize = True
        Me.chkCustomFieldsRight.Location = New System.Drawing.Point(374, 212)
        Me.chkCustomFieldsRight.Name = "chkCustomFieldsRight"
        Me.chkCustomFieldsRight.Size = New System.Drawing.Size(75, 17)
        Me.chkCustomFieldsRight.TabIndex = 75
        Me.chkCustomFieldsRight.Text = "Right Side"
        Me.chkCustomFieldsRight.UseVisualStyleBackColor = True
        '
        'chkCustomFieldsLeft
        '
        Me.chkCustomFieldsLeft.AutoSize = True
        Me.chkCustomFieldsLeft.Location = New System.Drawing.Point(269, 212)
        Me.chkCustomFieldsLeft.Name = "chkCustomFieldsLeft"
        Me.chkCustomFieldsLeft.Size = New System.Drawing.Size(71, 17)
        Me.chkCustomFieldsLeft.TabIndex = 74
        Me.chkCustomFieldsLeft.Text = " Left Side"
        Me.chkCustomFieldsLeft.UseVisualStyleBackColor = True
        '
        'lblReportFormat
        '
        Me.lblReportFormat.AutoSize = True
        Me.lblReportFormat.Location = New System.Drawing.Point(4, 255)
        Me.lblReportFormat.Name = "lblReportFormat"
        Me.lblReportFormat.Size = New System.Drawing.Size(77, 13)
        Me.lblReportFormat.TabIndex = 85
        Me.lblReportFormat.Text = "Report Format:"
        '
        'rbReportFormatInOut
        '
        Me.rbReportFormatInOut.AutoSize = True
        Me.rbReportFormatInOut.Checked = True
        Me.rbReportFormatInOut.Location = New System.Drawing.Point(95, 254)
        Me.rbReportFormatInOut.Name = "rbReportFormatInOut"
        Me.rbReportFormatInOut.Size = New System.Drawing.Size(118, 17)
        Me.rbReportFormatInOut.TabIndex = 86
        Me.rbReportFormatInOut.TabStop = True
        Me.rbReportFormatInOut.Text = "With Times In / Out"
        Me.rbReportFormatInOut.UseVisualStyleBackColor = True
        '
        'rbReportFormatOnBoardOnly
        '
        Me.rbReportFormatOnBoardOnly.AutoSize = True
        Me.rbReportFormatOnBoardOnly.Location = New System.Drawing.Point(95, 278)
        Me.rbReportFormatOnBoardOnly.Name = "rbReportFormatOnBoardOnly"
        Me.rbReportFormatOnBoardOnly.Size = New System.Drawing.Size(94, 17)
        Me.rbReportFormatOnBoardOnly.TabIndex = 87
        Me.rbReportFormatOnBoardOnly.Text = "On Board Only"
        Me.rbReportFormatOnBoardOnly.UseVisualStyleBackColor = True
        '
        'PM
        '
        Me.PM.HeaderText = "PM"
        Me.PM.Name = "PM"
        Me.PM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.PM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.PM.Width = 50
        '
        'AM
        '
        Me.AM.HeaderText = "AM"
        Me.AM.Name = "AM"
        Me.AM.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AM.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.AM.Width = 50
        '
        'Days
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Days.DefaultCellStyle = DataGridViewCellStyle1
        Me.Days.HeaderText = "Days"
        Me.Days.Name = "Days"
        Me.Days.ReadOnly = True
        '
        'dgvDays
        '
        Me.dgvDays.AllowUserToAddRows = False
        Me.dgvDays.AllowUserToDeleteRows = False
        Me.dgvDays.AllowUserToResizeColumns = False
        Me.dgvDays.AllowUserToResizeRows = False
        Me.dgvDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDays.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDays.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Days, Me.AM, Me.PM})
        Me.dgvDays.Location = New System.Drawing.Point(264, 28)
        Me.dgvDays.Name = "dgvDays"
        Me.dgvDays.RowHeadersVisible = False
        Me.dgvDays.Size = New System.Drawing.Size(210, 163)
        Me.dgvDays.TabIndex = 57
        '
        'CtrlSchoolTransport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.rbReportFormatOnBoardOnly)
        Me.Controls.Add(Me.rbReportFormatInOut)
        Me.Controls.Add(Me.lblReportFormat)
        Me.Controls.Add(Me.txtCustomFooter6)
        Me.Controls.Add(Me.txtCustomFooter7)
        Me.Controls.Add(Me.txtCustomFooter8)
        Me.Controls.Add(Me.txtCustomFooter5)
        Me.Controls.Add(Me.txtCustomFooter2)
        Me.Controls.Add(Me.txtCustomFooter3)
        Me.Controls.Add(Me.txtCustomFooter4)
        Me.Controls.Add(Me.txtCustomFooter1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkCustomFieldsRight)
        Me.Controls.Add(Me.chkCustomFieldsLeft)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.dgvDays)
        Me.Controls.Add(Me.lbSchools)
        Me.Name = "CtrlSchoolTransport"
        Me.Size = New System.Drawing.Size(580, 320)
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSchools As System.Windows.Forms.ListBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents txtCustomFooter6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter7 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter8 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomFooter1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkCustomFieldsRight As System.Windows.Forms.CheckBox
    Friend WithEvents chkCustomFieldsLeft As System.Windows.Forms.CheckBox
    Friend WithEvents lblReportFormat As System.Windows.Forms.Label
    Friend WithEvents rbReportFormatInOut As System.Windows.Forms.RadioButton
    Friend WithEvents rbReportFormatOnBoardOnly As System.Windows.Forms.RadioButton
    Friend WithEvents PM As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents AM As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Days As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDays As System.Windows.Forms.DataGridView
End Class
