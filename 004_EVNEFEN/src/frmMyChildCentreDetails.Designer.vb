<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyChildCentreDetails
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
        Dim gdOperationDetails_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyChildCentreDetails))
        Dim gdFeeDetails_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.gboxContactDetails = New System.Windows.Forms.GroupBox()
        Me.txtContactMobile = New System.Windows.Forms.MaskedTextBox()
        Me.txtContactPhone = New System.Windows.Forms.MaskedTextBox()
        Me.txtContactServiceUrl = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtContactEmail = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gboxOperationalDetails = New System.Windows.Forms.GroupBox()
        Me.gdOperationDetails = New Janus.Windows.GridEX.GridEX()
        Me.gboxFeeDetails = New System.Windows.Forms.GroupBox()
        Me.txtFeeUrl = New System.Windows.Forms.TextBox()
        Me.chkFeeUrl = New System.Windows.Forms.CheckBox()
        Me.gdFeeDetails = New Janus.Windows.GridEX.GridEX()
        Me.btnUploadDetails = New System.Windows.Forms.Button()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.gboxContactDetails.SuspendLayout()
        Me.gboxOperationalDetails.SuspendLayout()
        CType(Me.gdOperationDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxFeeDetails.SuspendLayout()
        CType(Me.gdFeeDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'gboxContactDetails
        '
        Me.gboxContactDetails.Controls.Add(Me.txtContactMobile)
        Me.gboxContactDetails.Controls.Add(Me.txtContactPhone)
        Me.gboxContactDetails.Controls.Add(Me.txtContactServiceUrl)
        Me.gboxContactDetails.Controls.Add(Me.Label5)
        Me.gboxContactDetails.Controls.Add(Me.txtContactEmail)
        Me.gboxContactDetails.Controls.Add(Me.Label4)
        Me.gboxContactDetails.Controls.Add(Me.Label3)
        Me.gboxContactDetails.Controls.Add(Me.Label2)
        Me.gboxContactDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxContactDetails.Location = New System.Drawing.Point(12, 12)
        Me.gboxContactDetails.Name = "gboxContactDetails"
        Me.gboxContactDetails.Size = New System.Drawing.Size(332, 175)
        Me.gboxContactDetails.TabIndex = 1
        Me.gboxContactDetails.TabStop = False
        Me.gboxContactDetails.Text = "Contact Details"
        '
        'txtContactMobile
        '
        Me.txtContactMobile.Location = New System.Drawing.Point(177, 41)
        Me.txtContactMobile.Mask = "0000000000"
        Me.txtContactMobile.Name = "txtContactMobile"
        Me.txtContactMobile.Size = New System.Drawing.Size(149, 23)
        Me.txtContactMobile.TabIndex = 1
        Me.txtContactMobile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtContactPhone
        '
        Me.txtContactPhone.Location = New System.Drawing.Point(10, 42)
        Me.txtContactPhone.Mask = "0000000000"
        Me.txtContactPhone.Name = "txtContactPhone"
        Me.txtContactPhone.Size = New System.Drawing.Size(139, 23)
        Me.txtContactPhone.TabIndex = 0
        Me.txtContactPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtContactServiceUrl
        '
        Me.txtContactServiceUrl.Location = New System.Drawing.Point(10, 141)
        Me.txtContactServiceUrl.Name = "txtContactServiceUrl"
        Me.txtContactServiceUrl.Size = New System.Drawing.Size(316, 23)
        Me.txtContactServiceUrl.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 15)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Website"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.Location = New System.Drawing.Point(10, 92)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Size = New System.Drawing.Size(316, 23)
        Me.txtContactEmail.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 15)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "E-mail"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(174, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 15)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Mobile"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Phone"
        '
        'gboxOperationalDetails
        '
        Me.gboxOperationalDetails.Controls.Add(Me.gdOperationDetails)
        Me.gboxOperationalDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxOperationalDetails.Location = New System.Drawing.Point(350, 12)
        Me.gboxOperationalDetails.Name = "gboxOperationalDetails"
        Me.gboxOperationalDetails.Size = New System.Drawing.Size(626, 256)
        Me.gboxOperationalDetails.TabIndex = 2
        Me.gboxOperationalDetails.TabStop = False
        Me.gboxOperationalDetails.Text = "Operational Details"
        '
        'gdOperationDetails
        '
        Me.gdOperationDetails.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdOperationDetails.AllowColumnDrag = False
        Me.gdOperationDetails.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdOperationDetails.AlternatingColors = True
        gdOperationDetails_DesignTimeLayout.LayoutString = resources.GetString("gdOperationDetails_DesignTimeLayout.LayoutString")
        Me.gdOperationDetails.DesignTimeLayout = gdOperationDetails_DesignTimeLayout
        Me.gdOperationDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gdOperationDetails.FrozenColumns = 1
        Me.gdOperationDetails.GroupByBoxVisible = False
        Me.gdOperationDetails.Location = New System.Drawing.Point(7, 23)
        Me.gdOperationDetails.Name = "gdOperationDetails"
        Me.gdOperationDetails.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.gdOperationDetails.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gdOperationDetails.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdOperationDetails.Size = New System.Drawing.Size(613, 223)
        Me.gdOperationDetails.TabIndex = 0
        Me.gdOperationDetails.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdOperationDetails.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'gboxFeeDetails
        '
        Me.gboxFeeDetails.Controls.Add(Me.txtFeeUrl)
        Me.gboxFeeDetails.Controls.Add(Me.chkFeeUrl)
        Me.gboxFeeDetails.Controls.Add(Me.gdFeeDetails)
        Me.gboxFeeDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFeeDetails.Location = New System.Drawing.Point(12, 274)
        Me.gboxFeeDetails.Name = "gboxFeeDetails"
        Me.gboxFeeDetails.Size = New System.Drawing.Size(964, 267)
        Me.gboxFeeDetails.TabIndex = 3
        Me.gboxFeeDetails.TabStop = False
        Me.gboxFeeDetails.Text = "Fee Details"
        '
        'txtFeeUrl
        '
        Me.txtFeeUrl.Enabled = False
        Me.txtFeeUrl.Location = New System.Drawing.Point(81, 21)
        Me.txtFeeUrl.Name = "txtFeeUrl"
        Me.txtFeeUrl.Size = New System.Drawing.Size(316, 23)
        Me.txtFeeUrl.TabIndex = 0
        '
        'chkFeeUrl
        '
        Me.chkFeeUrl.AutoSize = True
        Me.chkFeeUrl.Location = New System.Drawing.Point(10, 23)
        Me.chkFeeUrl.Name = "chkFeeUrl"
        Me.chkFeeUrl.Size = New System.Drawing.Size(65, 19)
        Me.chkFeeUrl.TabIndex = 2
        Me.chkFeeUrl.Text = "Fee Url:"
        Me.chkFeeUrl.UseVisualStyleBackColor = True
        '
        'gdFeeDetails
        '
        Me.gdFeeDetails.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdFeeDetails.AllowColumnDrag = False
        Me.gdFeeDetails.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdFeeDetails.AlternatingColors = True
        gdFeeDetails_DesignTimeLayout.LayoutString = resources.GetString("gdFeeDetails_DesignTimeLayout.LayoutString")
        Me.gdFeeDetails.DesignTimeLayout = gdFeeDetails_DesignTimeLayout
        Me.gdFeeDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gdFeeDetails.FrozenColumns = 1
        Me.gdFeeDetails.GroupByBoxVisible = False
        Me.gdFeeDetails.Location = New System.Drawing.Point(10, 50)
        Me.gdFeeDetails.Name = "gdFeeDetails"
        Me.gdFeeDetails.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.gdFeeDetails.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gdFeeDetails.Size = New System.Drawing.Size(948, 189)
        Me.gdFeeDetails.TabIndex = 1
        Me.gdFeeDetails.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdFeeDetails.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnUploadDetails
        '
        Me.btnUploadDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadDetails.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnUploadDetails.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUploadDetails.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadDetails.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnUploadDetails.Location = New System.Drawing.Point(799, 5)
        Me.btnUploadDetails.Name = "btnUploadDetails"
        Me.btnUploadDetails.Size = New System.Drawing.Size(173, 32)
        Me.btnUploadDetails.TabIndex = 0
        Me.btnUploadDetails.Text = "Upload Details"
        Me.btnUploadDetails.UseVisualStyleBackColor = False
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnUploadDetails)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 525)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(982, 43)
        Me.pnBottom.TabIndex = 6
        '
        'frmMyChildCentreDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 568)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.gboxFeeDetails)
        Me.Controls.Add(Me.gboxOperationalDetails)
        Me.Controls.Add(Me.gboxContactDetails)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMyChildCentreDetails"
        Me.ShowIcon = False
        Me.Text = "Starting Blocks - Fees, Contacts and Hours"
        Me.gboxContactDetails.ResumeLayout(False)
        Me.gboxContactDetails.PerformLayout()
        Me.gboxOperationalDetails.ResumeLayout(False)
        CType(Me.gdOperationDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxFeeDetails.ResumeLayout(False)
        Me.gboxFeeDetails.PerformLayout()
        CType(Me.gdFeeDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gboxContactDetails As GroupBox
    Friend WithEvents gboxOperationalDetails As GroupBox
    Friend WithEvents txtContactServiceUrl As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtContactEmail As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents gdOperationDetails As Janus.Windows.GridEX.GridEX
    Friend WithEvents gboxFeeDetails As GroupBox
    Friend WithEvents gdFeeDetails As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnUploadDetails As Button
    Friend WithEvents chkFeeUrl As CheckBox
    Friend WithEvents txtFeeUrl As TextBox
    Friend WithEvents pnBottom As Panel
    Friend WithEvents txtContactPhone As MaskedTextBox
    Friend WithEvents txtContactMobile As MaskedTextBox
End Class
