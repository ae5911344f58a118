<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCMSInclusionSupportValidation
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
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.lblYWStartEndDates = New System.Windows.Forms.Label()
        Me.btnRunCheck = New System.Windows.Forms.Button()
        Me.lblProgressCounter = New System.Windows.Forms.Label()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.lsbProgressStatus = New System.Windows.Forms.ListBox()
        Me.pgbProgressStatus = New System.Windows.Forms.ProgressBar()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year Week:"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(80, 2)
        Me.txtYearWeek.Mask = "0000"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtYearWeek.Size = New System.Drawing.Size(49, 23)
        Me.txtYearWeek.TabIndex = 1
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblYWStartEndDates
        '
        Me.lblYWStartEndDates.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYWStartEndDates.Location = New System.Drawing.Point(135, 5)
        Me.lblYWStartEndDates.Name = "lblYWStartEndDates"
        Me.lblYWStartEndDates.Size = New System.Drawing.Size(261, 15)
        Me.lblYWStartEndDates.TabIndex = 2
        '
        'btnRunCheck
        '
        Me.btnRunCheck.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.btnRunCheck.Enabled = False
        Me.btnRunCheck.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRunCheck.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRunCheck.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunCheck.ForeColor = System.Drawing.Color.White
        Me.btnRunCheck.Location = New System.Drawing.Point(543, 1)
        Me.btnRunCheck.Name = "btnRunCheck"
        Me.btnRunCheck.Size = New System.Drawing.Size(101, 23)
        Me.btnRunCheck.TabIndex = 3
        Me.btnRunCheck.Text = "Run Check"
        Me.btnRunCheck.UseVisualStyleBackColor = False
        '
        'lblProgressCounter
        '
        Me.lblProgressCounter.Location = New System.Drawing.Point(457, 408)
        Me.lblProgressCounter.Name = "lblProgressCounter"
        Me.lblProgressCounter.Size = New System.Drawing.Size(199, 13)
        Me.lblProgressCounter.TabIndex = 11
        Me.lblProgressCounter.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.lblYWStartEndDates)
        Me.pnTop.Controls.Add(Me.btnRunCheck)
        Me.pnTop.Location = New System.Drawing.Point(11, 6)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(646, 26)
        Me.pnTop.TabIndex = 10
        '
        'lsbProgressStatus
        '
        Me.lsbProgressStatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbProgressStatus.FormattingEnabled = True
        Me.lsbProgressStatus.ItemHeight = 17
        Me.lsbProgressStatus.Location = New System.Drawing.Point(11, 35)
        Me.lsbProgressStatus.Name = "lsbProgressStatus"
        Me.lsbProgressStatus.Size = New System.Drawing.Size(646, 327)
        Me.lsbProgressStatus.TabIndex = 9
        '
        'pgbProgressStatus
        '
        Me.pgbProgressStatus.Location = New System.Drawing.Point(11, 378)
        Me.pgbProgressStatus.Name = "pgbProgressStatus"
        Me.pgbProgressStatus.Size = New System.Drawing.Size(646, 23)
        Me.pgbProgressStatus.TabIndex = 8
        '
        'frmCCMSInclusionSupportValidation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 427)
        Me.Controls.Add(Me.lblProgressCounter)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.lsbProgressStatus)
        Me.Controls.Add(Me.pgbProgressStatus)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCMSInclusionSupportValidation"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCMS Inclusion Support Validation"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtYearWeek As MaskedTextBox
    Friend WithEvents lblYWStartEndDates As Label
    Friend WithEvents btnRunCheck As Button
    Friend WithEvents lblProgressCounter As Label
    Friend WithEvents pnTop As Panel
    Friend WithEvents lsbProgressStatus As ListBox
    Friend WithEvents pgbProgressStatus As ProgressBar
End Class
