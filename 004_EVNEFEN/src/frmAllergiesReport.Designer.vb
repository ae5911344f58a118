<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllergiesReport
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
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.rdoBookedWeek = New System.Windows.Forms.RadioButton()
        Me.rdoAllChildren = New System.Windows.Forms.RadioButton()
        Me.chkChildrenBooked = New System.Windows.Forms.CheckBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoName = New System.Windows.Forms.RadioButton()
        Me.rdoAge = New System.Windows.Forms.RadioButton()
        Me.lblClasses = New System.Windows.Forms.Label()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Location = New System.Drawing.Point(136, 150)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(73, 20)
        Me.txtWeekNo.TabIndex = 21
        '
        'rdoBookedWeek
        '
        Me.rdoBookedWeek.AutoSize = True
        Me.rdoBookedWeek.Checked = True
        Me.rdoBookedWeek.Location = New System.Drawing.Point(12, 151)
        Me.rdoBookedWeek.Name = "rdoBookedWeek"
        Me.rdoBookedWeek.Size = New System.Drawing.Size(126, 17)
        Me.rdoBookedWeek.TabIndex = 24
        Me.rdoBookedWeek.TabStop = True
        Me.rdoBookedWeek.Text = "Only Booked in week"
        Me.rdoBookedWeek.UseVisualStyleBackColor = True
        '
        'rdoAllChildren
        '
        Me.rdoAllChildren.AutoSize = True
        Me.rdoAllChildren.Location = New System.Drawing.Point(12, 126)
        Me.rdoAllChildren.Name = "rdoAllChildren"
        Me.rdoAllChildren.Size = New System.Drawing.Size(77, 17)
        Me.rdoAllChildren.TabIndex = 23
        Me.rdoAllChildren.Text = "All Children"
        Me.rdoAllChildren.UseVisualStyleBackColor = True
        '
        'chkChildrenBooked
        '
        Me.chkChildrenBooked.AutoSize = True
        Me.chkChildrenBooked.Location = New System.Drawing.Point(31, 176)
        Me.chkChildrenBooked.Name = "chkChildrenBooked"
        Me.chkChildrenBooked.Size = New System.Drawing.Size(208, 17)
        Me.chkChildrenBooked.TabIndex = 22
        Me.chkChildrenBooked.Text = "Only Children with birthday in the week"
        Me.chkChildrenBooked.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(129, 263)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 20
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(48, 263)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 19
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoName)
        Me.GroupBox1.Controls.Add(Me.rdoAge)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 202)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(227, 50)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order by"
        '
        'rdoName
        '
        Me.rdoName.AutoSize = True
        Me.rdoName.Checked = True
        Me.rdoName.Location = New System.Drawing.Point(6, 19)
        Me.rdoName.Name = "rdoName"
        Me.rdoName.Size = New System.Drawing.Size(53, 17)
        Me.rdoName.TabIndex = 1
        Me.rdoName.TabStop = True
        Me.rdoName.Text = "Name"
        Me.rdoName.UseVisualStyleBackColor = True
        '
        'rdoAge
        '
        Me.rdoAge.AutoSize = True
        Me.rdoAge.Location = New System.Drawing.Point(117, 19)
        Me.rdoAge.Name = "rdoAge"
        Me.rdoAge.Size = New System.Drawing.Size(44, 17)
        Me.rdoAge.TabIndex = 0
        Me.rdoAge.Text = "Age"
        Me.rdoAge.UseVisualStyleBackColor = True
        '
        'lblClasses
        '
        Me.lblClasses.AutoSize = True
        Me.lblClasses.Location = New System.Drawing.Point(12, 9)
        Me.lblClasses.Name = "lblClasses"
        Me.lblClasses.Size = New System.Drawing.Size(76, 13)
        Me.lblClasses.TabIndex = 17
        Me.lblClasses.Text = "Select Classes"
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(12, 25)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(227, 95)
        Me.lbClasses.TabIndex = 16
        '
        'frmAllergiesReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 306)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.rdoBookedWeek)
        Me.Controls.Add(Me.rdoAllChildren)
        Me.Controls.Add(Me.chkChildrenBooked)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblClasses)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "frmAllergiesReport"
        Me.Text = "Allergies Report"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents rdoBookedWeek As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAllChildren As System.Windows.Forms.RadioButton
    Friend WithEvents chkChildrenBooked As System.Windows.Forms.CheckBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoName As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAge As System.Windows.Forms.RadioButton
    Friend WithEvents lblClasses As System.Windows.Forms.Label
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
End Class
