<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateClaim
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
        Dim grdChildren_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateClaim))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCaseID = New System.Windows.Forms.ComboBox()
        Me.txtYW = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.cmbServiceProvision = New System.Windows.Forms.ComboBox()
        Me.txtHoursClaimed = New System.Windows.Forms.TextBox()
        Me.txtDetails = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtWeekEndingDate = New System.Windows.Forms.TextBox()
        Me.lblWeekly = New System.Windows.Forms.Label()
        Me.txtDeclaration = New System.Windows.Forms.TextBox()
        Me.chkDeclaration = New System.Windows.Forms.CheckBox()
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Case ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Year Week"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Payment Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Service Provision"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 138)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Hours Claimed"
        '
        'cmbCaseID
        '
        Me.cmbCaseID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCaseID.FormattingEnabled = True
        Me.cmbCaseID.Location = New System.Drawing.Point(110, 10)
        Me.cmbCaseID.Name = "cmbCaseID"
        Me.cmbCaseID.Size = New System.Drawing.Size(78, 21)
        Me.cmbCaseID.TabIndex = 5
        '
        'txtYW
        '
        Me.txtYW.Location = New System.Drawing.Point(110, 37)
        Me.txtYW.Name = "txtYW"
        Me.txtYW.Size = New System.Drawing.Size(78, 20)
        Me.txtYW.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 62)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Week Ending"
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Location = New System.Drawing.Point(110, 81)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(189, 21)
        Me.cmbPaymentType.TabIndex = 9
        '
        'cmbServiceProvision
        '
        Me.cmbServiceProvision.FormattingEnabled = True
        Me.cmbServiceProvision.Items.AddRange(New Object() {"Face-to-Face", "Non Face-to-Face"})
        Me.cmbServiceProvision.Location = New System.Drawing.Point(110, 108)
        Me.cmbServiceProvision.Name = "cmbServiceProvision"
        Me.cmbServiceProvision.Size = New System.Drawing.Size(189, 21)
        Me.cmbServiceProvision.TabIndex = 10
        '
        'txtHoursClaimed
        '
        Me.txtHoursClaimed.Location = New System.Drawing.Point(110, 135)
        Me.txtHoursClaimed.Name = "txtHoursClaimed"
        Me.txtHoursClaimed.Size = New System.Drawing.Size(42, 20)
        Me.txtHoursClaimed.TabIndex = 11
        '
        'txtDetails
        '
        Me.txtDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDetails.BackColor = System.Drawing.SystemColors.Window
        Me.txtDetails.Location = New System.Drawing.Point(12, 338)
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ReadOnly = True
        Me.txtDetails.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDetails.Size = New System.Drawing.Size(287, 116)
        Me.txtDetails.TabIndex = 12
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSend.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnSend.Location = New System.Drawing.Point(114, 285)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(185, 40)
        Me.btnSend.TabIndex = 109
        Me.btnSend.Text = "Send Claim"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'txtWeekEndingDate
        '
        Me.txtWeekEndingDate.Location = New System.Drawing.Point(110, 59)
        Me.txtWeekEndingDate.Name = "txtWeekEndingDate"
        Me.txtWeekEndingDate.Size = New System.Drawing.Size(78, 20)
        Me.txtWeekEndingDate.TabIndex = 110
        '
        'lblWeekly
        '
        Me.lblWeekly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblWeekly.Location = New System.Drawing.Point(12, 167)
        Me.lblWeekly.Name = "lblWeekly"
        Me.lblWeekly.Size = New System.Drawing.Size(274, 42)
        Me.lblWeekly.TabIndex = 116
        '
        'txtDeclaration
        '
        Me.txtDeclaration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDeclaration.Location = New System.Drawing.Point(12, 212)
        Me.txtDeclaration.Multiline = True
        Me.txtDeclaration.Name = "txtDeclaration"
        Me.txtDeclaration.Size = New System.Drawing.Size(287, 62)
        Me.txtDeclaration.TabIndex = 119
        Me.txtDeclaration.Text = "I declare that the Additional Educator/s listed were engaged to increase the staff" & _
    " to child ratio above that required by state or territory licensing and regulator" & _
    "y requirements"
        '
        'chkDeclaration
        '
        Me.chkDeclaration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDeclaration.AutoSize = True
        Me.chkDeclaration.Location = New System.Drawing.Point(12, 292)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(69, 17)
        Me.chkDeclaration.TabIndex = 120
        Me.chkDeclaration.Text = "I Declare"
        Me.chkDeclaration.UseVisualStyleBackColor = True
        '
        'grdChildren
        '
        Me.grdChildren.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdChildren.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DataAndHeaders
        Me.grdChildren.Cursor = System.Windows.Forms.Cursors.Default
        grdChildren_DesignTimeLayout.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = grdChildren_DesignTimeLayout
        Me.grdChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.Location = New System.Drawing.Point(312, 10)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.Size = New System.Drawing.Size(863, 438)
        Me.grdChildren.TabIndex = 121
        '
        'frmCreateClaim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1185, 466)
        Me.Controls.Add(Me.grdChildren)
        Me.Controls.Add(Me.chkDeclaration)
        Me.Controls.Add(Me.txtDeclaration)
        Me.Controls.Add(Me.lblWeekly)
        Me.Controls.Add(Me.txtWeekEndingDate)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.txtDetails)
        Me.Controls.Add(Me.txtHoursClaimed)
        Me.Controls.Add(Me.cmbServiceProvision)
        Me.Controls.Add(Me.cmbPaymentType)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtYW)
        Me.Controls.Add(Me.cmbCaseID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCreateClaim"
        Me.Text = "Create a Claim"
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbCaseID As System.Windows.Forms.ComboBox
    Friend WithEvents txtYW As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbServiceProvision As System.Windows.Forms.ComboBox
    Friend WithEvents txtHoursClaimed As System.Windows.Forms.TextBox
    Friend WithEvents txtDetails As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtWeekEndingDate As System.Windows.Forms.TextBox
    Friend WithEvents lblWeekly As System.Windows.Forms.Label
    Friend WithEvents txtDeclaration As System.Windows.Forms.TextBox
    Friend WithEvents chkDeclaration As System.Windows.Forms.CheckBox
    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
End Class
