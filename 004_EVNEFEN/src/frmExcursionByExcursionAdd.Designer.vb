<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcursionByExcursionAdd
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
        Me.lblExcursionDate = New System.Windows.Forms.Label()
        Me.lblDisplayExcursion = New System.Windows.Forms.Label()
        Me.lblClassSession = New System.Windows.Forms.Label()
        Me.lblChild = New System.Windows.Forms.Label()
        Me.cmbSessions = New System.Windows.Forms.ComboBox()
        Me.dtpDateOfExcursion = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpTimeOfExcursion = New System.Windows.Forms.DateTimePicker()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.cmbChildren = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblExcursionDate
        '
        Me.lblExcursionDate.AutoSize = True
        Me.lblExcursionDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExcursionDate.Location = New System.Drawing.Point(10, 10)
        Me.lblExcursionDate.Name = "lblExcursionDate"
        Me.lblExcursionDate.Size = New System.Drawing.Size(44, 20)
        Me.lblExcursionDate.TabIndex = 0
        Me.lblExcursionDate.Text = "Date"
        '
        'lblDisplayExcursion
        '
        Me.lblDisplayExcursion.AutoSize = True
        Me.lblDisplayExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplayExcursion.Location = New System.Drawing.Point(10, 40)
        Me.lblDisplayExcursion.Name = "lblDisplayExcursion"
        Me.lblDisplayExcursion.Size = New System.Drawing.Size(78, 20)
        Me.lblDisplayExcursion.TabIndex = 1
        Me.lblDisplayExcursion.Text = "Excursion"
        '
        'lblClassSession
        '
        Me.lblClassSession.AutoSize = True
        Me.lblClassSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClassSession.Location = New System.Drawing.Point(15, 102)
        Me.lblClassSession.Name = "lblClassSession"
        Me.lblClassSession.Size = New System.Drawing.Size(95, 16)
        Me.lblClassSession.TabIndex = 3
        Me.lblClassSession.Text = "Class/Session"
        '
        'lblChild
        '
        Me.lblChild.AutoSize = True
        Me.lblChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChild.Location = New System.Drawing.Point(15, 74)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(38, 16)
        Me.lblChild.TabIndex = 4
        Me.lblChild.Text = "Child"
        '
        'cmbSessions
        '
        Me.cmbSessions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSessions.FormattingEnabled = True
        Me.cmbSessions.Location = New System.Drawing.Point(114, 99)
        Me.cmbSessions.Name = "cmbSessions"
        Me.cmbSessions.Size = New System.Drawing.Size(244, 24)
        Me.cmbSessions.Sorted = True
        Me.cmbSessions.TabIndex = 5
        '
        'dtpDateOfExcursion
        '
        Me.dtpDateOfExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateOfExcursion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateOfExcursion.Location = New System.Drawing.Point(114, 130)
        Me.dtpDateOfExcursion.Name = "dtpDateOfExcursion"
        Me.dtpDateOfExcursion.Size = New System.Drawing.Size(113, 22)
        Me.dtpDateOfExcursion.TabIndex = 6
        Me.dtpDateOfExcursion.Value = New Date(2017, 11, 19, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(15, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Applied"
        '
        'dtpTimeOfExcursion
        '
        Me.dtpTimeOfExcursion.CustomFormat = "hh:mm"
        Me.dtpTimeOfExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTimeOfExcursion.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeOfExcursion.Location = New System.Drawing.Point(251, 130)
        Me.dtpTimeOfExcursion.Name = "dtpTimeOfExcursion"
        Me.dtpTimeOfExcursion.Size = New System.Drawing.Size(107, 22)
        Me.dtpTimeOfExcursion.TabIndex = 10
        Me.dtpTimeOfExcursion.Value = New Date(2017, 11, 19, 9, 0, 0, 0)
        '
        'butSave
        '
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(424, 114)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(78, 35)
        Me.butSave.TabIndex = 11
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butDelete
        '
        Me.butDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelete.Location = New System.Drawing.Point(536, 114)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(78, 35)
        Me.butDelete.TabIndex = 12
        Me.butDelete.Text = "Delete"
        Me.butDelete.UseVisualStyleBackColor = True
        '
        'cmbChildren
        '
        Me.cmbChildren.FormattingEnabled = True
        Me.cmbChildren.Location = New System.Drawing.Point(114, 72)
        Me.cmbChildren.Name = "cmbChildren"
        Me.cmbChildren.Size = New System.Drawing.Size(240, 21)
        Me.cmbChildren.TabIndex = 13
        '
        'frmExcursionByExcursionAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 170)
        Me.Controls.Add(Me.cmbChildren)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.dtpTimeOfExcursion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpDateOfExcursion)
        Me.Controls.Add(Me.cmbSessions)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.lblClassSession)
        Me.Controls.Add(Me.lblDisplayExcursion)
        Me.Controls.Add(Me.lblExcursionDate)
        Me.Name = "frmExcursionByExcursionAdd"
        Me.Text = "Excursion Add"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblExcursionDate As Label
    Friend WithEvents lblDisplayExcursion As Label
    Friend WithEvents lblClassSession As Label
    Friend WithEvents lblChild As Label
    Friend WithEvents cmbSessions As ComboBox
    Friend WithEvents dtpDateOfExcursion As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpTimeOfExcursion As DateTimePicker
    Friend WithEvents butSave As Button
    Friend WithEvents butDelete As Button
    Friend WithEvents cmbChildren As ComboBox
End Class
