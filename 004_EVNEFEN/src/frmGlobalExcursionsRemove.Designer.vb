<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalExcursionsRemove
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalExcursionsRemove))
        Me.lblTotalExcursionAmount = New System.Windows.Forms.Label()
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
        'lblTotalExcursionAmount
        '
        Me.lblTotalExcursionAmount.AutoSize = True
        Me.lblTotalExcursionAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalExcursionAmount.Location = New System.Drawing.Point(408, 422)
        Me.lblTotalExcursionAmount.Name = "lblTotalExcursionAmount"
        Me.lblTotalExcursionAmount.Size = New System.Drawing.Size(14, 15)
        Me.lblTotalExcursionAmount.TabIndex = 105
        Me.lblTotalExcursionAmount.Text = "$"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(326, 422)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "Total Amount"
        '
        'dtpDate
        '
        Me.dtpDate.Location = New System.Drawing.Point(49, 1)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(105, 20)
        Me.dtpDate.TabIndex = 103
        '
        'butRemove
        '
        Me.butRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRemove.Location = New System.Drawing.Point(49, 411)
        Me.butRemove.Name = "butRemove"
        Me.butRemove.Size = New System.Drawing.Size(190, 36)
        Me.butRemove.TabIndex = 102
        Me.butRemove.Text = "Remove"
        Me.butRemove.UseVisualStyleBackColor = True
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(359, 37)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 101
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'butRefreshGrid
        '
        Me.butRefreshGrid.Location = New System.Drawing.Point(49, 37)
        Me.butRefreshGrid.Name = "butRefreshGrid"
        Me.butRefreshGrid.Size = New System.Drawing.Size(79, 25)
        Me.butRefreshGrid.TabIndex = 100
        Me.butRefreshGrid.Text = "Refresh "
        Me.butRefreshGrid.UseVisualStyleBackColor = True
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(3, 5)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(33, 15)
        Me.lblDate.TabIndex = 99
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
        Me.grdDisplay.Location = New System.Drawing.Point(49, 68)
        Me.grdDisplay.Name = "grdDisplay"
        Me.grdDisplay.Size = New System.Drawing.Size(579, 337)
        Me.grdDisplay.TabIndex = 98
        '
        'frmGlobalExcursionsRemove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(640, 463)
        Me.Controls.Add(Me.lblTotalExcursionAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.butRemove)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.butRefreshGrid)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.grdDisplay)
        Me.Name = "frmGlobalExcursionsRemove"
        Me.Text = "Global Excursions Remove"
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTotalExcursionAmount As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpDate As DateTimePicker
    Friend WithEvents butRemove As Button
    Friend WithEvents butSelectAll As Button
    Friend WithEvents butRefreshGrid As Button
    Friend WithEvents lblDate As Label
    Friend WithEvents grdDisplay As Janus.Windows.GridEX.GridEX
End Class
