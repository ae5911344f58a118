<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSEnrolmentDownloadMismatchReport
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
        Me.gdReport = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDownloadReport = New System.Windows.Forms.Button()
        Me.lblMismatchCount = New System.Windows.Forms.Label()
        CType(Me.gdReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gdReport
        '
        Me.gdReport.AllowColumnDrag = False
        Me.gdReport.AlternatingColors = True
        Me.gdReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gdReport.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gdReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdReport.GroupByBoxVisible = False
        Me.gdReport.Location = New System.Drawing.Point(0, 0)
        Me.gdReport.Name = "gdReport"
        Me.gdReport.RowFormatStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.gdReport.Size = New System.Drawing.Size(1100, 520)
        Me.gdReport.TabIndex = 0
        Me.gdReport.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnDownloadReport)
        Me.Panel1.Controls.Add(Me.lblMismatchCount)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 520)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1100, 76)
        Me.Panel1.TabIndex = 1
        '
        'btnDownloadReport
        '
        Me.btnDownloadReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadReport.BackColor = System.Drawing.Color.SkyBlue
        Me.btnDownloadReport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDownloadReport.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadReport.Location = New System.Drawing.Point(897, 16)
        Me.btnDownloadReport.Name = "btnDownloadReport"
        Me.btnDownloadReport.Size = New System.Drawing.Size(191, 48)
        Me.btnDownloadReport.TabIndex = 1
        Me.btnDownloadReport.Text = "Save Report"
        Me.btnDownloadReport.UseVisualStyleBackColor = False
        '
        'lblMismatchCount
        '
        Me.lblMismatchCount.AutoSize = True
        Me.lblMismatchCount.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMismatchCount.Location = New System.Drawing.Point(12, 28)
        Me.lblMismatchCount.Name = "lblMismatchCount"
        Me.lblMismatchCount.Size = New System.Drawing.Size(0, 21)
        Me.lblMismatchCount.TabIndex = 0
        '
        'frmCCSEnrolmentDownloadMismatchReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 596)
        Me.Controls.Add(Me.gdReport)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSEnrolmentDownloadMismatchReport"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCS Enrolments - Mismatch Report"
        CType(Me.gdReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gdReport As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnDownloadReport As Button
    Friend WithEvents lblMismatchCount As Label
End Class
