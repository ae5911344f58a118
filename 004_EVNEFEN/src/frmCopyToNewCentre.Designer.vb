<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCopyToNewCentre
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblChildCaption = New System.Windows.Forms.Label()
        Me.lblChild = New System.Windows.Forms.Label()
        Me.lblConnection = New System.Windows.Forms.Label()
        Me.txtConnection = New System.Windows.Forms.TextBox()
        Me.lblResult = New System.Windows.Forms.Label()
        Me.butCopy = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblChildCaption
        '
        Me.lblChildCaption.AutoSize = True
        Me.lblChildCaption.Location = New System.Drawing.Point(10, 13)
        Me.lblChildCaption.Name = "lblChildCaption"
        Me.lblChildCaption.TabIndex = 0
        Me.lblChildCaption.Text = "Child"
        '
        'lblChild
        '
        Me.lblChild.AutoSize = True
        Me.lblChild.Location = New System.Drawing.Point(124, 13)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.TabIndex = 1
        '
        'lblConnection
        '
        Me.lblConnection.AutoSize = True
        Me.lblConnection.Location = New System.Drawing.Point(10, 41)
        Me.lblConnection.Name = "lblConnection"
        Me.lblConnection.TabIndex = 2
        Me.lblConnection.Text = "New centre database"
        '
        'txtConnection
        '
        Me.txtConnection.Location = New System.Drawing.Point(124, 38)
        Me.txtConnection.Name = "txtConnection"
        Me.txtConnection.Size = New System.Drawing.Size(360, 20)
        Me.txtConnection.TabIndex = 3
        '
        'lblResult
        '
        Me.lblResult.AutoSize = True
        Me.lblResult.Location = New System.Drawing.Point(10, 72)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.TabIndex = 4
        '
        'butCopy
        '
        Me.butCopy.Location = New System.Drawing.Point(318, 98)
        Me.butCopy.Name = "butCopy"
        Me.butCopy.Size = New System.Drawing.Size(75, 23)
        Me.butCopy.TabIndex = 5
        Me.butCopy.Text = "Copy"
        Me.butCopy.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.Location = New System.Drawing.Point(409, 98)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(75, 23)
        Me.butClose.TabIndex = 6
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'frmCopyToNewCentre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(496, 133)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butCopy)
        Me.Controls.Add(Me.lblResult)
        Me.Controls.Add(Me.txtConnection)
        Me.Controls.Add(Me.lblConnection)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.lblChildCaption)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmCopyToNewCentre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Copy Child to New Centre"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblChildCaption As Label
    Friend WithEvents lblChild As Label
    Friend WithEvents lblConnection As Label
    Friend WithEvents txtConnection As TextBox
    Friend WithEvents lblResult As Label
    Friend WithEvents butCopy As Button
    Friend WithEvents butClose As Button
End Class
