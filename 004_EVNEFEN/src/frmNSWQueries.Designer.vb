<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNSWQueries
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
        Me.lblReferenceWeek = New System.Windows.Forms.Label()
        Me.txtReferenceWeek = New System.Windows.Forms.TextBox()
        Me.lblDisplayDates = New System.Windows.Forms.Label()
        Me.butRecalc = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(250, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enrolled Children And Hours By Age"
        '
        'lblReferenceWeek
        '
        Me.lblReferenceWeek.AutoSize = True
        Me.lblReferenceWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferenceWeek.Location = New System.Drawing.Point(25, 34)
        Me.lblReferenceWeek.Name = "lblReferenceWeek"
        Me.lblReferenceWeek.Size = New System.Drawing.Size(123, 18)
        Me.lblReferenceWeek.TabIndex = 1
        Me.lblReferenceWeek.Text = "Reference Week:"
        '
        'txtReferenceWeek
        '
        Me.txtReferenceWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferenceWeek.Location = New System.Drawing.Point(163, 30)
        Me.txtReferenceWeek.MaxLength = 4
        Me.txtReferenceWeek.Name = "txtReferenceWeek"
        Me.txtReferenceWeek.Size = New System.Drawing.Size(63, 26)
        Me.txtReferenceWeek.TabIndex = 2
        '
        'lblDisplayDates
        '
        Me.lblDisplayDates.AutoSize = True
        Me.lblDisplayDates.Location = New System.Drawing.Point(232, 38)
        Me.lblDisplayDates.Name = "lblDisplayDates"
        Me.lblDisplayDates.Size = New System.Drawing.Size(65, 13)
        Me.lblDisplayDates.TabIndex = 3
        Me.lblDisplayDates.Text = "Date Range"
        '
        'butRecalc
        '
        Me.butRecalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRecalc.Location = New System.Drawing.Point(28, 62)
        Me.butRecalc.Name = "butRecalc"
        Me.butRecalc.Size = New System.Drawing.Size(252, 30)
        Me.butRecalc.TabIndex = 4
        Me.butRecalc.Text = "ReCalc"
        Me.butRecalc.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(28, 98)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(650, 300)
        Me.DataGridView1.TabIndex = 5
        '
        'frmNSWQueries
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(710, 420)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblReferenceWeek)
        Me.Controls.Add(Me.txtReferenceWeek)
        Me.Controls.Add(Me.lblDisplayDates)
        Me.Controls.Add(Me.butRecalc)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmNSWQueries"
        Me.Text = "NSW Queries"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblReferenceWeek As System.Windows.Forms.Label
    Friend WithEvents txtReferenceWeek As System.Windows.Forms.TextBox
    Friend WithEvents lblDisplayDates As System.Windows.Forms.Label
    Friend WithEvents butRecalc As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
