<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmergencyList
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
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.butConnect = New System.Windows.Forms.Button()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.frmFromDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.dgvEmergencyListSummary = New System.Windows.Forms.DataGridView()
        Me.EmergencyDateHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmergencyTypeHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Count = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvEmergencyListDetails = New System.Windows.Forms.DataGridView()
        Me.lblLoadingReport = New System.Windows.Forms.Label()
        Me.ClassName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildsFullName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeOut = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Marked = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.EmergencyType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StudentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmergencyDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvEmergencyListSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvEmergencyListDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butConnect
        '
        Me.butConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butConnect.Location = New System.Drawing.Point(2, 297)
        Me.butConnect.Name = "butConnect"
        Me.butConnect.Size = New System.Drawing.Size(98, 30)
        Me.butConnect.TabIndex = 0
        Me.butConnect.Text = "Connect"
        Me.butConnect.UseVisualStyleBackColor = True
        Me.butConnect.Visible = False
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(234, 10)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(28, 16)
        Me.lblToDate.TabIndex = 6
        Me.lblToDate.Text = "To:"
        '
        'frmFromDate
        '
        Me.frmFromDate.AutoSize = True
        Me.frmFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmFromDate.Location = New System.Drawing.Point(16, 13)
        Me.frmFromDate.Name = "frmFromDate"
        Me.frmFromDate.Size = New System.Drawing.Size(42, 16)
        Me.frmFromDate.TabIndex = 4
        Me.frmFromDate.Text = "From:"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(268, 10)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpToDate.TabIndex = 7
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(75, 10)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(98, 22)
        Me.dtpFromDate.TabIndex = 5
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(561, 7)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(92, 30)
        Me.butPrint.TabIndex = 9
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        Me.butPrint.Visible = False
        '
        'butRefresh
        '
        Me.butRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefresh.Location = New System.Drawing.Point(436, 7)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(92, 30)
        Me.butRefresh.TabIndex = 8
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'dgvEmergencyListSummary
        '
        Me.dgvEmergencyListSummary.AllowUserToAddRows = False
        Me.dgvEmergencyListSummary.AllowUserToDeleteRows = False
        Me.dgvEmergencyListSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEmergencyListSummary.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EmergencyDateHeader, Me.EmergencyTypeHeader, Me.Count})
        Me.dgvEmergencyListSummary.Location = New System.Drawing.Point(75, 50)
        Me.dgvEmergencyListSummary.Name = "dgvEmergencyListSummary"
        Me.dgvEmergencyListSummary.ReadOnly = True
        Me.dgvEmergencyListSummary.RowHeadersVisible = False
        Me.dgvEmergencyListSummary.Size = New System.Drawing.Size(578, 92)
        Me.dgvEmergencyListSummary.TabIndex = 10
        '
        'EmergencyDateHeader
        '
        Me.EmergencyDateHeader.DataPropertyName = "EmergencyDate"
        Me.EmergencyDateHeader.HeaderText = "Date"
        Me.EmergencyDateHeader.Name = "EmergencyDateHeader"
        Me.EmergencyDateHeader.ReadOnly = True
        '
        'EmergencyTypeHeader
        '
        Me.EmergencyTypeHeader.DataPropertyName = "EmergencyType"
        Me.EmergencyTypeHeader.HeaderText = "Type"
        Me.EmergencyTypeHeader.Name = "EmergencyTypeHeader"
        Me.EmergencyTypeHeader.ReadOnly = True
        '
        'Count
        '
        Me.Count.DataPropertyName = "Count"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = Nothing
        Me.Count.DefaultCellStyle = DataGridViewCellStyle9
        Me.Count.HeaderText = "Marked"
        Me.Count.Name = "Count"
        Me.Count.ReadOnly = True
        '
        'dgvEmergencyListDetails
        '
        Me.dgvEmergencyListDetails.AllowUserToAddRows = False
        Me.dgvEmergencyListDetails.AllowUserToDeleteRows = False
        Me.dgvEmergencyListDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvEmergencyListDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEmergencyListDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClassName, Me.ChildsFullName, Me.ClassId, Me.TimeIn, Me.TimeOut, Me.Marked, Me.EmergencyType, Me.StudentID, Me.EmergencyDate})
        Me.dgvEmergencyListDetails.Location = New System.Drawing.Point(75, 148)
        Me.dgvEmergencyListDetails.Name = "dgvEmergencyListDetails"
        Me.dgvEmergencyListDetails.ReadOnly = True
        Me.dgvEmergencyListDetails.RowHeadersVisible = False
        Me.dgvEmergencyListDetails.Size = New System.Drawing.Size(578, 285)
        Me.dgvEmergencyListDetails.TabIndex = 11
        Me.dgvEmergencyListDetails.Visible = False
        '
        'lblLoadingReport
        '
        Me.lblLoadingReport.AutoSize = True
        Me.lblLoadingReport.Location = New System.Drawing.Point(535, 31)
        Me.lblLoadingReport.Name = "lblLoadingReport"
        Me.lblLoadingReport.Size = New System.Drawing.Size(135, 13)
        Me.lblLoadingReport.TabIndex = 12
        Me.lblLoadingReport.Text = "Processing Report Data . . "
        Me.lblLoadingReport.Visible = False
        '
        'ClassName
        '
        Me.ClassName.DataPropertyName = "ClassName"
        Me.ClassName.HeaderText = "ClassName"
        Me.ClassName.Name = "ClassName"
        Me.ClassName.ReadOnly = True
        '
        'ChildsFullName
        '
        Me.ChildsFullName.DataPropertyName = "ChildsFullName"
        Me.ChildsFullName.HeaderText = "Child"
        Me.ChildsFullName.Name = "ChildsFullName"
        Me.ChildsFullName.ReadOnly = True
        '
        'ClassId
        '
        Me.ClassId.DataPropertyName = "ClassId"
        Me.ClassId.HeaderText = "Class ID"
        Me.ClassId.Name = "ClassId"
        Me.ClassId.ReadOnly = True
        Me.ClassId.Visible = False
        '
        'TimeIn
        '
        Me.TimeIn.DataPropertyName = "TimeIn"
        Me.TimeIn.HeaderText = "Time In"
        Me.TimeIn.Name = "TimeIn"
        Me.TimeIn.ReadOnly = True
        '
        'TimeOut
        '
        Me.TimeOut.DataPropertyName = "TimeOut"
        Me.TimeOut.HeaderText = "Time Out"
        Me.TimeOut.Name = "TimeOut"
        Me.TimeOut.ReadOnly = True
        '
        'Marked
        '
        Me.Marked.DataPropertyName = "Marked"
        Me.Marked.HeaderText = "Marked"
        Me.Marked.Name = "Marked"
        Me.Marked.ReadOnly = True
        Me.Marked.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Marked.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Marked.Width = 80
        '
        'EmergencyType
        '
        Me.EmergencyType.DataPropertyName = "EmergencyType"
        Me.EmergencyType.HeaderText = "Type"
        Me.EmergencyType.Name = "EmergencyType"
        Me.EmergencyType.ReadOnly = True
        Me.EmergencyType.Visible = False
        '
        'StudentID
        '
        Me.StudentID.DataPropertyName = "StudentID"
        Me.StudentID.HeaderText = "StudentID"
        Me.StudentID.Name = "StudentID"
        Me.StudentID.ReadOnly = True
        Me.StudentID.Visible = False
        '
        'EmergencyDate
        '
        Me.EmergencyDate.DataPropertyName = "EmergencyDate"
        Me.EmergencyDate.HeaderText = "EmergencyDate"
        Me.EmergencyDate.Name = "EmergencyDate"
        Me.EmergencyDate.ReadOnly = True
        '
        'frmEmergencyList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 445)
        Me.Controls.Add(Me.lblLoadingReport)
        Me.Controls.Add(Me.dgvEmergencyListDetails)
        Me.Controls.Add(Me.dgvEmergencyListSummary)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.frmFromDate)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.butConnect)
        Me.Name = "frmEmergencyList"
        Me.Text = "Emergency List"
        CType(Me.dgvEmergencyListSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvEmergencyListDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butConnect As Button
    Friend WithEvents lblToDate As Label
    Friend WithEvents frmFromDate As Label
    Friend WithEvents dtpToDate As DateTimePicker
    Friend WithEvents dtpFromDate As DateTimePicker
    Friend WithEvents butPrint As Button
    Friend WithEvents butRefresh As Button
    Friend WithEvents dgvEmergencyListSummary As DataGridView
    Friend WithEvents dgvEmergencyListDetails As DataGridView
    Friend WithEvents EmergencyDateHeader As DataGridViewTextBoxColumn
    Friend WithEvents EmergencyTypeHeader As DataGridViewTextBoxColumn
    Friend WithEvents Count As DataGridViewTextBoxColumn
    Friend WithEvents lblLoadingReport As Label
    Friend WithEvents ClassName As DataGridViewTextBoxColumn
    Friend WithEvents ChildsFullName As DataGridViewTextBoxColumn
    Friend WithEvents ClassId As DataGridViewTextBoxColumn
    Friend WithEvents TimeIn As DataGridViewTextBoxColumn
    Friend WithEvents TimeOut As DataGridViewTextBoxColumn
    Friend WithEvents Marked As DataGridViewCheckBoxColumn
    Friend WithEvents EmergencyType As DataGridViewTextBoxColumn
    Friend WithEvents StudentID As DataGridViewTextBoxColumn
    Friend WithEvents EmergencyDate As DataGridViewTextBoxColumn
End Class
