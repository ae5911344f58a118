<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeeReliefSummaryDialog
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
        Dim grdTransactions_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFeeReliefSummaryDialog))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSessionHours = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEntitlementHours = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEntitlementPercentage = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGuardian = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnDoNotEstimateFeeRelief = New System.Windows.Forms.Button()
        Me.btnDeleteRecord = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.grdTransactions = New Janus.Windows.GridEX.GridEX()
        Me.btnDeleteAll = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSessionHours)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtEntitlementHours)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtEntitlementPercentage)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtYearWeek)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtGuardian)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtChildName)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(589, 98)
        Me.Panel1.TabIndex = 0
        '
        'txtSessionHours
        '
        Me.txtSessionHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtSessionHours.Location = New System.Drawing.Point(74, 66)
        Me.txtSessionHours.Name = "txtSessionHours"
        Me.txtSessionHours.ReadOnly = True
        Me.txtSessionHours.Size = New System.Drawing.Size(62, 23)
        Me.txtSessionHours.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(74, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Session Hours"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(319, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 15)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "(%)"
        '
        'txtEntitlementHours
        '
        Me.txtEntitlementHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtEntitlementHours.Location = New System.Drawing.Point(379, 66)
        Me.txtEntitlementHours.Name = "txtEntitlementHours"
        Me.txtEntitlementHours.ReadOnly = True
        Me.txtEntitlementHours.Size = New System.Drawing.Size(64, 23)
        Me.txtEntitlementHours.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(369, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 15)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Hrs (Fortnight)"
        '
        'txtEntitlementPercentage
        '
        Me.txtEntitlementPercentage.BackColor = System.Drawing.SystemColors.Info
        Me.txtEntitlementPercentage.Location = New System.Drawing.Point(299, 66)
        Me.txtEntitlementPercentage.Name = "txtEntitlementPercentage"
        Me.txtEntitlementPercentage.ReadOnly = True
        Me.txtEntitlementPercentage.Size = New System.Drawing.Size(64, 23)
        Me.txtEntitlementPercentage.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(226, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Entitlement"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.BackColor = System.Drawing.SystemColors.Info
        Me.txtYearWeek.Location = New System.Drawing.Point(7, 66)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.ReadOnly = True
        Me.txtYearWeek.Size = New System.Drawing.Size(62, 23)
        Me.txtYearWeek.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Year Week"
        '
        'txtGuardian
        '
        Me.txtGuardian.BackColor = System.Drawing.SystemColors.Info
        Me.txtGuardian.Location = New System.Drawing.Point(298, 23)
        Me.txtGuardian.Name = "txtGuardian"
        Me.txtGuardian.ReadOnly = True
        Me.txtGuardian.Size = New System.Drawing.Size(283, 23)
        Me.txtGuardian.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(298, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Guardian"
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.Location = New System.Drawing.Point(7, 23)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(283, 23)
        Me.txtChildName.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Child"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 313)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(589, 36)
        Me.Panel2.TabIndex = 1
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDoNotEstimateFeeRelief)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDeleteRecord)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnDeleteAll)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(484, 36)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'btnDoNotEstimateFeeRelief
        '
        Me.btnDoNotEstimateFeeRelief.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnDoNotEstimateFeeRelief.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDoNotEstimateFeeRelief.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDoNotEstimateFeeRelief.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoNotEstimateFeeRelief.Location = New System.Drawing.Point(3, 3)
        Me.btnDoNotEstimateFeeRelief.Name = "btnDoNotEstimateFeeRelief"
        Me.btnDoNotEstimateFeeRelief.Size = New System.Drawing.Size(186, 27)
        Me.btnDoNotEstimateFeeRelief.TabIndex = 2
        Me.btnDoNotEstimateFeeRelief.Text = "Do Not Estimate Fee Relief"
        Me.btnDoNotEstimateFeeRelief.UseVisualStyleBackColor = False
        Me.btnDoNotEstimateFeeRelief.Visible = False
        '
        'btnDeleteRecord
        '
        Me.btnDeleteRecord.BackColor = System.Drawing.Color.MistyRose
        Me.btnDeleteRecord.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDeleteRecord.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteRecord.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteRecord.Location = New System.Drawing.Point(195, 3)
        Me.btnDeleteRecord.Name = "btnDeleteRecord"
        Me.btnDeleteRecord.Size = New System.Drawing.Size(133, 27)
        Me.btnDeleteRecord.TabIndex = 3
        Me.btnDeleteRecord.Text = "Delete Selected"
        Me.btnDeleteRecord.UseVisualStyleBackColor = False
        Me.btnDeleteRecord.Visible = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.PeachPuff
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(490, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'grdTransactions
        '
        grdTransactions_DesignTimeLayout.LayoutString = resources.GetString("grdTransactions_DesignTimeLayout.LayoutString")
        Me.grdTransactions.DesignTimeLayout = grdTransactions_DesignTimeLayout
        Me.grdTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTransactions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTransactions.GroupByBoxVisible = False
        Me.grdTransactions.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTransactions.Location = New System.Drawing.Point(0, 98)
        Me.grdTransactions.Name = "grdTransactions"
        Me.grdTransactions.Size = New System.Drawing.Size(589, 215)
        Me.grdTransactions.TabIndex = 2
        Me.grdTransactions.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTransactions.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTransactions.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.BackColor = System.Drawing.Color.MistyRose
        Me.btnDeleteAll.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnDeleteAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteAll.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteAll.Location = New System.Drawing.Point(334, 3)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.Size = New System.Drawing.Size(133, 27)
        Me.btnDeleteAll.TabIndex = 4
        Me.btnDeleteAll.Text = "Delete All"
        Me.btnDeleteAll.UseVisualStyleBackColor = False
        '
        'frmFeeReliefSummaryDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(589, 349)
        Me.Controls.Add(Me.grdTransactions)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmFeeReliefSummaryDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fee Relief Summary"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents txtGuardian As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtEntitlementHours As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtEntitlementPercentage As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSessionHours As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents grdTransactions As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnClose As Button
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnDoNotEstimateFeeRelief As Button
    Friend WithEvents btnDeleteRecord As Button
    Friend WithEvents btnDeleteAll As Button
End Class
