<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilisation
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
        Me.lblStartYW = New System.Windows.Forms.Label()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.lblEndYW = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.chkIncludeABS = New System.Windows.Forms.CheckBox()
        Me.butCalculate = New System.Windows.Forms.Button()
        Me.dgvUtilisation = New System.Windows.Forms.DataGridView()
        CType(Me.dgvUtilisation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStartYW
        '
        Me.lblStartYW.AutoSize = True
        Me.lblStartYW.Location = New System.Drawing.Point(12, 15)
        Me.lblStartYW.Name = "lblStartYW"
        Me.lblStartYW.Size = New System.Drawing.Size(61, 13)
        Me.lblStartYW.TabIndex = 0
        Me.lblStartYW.Text = "From Week:"
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(85, 12)
        Me.txtStartYW.MaxLength = 4
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(50, 20)
        Me.txtStartYW.TabIndex = 1
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(141, 15)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(0, 13)
        Me.lblStartDate.TabIndex = 2
        '
        'lblEndYW
        '
        Me.lblEndYW.AutoSize = True
        Me.lblEndYW.Location = New System.Drawing.Point(12, 41)
        Me.lblEndYW.Name = "lblEndYW"
        Me.lblEndYW.Size = New System.Drawing.Size(51, 13)
        Me.lblEndYW.TabIndex = 3
        Me.lblEndYW.Text = "To Week:"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(85, 38)
        Me.txtEndYW.MaxLength = 4
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(50, 20)
        Me.txtEndYW.TabIndex = 4
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(141, 41)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(0, 13)
        Me.lblEndDate.TabIndex = 5
        '
        'chkIncludeABS
        '
        Me.chkIncludeABS.AutoSize = True
        Me.chkIncludeABS.Checked = True
        Me.chkIncludeABS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeABS.Location = New System.Drawing.Point(15, 66)
        Me.chkIncludeABS.Name = "chkIncludeABS"
        Me.chkIncludeABS.Size = New System.Drawing.Size(109, 17)
        Me.chkIncludeABS.TabIndex = 6
        Me.chkIncludeABS.Text = "Include Absences"
        Me.chkIncludeABS.UseVisualStyleBackColor = True
        '
        'butCalculate
        '
        Me.butCalculate.Location = New System.Drawing.Point(260, 36)
        Me.butCalculate.Name = "butCalculate"
        Me.butCalculate.Size = New System.Drawing.Size(90, 23)
        Me.butCalculate.TabIndex = 7
        Me.butCalculate.Text = "Calculate"
        Me.butCalculate.UseVisualStyleBackColor = True
        '
        'dgvUtilisation
        '
        Me.dgvUtilisation.AllowUserToAddRows = False
        Me.dgvUtilisation.AllowUserToDeleteRows = False
        Me.dgvUtilisation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUtilisation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUtilisation.Location = New System.Drawing.Point(12, 92)
        Me.dgvUtilisation.Name = "dgvUtilisation"
        Me.dgvUtilisation.ReadOnly = True
        Me.dgvUtilisation.Size = New System.Drawing.Size(660, 300)
        Me.dgvUtilisation.TabIndex = 8
        '
        'frmUtilisation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 404)
        Me.Controls.Add(Me.lblStartYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.lblEndYW)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.chkIncludeABS)
        Me.Controls.Add(Me.butCalculate)
        Me.Controls.Add(Me.dgvUtilisation)
        Me.Name = "frmUtilisation"
        Me.Text = "Utilisation"
        CType(Me.dgvUtilisation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblStartYW As System.Windows.Forms.Label
    Friend WithEvents txtStartYW As System.Windows.Forms.TextBox
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblEndYW As System.Windows.Forms.Label
    Friend WithEvents txtEndYW As System.Windows.Forms.TextBox
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents chkIncludeABS As System.Windows.Forms.CheckBox
    Friend WithEvents butCalculate As System.Windows.Forms.Button
    Friend WithEvents dgvUtilisation As System.Windows.Forms.DataGridView
End Class
