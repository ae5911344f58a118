<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmClassList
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
        Me.dgvClasses = New System.Windows.Forms.DataGridView()
        Me.ClassCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassMaximum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassChildrenPerStaff = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvSessions = New System.Windows.Forms.DataGridView()
        Me.SessionName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionFinish = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnAddClass = New System.Windows.Forms.Button()
        Me.btnEditClass = New System.Windows.Forms.Button()
        Me.btnDeleteClass = New System.Windows.Forms.Button()
        Me.btnAddSession = New System.Windows.Forms.Button()
        Me.btnEditSession = New System.Windows.Forms.Button()
        Me.btnDeleteSession = New System.Windows.Forms.Button()
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvClasses
        '
        Me.dgvClasses.AllowUserToAddRows = False
        Me.dgvClasses.AllowUserToDeleteRows = False
        Me.dgvClasses.AutoGenerateColumns = False
        Me.dgvClasses.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvClasses.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ClassCode, Me.ClassName, Me.ClassMaximum, Me.ClassChildrenPerStaff})
        Me.dgvClasses.Location = New System.Drawing.Point(10, 10)
        Me.dgvClasses.MultiSelect = False
        Me.dgvClasses.Name = "dgvClasses"
        Me.dgvClasses.ReadOnly = True
        Me.dgvClasses.RowHeadersVisible = False
        Me.dgvClasses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvClasses.Size = New System.Drawing.Size(370, 350)
        Me.dgvClasses.TabIndex = 0
        '
        'ClassCode
        '
        Me.ClassCode.DataPropertyName = "Code"
        Me.ClassCode.HeaderText = "Code"
        Me.ClassCode.Name = "ClassCode"
        Me.ClassCode.ReadOnly = True
        '
        'ClassName
        '
        Me.ClassName.DataPropertyName = "Name"
        Me.ClassName.HeaderText = "Class"
        Me.ClassName.Name = "ClassName"
        Me.ClassName.ReadOnly = True
        '
        'ClassMaximum
        '
        Me.ClassMaximum.DataPropertyName = "Maximum"
        Me.ClassMaximum.HeaderText = "Maximum"
        Me.ClassMaximum.Name = "ClassMaximum"
        Me.ClassMaximum.ReadOnly = True
        '
        'ClassChildrenPerStaff
        '
        Me.ClassChildrenPerStaff.DataPropertyName = "Text1"
        Me.ClassChildrenPerStaff.HeaderText = "Children Per 1 Staff"
        Me.ClassChildrenPerStaff.Name = "ClassChildrenPerStaff"
        Me.ClassChildrenPerStaff.ReadOnly = True
        '
        'dgvSessions
        '
        Me.dgvSessions.AllowUserToAddRows = False
        Me.dgvSessions.AllowUserToDeleteRows = False
        Me.dgvSessions.AutoGenerateColumns = False
        Me.dgvSessions.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvSessions.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SessionName, Me.SessionStart, Me.SessionFinish, Me.SessionHours, Me.SessionCost})
        Me.dgvSessions.Location = New System.Drawing.Point(390, 10)
        Me.dgvSessions.MultiSelect = False
        Me.dgvSessions.Name = "dgvSessions"
        Me.dgvSessions.ReadOnly = True
        Me.dgvSessions.RowHeadersVisible = False
        Me.dgvSessions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSessions.Size = New System.Drawing.Size(400, 350)
        Me.dgvSessions.TabIndex = 1
        '
        'SessionName
        '
        Me.SessionName.DataPropertyName = "Name"
        Me.SessionName.HeaderText = "Session"
        Me.SessionName.Name = "SessionName"
        Me.SessionName.ReadOnly = True
        '
        'SessionStart
        '
        Me.SessionStart.DataPropertyName = "Start"
        Me.SessionStart.DefaultCellStyle.Format = "t"
        Me.SessionStart.HeaderText = "Start"
        Me.SessionStart.Name = "SessionStart"
        Me.SessionStart.ReadOnly = True
        '
        'SessionFinish
        '
        Me.SessionFinish.DataPropertyName = "Finish"
        Me.SessionFinish.DefaultCellStyle.Format = "t"
        Me.SessionFinish.HeaderText = "Finish"
        Me.SessionFinish.Name = "SessionFinish"
        Me.SessionFinish.ReadOnly = True
        '
        'SessionHours
        '
        Me.SessionHours.DataPropertyName = "Hours"
        Me.SessionHours.HeaderText = "Hours"
        Me.SessionHours.Name = "SessionHours"
        Me.SessionHours.ReadOnly = True
        '
        'SessionCost
        '
        Me.SessionCost.DataPropertyName = "Cost"
        Me.SessionCost.DefaultCellStyle.Format = "c"
        Me.SessionCost.HeaderText = "Cost"
        Me.SessionCost.Name = "SessionCost"
        Me.SessionCost.ReadOnly = True
        '
        'btnAddClass
        '
        Me.btnAddClass.Location = New System.Drawing.Point(10, 372)
        Me.btnAddClass.Name = "btnAddClass"
        Me.btnAddClass.Size = New System.Drawing.Size(85, 23)
        Me.btnAddClass.TabIndex = 2
        Me.btnAddClass.Text = "Add Class"
        Me.btnAddClass.UseVisualStyleBackColor = True
        '
        'btnEditClass
        '
        Me.btnEditClass.Location = New System.Drawing.Point(101, 372)
        Me.btnEditClass.Name = "btnEditClass"
        Me.btnEditClass.Size = New System.Drawing.Size(85, 23)
        Me.btnEditClass.TabIndex = 3
        Me.btnEditClass.Text = "Edit Class"
        Me.btnEditClass.UseVisualStyleBackColor = True
        '
        'btnDeleteClass
        '
        Me.btnDeleteClass.Location = New System.Drawing.Point(192, 372)
        Me.btnDeleteClass.Name = "btnDeleteClass"
        Me.btnDeleteClass.Size = New System.Drawing.Size(85, 23)
        Me.btnDeleteClass.TabIndex = 4
        Me.btnDeleteClass.Text = "Delete Class"
        Me.btnDeleteClass.UseVisualStyleBackColor = True
        '
        'btnAddSession
        '
        Me.btnAddSession.Location = New System.Drawing.Point(390, 372)
        Me.btnAddSession.Name = "btnAddSession"
        Me.btnAddSession.Size = New System.Drawing.Size(85, 23)
        Me.btnAddSession.TabIndex = 5
        Me.btnAddSession.Text = "Add Session"
        Me.btnAddSession.UseVisualStyleBackColor = True
        '
        'btnEditSession
        '
        Me.btnEditSession.Location = New System.Drawing.Point(481, 372)
        Me.btnEditSession.Name = "btnEditSession"
        Me.btnEditSession.Size = New System.Drawing.Size(85, 23)
        Me.btnEditSession.TabIndex = 6
        Me.btnEditSession.Text = "Edit Session"
        Me.btnEditSession.UseVisualStyleBackColor = True
        '
        'btnDeleteSession
        '
        Me.btnDeleteSession.Location = New System.Drawing.Point(572, 372)
        Me.btnDeleteSession.Name = "btnDeleteSession"
        Me.btnDeleteSession.Size = New System.Drawing.Size(85, 23)
        Me.btnDeleteSession.TabIndex = 7
        Me.btnDeleteSession.Text = "Delete Session"
        Me.btnDeleteSession.UseVisualStyleBackColor = True
        '
        'frmClassList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 405)
        Me.Controls.Add(Me.btnDeleteSession)
        Me.Controls.Add(Me.btnEditSession)
        Me.Controls.Add(Me.btnAddSession)
        Me.Controls.Add(Me.btnDeleteClass)
        Me.Controls.Add(Me.btnEditClass)
        Me.Controls.Add(Me.btnAddClass)
        Me.Controls.Add(Me.dgvSessions)
        Me.Controls.Add(Me.dgvClasses)
        Me.Name = "frmClassList"
        Me.Text = "Classes and Sessions"
        CType(Me.dgvClasses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSessions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvClasses As DataGridView
    Friend WithEvents ClassCode As DataGridViewTextBoxColumn
    Friend WithEvents ClassName As DataGridViewTextBoxColumn
    Friend WithEvents ClassMaximum As DataGridViewTextBoxColumn
    Friend WithEvents ClassChildrenPerStaff As DataGridViewTextBoxColumn
    Friend WithEvents dgvSessions As DataGridView
    Friend WithEvents SessionName As DataGridViewTextBoxColumn
    Friend WithEvents SessionStart As DataGridViewTextBoxColumn
    Friend WithEvents SessionFinish As DataGridViewTextBoxColumn
    Friend WithEvents SessionHours As DataGridViewTextBoxColumn
    Friend WithEvents SessionCost As DataGridViewTextBoxColumn
    Friend WithEvents btnAddClass As Button
    Friend WithEvents btnEditClass As Button
    Friend WithEvents btnDeleteClass As Button
    Friend WithEvents btnAddSession As Button
    Friend WithEvents btnEditSession As Button
    Friend WithEvents btnDeleteSession As Button
End Class
