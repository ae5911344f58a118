<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCreateClaimv2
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
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateClaimv2))
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        Me.chkDeclaration = New System.Windows.Forms.CheckBox()
        Me.txtDeclaration = New System.Windows.Forms.TextBox()
        Me.lblWeekly = New System.Windows.Forms.Label()
        Me.txtWeekEndingDate = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtDetails = New System.Windows.Forms.TextBox()
        Me.txtHoursClaimed = New System.Windows.Forms.TextBox()
        Me.cmbServiceProvision = New System.Windows.Forms.ComboBox()
        Me.cmbPaymentType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtYW = New System.Windows.Forms.TextBox()
        Me.cmbCaseID = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdChildren
        '
        Me.grdChildren.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdChildren.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.DisplayedCellsAndHeader
        Me.grdChildren.Cursor = System.Windows.Forms.Cursors.Default
        GridEXLayout1.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = GridEXLayout1
        Me.grdChildren.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdChildren.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.grdChildren.Location = New System.Drawing.Point(311, 11)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.Size = New System.Drawing.Size(907, 409)
        Me.grdChildren.TabIndex = 139
        Me.grdChildren.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdChildren.TotalRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdChildren.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdChildren.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'chkDeclaration
        '
        Me.chkDeclaration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDeclaration.AutoSize = True
        Me.chkDeclaration.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeclaration.Location = New System.Drawing.Point(11, 293)
        Me.chkDeclaration.Name = "chkDeclaration"
        Me.chkDeclaration.Size = New System.Drawing.Size(70, 17)
        Me.chkDeclaration.TabIndex = 138
        Me.chkDeclaration.Text = "I Declare"
        Me.chkDeclaration.UseVisualStyleBackColor = True
        '
        'txtDeclaration
        '
        Me.txtDeclaration.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDeclaration.Location = New System.Drawing.Point(11, 213)
        Me.txtDeclaration.Multiline = True
        Me.txtDeclaration.Name = "txtDeclaration"
        Me.txtDeclaration.Size = New System.Drawing.Size(287, 62)
        Me.txtDeclaration.TabIndex = 137
        Me.txtDeclaration.Text = "I declare that the Additional Educator/s listed were engaged to increase the staff" &
    " to child ratio above that required by state or territory licensing and regulator" &
    "y requirements"
        '
        'lblWeekly
        '
        Me.lblWeekly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblWeekly.Location = New System.Drawing.Point(11, 168)
        Me.lblWeekly.Name = "lblWeekly"
        Me.lblWeekly.Size = New System.Drawing.Size(274, 42)
        Me.lblWeekly.TabIndex = 136
        '
        'txtWeekEndingDate
        '
        Me.txtWeekEndingDate.Location = New System.Drawing.Point(109, 62)
        Me.txtWeekEndingDate.Name = "txtWeekEndingDate"
        Me.txtWeekEndingDate.Size = New System.Drawing.Size(78, 22)
        Me.txtWeekEndingDate.TabIndex = 135
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSend.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnSend.Enabled = False
        Me.btnSend.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(113, 286)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(185, 40)
        Me.btnSend.TabIndex = 134
        Me.btnSend.Text = "Send Claim"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'txtDetails
        '
        Me.txtDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDetails.BackColor = System.Drawing.SystemColors.Window
        Me.txtDetails.Location = New System.Drawing.Point(11, 339)
        Me.txtDetails.Multiline = True
        Me.txtDetails.Name = "txtDetails"
        Me.txtDetails.ReadOnly = True
        Me.txtDetails.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDetails.Size = New System.Drawing.Size(287, 116)
        Me.txtDetails.TabIndex = 133
        '
        'txtHoursClaimed
        '
        Me.txtHoursClaimed.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoursClaimed.Location = New System.Drawing.Point(109, 141)
        Me.txtHoursClaimed.Name = "txtHoursClaimed"
        Me.txtHoursClaimed.ReadOnly = True
        Me.txtHoursClaimed.Size = New System.Drawing.Size(78, 22)
        Me.txtHoursClaimed.TabIndex = 132
        '
        'cmbServiceProvision
        '
        Me.cmbServiceProvision.FormattingEnabled = True
        Me.cmbServiceProvision.Items.AddRange(New Object() {"", "Face-to-Face", "Non Face-to-Face"})
        Me.cmbServiceProvision.Location = New System.Drawing.Point(109, 114)
        Me.cmbServiceProvision.Name = "cmbServiceProvision"
        Me.cmbServiceProvision.Size = New System.Drawing.Size(189, 21)
        Me.cmbServiceProvision.TabIndex = 131
        '
        'cmbPaymentType
        '
        Me.cmbPaymentType.FormattingEnabled = True
        Me.cmbPaymentType.Location = New System.Drawing.Point(109, 87)
        Me.cmbPaymentType.Name = "cmbPaymentType"
        Me.cmbPaymentType.Size = New System.Drawing.Size(189, 21)
        Me.cmbPaymentType.TabIndex = 130
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Week Ending"
        '
        'txtYW
        '
        Me.txtYW.Location = New System.Drawing.Point(109, 36)
        Me.txtYW.Name = "txtYW"
        Me.txtYW.Size = New System.Drawing.Size(78, 22)
        Me.txtYW.TabIndex = 128
        '
        'cmbCaseID
        '
        Me.cmbCaseID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCaseID.FormattingEnabled = True
        Me.cmbCaseID.Location = New System.Drawing.Point(109, 11)
        Me.cmbCaseID.Name = "cmbCaseID"
        Me.cmbCaseID.Size = New System.Drawing.Size(78, 21)
        Me.cmbCaseID.TabIndex = 127
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "Hours Claimed"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(11, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 125
        Me.Label4.Text = "Service Provision"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 124
        Me.Label3.Text = "Payment Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 122
        Me.Label1.Text = "Case ID"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(697, 427)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(521, 28)
        Me.Panel1.TabIndex = 140
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.MistyRose
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(6, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(21, 21)
        Me.Panel2.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.LimeGreen
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(316, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(21, 21)
        Me.Panel3.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(32, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(219, 17)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Attendances NOT uploaded to CCS"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(343, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(177, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "IS Hours uploaded to CCMS"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(278, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(2, 24)
        Me.Panel4.TabIndex = 4
        '
        'frmCreateClaimv2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1229, 466)
        Me.Controls.Add(Me.Panel1)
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
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCreateClaimv2"
        Me.ShowIcon = False
        Me.Text = "Create IS Case Claim"
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
    Friend WithEvents chkDeclaration As CheckBox
    Friend WithEvents txtDeclaration As TextBox
    Friend WithEvents lblWeekly As Label
    Friend WithEvents txtWeekEndingDate As TextBox
    Friend WithEvents btnSend As Button
    Friend WithEvents txtDetails As TextBox
    Friend WithEvents txtHoursClaimed As TextBox
    Friend WithEvents cmbServiceProvision As ComboBox
    Friend WithEvents cmbPaymentType As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtYW As TextBox
    Friend WithEvents cmbCaseID As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
End Class
