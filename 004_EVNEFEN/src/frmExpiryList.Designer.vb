<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpiryList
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
        Me.lblExpiringBy = New System.Windows.Forms.Label()
        Me.dtpExpiringBy = New System.Windows.Forms.DateTimePicker()
        Me.butCheck = New System.Windows.Forms.Button()
        Me.dgvExpiring = New System.Windows.Forms.DataGridView()
        CType(Me.dgvExpiring, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblExpiringBy
        '
        Me.lblExpiringBy.AutoSize = True
        Me.lblExpiringBy.Location = New System.Drawing.Point(12, 15)
        Me.lblExpiringBy.Name = "lblExpiringBy"
        Me.lblExpiringBy.Size = New System.Drawing.Size(100, 13)
        Me.lblExpiringBy.TabIndex = 0
        Me.lblExpiringBy.Text = "Cards Expiring By:"
        '
        'dtpExpiringBy
        '
        Me.dtpExpiringBy.CustomFormat = "MM/yyyy"
        Me.dtpExpiringBy.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpiringBy.Location = New System.Drawing.Point(118, 12)
        Me.dtpExpiringBy.Name = "dtpExpiringBy"
        Me.dtpExpiringBy.Size = New System.Drawing.Size(80, 20)
        Me.dtpExpiringBy.TabIndex = 1
        '
        'butCheck
        '
        Me.butCheck.Location = New System.Drawing.Point(210, 10)
        Me.butCheck.Name = "butCheck"
        Me.butCheck.Size = New System.Drawing.Size(75, 23)
        Me.butCheck.TabIndex = 2
        Me.butCheck.Text = "Check"
        Me.butCheck.UseVisualStyleBackColor = True
        '
        'dgvExpiring
        '
        Me.dgvExpiring.AllowUserToAddRows = False
        Me.dgvExpiring.AllowUserToDeleteRows = False
        Me.dgvExpiring.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvExpiring.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExpiring.Location = New System.Drawing.Point(12, 42)
        Me.dgvExpiring.Name = "dgvExpiring"
        Me.dgvExpiring.ReadOnly = True
        Me.dgvExpiring.Size = New System.Drawing.Size(560, 330)
        Me.dgvExpiring.TabIndex = 3
        '
        'frmExpiryList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 384)
        Me.Controls.Add(Me.lblExpiringBy)
        Me.Controls.Add(Me.dtpExpiringBy)
        Me.Controls.Add(Me.butCheck)
        Me.Controls.Add(Me.dgvExpiring)
        Me.Name = "frmExpiryList"
        Me.Text = "Credit Card Expiry Checker"
        CType(Me.dgvExpiring, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblExpiringBy As System.Windows.Forms.Label
    Friend WithEvents dtpExpiringBy As System.Windows.Forms.DateTimePicker
    Friend WithEvents butCheck As System.Windows.Forms.Button
    Friend WithEvents dgvExpiring As System.Windows.Forms.DataGridView
End Class
