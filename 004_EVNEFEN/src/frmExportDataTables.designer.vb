<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportDataTables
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
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butExport = New System.Windows.Forms.Button()
        Me.chkTransactions = New System.Windows.Forms.CheckBox()
        Me.lblTransactionsDataTable = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.butCreateDB = New System.Windows.Forms.Button()
        Me.GroupBoxCreate = New System.Windows.Forms.GroupBox()
        Me.lblNewDBName = New System.Windows.Forms.Label()
        Me.txtNewDBName = New System.Windows.Forms.TextBox()
        Me.butLocation = New System.Windows.Forms.Button()
        Me.txtSelectedFolder = New System.Windows.Forms.TextBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.GroupBoxUpdate = New System.Windows.Forms.GroupBox()
        Me.lblProgressCounter = New System.Windows.Forms.Label()
        Me.lblCCSPaymentDataTable = New System.Windows.Forms.Label()
        Me.chkCCSPayment = New System.Windows.Forms.CheckBox()
        Me.lblBondsDataTable = New System.Windows.Forms.Label()
        Me.chkBonds = New System.Windows.Forms.CheckBox()
        Me.lblChildrenDataTable = New System.Windows.Forms.Label()
        Me.chkChildren = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListBoxClassifications = New System.Windows.Forms.ListBox()
        Me.butDisplayClassifications = New System.Windows.Forms.Button()
        Me.GroupBoxCreate.SuspendLayout()
        Me.GroupBoxUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(243, 47)
        Me.lblEndDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(74, 20)
        Me.lblEndDate.TabIndex = 25
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(243, 14)
        Me.lblStartDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(74, 20)
        Me.lblStartDate.TabIndex = 24
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(175, 43)
        Me.txtEndYW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(55, 26)
        Me.txtEndYW.TabIndex = 23
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(175, 9)
        Me.txtStartYW.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(55, 26)
        Me.txtStartYW.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 47)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 20)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "End Year Week"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 20)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Start Year Week"
        '
        'butExport
        '
        Me.butExport.Location = New System.Drawing.Point(507, 103)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(127, 40)
        Me.butExport.TabIndex = 26
        Me.butExport.Text = "Update"
        Me.butExport.UseVisualStyleBackColor = True
        '
        'chkTransactions
        '
        Me.chkTransactions.AutoSize = True
        Me.chkTransactions.Location = New System.Drawing.Point(310, 29)
        Me.chkTransactions.Name = "chkTransactions"
        Me.chkTransactions.Size = New System.Drawing.Size(56, 24)
        Me.chkTransactions.TabIndex = 27
        Me.chkTransactions.Text = "Yes"
        Me.chkTransactions.UseVisualStyleBackColor = True
        '
        'lblTransactionsDataTable
        '
        Me.lblTransactionsDataTable.AutoSize = True
        Me.lblTransactionsDataTable.Location = New System.Drawing.Point(81, 29)
        Me.lblTransactionsDataTable.Name = "lblTransactionsDataTable"
        Me.lblTransactionsDataTable.Size = New System.Drawing.Size(174, 20)
        Me.lblTransactionsDataTable.TabIndex = 28
        Me.lblTransactionsDataTable.Text = "Transaction Data Table"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'butCreateDB
        '
        Me.butCreateDB.Location = New System.Drawing.Point(487, 97)
        Me.butCreateDB.Name = "butCreateDB"
        Me.butCreateDB.Size = New System.Drawing.Size(133, 40)
        Me.butCreateDB.TabIndex = 32
        Me.butCreateDB.Text = "Create"
        Me.butCreateDB.UseVisualStyleBackColor = True
        '
        'GroupBoxCreate
        '
        Me.GroupBoxCreate.Controls.Add(Me.lblNewDBName)
        Me.GroupBoxCreate.Controls.Add(Me.txtNewDBName)
        Me.GroupBoxCreate.Controls.Add(Me.butLocation)
        Me.GroupBoxCreate.Controls.Add(Me.butCreateDB)
        Me.GroupBoxCreate.Controls.Add(Me.txtSelectedFolder)
        Me.GroupBoxCreate.Location = New System.Drawing.Point(231, 90)
        Me.GroupBoxCreate.Name = "GroupBoxCreate"
        Me.GroupBoxCreate.Size = New System.Drawing.Size(665, 146)
        Me.GroupBoxCreate.TabIndex = 35
        Me.GroupBoxCreate.TabStop = False
        Me.GroupBoxCreate.Text = "Create a New Database"
        '
        'lblNewDBName
        '
        Me.lblNewDBName.AutoSize = True
        Me.lblNewDBName.Location = New System.Drawing.Point(74, 68)
        Me.lblNewDBName.Name = "lblNewDBName"
        Me.lblNewDBName.Size = New System.Drawing.Size(78, 20)
        Me.lblNewDBName.TabIndex = 3
        Me.lblNewDBName.Text = "DB Name"
        '
        'txtNewDBName
        '
        Me.txtNewDBName.Location = New System.Drawing.Point(179, 65)
        Me.txtNewDBName.Name = "txtNewDBName"
        Me.txtNewDBName.Size = New System.Drawing.Size(441, 26)
        Me.txtNewDBName.TabIndex = 2
        '
        'butLocation
        '
        Me.butLocation.Location = New System.Drawing.Point(74, 33)
        Me.butLocation.Name = "butLocation"
        Me.butLocation.Size = New System.Drawing.Size(99, 26)
        Me.butLocation.TabIndex = 1
        Me.butLocation.Text = "Location"
        Me.butLocation.UseVisualStyleBackColor = True
        '
        'txtSelectedFolder
        '
        Me.txtSelectedFolder.Enabled = False
        Me.txtSelectedFolder.Location = New System.Drawing.Point(179, 33)
        Me.txtSelectedFolder.Name = "txtSelectedFolder"
        Me.txtSelectedFolder.Size = New System.Drawing.Size(441, 26)
        Me.txtSelectedFolder.TabIndex = 0
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(549, 3)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(316, 85)
        Me.txtLog.TabIndex = 37
        '
        'GroupBoxUpdate
        '
        Me.GroupBoxUpdate.Controls.Add(Me.lblCCSPaymentDataTable)
        Me.GroupBoxUpdate.Controls.Add(Me.chkCCSPayment)
        Me.GroupBoxUpdate.Controls.Add(Me.lblBondsDataTable)
        Me.GroupBoxUpdate.Controls.Add(Me.chkBonds)
        Me.GroupBoxUpdate.Controls.Add(Me.lblChildrenDataTable)
        Me.GroupBoxUpdate.Controls.Add(Me.chkChildren)
        Me.GroupBoxUpdate.Controls.Add(Me.lblTransactionsDataTable)
        Me.GroupBoxUpdate.Controls.Add(Me.chkTransactions)
        Me.GroupBoxUpdate.Controls.Add(Me.butExport)
        Me.GroupBoxUpdate.Location = New System.Drawing.Point(231, 240)
        Me.GroupBoxUpdate.Name = "GroupBoxUpdate"
        Me.GroupBoxUpdate.Size = New System.Drawing.Size(659, 155)
        Me.GroupBoxUpdate.TabIndex = 38
        Me.GroupBoxUpdate.TabStop = False
        Me.GroupBoxUpdate.Text = "Update"
        Me.GroupBoxUpdate.Visible = False
        '
        'lblProgressCounter
        '
        Me.lblProgressCounter.AutoSize = True
        Me.lblProgressCounter.Location = New System.Drawing.Point(238, 398)
        Me.lblProgressCounter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProgressCounter.Name = "lblProgressCounter"
        Me.lblProgressCounter.Size = New System.Drawing.Size(31, 20)
        Me.lblProgressCounter.TabIndex = 40
        Me.lblProgressCounter.Text = "0/0"
        Me.lblProgressCounter.Visible = False
        '
        'lblCCSPaymentDataTable
        '
        Me.lblCCSPaymentDataTable.AutoSize = True
        Me.lblCCSPaymentDataTable.Location = New System.Drawing.Point(81, 112)
        Me.lblCCSPaymentDataTable.Name = "lblCCSPaymentDataTable"
        Me.lblCCSPaymentDataTable.Size = New System.Drawing.Size(186, 20)
        Me.lblCCSPaymentDataTable.TabIndex = 34
        Me.lblCCSPaymentDataTable.Text = "CCSPayment Data Table"
        '
        'chkCCSPayment
        '
        Me.chkCCSPayment.AutoSize = True
        Me.chkCCSPayment.Location = New System.Drawing.Point(310, 112)
        Me.chkCCSPayment.Name = "chkCCSPayment"
        Me.chkCCSPayment.Size = New System.Drawing.Size(56, 24)
        Me.chkCCSPayment.TabIndex = 33
        Me.chkCCSPayment.Text = "Yes"
        Me.chkCCSPayment.UseVisualStyleBackColor = True
        '
        'lblBondsDataTable
        '
        Me.lblBondsDataTable.AutoSize = True
        Me.lblBondsDataTable.Location = New System.Drawing.Point(81, 83)
        Me.lblBondsDataTable.Name = "lblBondsDataTable"
        Me.lblBondsDataTable.Size = New System.Drawing.Size(137, 20)
        Me.lblBondsDataTable.TabIndex = 32
        Me.lblBondsDataTable.Text = "Bonds Data Table"
        '
        'chkBonds
        '
        Me.chkBonds.AutoSize = True
        Me.chkBonds.Location = New System.Drawing.Point(310, 83)
        Me.chkBonds.Name = "chkBonds"
        Me.chkBonds.Size = New System.Drawing.Size(56, 24)
        Me.chkBonds.TabIndex = 31
        Me.chkBonds.Text = "Yes"
        Me.chkBonds.UseVisualStyleBackColor = True
        '
        'lblChildrenDataTable
        '
        Me.lblChildrenDataTable.AutoSize = True
        Me.lblChildrenDataTable.Location = New System.Drawing.Point(81, 55)
        Me.lblChildrenDataTable.Name = "lblChildrenDataTable"
        Me.lblChildrenDataTable.Size = New System.Drawing.Size(149, 20)
        Me.lblChildrenDataTable.TabIndex = 30
        Me.lblChildrenDataTable.Text = "Children Data Table"
        '
        'chkChildren
        '
        Me.chkChildren.AutoSize = True
        Me.chkChildren.Location = New System.Drawing.Point(310, 55)
        Me.chkChildren.Name = "chkChildren"
        Me.chkChildren.Size = New System.Drawing.Size(56, 24)
        Me.chkChildren.TabIndex = 29
        Me.chkChildren.Text = "Yes"
        Me.chkChildren.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(242, 421)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(623, 23)
        Me.ProgressBar1.TabIndex = 39
        Me.ProgressBar1.Visible = False
        '
        'ListBoxClassifications
        '
        Me.ListBoxClassifications.FormattingEnabled = True
        Me.ListBoxClassifications.ItemHeight = 20
        Me.ListBoxClassifications.Location = New System.Drawing.Point(12, 111)
        Me.ListBoxClassifications.Name = "ListBoxClassifications"
        Me.ListBoxClassifications.Size = New System.Drawing.Size(213, 484)
        Me.ListBoxClassifications.TabIndex = 40
        Me.ListBoxClassifications.Visible = False
        '
        'butDisplayClassifications
        '
        Me.butDisplayClassifications.Location = New System.Drawing.Point(13, 77)
        Me.butDisplayClassifications.Name = "butDisplayClassifications"
        Me.butDisplayClassifications.Size = New System.Drawing.Size(212, 35)
        Me.butDisplayClassifications.TabIndex = 41
        Me.butDisplayClassifications.Text = "Display Classifications"
        Me.butDisplayClassifications.UseVisualStyleBackColor = True
        '
        'frmExportDataTables
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 604)
        Me.Controls.Add(Me.butDisplayClassifications)
        Me.Controls.Add(Me.lblProgressCounter)
        Me.Controls.Add(Me.ListBoxClassifications)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.GroupBoxUpdate)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.GroupBoxCreate)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtEndYW)
        Me.Controls.Add(Me.txtStartYW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmExportDataTables"
        Me.Text = "Export Data Tables"
        Me.GroupBoxCreate.ResumeLayout(False)
        Me.GroupBoxCreate.PerformLayout()
        Me.GroupBoxUpdate.ResumeLayout(False)
        Me.GroupBoxUpdate.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents txtEndYW As System.Windows.Forms.TextBox
    Friend WithEvents txtStartYW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butExport As System.Windows.Forms.Button
    Friend WithEvents chkTransactions As System.Windows.Forms.CheckBox
    Friend WithEvents lblTransactionsDataTable As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents butCreateDB As Button
    Friend WithEvents GroupBoxCreate As GroupBox
    Friend WithEvents butLocation As Button
    Friend WithEvents txtSelectedFolder As TextBox
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents lblNewDBName As Label
    Friend WithEvents txtNewDBName As TextBox
    Friend WithEvents txtLog As TextBox
    Friend WithEvents GroupBoxUpdate As GroupBox
    Friend WithEvents lblChildrenDataTable As Label
    Friend WithEvents chkChildren As CheckBox
    Friend WithEvents lblCCSPaymentDataTable As Label
    Friend WithEvents chkCCSPayment As CheckBox
    Friend WithEvents lblBondsDataTable As Label
    Friend WithEvents chkBonds As CheckBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents lblProgressCounter As Label
    Friend WithEvents ListBoxClassifications As ListBox
    Friend WithEvents butDisplayClassifications As Button
End Class
