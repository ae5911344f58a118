<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReceiptPrintOptions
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.txtEmailMessage = New System.Windows.Forms.TextBox()
        Me.txtEmailSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtGuardianEmail = New System.Windows.Forms.TextBox()
        Me.txtPartnerEmail = New System.Windows.Forms.TextBox()
        Me.chkIncludeEmail2 = New System.Windows.Forms.CheckBox()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.lblProgressText = New System.Windows.Forms.Label()
        Me.progbarUpdate = New System.Windows.Forms.ProgressBar()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblMessage)
        Me.GroupBox2.Controls.Add(Me.txtEmailMessage)
        Me.GroupBox2.Controls.Add(Me.txtEmailSubject)
        Me.GroupBox2.Controls.Add(Me.lblSubject)
        Me.GroupBox2.Controls.Add(Me.txtGuardianEmail)
        Me.GroupBox2.Controls.Add(Me.txtPartnerEmail)
        Me.GroupBox2.Controls.Add(Me.chkIncludeEmail2)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 381)
        Me.GroupBox2.TabIndex = 78
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-mails"
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(10, 148)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(66, 19)
        Me.lblMessage.TabIndex = 59
        Me.lblMessage.Text = "Message:"
        '
        'txtEmailMessage
        '
        Me.txtEmailMessage.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailMessage.Location = New System.Drawing.Point(10, 170)
        Me.txtEmailMessage.Multiline = True
        Me.txtEmailMessage.Name = "txtEmailMessage"
        Me.txtEmailMessage.Size = New System.Drawing.Size(397, 190)
        Me.txtEmailMessage.TabIndex = 58
        '
        'txtEmailSubject
        '
        Me.txtEmailSubject.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailSubject.Location = New System.Drawing.Point(9, 110)
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(312, 27)
        Me.txtEmailSubject.TabIndex = 57
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(10, 90)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(59, 19)
        Me.lblSubject.TabIndex = 56
        Me.lblSubject.Text = "Subject:"
        '
        'txtGuardianEmail
        '
        Me.txtGuardianEmail.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianEmail.Location = New System.Drawing.Point(10, 24)
        Me.txtGuardianEmail.Name = "txtGuardianEmail"
        Me.txtGuardianEmail.Size = New System.Drawing.Size(312, 27)
        Me.txtGuardianEmail.TabIndex = 53
        '
        'txtPartnerEmail
        '
        Me.txtPartnerEmail.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartnerEmail.Location = New System.Drawing.Point(10, 59)
        Me.txtPartnerEmail.Name = "txtPartnerEmail"
        Me.txtPartnerEmail.Size = New System.Drawing.Size(312, 27)
        Me.txtPartnerEmail.TabIndex = 54
        '
        'chkIncludeEmail2
        '
        Me.chkIncludeEmail2.AutoSize = True
        Me.chkIncludeEmail2.Location = New System.Drawing.Point(330, 65)
        Me.chkIncludeEmail2.Name = "chkIncludeEmail2"
        Me.chkIncludeEmail2.Size = New System.Drawing.Size(78, 23)
        Me.chkIncludeEmail2.TabIndex = 55
        Me.chkIncludeEmail2.Text = "Include "
        Me.chkIncludeEmail2.UseVisualStyleBackColor = True
        '
        'butEmail
        '
        Me.butEmail.BackColor = System.Drawing.Color.Lavender
        Me.butEmail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butEmail.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.Location = New System.Drawing.Point(161, 454)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(124, 39)
        Me.butEmail.TabIndex = 77
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = False
        '
        'lblProgressText
        '
        Me.lblProgressText.Location = New System.Drawing.Point(20, 401)
        Me.lblProgressText.Name = "lblProgressText"
        Me.lblProgressText.Size = New System.Drawing.Size(405, 21)
        Me.lblProgressText.TabIndex = 76
        '
        'progbarUpdate
        '
        Me.progbarUpdate.Location = New System.Drawing.Point(18, 426)
        Me.progbarUpdate.Name = "progbarUpdate"
        Me.progbarUpdate.Size = New System.Drawing.Size(407, 15)
        Me.progbarUpdate.TabIndex = 75
        '
        'butPrint
        '
        Me.butPrint.BackColor = System.Drawing.Color.PaleTurquoise
        Me.butPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butPrint.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(306, 454)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(124, 39)
        Me.butPrint.TabIndex = 74
        Me.butPrint.Text = "Preview"
        Me.butPrint.UseVisualStyleBackColor = False
        Me.butPrint.Visible = False
        '
        'frmReceiptPrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 504)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.butEmail)
        Me.Controls.Add(Me.lblProgressText)
        Me.Controls.Add(Me.progbarUpdate)
        Me.Controls.Add(Me.butPrint)
        Me.Name = "frmReceiptPrintOptions"
        Me.Text = "Receipt Print Options"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtEmailMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents txtGuardianEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtPartnerEmail As System.Windows.Forms.TextBox
    Friend WithEvents chkIncludeEmail2 As System.Windows.Forms.CheckBox
    Friend WithEvents butEmail As System.Windows.Forms.Button
    Friend WithEvents lblProgressText As System.Windows.Forms.Label
    Friend WithEvents progbarUpdate As System.Windows.Forms.ProgressBar
    Friend WithEvents butPrint As System.Windows.Forms.Button
End Class
