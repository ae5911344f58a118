<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalSurchargesRemoveCCS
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
        Dim grdDisplay_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalSurchargesRemoveCCS))
        Me.lblTotalSurchargeAmount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.butRemove = New System.Windows.Forms.Button()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.butRefreshGrid = New System.Windows.Forms.Button()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.grdDisplay = New Janus.Windows.GridEX.GridEX()
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTotalSurchargeAmount
        '
        Me.lblTotalSurchargeAmount.AutoSize = True
        Me.lblTotalSurchargeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSurchargeAmount.Location = New System.Drawing.Point(414, 429)
        Me.lblTotalSurchargeAmount.Name = "lblTotalSurchargeAmount"
        Me.lblTotalSurchargeAmount.Size = New System.Drawing.Size(14, 15)
        Me.lblTotalSurchargeAmount.TabIndex = 97
        Me.lblTotalSurchargeAmount.Text = "$"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(332, 429)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 96
        Me.Label4.Text = "Total Amount"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(55, 8)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(105, 20)
        Me.dtpDate.TabIndex = 95
        '
        'butRemove
        '
        Me.butRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemove.Location = New System.Drawing.Point(55, 418)
        Me.butRemove.Name = "butRemove"
        Me.butRemove.Size = New System.Drawing.Size(190, 36)
        Me.butRemove.TabIndex = 94
        Me.butRemove.Text = "Remove "
        Me.butRemove.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(170, 45)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 93
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'butRefreshGrid
        '
        Me.butRefreshGrid.Location = New System.Drawing.Point(55, 44)
        Me.butRefreshGrid.Name = "butRefreshGrid"
        Me.butRefreshGrid.Size = New System.Drawing.Size(79, 25)
        Me.butRefreshGrid.TabIndex = 92
        Me.butRefreshGrid.Text = "Refresh "
        Me.butRefreshGrid.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(9, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(33, 15)
        Me.lblDate.TabIndex = 91
        Me.lblDate.Text = "Date"
        '
        'grdDisplay
        '
        Me.grdDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDisplay.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        grdDisplay_DesignTimeLayout.LayoutString = resources.GetString("grdDisplay_DesignTimeLayout.LayoutString")
        Me.grdDisplay.DesignTimeLayout = grdDisplay_DesignTimeLayout
        Me.grdDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdDisplay.GroupByBoxVisible = False
        Me.grdDisplay.Location = New System.Drawing.Point(55, 75)
        Me.grdDisplay.Name = "grdDisplay"
        Me.grdDisplay.Size = New System.Drawing.Size(580, 337)
        Me.grdDisplay.TabIndex = 90
        '
        'frmGlobalSurchargesRemoveCCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(644, 463)
        Me.Controls.Add(Me.lblTotalSurchargeAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.butRemove)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butRefreshGrid)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.grdDisplay)
        Me.Name = "frmGlobalSurchargesRemoveCCS"
        Me.Text = "Global Surcharges Remove CCS"
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTotalSurchargeAmount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents butRemove As System.Windows.Forms.Button
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents butRefreshGrid As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents grdDisplay As Janus.Windows.GridEX.GridEX
End Class
