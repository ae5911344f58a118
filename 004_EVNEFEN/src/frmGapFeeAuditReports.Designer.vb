<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGapFeeAuditReports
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.butAccountAndSessions = New System.Windows.Forms.Button()
        Me.dgvDisplay = New System.Windows.Forms.DataGridView()
        Me.butFamilyGapFeesPayments = New System.Windows.Forms.Button()
        Me.lblFamilyName = New System.Windows.Forms.Label()
        Me.butPrintEnrolmentAndSessions = New System.Windows.Forms.Button()
        Me.butPrintFamilyGapFeesPayments = New System.Windows.Forms.Button()
        Me.chkSampleView = New System.Windows.Forms.CheckBox()
        Me.lblLongReport = New System.Windows.Forms.Label()
        CType(Me.dgvDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 20)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "From Week No:"
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromWeekNo.Location = New System.Drawing.Point(140, 5)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(50, 26)
        Me.txtFromWeekNo.TabIndex = 38
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtToWeekNo.Location = New System.Drawing.Point(140, 33)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(50, 26)
        Me.txtToWeekNo.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "To Week No:"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(201, 8)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(46, 20)
        Me.lblFromDate.TabIndex = 42
        Me.lblFromDate.Text = "From"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(201, 36)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(27, 20)
        Me.lblToDate.TabIndex = 43
        Me.lblToDate.Text = "To"
        '
        'butAccountAndSessions
        '
        Me.butAccountAndSessions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAccountAndSessions.Location = New System.Drawing.Point(16, 65)
        Me.butAccountAndSessions.Name = "butAccountAndSessions"
        Me.butAccountAndSessions.Size = New System.Drawing.Size(218, 31)
        Me.butAccountAndSessions.TabIndex = 44
        Me.butAccountAndSessions.Text = "Enrolments and Sessions"
        Me.butAccountAndSessions.UseVisualStyleBackColor = True
        '
        'dgvDisplay
        '
        Me.dgvDisplay.AllowUserToAddRows = False
        Me.dgvDisplay.AllowUserToDeleteRows = False
        Me.dgvDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDisplay.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvDisplay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisplay.Location = New System.Drawing.Point(16, 133)
        Me.dgvDisplay.Name = "dgvDisplay"
        Me.dgvDisplay.ReadOnly = True
        Me.dgvDisplay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisplay.Size = New System.Drawing.Size(772, 226)
        Me.dgvDisplay.TabIndex = 45
        '
        'butFamilyGapFeesPayments
        '
        Me.butFamilyGapFeesPayments.AccessibleDescription = "butFamilyGapFeesPayments"
        Me.butFamilyGapFeesPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFamilyGapFeesPayments.Location = New System.Drawing.Point(283, 65)
        Me.butFamilyGapFeesPayments.Name = "butFamilyGapFeesPayments"
        Me.butFamilyGapFeesPayments.Size = New System.Drawing.Size(218, 31)
        Me.butFamilyGapFeesPayments.TabIndex = 46
        Me.butFamilyGapFeesPayments.Text = "Family Gap Fees Payments"
        Me.butFamilyGapFeesPayments.UseVisualStyleBackColor = True
        '
        'lblFamilyName
        '
        Me.lblFamilyName.AutoSize = True
        Me.lblFamilyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamilyName.Location = New System.Drawing.Point(511, 113)
        Me.lblFamilyName.Name = "lblFamilyName"
        Me.lblFamilyName.Size = New System.Drawing.Size(88, 16)
        Me.lblFamilyName.TabIndex = 47
        Me.lblFamilyName.Text = "Family Name"
        Me.lblFamilyName.Visible = False
        '
        'butPrintEnrolmentAndSessions
        '
        Me.butPrintEnrolmentAndSessions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintEnrolmentAndSessions.Location = New System.Drawing.Point(19, 104)
        Me.butPrintEnrolmentAndSessions.Name = "butPrintEnrolmentAndSessions"
        Me.butPrintEnrolmentAndSessions.Size = New System.Drawing.Size(139, 29)
        Me.butPrintEnrolmentAndSessions.TabIndex = 48
        Me.butPrintEnrolmentAndSessions.Text = "Print"
        Me.butPrintEnrolmentAndSessions.UseVisualStyleBackColor = True
        Me.butPrintEnrolmentAndSessions.Visible = False
        '
        'butPrintFamilyGapFeesPayments
        '
        Me.butPrintFamilyGapFeesPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintFamilyGapFeesPayments.Location = New System.Drawing.Point(283, 104)
        Me.butPrintFamilyGapFeesPayments.Name = "butPrintFamilyGapFeesPayments"
        Me.butPrintFamilyGapFeesPayments.Size = New System.Drawing.Size(139, 29)
        Me.butPrintFamilyGapFeesPayments.TabIndex = 49
        Me.butPrintFamilyGapFeesPayments.Text = "Print"
        Me.butPrintFamilyGapFeesPayments.UseVisualStyleBackColor = True
        Me.butPrintFamilyGapFeesPayments.Visible = False
        '
        'chkSampleView
        '
        Me.chkSampleView.AutoSize = True
        Me.chkSampleView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSampleView.Location = New System.Drawing.Point(514, 80)
        Me.chkSampleView.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSampleView.Name = "chkSampleView"
        Me.chkSampleView.Size = New System.Drawing.Size(98, 19)
        Me.chkSampleView.TabIndex = 50
        Me.chkSampleView.Text = "Sample View"
        Me.chkSampleView.UseVisualStyleBackColor = True
        '
        'lblLongReport
        '
        Me.lblLongReport.AutoSize = True
        Me.lblLongReport.Location = New System.Drawing.Point(511, 65)
        Me.lblLongReport.Name = "lblLongReport"
        Me.lblLongReport.Size = New System.Drawing.Size(120, 13)
        Me.lblLongReport.TabIndex = 51
        Me.lblLongReport.Text = "Processing Time 5+ Min"
        '
        'frmGapFeeAuditReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 371)
        Me.Controls.Add(Me.lblLongReport)
        Me.Controls.Add(Me.chkSampleView)
        Me.Controls.Add(Me.butPrintFamilyGapFeesPayments)
        Me.Controls.Add(Me.butPrintEnrolmentAndSessions)
        Me.Controls.Add(Me.lblFamilyName)
        Me.Controls.Add(Me.butFamilyGapFeesPayments)
        Me.Controls.Add(Me.dgvDisplay)
        Me.Controls.Add(Me.butAccountAndSessions)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.txtToWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblToDate)
        Me.Name = "frmGapFeeAuditReports"
        Me.Text = "Gap Fee Audit Reports"
        CType(Me.dgvDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtFromWeekNo As TextBox
    Friend WithEvents txtToWeekNo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lblFromDate As Label
    Friend WithEvents lblToDate As Label
    Friend WithEvents butAccountAndSessions As Button
    Friend WithEvents dgvDisplay As DataGridView
    Friend WithEvents butFamilyGapFeesPayments As Button
    Friend WithEvents lblFamilyName As Label
    Friend WithEvents butPrintEnrolmentAndSessions As Button
    Friend WithEvents butPrintFamilyGapFeesPayments As Button
    Friend WithEvents chkSampleView As CheckBox
    Friend WithEvents lblLongReport As Label
End Class
