<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbsencesReport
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
        Me.dgvChildGuardian = New System.Windows.Forms.DataGridView()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.butPrintRegister = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblShowOnlyYTD = New System.Windows.Forms.Label()
        Me.txtAbsCount = New System.Windows.Forms.TextBox()
        Me.butPrintSummary = New System.Windows.Forms.Button()
        Me.butPrintAlert = New System.Windows.Forms.Button()
        Me.butSortByChild = New System.Windows.Forms.Button()
        Me.butSortByGuardian = New System.Windows.Forms.Button()
        Me.GuardianSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GuardianFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildFirst = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChildGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvChildGuardian, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvChildGuardian
        '
        Me.dgvChildGuardian.AllowUserToAddRows = False
        Me.dgvChildGuardian.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvChildGuardian.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvChildGuardian.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GuardianSurname, Me.GuardianFirst, Me.ChildSurname, Me.ChildFirst, Me.ChildGuid})
        Me.dgvChildGuardian.Location = New System.Drawing.Point(28, 29)
        Me.dgvChildGuardian.Name = "dgvChildGuardian"
        Me.dgvChildGuardian.RowHeadersWidth = 15
        Me.dgvChildGuardian.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvChildGuardian.Size = New System.Drawing.Size(540, 687)
        Me.dgvChildGuardian.TabIndex = 0
        '
        'dtpStart
        '
        Me.dtpStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpStart.Location = New System.Drawing.Point(669, 43)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(239, 20)
        Me.dtpStart.TabIndex = 1
        '
        'dtpEnd
        '
        Me.dtpEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtpEnd.Location = New System.Drawing.Point(669, 92)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(239, 20)
        Me.dtpEnd.TabIndex = 2
        '
        'butPrintRegister
        '
        Me.butPrintRegister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrintRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintRegister.Location = New System.Drawing.Point(598, 254)
        Me.butPrintRegister.Name = "butPrintRegister"
        Me.butPrintRegister.Size = New System.Drawing.Size(310, 42)
        Me.butPrintRegister.TabIndex = 3
        Me.butPrintRegister.Text = "Print Absences Register"
        Me.butPrintRegister.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSelectAll.Location = New System.Drawing.Point(598, 201)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(142, 33)
        Me.butSelectAll.TabIndex = 4
        Me.butSelectAll.Text = "Select All Children"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblStartDate
        '
        Me.lblStartDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.Location = New System.Drawing.Point(596, 43)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 16)
        Me.lblStartDate.TabIndex = 5
        Me.lblStartDate.Text = "Start Date"
        '
        'lblEndDate
        '
        Me.lblEndDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.Location = New System.Drawing.Point(595, 92)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(64, 16)
        Me.lblEndDate.TabIndex = 6
        Me.lblEndDate.Text = "End Date"
        '
        'lblShowOnlyYTD
        '
        Me.lblShowOnlyYTD.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblShowOnlyYTD.AutoSize = True
        Me.lblShowOnlyYTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblShowOnlyYTD.Location = New System.Drawing.Point(595, 148)
        Me.lblShowOnlyYTD.Name = "lblShowOnlyYTD"
        Me.lblShowOnlyYTD.Size = New System.Drawing.Size(304, 16)
        Me.lblShowOnlyYTD.TabIndex = 7
        Me.lblShowOnlyYTD.Text = "Show only YTD Absences greater than or equal to"
        '
        'txtAbsCount
        '
        Me.txtAbsCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAbsCount.Location = New System.Drawing.Point(902, 147)
        Me.txtAbsCount.Name = "txtAbsCount"
        Me.txtAbsCount.Size = New System.Drawing.Size(37, 20)
        Me.txtAbsCount.TabIndex = 8
        '
        'butPrintSummary
        '
        Me.butPrintSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrintSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintSummary.Location = New System.Drawing.Point(597, 302)
        Me.butPrintSummary.Name = "butPrintSummary"
        Me.butPrintSummary.Size = New System.Drawing.Size(310, 42)
        Me.butPrintSummary.TabIndex = 9
        Me.butPrintSummary.Text = "Print Absences Summary"
        Me.butPrintSummary.UseVisualStyleBackColor = True
        '
        'butPrintAlert
        '
        Me.butPrintAlert.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrintAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrintAlert.Location = New System.Drawing.Point(597, 350)
        Me.butPrintAlert.Name = "butPrintAlert"
        Me.butPrintAlert.Size = New System.Drawing.Size(310, 42)
        Me.butPrintAlert.TabIndex = 10
        Me.butPrintAlert.Text = "Print Absences Alert"
        Me.butPrintAlert.UseVisualStyleBackColor = True
        '
        'butSortByChild
        '
        Me.butSortByChild.AccessibleDescription = "butSortByChild"
        Me.butSortByChild.Location = New System.Drawing.Point(281, 4)
        Me.butSortByChild.Name = "butSortByChild"
        Me.butSortByChild.Size = New System.Drawing.Size(124, 25)
        Me.butSortByChild.TabIndex = 11
        Me.butSortByChild.Text = "Sort by Child"
        Me.butSortByChild.UseVisualStyleBackColor = True
        '
        'butSortByGuardian
        '
        Me.butSortByGuardian.AccessibleDescription = "butSortByChild"
        Me.butSortByGuardian.Location = New System.Drawing.Point(45, 4)
        Me.butSortByGuardian.Name = "butSortByGuardian"
        Me.butSortByGuardian.Size = New System.Drawing.Size(123, 25)
        Me.butSortByGuardian.TabIndex = 12
        Me.butSortByGuardian.Text = "Sort by Guardian"
        Me.butSortByGuardian.UseVisualStyleBackColor = True
        '
        'GuardianSurname
        '
        Me.GuardianSurname.DataPropertyName = "GuardiansSurname"
        Me.GuardianSurname.Frozen = True
        Me.GuardianSurname.HeaderText = "Guardian Surname"
        Me.GuardianSurname.Name = "GuardianSurname"
        Me.GuardianSurname.ReadOnly = True
        Me.GuardianSurname.Width = 140
        '
        'GuardianFirst
        '
        Me.GuardianFirst.DataPropertyName = "GuardiansFirstName"
        Me.GuardianFirst.Frozen = True
        Me.GuardianFirst.HeaderText = "Guardian First"
        Me.GuardianFirst.Name = "GuardianFirst"
        Me.GuardianFirst.ReadOnly = True
        Me.GuardianFirst.Width = 125
        '
        'ChildSurname
        '
        Me.ChildSurname.DataPropertyName = "Surname"
        Me.ChildSurname.Frozen = True
        Me.ChildSurname.HeaderText = "Child Surname"
        Me.ChildSurname.Name = "ChildSurname"
        Me.ChildSurname.ReadOnly = True
        Me.ChildSurname.Width = 125
        '
        'ChildFirst
        '
        Me.ChildFirst.DataPropertyName = "FirstName"
        Me.ChildFirst.Frozen = True
        Me.ChildFirst.HeaderText = "Child First"
        Me.ChildFirst.Name = "ChildFirst"
        Me.ChildFirst.ReadOnly = True
        Me.ChildFirst.Width = 125
        '
        'ChildGuid
        '
        Me.ChildGuid.HeaderText = "ChildGuid"
        Me.ChildGuid.Name = "ChildGuid"
        '
        'frmAbsencesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 728)
        Me.Controls.Add(Me.butSortByGuardian)
        Me.Controls.Add(Me.butSortByChild)
        Me.Controls.Add(Me.butPrintAlert)
        Me.Controls.Add(Me.butPrintSummary)
        Me.Controls.Add(Me.txtAbsCount)
        Me.Controls.Add(Me.lblShowOnlyYTD)
        Me.Controls.Add(Me.lblEndDate)
        Me.Controls.Add(Me.lblStartDate)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butPrintRegister)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.dgvChildGuardian)
        Me.Name = "frmAbsencesReport"
        Me.Text = "Absences Report"
        CType(Me.dgvChildGuardian, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvChildGuardian As System.Windows.Forms.DataGridView
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents butPrintRegister As System.Windows.Forms.Button
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents lblStartDate As System.Windows.Forms.Label
    Friend WithEvents lblEndDate As System.Windows.Forms.Label
    Friend WithEvents lblShowOnlyYTD As System.Windows.Forms.Label
    Friend WithEvents txtAbsCount As System.Windows.Forms.TextBox
    Friend WithEvents butPrintSummary As System.Windows.Forms.Button
    Friend WithEvents butPrintAlert As System.Windows.Forms.Button
    Friend WithEvents butSortByChild As System.Windows.Forms.Button
    Friend WithEvents butSortByGuardian As System.Windows.Forms.Button
    Friend WithEvents GuardianSurname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GuardianFirst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildSurname As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildFirst As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ChildGuid As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
