<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelectRemovalReasonDialog
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.cmbRemovalReason = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblOtherReasonLabel = New System.Windows.Forms.Label()
        Me.txtOtherReason = New System.Windows.Forms.TextBox()
        Me.btnConfirm = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dtpLastDay = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbRemovalReason
        '
        Me.cmbRemovalReason.FormattingEnabled = True
        Me.cmbRemovalReason.Location = New System.Drawing.Point(12, 33)
        Me.cmbRemovalReason.Name = "cmbRemovalReason"
        Me.cmbRemovalReason.Size = New System.Drawing.Size(185, 21)
        Me.cmbRemovalReason.TabIndex = 136
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(9, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 135
        Me.Label15.Text = "Reason:"
        '
        'lblOtherReasonLabel
        '
        Me.lblOtherReasonLabel.AutoSize = True
        Me.lblOtherReasonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblOtherReasonLabel.Location = New System.Drawing.Point(9, 66)
        Me.lblOtherReasonLabel.Name = "lblOtherReasonLabel"
        Me.lblOtherReasonLabel.Size = New System.Drawing.Size(85, 13)
        Me.lblOtherReasonLabel.TabIndex = 137
        Me.lblOtherReasonLabel.Text = "Other Reason"
        '
        'txtOtherReason
        '
        Me.txtOtherReason.Location = New System.Drawing.Point(12, 83)
        Me.txtOtherReason.Multiline = True
        Me.txtOtherReason.Name = "txtOtherReason"
        Me.txtOtherReason.Size = New System.Drawing.Size(394, 51)
        Me.txtOtherReason.TabIndex = 138
        '
        'btnConfirm
        '
        Me.btnConfirm.BackColor = System.Drawing.Color.LightGreen
        Me.btnConfirm.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnConfirm.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfirm.Location = New System.Drawing.Point(274, 146)
        Me.btnConfirm.Name = "btnConfirm"
        Me.btnConfirm.Size = New System.Drawing.Size(132, 36)
        Me.btnConfirm.TabIndex = 139
        Me.btnConfirm.Text = "Confirm"
        Me.btnConfirm.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.IndianRed
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(12, 146)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(132, 36)
        Me.btnCancel.TabIndex = 140
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'dtpLastDay
        '
        Me.dtpLastDay.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLastDay.Location = New System.Drawing.Point(204, 33)
        Me.dtpLastDay.Name = "dtpLastDay"
        Me.dtpLastDay.Size = New System.Drawing.Size(200, 22)
        Me.dtpLastDay.TabIndex = 141
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(201, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "Last Day:"
        '
        'frmSelectRemovalReasonDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 196)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpLastDay)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnConfirm)
        Me.Controls.Add(Me.txtOtherReason)
        Me.Controls.Add(Me.lblOtherReasonLabel)
        Me.Controls.Add(Me.cmbRemovalReason)
        Me.Controls.Add(Me.Label15)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSelectRemovalReasonDialog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Removal Reason"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbRemovalReason As ComboBox
    Friend WithEvents Label15 As Label
    Friend WithEvents lblOtherReasonLabel As Label
    Friend WithEvents txtOtherReason As TextBox
    Friend WithEvents btnConfirm As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents dtpLastDay As DateTimePicker
    Friend WithEvents Label1 As Label
End Class
