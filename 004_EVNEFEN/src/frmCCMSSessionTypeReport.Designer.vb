<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCMSSessionTypeReport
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstSessions = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbChild = New System.Windows.Forms.ComboBox()
        Me.btnDisplay = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.ChildName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionDay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionHours = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FeeCharged = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SessionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AdditionalAbsenceReason = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JFASession = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ServiceType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Session Types"
        '
        'lstSessions
        '
        Me.lstSessions.FormattingEnabled = True
        Me.lstSessions.Location = New System.Drawing.Point(15, 36)
        Me.lstSessions.Name = "lstSessions"
        Me.lstSessions.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstSessions.Size = New System.Drawing.Size(133, 95)
        Me.lstSessions.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(389, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "From Date"
        '
        'dtpFrom
        '
        Me.dtpFrom.Location = New System.Drawing.Point(392, 36)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(200, 20)
        Me.dtpFrom.TabIndex = 3
        '
        'dtpTo
        '
        Me.dtpTo.Location = New System.Drawing.Point(607, 36)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(200, 20)
        Me.dtpTo.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(604, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "To Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(177, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Select Child"
        '
        'cmbChild
        '
        Me.cmbChild.FormattingEnabled = True
        Me.cmbChild.Location = New System.Drawing.Point(180, 36)
        Me.cmbChild.Name = "cmbChild"
        Me.cmbChild.Size = New System.Drawing.Size(200, 21)
        Me.cmbChild.TabIndex = 7
        '
        'btnDisplay
        '
        Me.btnDisplay.Location = New System.Drawing.Point(180, 88)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(124, 43)
        Me.btnDisplay.TabIndex = 8
        Me.btnDisplay.Text = "Display"
        Me.btnDisplay.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildName, Me.SessionDay, Me.SessionDate, Me.SessionHours, Me.FeeCharged, Me.SessionType, Me.AdditionalAbsenceReason, Me.JFASession, Me.ServiceType})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(15, 151)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(792, 401)
        Me.DataGridView1.TabIndex = 9
        '
        'ChildName
        '
        Me.ChildName.DataPropertyName = "ChildName"
        Me.ChildName.HeaderText = "ChildName"
        Me.ChildName.Name = "ChildName"
        Me.ChildName.ReadOnly = True
        Me.ChildName.Width = 250
        '
        'SessionDay
        '
        Me.SessionDay.DataPropertyName = "SessionDay"
        Me.SessionDay.HeaderText = "Day"
        Me.SessionDay.Name = "SessionDay"
        Me.SessionDay.ReadOnly = True
        Me.SessionDay.Width = 50
        '
        'SessionDate
        '
        Me.SessionDate.DataPropertyName = "SessionDate"
        Me.SessionDate.HeaderText = "Session Date"
        Me.SessionDate.Name = "SessionDate"
        Me.SessionDate.ReadOnly = True
        Me.SessionDate.Width = 90
        '
        'SessionHours
        '
        Me.SessionHours.DataPropertyName = "SessionHours"
        Me.SessionHours.HeaderText = "Hours"
        Me.SessionHours.Name = "SessionHours"
        Me.SessionHours.ReadOnly = True
        Me.SessionHours.Width = 50
        '
        'FeeCharged
        '
        Me.FeeCharged.DataPropertyName = "FeeCharged"
        Me.FeeCharged.HeaderText = "Fee"
        Me.FeeCharged.Name = "FeeCharged"
        Me.FeeCharged.ReadOnly = True
        Me.FeeCharged.Width = 50
        '
        'SessionType
        '
        Me.SessionType.DataPropertyName = "SessionType"
        Me.SessionType.HeaderText = "Session Type"
        Me.SessionType.Name = "SessionType"
        Me.SessionType.ReadOnly = True
        '
        'AdditionalAbsenceReason
        '
        Me.AdditionalAbsenceReason.DataPropertyName = "AdditionalAbsenceReason"
        Me.AdditionalAbsenceReason.HeaderText = "Addl. Reason"
        Me.AdditionalAbsenceReason.Name = "AdditionalAbsenceReason"
        Me.AdditionalAbsenceReason.ReadOnly = True
        '
        'JFASession
        '
        Me.JFASession.DataPropertyName = "JFASession"
        Me.JFASession.HeaderText = "Jet"
        Me.JFASession.Name = "JFASession"
        Me.JFASession.ReadOnly = True
        Me.JFASession.Width = 50
        '
        'ServiceType
        '
        Me.ServiceType.DataPropertyName = "ServiceType"
        Me.ServiceType.HeaderText = "Service Type"
        Me.ServiceType.Name = "ServiceType"
        Me.ServiceType.ReadOnly = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(460, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(347, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Valid as of last time attendances were synchronized"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.Location = New System.Drawing.Point(310, 88)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(124, 43)
        Me.btnPrint.TabIndex = 11
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'frmCCMSSessionTypeReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 586)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.cmbChild)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstSessions)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCCMSSessionTypeReport"
        Me.Text = "Session Type Report"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstSessions As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbChild As System.Windows.Forms.ComboBox
    Friend WithEvents btnDisplay As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ChildName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SessionDay As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SessionDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SessionHours As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FeeCharged As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SessionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AdditionalAbsenceReason As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JFASession As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ServiceType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
