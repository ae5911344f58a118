<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnrolmentsLastUpdated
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
        Me.components = New System.ComponentModel.Container()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SurnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstNameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VisibleDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DOBDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EnrolmentLastUpdated = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActiveDataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ChildrenDisplayBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DsReportListings = New EVNEFEN.dsReportListings()
        Me.ChildrenDisplayTableAdapter = New EVNEFEN.dsReportListingsTableAdapters.ChildrenDisplayTableAdapter()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.chkNoDate = New System.Windows.Forms.CheckBox()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblDate = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChildrenDisplayBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDDataGridViewTextBoxColumn, Me.SurnameDataGridViewTextBoxColumn, Me.FirstNameDataGridViewTextBoxColumn, Me.VisibleDataGridViewCheckBoxColumn, Me.DOBDataGridViewTextBoxColumn, Me.EnrolmentLastUpdated, Me.ActiveDataGridViewCheckBoxColumn})
        Me.DataGridView1.DataSource = Me.ChildrenDisplayBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(27, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(465, 444)
        Me.DataGridView1.TabIndex = 0
        '
        'IDDataGridViewTextBoxColumn
        '
        Me.IDDataGridViewTextBoxColumn.DataPropertyName = "ID"
        Me.IDDataGridViewTextBoxColumn.HeaderText = "ID"
        Me.IDDataGridViewTextBoxColumn.Name = "IDDataGridViewTextBoxColumn"
        Me.IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.IDDataGridViewTextBoxColumn.Visible = False
        '
        'SurnameDataGridViewTextBoxColumn
        '
        Me.SurnameDataGridViewTextBoxColumn.DataPropertyName = "Surname"
        Me.SurnameDataGridViewTextBoxColumn.HeaderText = "Surname"
        Me.SurnameDataGridViewTextBoxColumn.Name = "SurnameDataGridViewTextBoxColumn"
        Me.SurnameDataGridViewTextBoxColumn.ReadOnly = True
        Me.SurnameDataGridViewTextBoxColumn.Width = 150
        '
        'FirstNameDataGridViewTextBoxColumn
        '
        Me.FirstNameDataGridViewTextBoxColumn.DataPropertyName = "FirstName"
        Me.FirstNameDataGridViewTextBoxColumn.HeaderText = "FirstName"
        Me.FirstNameDataGridViewTextBoxColumn.Name = "FirstNameDataGridViewTextBoxColumn"
        Me.FirstNameDataGridViewTextBoxColumn.ReadOnly = True
        Me.FirstNameDataGridViewTextBoxColumn.Width = 150
        '
        'VisibleDataGridViewCheckBoxColumn
        '
        Me.VisibleDataGridViewCheckBoxColumn.DataPropertyName = "Visible"
        Me.VisibleDataGridViewCheckBoxColumn.HeaderText = "Visible"
        Me.VisibleDataGridViewCheckBoxColumn.Name = "VisibleDataGridViewCheckBoxColumn"
        Me.VisibleDataGridViewCheckBoxColumn.ReadOnly = True
        Me.VisibleDataGridViewCheckBoxColumn.Visible = False
        '
        'DOBDataGridViewTextBoxColumn
        '
        Me.DOBDataGridViewTextBoxColumn.DataPropertyName = "DOB"
        Me.DOBDataGridViewTextBoxColumn.HeaderText = "DOB"
        Me.DOBDataGridViewTextBoxColumn.Name = "DOBDataGridViewTextBoxColumn"
        Me.DOBDataGridViewTextBoxColumn.ReadOnly = True
        Me.DOBDataGridViewTextBoxColumn.Visible = False
        '
        'EnrolmentLastUpdated
        '
        Me.EnrolmentLastUpdated.DataPropertyName = "EnrolmentLastUpdated"
        Me.EnrolmentLastUpdated.HeaderText = "Last Updated"
        Me.EnrolmentLastUpdated.Name = "EnrolmentLastUpdated"
        Me.EnrolmentLastUpdated.ReadOnly = True
        '
        'ActiveDataGridViewCheckBoxColumn
        '
        Me.ActiveDataGridViewCheckBoxColumn.DataPropertyName = "Active"
        Me.ActiveDataGridViewCheckBoxColumn.HeaderText = "Active"
        Me.ActiveDataGridViewCheckBoxColumn.Name = "ActiveDataGridViewCheckBoxColumn"
        Me.ActiveDataGridViewCheckBoxColumn.ReadOnly = True
        '
        'ChildrenDisplayBindingSource
        '
        Me.ChildrenDisplayBindingSource.DataMember = "ChildrenDisplay"
        Me.ChildrenDisplayBindingSource.DataSource = Me.DsReportListings
        '
        'DsReportListings
        '
        Me.DsReportListings.DataSetName = "dsReportListings"
        Me.DsReportListings.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ChildrenDisplayTableAdapter
        '
        Me.ChildrenDisplayTableAdapter.ClearBeforeFill = True
        '
        'txtStartDate
        '
        Me.txtStartDate.Location = New System.Drawing.Point(553, 49)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(67, 20)
        Me.txtStartDate.TabIndex = 2
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(507, 26)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(141, 13)
        Me.lblStartDate.TabIndex = 4
        Me.lblStartDate.Text = "Children NOT updated since"
        '
        'butRefresh
        '
        Me.butRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefresh.Location = New System.Drawing.Point(635, 42)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(72, 31)
        Me.butRefresh.TabIndex = 6
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'chkNoDate
        '
        Me.chkNoDate.AutoSize = True
        Me.chkNoDate.Location = New System.Drawing.Point(553, 93)
        Me.chkNoDate.Name = "chkNoDate"
        Me.chkNoDate.Size = New System.Drawing.Size(167, 17)
        Me.chkNoDate.TabIndex = 7
        Me.chkNoDate.Text = "Include Children with No Date"
        Me.chkNoDate.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(510, 429)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(110, 32)
        Me.butPrint.TabIndex = 8
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(507, 52)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 9
        Me.lblDate.Text = "Date"
        '
        'frmEnrolmentsLastUpdated
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 473)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.chkNoDate)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmEnrolmentsLastUpdated"
        Me.Text = "Enrolments Last Updated"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChildrenDisplayBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsReportListings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents DsReportListings As dsReportListings
    Friend WithEvents ChildrenDisplayBindingSource As BindingSource
    Friend WithEvents ChildrenDisplayTableAdapter As dsReportListingsTableAdapters.ChildrenDisplayTableAdapter
    Friend WithEvents IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SurnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents FirstNameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents VisibleDataGridViewCheckBoxColumn As DataGridViewCheckBoxColumn
    Friend WithEvents DOBDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents EnrolmentLastUpdated As DataGridViewTextBoxColumn
    Friend WithEvents ActiveDataGridViewCheckBoxColumn As DataGridViewCheckBoxColumn
    Friend WithEvents txtStartDate As TextBox
    Friend WithEvents lblStartDate As Label
    Friend WithEvents butRefresh As Button
    Friend WithEvents chkNoDate As CheckBox
    Friend WithEvents butPrint As Button
    Friend WithEvents lblDate As Label
End Class
