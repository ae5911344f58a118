<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDordaNiaCCSActivation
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
        Me.lstLog = New System.Windows.Forms.ListBox()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtProviderId = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtServiceId = New System.Windows.Forms.TextBox()
        Me.btnActivate = New System.Windows.Forms.Button()
        Me.lblPersonnel = New System.Windows.Forms.Label()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstLog
        '
        Me.lstLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLog.IntegralHeight = False
        Me.lstLog.Location = New System.Drawing.Point(0, 100)
        Me.lstLog.Name = "lstLog"
        Me.lstLog.Size = New System.Drawing.Size(620, 340)
        Me.lstLog.TabIndex = 0
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.txtProviderId)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Controls.Add(Me.txtServiceId)
        Me.pnTop.Controls.Add(Me.btnActivate)
        Me.pnTop.Controls.Add(Me.lblPersonnel)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(620, 100)
        Me.pnTop.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "CCS Provider ID:"
        '
        'txtProviderId
        '
        Me.txtProviderId.Location = New System.Drawing.Point(130, 11)
        Me.txtProviderId.Name = "txtProviderId"
        Me.txtProviderId.Size = New System.Drawing.Size(160, 23)
        Me.txtProviderId.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "CCS Service ID:"
        '
        'txtServiceId
        '
        Me.txtServiceId.Location = New System.Drawing.Point(130, 40)
        Me.txtServiceId.Name = "txtServiceId"
        Me.txtServiceId.Size = New System.Drawing.Size(160, 23)
        Me.txtServiceId.TabIndex = 5
        '
        'btnActivate
        '
        Me.btnActivate.Location = New System.Drawing.Point(310, 24)
        Me.btnActivate.Name = "btnActivate"
        Me.btnActivate.Size = New System.Drawing.Size(180, 27)
        Me.btnActivate.TabIndex = 6
        Me.btnActivate.Text = "Start Transition"
        Me.btnActivate.UseVisualStyleBackColor = True
        '
        'lblPersonnel
        '
        Me.lblPersonnel.AutoSize = True
        Me.lblPersonnel.Location = New System.Drawing.Point(12, 74)
        Me.lblPersonnel.Name = "lblPersonnel"
        Me.lblPersonnel.TabIndex = 7
        Me.lblPersonnel.Text = ""
        '
        'frmDordaNiaCCSActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 440)
        Me.Controls.Add(Me.lstLog)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "frmDordaNiaCCSActivation"
        Me.Text = "CCS Transition"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lstLog As System.Windows.Forms.ListBox
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProviderId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtServiceId As System.Windows.Forms.TextBox
    Friend WithEvents btnActivate As System.Windows.Forms.Button
    Friend WithEvents lblPersonnel As System.Windows.Forms.Label
End Class
