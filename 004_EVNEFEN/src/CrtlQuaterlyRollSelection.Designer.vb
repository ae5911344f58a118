Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrtlQuaterlyRollSelection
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
        Me.lblStartingWeek = New System.Windows.Forms.Label()
        Me.txtNoOfWeeks = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkUseQLDFormat = New System.Windows.Forms.CheckBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.rad10 = New System.Windows.Forms.RadioButton()
        Me.rad13 = New System.Windows.Forms.RadioButton()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildsFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HasBooking = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ChildGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStartingWeek
        '
        Me.lblStartingWeek.AutoSize = True
        Me.lblStartingWeek.Location = New System.Drawing.Point(15, 16)
        Me.lblStartingWeek.Name = "lblStartingWeek"
        Me.lblStartingWeek.Size = New System.Drawing.Size(75, 13)
        Me.lblStartingWeek.TabIndex = 6
        Me.lblStartingWeek.Text = "Starting Week"
        '
        'txtNoOfWeeks
        '
        Me.txtNoOfWeeks.Location = New System.Drawing.Point(244, 13)
        Me.txtNoOfWeeks.Name = "txtNoOfWeeks"
        Me.txtNoOfWeeks.Size = New System.Drawing.Size(34, 20)
        Me.txtNoOfWeeks.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(163, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "No: of Weeks"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(290, 16)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(65, 13)
        Me.lblWeekEndingDate.TabIndex = 56
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(97, 13)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(48, 20)
        Me.txtWeekNo.TabIndex = 55
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.ChildsFullName, Me.HasBooking, Me.colSelect, Me.ChildGuid})
        Me.DataGridView1.Location = New System.Drawing.Point(19, 101)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.Size = New System.Drawing.Size(411, 245)
        Me.DataGridView1.TabIndex = 57
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 13)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "Use format with guardians name."
        '
        'chkUseQLDFormat
        '
        Me.chkUseQLDFormat.AutoSize = True
        Me.chkUseQLDFormat.Location = New System.Drawing.Point(189, 44)
        Me.chkUseQLDFormat.Name = "chkUseQLDFormat"
        Me.chkUseQLDFormat.Size = New System.Drawing.Size(44, 17)
        Me.chkUseQLDFormat.TabIndex = 59
        Me.chkUseQLDFormat.Text = "Yes"
        Me.chkUseQLDFormat.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(322, 71)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(96, 24)
        Me.butSelectAll.TabIndex = 61
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'rad10
        '
        Me.rad10.AutoSize = True
        Me.rad10.Location = New System.Drawing.Point(250, 44)
        Me.rad10.Name = "rad10"
        Me.rad10.Size = New System.Drawing.Size(82, 17)
        Me.rad10.TabIndex = 62
        Me.rad10.TabStop = True
        Me.rad10.Text = "10 per page"
        Me.rad10.UseVisualStyleBackColor = True
        '
        'rad13
        '
        Me.rad13.AutoSize = True
        Me.rad13.Location = New System.Drawing.Point(348, 44)
        Me.rad13.Name = "rad13"
        Me.rad13.Size = New System.Drawing.Size(82, 17)
        Me.rad13.TabIndex = 63
        Me.rad13.TabStop = True
        Me.rad13.Text = "13 per page"
        Me.rad13.UseVisualStyleBackColor = True
        '
        'butRefresh
        '
        Me.butRefresh.Location = New System.Drawing.Point(19, 71)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(96, 24)
        Me.butRefresh.TabIndex = 61
        Me.butRefresh.Text = "Refresh Grid"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        'ChildsFullName
        '
        Me.ChildsFullName.DataPropertyName = "ChildsFullName"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        Me.ChildsFullName.DefaultCellStyle = DataGridViewCellStyle1
        Me.ChildsFullName.HeaderText = "Child"
        Me.ChildsFullName.Name = "ChildsFullName"
        Me.ChildsFullName.ReadOnly = True
        Me.ChildsFullName.Width = 200
        '
        'HasBooking
        '
        Me.HasBooking.DataPropertyName = "HasBookings"
        Me.HasBooking.HeaderText = "Has Bookings"
        Me.HasBooking.Name = "HasBooking"
        Me.HasBooking.ReadOnly = True
        Me.HasBooking.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HasBooking.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.HasBooking.Width = 130
        '
        'colSelect
        '
        Me.colSelect.HeaderText = "Select"
        Me.colSelect.Name = "colSelect"
        '
        'ChildGuid
        '
        Me.ChildGuid.DataPropertyName = "ChildGuid"
        Me.ChildGuid.HeaderText = "ChildGuid"
        Me.ChildGuid.Name = "ChildGuid"
        Me.ChildGuid.ReadOnly = True
        Me.ChildGuid.Visible = False
        '
        'CrtlQuaterlyRollSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.rad13)
        Me.Controls.Add(Me.rad10)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkUseQLDFormat)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNoOfWeeks)
        Me.Controls.Add(Me.lblStartingWeek)
        Me.Name = "CrtlQuaterlyRollSelection"
        Me.Size = New System.Drawing.Size(466, 388)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblStartingWeek As Label
    Friend WithEvents txtNoOfWeeks As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents txtWeekNo As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label2 As Label
    Friend WithEvents chkUseQLDFormat As CheckBox
    Friend WithEvents butSelectAll As Button
    Friend WithEvents rad10 As RadioButton
    Friend WithEvents rad13 As RadioButton
    Friend WithEvents butRefresh As Button
    Friend WithEvents ID As DataGridViewTextBoxColumn
    Friend WithEvents ChildsFullName As DataGridViewTextBoxColumn
    Friend WithEvents HasBooking As DataGridViewCheckBoxColumn
    Friend WithEvents colSelect As DataGridViewCheckBoxColumn
    Friend WithEvents ChildGuid As DataGridViewTextBoxColumn
End Class
