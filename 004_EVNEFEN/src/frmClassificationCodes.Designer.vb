<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmClassificationCodes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Code = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Description = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Amt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IncludesGST = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.CCSEligible = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Counted = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Text1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Text2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Maximum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Comments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDeleteClass = New System.Windows.Forms.Button()
        Me.btnEditClass = New System.Windows.Forms.Button()
        Me.btnAddClass = New System.Windows.Forms.Button()
        Me.lbClassificationType = New System.Windows.Forms.ListBox()
        Me.butSample = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Code, Me.Description, Me.Amt, Me.IncludesGST, Me.CCSEligible, Me.Counted, Me.Text1, Me.Text2, Me.Maximum, Me.Comments})
        Me.DataGridView1.Location = New System.Drawing.Point(238, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 24
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(573, 375)
        Me.DataGridView1.TabIndex = 1
        '
        'Code
        '
        Me.Code.DataPropertyName = "Code"
        Me.Code.HeaderText = "Code"
        Me.Code.Name = "Code"
        Me.Code.ReadOnly = True
        Me.Code.Width = 57
        '
        'Description
        '
        Me.Description.DataPropertyName = "Name"
        Me.Description.HeaderText = "Description"
        Me.Description.Name = "Description"
        Me.Description.ReadOnly = True
        Me.Description.Width = 85
        '
        'Amt
        '
        Me.Amt.DataPropertyName = "SubsidyValue"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "C2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Amt.DefaultCellStyle = DataGridViewCellStyle1
        Me.Amt.HeaderText = "Amount"
        Me.Amt.Name = "Amt"
        Me.Amt.ReadOnly = True
        Me.Amt.Width = 68
        '
        'IncludesGST
        '
        Me.IncludesGST.DataPropertyName = "IncludesGST"
        Me.IncludesGST.HeaderText = "Includes GST"
        Me.IncludesGST.Name = "IncludesGST"
        Me.IncludesGST.ReadOnly = True
        Me.IncludesGST.Width = 78
        '
        'CCSEligible
        '
        Me.CCSEligible.DataPropertyName = "CCSEligible"
        Me.CCSEligible.HeaderText = "CCB Eligible"
        Me.CCSEligible.Name = "CCSEligible"
        Me.CCSEligible.ReadOnly = True
        Me.CCSEligible.Width = 70
        '
        'Counted
        '
        Me.Counted.DataPropertyName = "Counted"
        Me.Counted.HeaderText = "Counted"
        Me.Counted.Name = "Counted"
        Me.Counted.ReadOnly = True
        Me.Counted.Width = 53
        '
        'Text1
        '
        Me.Text1.DataPropertyName = "Text1"
        Me.Text1.HeaderText = "Text1"
        Me.Text1.Name = "Text1"
        Me.Text1.ReadOnly = True
        Me.Text1.Width = 59
        '
        'Text2
        '
        Me.Text2.DataPropertyName = "Text2"
        Me.Text2.HeaderText = "Text2"
        Me.Text2.Name = "Text2"
        Me.Text2.ReadOnly = True
        Me.Text2.Width = 59
        '
        'Maximum
        '
        Me.Maximum.DataPropertyName = "Maximum"
        Me.Maximum.HeaderText = "Maximum"
        Me.Maximum.Name = "Maximum"
        Me.Maximum.ReadOnly = True
        Me.Maximum.Width = 76
        '
        'Comments
        '
        Me.Comments.DataPropertyName = "Comments"
        Me.Comments.HeaderText = "Comment"
        Me.Comments.Name = "Comments"
        Me.Comments.Width = 76
        '
        'btnDeleteClass
        '
        Me.btnDeleteClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteClass.Location = New System.Drawing.Point(817, 69)
        Me.btnDeleteClass.Name = "btnDeleteClass"
        Me.btnDeleteClass.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteClass.TabIndex = 7
        Me.btnDeleteClass.Text = "Delete"
        Me.btnDeleteClass.UseVisualStyleBackColor = True
        '
        'btnEditClass
        '
        Me.btnEditClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditClass.Location = New System.Drawing.Point(817, 40)
        Me.btnEditClass.Name = "btnEditClass"
        Me.btnEditClass.Size = New System.Drawing.Size(75, 23)
        Me.btnEditClass.TabIndex = 6
        Me.btnEditClass.Text = "Edit"
        Me.btnEditClass.UseVisualStyleBackColor = True
        '
        'btnAddClass
        '
        Me.btnAddClass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddClass.Location = New System.Drawing.Point(816, 11)
        Me.btnAddClass.Name = "btnAddClass"
        Me.btnAddClass.Size = New System.Drawing.Size(75, 23)
        Me.btnAddClass.TabIndex = 5
        Me.btnAddClass.Text = "Add"
        Me.btnAddClass.UseVisualStyleBackColor = True
        '
        'lbClassificationType
        '
        Me.lbClassificationType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbClassificationType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClassificationType.FormattingEnabled = True
        Me.lbClassificationType.ItemHeight = 16
        Me.lbClassificationType.Items.AddRange(New Object() {"Age Groups", "Additional Fee", "Bank Details", "Bus Runs", "Child Groups", "Employee Departments", "Employee Qualifications", "Excursions", "Immunisations", "Payments", "Payment Refunds", "Reasons for Session Changes", "Religion", "Schools", "State Funding", "Suburbs", "Surcharges", "Surcharge Credits", "Waiting List Priorities"})
        Me.lbClassificationType.Location = New System.Drawing.Point(10, 16)
        Me.lbClassificationType.Name = "lbClassificationType"
        Me.lbClassificationType.Size = New System.Drawing.Size(222, 356)
        Me.lbClassificationType.TabIndex = 8
        '
        'butSample
        '
        Me.butSample.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSample.Location = New System.Drawing.Point(826, 255)
        Me.butSample.Name = "butSample"
        Me.butSample.Size = New System.Drawing.Size(63, 37)
        Me.butSample.TabIndex = 9
        Me.butSample.Text = "Sample Data"
        Me.butSample.UseVisualStyleBackColor = True
        Me.butSample.Visible = False
        '
        'frmClassificationCodes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(901, 399)
        Me.Controls.Add(Me.butSample)
        Me.Controls.Add(Me.lbClassificationType)
        Me.Controls.Add(Me.btnDeleteClass)
        Me.Controls.Add(Me.btnEditClass)
        Me.Controls.Add(Me.btnAddClass)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmClassificationCodes"
        Me.Text = "Classification Codes"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteClass As System.Windows.Forms.Button
    Friend WithEvents btnEditClass As System.Windows.Forms.Button
    Friend WithEvents btnAddClass As System.Windows.Forms.Button
    Friend WithEvents lbClassificationType As System.Windows.Forms.ListBox
    Friend WithEvents butSample As System.Windows.Forms.Button
    Friend WithEvents Code As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Description As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Amt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IncludesGST As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Counted As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Text1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Text2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Maximum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Comments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCSEligible As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
