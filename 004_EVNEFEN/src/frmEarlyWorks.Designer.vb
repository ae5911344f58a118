<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEarlyWorks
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEarlyWorks))
        Me.butFamilyIntegration = New System.Windows.Forms.Button()
        Me.butChildrenIntegration = New System.Windows.Forms.Button()
        Me.butBookingIntegration = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.butIntegrate = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'butFamilyIntegration
        '
        Me.butFamilyIntegration.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butFamilyIntegration.Location = New System.Drawing.Point(349, 12)
        Me.butFamilyIntegration.Name = "butFamilyIntegration"
        Me.butFamilyIntegration.Size = New System.Drawing.Size(261, 40)
        Me.butFamilyIntegration.TabIndex = 0
        Me.butFamilyIntegration.Text = "Update Family Integration"
        Me.butFamilyIntegration.UseVisualStyleBackColor = True
        '
        'butChildrenIntegration
        '
        Me.butChildrenIntegration.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butChildrenIntegration.Location = New System.Drawing.Point(349, 67)
        Me.butChildrenIntegration.Name = "butChildrenIntegration"
        Me.butChildrenIntegration.Size = New System.Drawing.Size(261, 40)
        Me.butChildrenIntegration.TabIndex = 0
        Me.butChildrenIntegration.Text = "Update Children Integration"
        Me.butChildrenIntegration.UseVisualStyleBackColor = True
        '
        'butBookingIntegration
        '
        Me.butBookingIntegration.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBookingIntegration.Location = New System.Drawing.Point(349, 123)
        Me.butBookingIntegration.Name = "butBookingIntegration"
        Me.butBookingIntegration.Size = New System.Drawing.Size(261, 40)
        Me.butBookingIntegration.TabIndex = 0
        Me.butBookingIntegration.Text = "Update Bookings Integration"
        Me.butBookingIntegration.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(616, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Complete"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(616, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Complete"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(616, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Complete"
        Me.Label3.Visible = False
        '
        'butIntegrate
        '
        Me.butIntegrate.AutoSize = True
        Me.butIntegrate.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.butIntegrate.BackgroundImage = CType(resources.GetObject("butIntegrate.BackgroundImage"), System.Drawing.Image)
        Me.butIntegrate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.butIntegrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butIntegrate.Location = New System.Drawing.Point(12, 12)
        Me.butIntegrate.Name = "butIntegrate"
        Me.butIntegrate.Size = New System.Drawing.Size(331, 151)
        Me.butIntegrate.TabIndex = 2
        Me.butIntegrate.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 169)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(331, 104)
        Me.TextBox1.TabIndex = 4
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(349, 173)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(202, 18)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://getearlyworks.com.au/"
        '
        'frmEarlyWorks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(743, 308)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.butIntegrate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.butBookingIntegration)
        Me.Controls.Add(Me.butChildrenIntegration)
        Me.Controls.Add(Me.butFamilyIntegration)
        Me.Name = "frmEarlyWorks"
        Me.Text = "Early Works Integration"
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub

    Friend WithEvents butFamilyIntegration As System.Windows.Forms.Button
    Friend WithEvents butChildrenIntegration As System.Windows.Forms.Button
    Friend WithEvents butBookingIntegration As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents butIntegrate As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
End Class
