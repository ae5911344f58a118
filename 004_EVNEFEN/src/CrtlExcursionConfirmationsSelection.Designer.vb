<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrtlExcursionConfirmationsSelection
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNoOfWeeks = New System.Windows.Forms.TextBox()
        Me.lblStartingWeek = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butRefresh
        '
        Me.butRefresh.Location = New System.Drawing.Point(10, 67)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(96, 24)
        Me.butRefresh.TabIndex = 68
        Me.butRefresh.Text = "Refresh Grid"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(235, 67)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(96, 24)
        Me.butSelectAll.TabIndex = 69
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.FamilyName, Me.FamilyGuid, Me.colSelect})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 97)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(336, 396)
        Me.DataGridView1.TabIndex = 67
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'FamilyName
        '
        Me.FamilyName.DataPropertyName = "FamilyName"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.FamilyName.DefaultCellStyle = DataGridViewCellStyle1
        Me.FamilyName.HeaderText = "Guardian"
        Me.FamilyName.Name = "FamilyName"
        Me.FamilyName.ReadOnly = True
        Me.FamilyName.Width = 250
        '
        'FamilyGuid
        '
        Me.FamilyGuid.DataPropertyName = "FamilyGuid"
        Me.FamilyGuid.HeaderText = "FamilyGuid"
        Me.FamilyGuid.Name = "FamilyGuid"
        Me.FamilyGuid.ReadOnly = True
        Me.FamilyGuid.Visible = False
        '
        'colSelect
        '
        Me.colSelect.HeaderText = "Select"
        Me.colSelect.Name = "colSelect"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(248, 12)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEndingDate.TabIndex = 66
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(83, 9)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(137, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "No: of Weeks"
        '
        'txtNoOfWeeks
        '
        Me.txtNoOfWeeks.Location = New System.Drawing.Point(213, 9)
        Me.txtNoOfWeeks.Name = "txtNoOfWeeks"
        Me.txtNoOfWeeks.Size = New System.Drawing.Size(30, 20)
        Me.txtNoOfWeeks.TabIndex = 63
        '
        'lblStartingWeek
        '
        Me.lblStartingWeek.AutoSize = True
        Me.lblStartingWeek.Location = New System.Drawing.Point(4, 12)
        Me.lblStartingWeek.Name = "lblStartingWeek"
        Me.lblStartingWeek.Size = New System.Drawing.Size(75, 13)
        Me.lblStartingWeek.TabIndex = 62
        Me.lblStartingWeek.Text = "Starting Week"
        '
        'CrtlExcursionConfirmationsSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNoOfWeeks)
        Me.Controls.Add(Me.lblStartingWeek)
        Me.Name = "CrtlExcursionConfirmationsSelection"
        Me.Size = New System.Drawing.Size(379, 506)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butRefresh As System.Windows.Forms.Button
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNoOfWeeks As System.Windows.Forms.TextBox
    Friend WithEvents lblStartingWeek As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FamilyName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FamilyGuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSelect As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
