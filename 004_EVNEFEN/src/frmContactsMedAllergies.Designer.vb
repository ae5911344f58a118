<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactsMedAllergies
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
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.lblDisplayDateRange = New System.Windows.Forms.Label()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(3, 3)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 97
        Me.butSelectAll.Text = "All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintSelected.Location = New System.Drawing.Point(328, 244)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(113, 35)
        Me.btnPrintSelected.TabIndex = 86
        Me.btnPrintSelected.Text = "Print"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'lblDisplayDateRange
        '
        Me.lblDisplayDateRange.AutoSize = True
        Me.lblDisplayDateRange.Location = New System.Drawing.Point(325, 75)
        Me.lblDisplayDateRange.Name = "lblDisplayDateRange"
        Me.lblDisplayDateRange.Size = New System.Drawing.Size(46, 13)
        Me.lblDisplayDateRange.TabIndex = 84
        Me.lblDisplayDateRange.Text = "From-To"
        '
        'lbClasses
        '
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Location = New System.Drawing.Point(3, 28)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbClasses.Size = New System.Drawing.Size(300, 251)
        Me.lbClasses.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(309, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(155, 13)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Included Children Booked From"
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Location = New System.Drawing.Point(374, 44)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(42, 20)
        Me.txtFromWeekNo.TabIndex = 98
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Location = New System.Drawing.Point(474, 44)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(44, 20)
        Me.txtToWeekNo.TabIndex = 99
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(309, 47)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(62, 13)
        Me.lblFromDate.TabIndex = 102
        Me.lblFromDate.Text = "From Week"
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(420, 47)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(52, 13)
        Me.lblToDate.TabIndex = 103
        Me.lblToDate.Text = "To Week"
        '
        'frmContactsMedAllergies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 292)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.txtToWeekNo)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.btnPrintSelected)
        Me.Controls.Add(Me.lblDisplayDateRange)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "frmContactsMedAllergies"
        Me.Text = "Contacts Medications and Allergies"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnPrintSelected As System.Windows.Forms.Button
    Friend WithEvents lblDisplayDateRange As System.Windows.Forms.Label
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents txtFromWeekNo As Windows.Forms.TextBox
    Friend WithEvents txtToWeekNo As Windows.Forms.TextBox
    Friend WithEvents lblFromDate As Windows.Forms.Label
    Friend WithEvents lblToDate As Windows.Forms.Label
End Class
