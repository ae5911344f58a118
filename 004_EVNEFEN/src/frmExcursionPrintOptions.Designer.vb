<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcursionPrintOptions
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
        Me.lblEmailSent = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.lblAttachmentLocation = New System.Windows.Forms.Label()
        Me.butAttachment = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtGuardianEmail = New System.Windows.Forms.TextBox()
        Me.txtPartnerEmail = New System.Windows.Forms.TextBox()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkIncludeEmail2 = New System.Windows.Forms.CheckBox()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEmailSent
        '
        Me.lblEmailSent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblEmailSent.AutoSize = True
        Me.lblEmailSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailSent.ForeColor = System.Drawing.Color.OliveDrab
        Me.lblEmailSent.Location = New System.Drawing.Point(33, 384)
        Me.lblEmailSent.Name = "lblEmailSent"
        Me.lblEmailSent.Size = New System.Drawing.Size(82, 16)
        Me.lblEmailSent.TabIndex = 79
        Me.lblEmailSent.Text = "Email Sent"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 75
        Me.Label1.Text = "From Week No:"
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtToWeekNo.Location = New System.Drawing.Point(178, 34)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(58, 27)
        Me.txtToWeekNo.TabIndex = 74
        '
        'lblAttachmentLocation
        '
        Me.lblAttachmentLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAttachmentLocation.AutoSize = True
        Me.lblAttachmentLocation.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.lblAttachmentLocation.Location = New System.Drawing.Point(136, 273)
        Me.lblAttachmentLocation.Name = "lblAttachmentLocation"
        Me.lblAttachmentLocation.Size = New System.Drawing.Size(89, 15)
        Me.lblAttachmentLocation.TabIndex = 60
        Me.lblAttachmentLocation.Text = "No Attachment"
        '
        'butAttachment
        '
        Me.butAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butAttachment.Location = New System.Drawing.Point(10, 261)
        Me.butAttachment.Name = "butAttachment"
        Me.butAttachment.Size = New System.Drawing.Size(116, 35)
        Me.butAttachment.TabIndex = 59
        Me.butAttachment.Text = "Attach PDF"
        Me.butAttachment.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtMessage.Location = New System.Drawing.Point(10, 138)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(388, 117)
        Me.txtMessage.TabIndex = 58
        '
        'txtSubject
        '
        Me.txtSubject.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(9, 105)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(389, 27)
        Me.txtSubject.TabIndex = 57
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(10, 85)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(59, 19)
        Me.lblSubject.TabIndex = 56
        Me.lblSubject.Text = "Subject:"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(245, 37)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(25, 20)
        Me.lblToDate.TabIndex = 78
        Me.lblToDate.Text = "To"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(245, 7)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(43, 20)
        Me.lblFromDate.TabIndex = 77
        Me.lblFromDate.Text = "From"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "To     Week No:"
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
        Me.txtPartnerEmail.Location = New System.Drawing.Point(10, 55)
        Me.txtPartnerEmail.Name = "txtPartnerEmail"
        Me.txtPartnerEmail.Size = New System.Drawing.Size(312, 27)
        Me.txtPartnerEmail.TabIndex = 54
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromWeekNo.Location = New System.Drawing.Point(178, 4)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(58, 27)
        Me.txtFromWeekNo.TabIndex = 73
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.lblAttachmentLocation)
        Me.GroupBox2.Controls.Add(Me.butAttachment)
        Me.GroupBox2.Controls.Add(Me.txtMessage)
        Me.GroupBox2.Controls.Add(Me.txtSubject)
        Me.GroupBox2.Controls.Add(Me.lblSubject)
        Me.GroupBox2.Controls.Add(Me.txtGuardianEmail)
        Me.GroupBox2.Controls.Add(Me.txtPartnerEmail)
        Me.GroupBox2.Controls.Add(Me.chkIncludeEmail2)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(14, 67)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(413, 304)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "E-mails"
        '
        'chkIncludeEmail2
        '
        Me.chkIncludeEmail2.AutoSize = True
        Me.chkIncludeEmail2.Location = New System.Drawing.Point(330, 61)
        Me.chkIncludeEmail2.Name = "chkIncludeEmail2"
        Me.chkIncludeEmail2.Size = New System.Drawing.Size(78, 23)
        Me.chkIncludeEmail2.TabIndex = 55
        Me.chkIncludeEmail2.Text = "Include "
        Me.chkIncludeEmail2.UseVisualStyleBackColor = True
        '
        'butEmail
        '
        Me.butEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.Location = New System.Drawing.Point(23, 404)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(118, 41)
        Me.butEmail.TabIndex = 71
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(294, 404)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(118, 41)
        Me.butPrint.TabIndex = 70
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'frmExcursionPrintOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 448)
        Me.Controls.Add(Me.lblEmailSent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtToWeekNo)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.butEmail)
        Me.Controls.Add(Me.butPrint)
        Me.Name = "frmExcursionPrintOptions"
        Me.Text = "Print Options"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEmailSent As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtToWeekNo As TextBox
    Friend WithEvents lblAttachmentLocation As Label
    Friend WithEvents butAttachment As Button
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents lblSubject As Label
    Friend WithEvents lblToDate As Label
    Friend WithEvents lblFromDate As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtGuardianEmail As TextBox
    Friend WithEvents txtPartnerEmail As TextBox
    Friend WithEvents txtFromWeekNo As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents chkIncludeEmail2 As CheckBox
    Friend WithEvents butEmail As Button
    Friend WithEvents butPrint As Button
End Class
