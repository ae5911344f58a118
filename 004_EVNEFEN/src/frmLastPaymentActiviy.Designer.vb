<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLastPaymentActiviy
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
        Me.grdActivity = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.chkNoPaymentSince = New System.Windows.Forms.CheckBox()
        Me.dtpSince = New System.Windows.Forms.DateTimePicker()
        Me.chkOwingOnly = New System.Windows.Forms.CheckBox()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.lblCount = New System.Windows.Forms.Label()
        CType(Me.grdActivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdActivity
        '
        Me.grdActivity.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdActivity.GroupByBoxVisible = False
        Me.grdActivity.Location = New System.Drawing.Point(0, 0)
        Me.grdActivity.Name = "grdActivity"
        Me.grdActivity.Size = New System.Drawing.Size(400, 300)
        Me.grdActivity.TabIndex = 0
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.chkNoPaymentSince)
        Me.pnTop.Controls.Add(Me.dtpSince)
        Me.pnTop.Controls.Add(Me.chkOwingOnly)
        Me.pnTop.Controls.Add(Me.btnShow)
        Me.pnTop.Controls.Add(Me.lblCount)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(820, 40)
        Me.pnTop.TabIndex = 1
        '
        'chkNoPaymentSince
        '
        Me.chkNoPaymentSince.Location = New System.Drawing.Point(10, 11)
        Me.chkNoPaymentSince.Name = "chkNoPaymentSince"
        Me.chkNoPaymentSince.Size = New System.Drawing.Size(170, 19)
        Me.chkNoPaymentSince.TabIndex = 2
        Me.chkNoPaymentSince.Text = "No payment since:"
        '
        'dtpSince
        '
        Me.dtpSince.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpSince.Location = New System.Drawing.Point(180, 8)
        Me.dtpSince.Name = "dtpSince"
        Me.dtpSince.Size = New System.Drawing.Size(130, 23)
        Me.dtpSince.TabIndex = 3
        '
        'chkOwingOnly
        '
        Me.chkOwingOnly.Location = New System.Drawing.Point(325, 11)
        Me.chkOwingOnly.Name = "chkOwingOnly"
        Me.chkOwingOnly.Size = New System.Drawing.Size(110, 19)
        Me.chkOwingOnly.TabIndex = 4
        Me.chkOwingOnly.Text = "Owing only"
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(440, 6)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(90, 27)
        Me.btnShow.TabIndex = 5
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(545, 12)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.TabIndex = 6
        Me.lblCount.Text = ""
        '
        'frmLastPaymentActiviy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 540)
        Me.Controls.Add(Me.grdActivity)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmLastPaymentActiviy"
        Me.Text = "Payment Activity Report"
        CType(Me.grdActivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdActivity As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents chkNoPaymentSince As System.Windows.Forms.CheckBox
    Friend WithEvents dtpSince As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOwingOnly As System.Windows.Forms.CheckBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents lblCount As System.Windows.Forms.Label
End Class
