<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKioskDownloadReport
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
        Dim gdReport_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKioskDownloadReport))
        Me.gdReport = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDownloadReport = New System.Windows.Forms.Button()
        Me.pnError = New System.Windows.Forms.Panel()
        Me.lblErrorCount = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pnWarn = New System.Windows.Forms.Panel()
        Me.lblWarnCount = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pnSuccess = New System.Windows.Forms.Panel()
        Me.lblSuccessCount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.gdReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnError.SuspendLayout()
        Me.pnWarn.SuspendLayout()
        Me.pnSuccess.SuspendLayout()
        Me.SuspendLayout()
        '
        'gdReport
        '
        Me.gdReport.AllowColumnDrag = False
        Me.gdReport.AlternatingColors = True
        gdReport_DesignTimeLayout.LayoutString = resources.GetString("gdReport_DesignTimeLayout.LayoutString")
        Me.gdReport.DesignTimeLayout = gdReport_DesignTimeLayout
        Me.gdReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gdReport.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.gdReport.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdReport.GroupByBoxVisible = False
        Me.gdReport.HeaderFormatStyle.Font = New System.Drawing.Font("Segoe UI Semibold", 18.0!, System.Drawing.FontStyle.Bold)
        Me.gdReport.HeaderFormatStyle.FontStrikeout = Janus.Windows.GridEX.TriState.[False]
        Me.gdReport.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gdReport.Location = New System.Drawing.Point(0, 0)
        Me.gdReport.Name = "gdReport"
        Me.gdReport.RowFormatStyle.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.gdReport.Size = New System.Drawing.Size(1687, 720)
        Me.gdReport.TabIndex = 0
        Me.gdReport.TableHeaderFormatStyle.FontSize = 16.0!
        Me.gdReport.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdReport.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.gdReport.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnDownloadReport)
        Me.Panel1.Controls.Add(Me.pnError)
        Me.Panel1.Controls.Add(Me.pnWarn)
        Me.Panel1.Controls.Add(Me.pnSuccess)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 720)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1687, 76)
        Me.Panel1.TabIndex = 1
        '
        'btnDownloadReport
        '
        Me.btnDownloadReport.BackColor = System.Drawing.Color.SkyBlue
        Me.btnDownloadReport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDownloadReport.Font = New System.Drawing.Font("Segoe UI Semibold", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadReport.Location = New System.Drawing.Point(1484, 16)
        Me.btnDownloadReport.Name = "btnDownloadReport"
        Me.btnDownloadReport.Size = New System.Drawing.Size(191, 48)
        Me.btnDownloadReport.TabIndex = 5
        Me.btnDownloadReport.Text = "Save Report"
        Me.btnDownloadReport.UseVisualStyleBackColor = False
        '
        'pnError
        '
        Me.pnError.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnError.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnError.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnError.Controls.Add(Me.lblErrorCount)
        Me.pnError.Controls.Add(Me.Label5)
        Me.pnError.Location = New System.Drawing.Point(906, 8)
        Me.pnError.Name = "pnError"
        Me.pnError.Size = New System.Drawing.Size(113, 63)
        Me.pnError.TabIndex = 4
        '
        'lblErrorCount
        '
        Me.lblErrorCount.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrorCount.ForeColor = System.Drawing.Color.Black
        Me.lblErrorCount.Location = New System.Drawing.Point(0, 0)
        Me.lblErrorCount.Name = "lblErrorCount"
        Me.lblErrorCount.Size = New System.Drawing.Size(111, 28)
        Me.lblErrorCount.TabIndex = 0
        Me.lblErrorCount.Text = "0"
        Me.lblErrorCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(19, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 25)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "ERROR"
        '
        'pnWarn
        '
        Me.pnWarn.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnWarn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnWarn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnWarn.Controls.Add(Me.lblWarnCount)
        Me.pnWarn.Controls.Add(Me.Label3)
        Me.pnWarn.Location = New System.Drawing.Point(787, 7)
        Me.pnWarn.Name = "pnWarn"
        Me.pnWarn.Size = New System.Drawing.Size(113, 63)
        Me.pnWarn.TabIndex = 3
        '
        'lblWarnCount
        '
        Me.lblWarnCount.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarnCount.ForeColor = System.Drawing.Color.Black
        Me.lblWarnCount.Location = New System.Drawing.Point(0, 0)
        Me.lblWarnCount.Name = "lblWarnCount"
        Me.lblWarnCount.Size = New System.Drawing.Size(111, 28)
        Me.lblWarnCount.TabIndex = 0
        Me.lblWarnCount.Text = "0"
        Me.lblWarnCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(19, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 25)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "WARN"
        '
        'pnSuccess
        '
        Me.pnSuccess.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnSuccess.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnSuccess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnSuccess.Controls.Add(Me.lblSuccessCount)
        Me.pnSuccess.Controls.Add(Me.Label1)
        Me.pnSuccess.Location = New System.Drawing.Point(668, 7)
        Me.pnSuccess.Name = "pnSuccess"
        Me.pnSuccess.Size = New System.Drawing.Size(113, 63)
        Me.pnSuccess.TabIndex = 2
        '
        'lblSuccessCount
        '
        Me.lblSuccessCount.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessCount.ForeColor = System.Drawing.Color.Black
        Me.lblSuccessCount.Location = New System.Drawing.Point(0, 0)
        Me.lblSuccessCount.Name = "lblSuccessCount"
        Me.lblSuccessCount.Size = New System.Drawing.Size(111, 28)
        Me.lblSuccessCount.TabIndex = 0
        Me.lblSuccessCount.Text = "0"
        Me.lblSuccessCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SUCCESS"
        '
        'frmKioskDownloadReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1687, 796)
        Me.Controls.Add(Me.gdReport)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmKioskDownloadReport"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.gdReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnError.ResumeLayout(False)
        Me.pnError.PerformLayout()
        Me.pnWarn.ResumeLayout(False)
        Me.pnWarn.PerformLayout()
        Me.pnSuccess.ResumeLayout(False)
        Me.pnSuccess.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gdReport As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblSuccessCount As Label
    Friend WithEvents pnSuccess As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents pnError As Panel
    Friend WithEvents lblErrorCount As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents pnWarn As Panel
    Friend WithEvents lblWarnCount As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents btnDownloadReport As Button
End Class
