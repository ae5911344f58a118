<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalImmunisationReset
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtRemove = New System.Windows.Forms.TextBox()
        Me.lblTypeRemove = New System.Windows.Forms.Label()
        Me.butRemoveDetails = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butRemoveCodes = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtRemove
        '
        Me.txtRemove.Location = New System.Drawing.Point(35, 47)
        Me.txtRemove.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtRemove.Name = "txtRemove"
        Me.txtRemove.Size = New System.Drawing.Size(293, 22)
        Me.txtRemove.TabIndex = 0
        '
        'lblTypeRemove
        '
        Me.lblTypeRemove.AutoSize = True
        Me.lblTypeRemove.Location = New System.Drawing.Point(31, 27)
        Me.lblTypeRemove.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTypeRemove.Name = "lblTypeRemove"
        Me.lblTypeRemove.Size = New System.Drawing.Size(292, 17)
        Me.lblTypeRemove.TabIndex = 1
        Me.lblTypeRemove.Text = "Type the words ""Remove Details"" to continue"
        '
        'butRemoveDetails
        '
        Me.butRemoveDetails.Location = New System.Drawing.Point(371, 27)
        Me.butRemoveDetails.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.butRemoveDetails.Name = "butRemoveDetails"
        Me.butRemoveDetails.Size = New System.Drawing.Size(289, 42)
        Me.butRemoveDetails.TabIndex = 2
        Me.butRemoveDetails.Text = "Remove All Child Immunisation Details"
        Me.butRemoveDetails.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(35, 124)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(293, 22)
        Me.TextBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(289, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Type the words ""Remove Codes"" to continue"
        '
        'butRemoveCodes
        '
        Me.butRemoveCodes.Location = New System.Drawing.Point(371, 105)
        Me.butRemoveCodes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.butRemoveCodes.Name = "butRemoveCodes"
        Me.butRemoveCodes.Size = New System.Drawing.Size(289, 42)
        Me.butRemoveCodes.TabIndex = 2
        Me.butRemoveCodes.Text = "Remove All Immunisation Codes"
        Me.butRemoveCodes.UseVisualStyleBackColor = True
        '
        'frmGlobalImmunisationReset
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(673, 194)
        Me.Controls.Add(Me.butRemoveCodes)
        Me.Controls.Add(Me.butRemoveDetails)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.lblTypeRemove)
        Me.Controls.Add(Me.txtRemove)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmGlobalImmunisationReset"
        Me.Text = "Global Immunisations Reset"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRemove As System.Windows.Forms.TextBox
    Friend WithEvents lblTypeRemove As System.Windows.Forms.Label
    Friend WithEvents butRemoveDetails As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butRemoveCodes As System.Windows.Forms.Button
End Class
