<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucDatabaseCleanupRoutines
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
        Me.components = New System.ComponentModel.Container()
        Me.lblProgressStatus = New System.Windows.Forms.Label()
        Me.chkReceiptDates = New System.Windows.Forms.CheckBox()
        Me.pgbReceiptDates = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.txtReceiptDateStartWeek = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkCCSBCPPayments = New System.Windows.Forms.CheckBox()
        Me.pgbCCSBCPPayments = New System.Windows.Forms.ProgressBar()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtRemoveBCPSupportWeekStart = New System.Windows.Forms.TextBox()
        Me.pgbRemoveBCPSupport = New System.Windows.Forms.ProgressBar()
        Me.chkRemoveBCPSupport = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtRemoveBCPSupportWeekEnd = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProgressStatus
        '
        Me.lblProgressStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgressStatus.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressStatus.Location = New System.Drawing.Point(0, 0)
        Me.lblProgressStatus.Name = "lblProgressStatus"
        Me.lblProgressStatus.Padding = New System.Windows.Forms.Padding(5)
        Me.lblProgressStatus.Size = New System.Drawing.Size(681, 44)
        Me.lblProgressStatus.TabIndex = 0
        Me.lblProgressStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkReceiptDates
        '
        Me.chkReceiptDates.AutoSize = True
        Me.chkReceiptDates.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReceiptDates.Location = New System.Drawing.Point(17, 13)
        Me.chkReceiptDates.Name = "chkReceiptDates"
        Me.chkReceiptDates.Size = New System.Drawing.Size(175, 19)
        Me.chkReceiptDates.TabIndex = 1
        Me.chkReceiptDates.Text = "Receipt Dates (Transactions)"
        Me.chkReceiptDates.UseVisualStyleBackColor = True
        '
        'pgbReceiptDates
        '
        Me.pgbReceiptDates.Location = New System.Drawing.Point(228, 13)
        Me.pgbReceiptDates.Name = "pgbReceiptDates"
        Me.pgbReceiptDates.Size = New System.Drawing.Size(277, 19)
        Me.pgbReceiptDates.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblProgressStatus)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 493)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(796, 44)
        Me.Panel1.TabIndex = 3
        '
        'btnStart
        '
        Me.btnStart.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStart.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(681, 0)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(115, 44)
        Me.btnStart.TabIndex = 1
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'txtReceiptDateStartWeek
        '
        Me.txtReceiptDateStartWeek.Location = New System.Drawing.Point(585, 11)
        Me.txtReceiptDateStartWeek.Name = "txtReceiptDateStartWeek"
        Me.txtReceiptDateStartWeek.Size = New System.Drawing.Size(40, 23)
        Me.txtReceiptDateStartWeek.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(511, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Start Week:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkReceiptDates)
        Me.Panel2.Controls.Add(Me.pgbReceiptDates)
        Me.Panel2.Controls.Add(Me.txtReceiptDateStartWeek)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(17, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(706, 41)
        Me.Panel2.TabIndex = 8
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkCCSBCPPayments)
        Me.Panel3.Controls.Add(Me.pgbCCSBCPPayments)
        Me.Panel3.Location = New System.Drawing.Point(17, 59)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(706, 41)
        Me.Panel3.TabIndex = 9
        '
        'chkCCSBCPPayments
        '
        Me.chkCCSBCPPayments.AutoSize = True
        Me.chkCCSBCPPayments.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCCSBCPPayments.Location = New System.Drawing.Point(17, 13)
        Me.chkCCSBCPPayments.Name = "chkCCSBCPPayments"
        Me.chkCCSBCPPayments.Size = New System.Drawing.Size(126, 19)
        Me.chkCCSBCPPayments.TabIndex = 1
        Me.chkCCSBCPPayments.Text = "CCS BCP Payments"
        Me.chkCCSBCPPayments.UseVisualStyleBackColor = True
        '
        'pgbCCSBCPPayments
        '
        Me.pgbCCSBCPPayments.Location = New System.Drawing.Point(228, 13)
        Me.pgbCCSBCPPayments.Name = "pgbCCSBCPPayments"
        Me.pgbCCSBCPPayments.Size = New System.Drawing.Size(277, 19)
        Me.pgbCCSBCPPayments.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtRemoveBCPSupportWeekEnd)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.txtRemoveBCPSupportWeekStart)
        Me.Panel4.Controls.Add(Me.pgbRemoveBCPSupport)
        Me.Panel4.Controls.Add(Me.chkRemoveBCPSupport)
        Me.Panel4.Location = New System.Drawing.Point(17, 109)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(706, 72)
        Me.Panel4.TabIndex = 10
        '
        'txtRemoveBCPSupportWeekStart
        '
        Me.txtRemoveBCPSupportWeekStart.Enabled = False
        Me.txtRemoveBCPSupportWeekStart.Location = New System.Drawing.Point(251, 6)
        Me.txtRemoveBCPSupportWeekStart.MaxLength = 4
        Me.txtRemoveBCPSupportWeekStart.Name = "txtRemoveBCPSupportWeekStart"
        Me.txtRemoveBCPSupportWeekStart.Size = New System.Drawing.Size(35, 23)
        Me.txtRemoveBCPSupportWeekStart.TabIndex = 3
        '
        'pgbRemoveBCPSupport
        '
        Me.pgbRemoveBCPSupport.Location = New System.Drawing.Point(17, 38)
        Me.pgbRemoveBCPSupport.Name = "pgbRemoveBCPSupport"
        Me.pgbRemoveBCPSupport.Size = New System.Drawing.Size(488, 23)
        Me.pgbRemoveBCPSupport.TabIndex = 2
        '
        'chkRemoveBCPSupport
        '
        Me.chkRemoveBCPSupport.AutoSize = True
        Me.chkRemoveBCPSupport.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemoveBCPSupport.Location = New System.Drawing.Point(17, 13)
        Me.chkRemoveBCPSupport.Name = "chkRemoveBCPSupport"
        Me.chkRemoveBCPSupport.Size = New System.Drawing.Size(139, 19)
        Me.chkRemoveBCPSupport.TabIndex = 1
        Me.chkRemoveBCPSupport.Text = "Remove BCP Support"
        Me.ToolTip1.SetToolTip(Me.chkRemoveBCPSupport, "Actions:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Remove Additional Fee BCP Support," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Estima" &
        "te fee relief," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resummarise account")
        Me.chkRemoveBCPSupport.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(172, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Week Range"
        '
        'txtRemoveBCPSupportWeekEnd
        '
        Me.txtRemoveBCPSupportWeekEnd.Enabled = False
        Me.txtRemoveBCPSupportWeekEnd.Location = New System.Drawing.Point(292, 6)
        Me.txtRemoveBCPSupportWeekEnd.MaxLength = 4
        Me.txtRemoveBCPSupportWeekEnd.Name = "txtRemoveBCPSupportWeekEnd"
        Me.txtRemoveBCPSupportWeekEnd.Size = New System.Drawing.Size(35, 23)
        Me.txtRemoveBCPSupportWeekEnd.TabIndex = 7
        '
        'ucDatabaseCleanupRoutines
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ucDatabaseCleanupRoutines"
        Me.Size = New System.Drawing.Size(796, 537)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblProgressStatus As Label
    Friend WithEvents chkReceiptDates As CheckBox
    Friend WithEvents pgbReceiptDates As ProgressBar
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnStart As Button
    Friend WithEvents txtReceiptDateStartWeek As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents chkCCSBCPPayments As CheckBox
    Friend WithEvents pgbCCSBCPPayments As ProgressBar
    Friend WithEvents Panel4 As Panel
    Friend WithEvents chkRemoveBCPSupport As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents txtRemoveBCPSupportWeekStart As TextBox
    Friend WithEvents pgbRemoveBCPSupport As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents txtRemoveBCPSupportWeekEnd As TextBox
End Class
