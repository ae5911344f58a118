<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOnlineEnrolmentsSettings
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
        Me.txtCentreID = New System.Windows.Forms.TextBox()
        Me.lblCentreID = New System.Windows.Forms.Label()
        Me.butSave = New System.Windows.Forms.Button()
        Me.gbWebOptions = New System.Windows.Forms.GroupBox()
        Me.lblLoginDetails2 = New System.Windows.Forms.Label()
        Me.lblLoginDetails1 = New System.Windows.Forms.Label()
        Me.gbWebOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCentreID
        '
        Me.txtCentreID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCentreID.Location = New System.Drawing.Point(115, 18)
        Me.txtCentreID.Name = "txtCentreID"
        Me.txtCentreID.Size = New System.Drawing.Size(429, 26)
        Me.txtCentreID.TabIndex = 43
        '
        'lblCentreID
        '
        Me.lblCentreID.AutoSize = True
        Me.lblCentreID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCentreID.Location = New System.Drawing.Point(18, 24)
        Me.lblCentreID.Name = "lblCentreID"
        Me.lblCentreID.Size = New System.Drawing.Size(82, 20)
        Me.lblCentreID.TabIndex = 42
        Me.lblCentreID.Text = "Centre ID:"
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(571, 15)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(83, 38)
        Me.butSave.TabIndex = 36
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'gbWebOptions
        '
        Me.gbWebOptions.Controls.Add(Me.lblLoginDetails2)
        Me.gbWebOptions.Controls.Add(Me.lblLoginDetails1)
        Me.gbWebOptions.Controls.Add(Me.lblCentreID)
        Me.gbWebOptions.Controls.Add(Me.butSave)
        Me.gbWebOptions.Controls.Add(Me.txtCentreID)
        Me.gbWebOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbWebOptions.Location = New System.Drawing.Point(15, 10)
        Me.gbWebOptions.Name = "gbWebOptions"
        Me.gbWebOptions.Size = New System.Drawing.Size(660, 202)
        Me.gbWebOptions.TabIndex = 46
        Me.gbWebOptions.TabStop = False
        Me.gbWebOptions.Text = "KM Web Setting"
        '
        'lblLoginDetails2
        '
        Me.lblLoginDetails2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginDetails2.Location = New System.Drawing.Point(112, 126)
        Me.lblLoginDetails2.Name = "lblLoginDetails2"
        Me.lblLoginDetails2.Size = New System.Drawing.Size(289, 59)
        Me.lblLoginDetails2.TabIndex = 45
        Me.lblLoginDetails2.Text = "Both websites will accept your normal DordaNia Username and Passowrds"
        '
        'lblLoginDetails1
        '
        Me.lblLoginDetails1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginDetails1.Location = New System.Drawing.Point(112, 56)
        Me.lblLoginDetails1.Name = "lblLoginDetails1"
        Me.lblLoginDetails1.Size = New System.Drawing.Size(289, 59)
        Me.lblLoginDetails1.TabIndex = 44
        Me.lblLoginDetails1.Text = "This is used when logging into both www.portal-one.example and www.signup-two.example"
        '
        'frmOnlineEnrolmentsSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 224)
        Me.Controls.Add(Me.gbWebOptions)
        Me.Name = "frmOnlineEnrolmentsSettings"
        Me.Text = "Settings and Options"
        Me.gbWebOptions.ResumeLayout(False)
        Me.gbWebOptions.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtCentreID As System.Windows.Forms.TextBox
    Friend WithEvents lblCentreID As System.Windows.Forms.Label
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents gbWebOptions As System.Windows.Forms.GroupBox
    Friend WithEvents lblLoginDetails1 As System.Windows.Forms.Label
    Friend WithEvents lblLoginDetails2 As System.Windows.Forms.Label
End Class
