<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmployeeTimeSheets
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
        Dim gridEmployeeTimeSheets_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployeeTimeSheets))
        Me.butPrint = New System.Windows.Forms.Button()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.gridEmployeeTimeSheets = New Janus.Windows.GridEX.GridEX()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.frmFromDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        CType(Me.gridEmployeeTimeSheets, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butPrint
        '
        Me.butPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(930, 342)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(92, 30)
        Me.butPrint.TabIndex = 12
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'butRefresh
        '
        Me.butRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefresh.Location = New System.Drawing.Point(930, 10)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(92, 30)
        Me.butRefresh.TabIndex = 11
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'gridEmployeeTimeSheets
        '
        Me.gridEmployeeTimeSheets.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        gridEmployeeTimeSheets_DesignTimeLayout.LayoutString = resources.GetString("gridEmployeeTimeSheets_DesignTimeLayout.LayoutString")
        Me.gridEmployeeTimeSheets.DesignTimeLayout = gridEmployeeTimeSheets_DesignTimeLayout
        Me.gridEmployeeTimeSheets.ErrorImageIndex = -1
        Me.gridEmployeeTimeSheets.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.gridEmployeeTimeSheets.GroupByBoxVisible = False
        Me.gridEmployeeTimeSheets.Location = New System.Drawing.Point(12, 46)
        Me.gridEmployeeTimeSheets.Name = "gridEmployeeTimeSheets"
        Me.gridEmployeeTimeSheets.Size = New System.Drawing.Size(1036, 294)
        Me.gridEmployeeTimeSheets.TabIndex = 13
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(248, 7)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(28, 16)
        Me.lblToDate.TabIndex = 9
        Me.lblToDate.Text = "To:"
        '
        'frmFromDate
        '
        Me.frmFromDate.AutoSize = True
        Me.frmFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmFromDate.Location = New System.Drawing.Point(30, 10)
        Me.frmFromDate.Name = "frmFromDate"
        Me.frmFromDate.Size = New System.Drawing.Size(42, 16)
        Me.frmFromDate.TabIndex = 7
        Me.frmFromDate.Text = "From:"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(282, 7)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpToDate.TabIndex = 10
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(89, 7)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(98, 22)
        Me.dtpFromDate.TabIndex = 8
        '
        'frmEmployeeTimeSheets
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1060, 374)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.gridEmployeeTimeSheets)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.frmFromDate)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Name = "frmEmployeeTimeSheets"
        Me.Text = "Employee Time Sheets"
        CType(Me.gridEmployeeTimeSheets, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents butRefresh As System.Windows.Forms.Button
    Friend WithEvents gridEmployeeTimeSheets As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents frmFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
End Class
