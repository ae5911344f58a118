<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRollReportSelection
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
        Me.lbClassificationType = New System.Windows.Forms.ListBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.butExcelExport = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbClassificationType
        '
        Me.lbClassificationType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClassificationType.FormattingEnabled = True
        Me.lbClassificationType.ItemHeight = 16
        Me.lbClassificationType.Items.AddRange(New Object() {"Roll - Daily", "Roll - Weekly", "Roll - Term", "Roll - Teachers", "Roll - YD Excursions", "Roll - Absences", "Teachers Food Chart", "Bookings - Report", "Bookings - Class Percentages ", "Booking Vs Entitlements", "School Transport", "Excursion - Confirmations", "Excursion - Prority By Class", "Excursion - Prority By Excursion", "Excursion - Roll", "Groups - Roll", "New Roll - Daily"})
        Me.lbClassificationType.Location = New System.Drawing.Point(4, 12)
        Me.lbClassificationType.Name = "lbClassificationType"
        Me.lbClassificationType.Size = New System.Drawing.Size(223, 372)
        Me.lbClassificationType.TabIndex = 9
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Location = New System.Drawing.Point(719, 12)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(77, 28)
        Me.btnPrint.TabIndex = 33
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(233, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(480, 374)
        Me.Panel1.TabIndex = 34
        '
        'butExcelExport
        '
        Me.butExcelExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExcelExport.Location = New System.Drawing.Point(725, 59)
        Me.butExcelExport.Name = "butExcelExport"
        Me.butExcelExport.Size = New System.Drawing.Size(75, 44)
        Me.butExcelExport.TabIndex = 35
        Me.butExcelExport.Text = "Excel Export"
        Me.butExcelExport.UseVisualStyleBackColor = True
        Me.butExcelExport.Visible = False
        '
        'frmRollReportSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(812, 400)
        Me.Controls.Add(Me.butExcelExport)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.lbClassificationType)
        Me.Name = "frmRollReportSelection"
        Me.Text = "Report Selection"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbClassificationType As System.Windows.Forms.ListBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents butExcelExport As System.Windows.Forms.Button
End Class
