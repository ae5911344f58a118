<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmKioskSingleChildAttendancesReport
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
        Me.pnMain = New System.Windows.Forms.Panel()
        Me.btnRequest = New System.Windows.Forms.Button()
        Me.txtSendToEmails = New System.Windows.Forms.TextBox()
        Me.txtWeekTo = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWeekFrom = New System.Windows.Forms.MaskedTextBox()
        Me.cboxYear = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnLocateChild = New System.Windows.Forms.Button()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSendToEmailCentre = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnMain
        '
        Me.pnMain.Controls.Add(Me.txtSendToEmailCentre)
        Me.pnMain.Controls.Add(Me.Label6)
        Me.pnMain.Controls.Add(Me.btnRequest)
        Me.pnMain.Controls.Add(Me.txtSendToEmails)
        Me.pnMain.Controls.Add(Me.txtWeekTo)
        Me.pnMain.Controls.Add(Me.Label5)
        Me.pnMain.Controls.Add(Me.txtWeekFrom)
        Me.pnMain.Controls.Add(Me.cboxYear)
        Me.pnMain.Controls.Add(Me.Label4)
        Me.pnMain.Controls.Add(Me.Label3)
        Me.pnMain.Controls.Add(Me.Label1)
        Me.pnMain.Controls.Add(Me.btnLocateChild)
        Me.pnMain.Controls.Add(Me.txtChildName)
        Me.pnMain.Controls.Add(Me.Label2)
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Size = New System.Drawing.Size(566, 288)
        Me.pnMain.TabIndex = 0
        '
        'btnRequest
        '
        Me.btnRequest.BackColor = System.Drawing.Color.PaleTurquoise
        Me.btnRequest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRequest.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRequest.Location = New System.Drawing.Point(427, 201)
        Me.btnRequest.Name = "btnRequest"
        Me.btnRequest.Size = New System.Drawing.Size(127, 35)
        Me.btnRequest.TabIndex = 13
        Me.btnRequest.Text = "Request Report"
        Me.btnRequest.UseVisualStyleBackColor = False
        '
        'txtSendToEmails
        '
        Me.txtSendToEmails.Location = New System.Drawing.Point(7, 163)
        Me.txtSendToEmails.Name = "txtSendToEmails"
        Me.txtSendToEmails.Size = New System.Drawing.Size(544, 22)
        Me.txtSendToEmails.TabIndex = 12
        '
        'txtWeekTo
        '
        Me.txtWeekTo.Location = New System.Drawing.Point(206, 71)
        Me.txtWeekTo.Mask = "0000"
        Me.txtWeekTo.Name = "txtWeekTo"
        Me.txtWeekTo.Size = New System.Drawing.Size(57, 22)
        Me.txtWeekTo.TabIndex = 11
        Me.txtWeekTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtWeekTo.ValidatingType = GetType(Integer)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(182, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "to"
        '
        'txtWeekFrom
        '
        Me.txtWeekFrom.Location = New System.Drawing.Point(119, 71)
        Me.txtWeekFrom.Mask = "0000"
        Me.txtWeekFrom.Name = "txtWeekFrom"
        Me.txtWeekFrom.Size = New System.Drawing.Size(57, 22)
        Me.txtWeekFrom.TabIndex = 9
        Me.txtWeekFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtWeekFrom.ValidatingType = GetType(Integer)
        '
        'cboxYear
        '
        Me.cboxYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxYear.FormattingEnabled = True
        Me.cboxYear.Location = New System.Drawing.Point(7, 72)
        Me.cboxYear.Name = "cboxYear"
        Me.cboxYear.Size = New System.Drawing.Size(78, 21)
        Me.cboxYear.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(135, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Other Emails ( split by ; )"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(116, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Week Range"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Year"
        '
        'btnLocateChild
        '
        Me.btnLocateChild.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocateChild.Location = New System.Drawing.Point(410, 10)
        Me.btnLocateChild.Name = "btnLocateChild"
        Me.btnLocateChild.Size = New System.Drawing.Size(144, 38)
        Me.btnLocateChild.TabIndex = 4
        Me.btnLocateChild.Text = "Locate Child"
        Me.btnLocateChild.UseVisualStyleBackColor = True
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.Location = New System.Drawing.Point(7, 26)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(397, 22)
        Me.txtChildName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Child Name"
        '
        'txtSendToEmailCentre
        '
        Me.txtSendToEmailCentre.BackColor = System.Drawing.SystemColors.Info
        Me.txtSendToEmailCentre.Location = New System.Drawing.Point(7, 115)
        Me.txtSendToEmailCentre.Name = "txtSendToEmailCentre"
        Me.txtSendToEmailCentre.ReadOnly = True
        Me.txtSendToEmailCentre.Size = New System.Drawing.Size(397, 22)
        Me.txtSendToEmailCentre.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Send To:"
        '
        'frmKioskSingleChildAttendancesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 288)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmKioskSingleChildAttendancesReport"
        Me.ShowIcon = False
        Me.Text = "Child Attendances Report"
        Me.pnMain.ResumeLayout(False)
        Me.pnMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnMain As Panel
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnRequest As Button
    Friend WithEvents txtSendToEmails As TextBox
    Friend WithEvents txtWeekTo As MaskedTextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtWeekFrom As MaskedTextBox
    Friend WithEvents cboxYear As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents btnLocateChild As Button
    Friend WithEvents txtSendToEmailCentre As TextBox
    Friend WithEvents Label6 As Label
End Class
