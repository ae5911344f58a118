<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccountEntry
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
        Me.grdAccount = New Janus.Windows.GridEX.GridEX()
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFamilyName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFamilyBalance = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.lblWeeks = New System.Windows.Forms.Label()
        Me.btn_Up = New System.Windows.Forms.Button()
        Me.btn_Down = New System.Windows.Forms.Button()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.pnBottom = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnWeekEntry = New System.Windows.Forms.Button()
        Me.btnReceipts = New System.Windows.Forms.Button()
        Me.btnNewReceipt = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        CType(Me.grdAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdAccount
        '
        Me.grdAccount.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAccount.GroupByBoxVisible = False
        Me.grdAccount.Location = New System.Drawing.Point(0, 0)
        Me.grdAccount.Name = "grdAccount"
        Me.grdAccount.Size = New System.Drawing.Size(400, 300)
        Me.grdAccount.TabIndex = 0
        '
        'grdChildren
        '
        Me.grdChildren.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdChildren.ColumnAutoResize = True
        Me.grdChildren.Dock = System.Windows.Forms.DockStyle.Left
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.Location = New System.Drawing.Point(0, 0)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.Size = New System.Drawing.Size(230, 520)
        Me.grdChildren.TabIndex = 1
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.txtChildName)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Controls.Add(Me.txtFamilyName)
        Me.pnTop.Controls.Add(Me.Label3)
        Me.pnTop.Controls.Add(Me.txtFamilyBalance)
        Me.pnTop.Controls.Add(Me.Label4)
        Me.pnTop.Controls.Add(Me.cboTypeOfCare)
        Me.pnTop.Controls.Add(Me.lblWeeks)
        Me.pnTop.Controls.Add(Me.btn_Up)
        Me.pnTop.Controls.Add(Me.btn_Down)
        Me.pnTop.Controls.Add(Me.btnRefresh)
        Me.pnTop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1100, 64)
        Me.pnTop.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Child:"
        '
        'txtChildName
        '
        Me.txtChildName.Location = New System.Drawing.Point(80, 7)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(220, 23)
        Me.txtChildName.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Family:"
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Location = New System.Drawing.Point(80, 34)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.ReadOnly = True
        Me.txtFamilyName.Size = New System.Drawing.Size(220, 23)
        Me.txtFamilyName.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(320, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Family Balance:"
        '
        'txtFamilyBalance
        '
        Me.txtFamilyBalance.Location = New System.Drawing.Point(420, 7)
        Me.txtFamilyBalance.Name = "txtFamilyBalance"
        Me.txtFamilyBalance.ReadOnly = True
        Me.txtFamilyBalance.Size = New System.Drawing.Size(100, 23)
        Me.txtFamilyBalance.TabIndex = 8
        Me.txtFamilyBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(320, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Type of Care:"
        '
        'cboTypeOfCare
        '
        Me.cboTypeOfCare.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTypeOfCare.Location = New System.Drawing.Point(420, 34)
        Me.cboTypeOfCare.Name = "cboTypeOfCare"
        Me.cboTypeOfCare.Size = New System.Drawing.Size(180, 23)
        Me.cboTypeOfCare.TabIndex = 10
        '
        'lblWeeks
        '
        Me.lblWeeks.AutoSize = True
        Me.lblWeeks.Location = New System.Drawing.Point(620, 10)
        Me.lblWeeks.Name = "lblWeeks"
        Me.lblWeeks.TabIndex = 11
        Me.lblWeeks.Text = ""
        '
        'btn_Up
        '
        Me.btn_Up.Location = New System.Drawing.Point(620, 32)
        Me.btn_Up.Name = "btn_Up"
        Me.btn_Up.Size = New System.Drawing.Size(90, 27)
        Me.btn_Up.TabIndex = 12
        Me.btn_Up.Text = "<< Earlier"
        Me.btn_Up.UseVisualStyleBackColor = True
        '
        'btn_Down
        '
        Me.btn_Down.Location = New System.Drawing.Point(715, 32)
        Me.btn_Down.Name = "btn_Down"
        Me.btn_Down.Size = New System.Drawing.Size(90, 27)
        Me.btn_Down.TabIndex = 13
        Me.btn_Down.Text = "Later >>"
        Me.btn_Down.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(810, 32)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(90, 27)
        Me.btnRefresh.TabIndex = 14
        Me.btnRefresh.Text = "Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnWeekEntry)
        Me.pnBottom.Controls.Add(Me.btnReceipts)
        Me.pnBottom.Controls.Add(Me.btnNewReceipt)
        Me.pnBottom.Controls.Add(Me.btnPrint)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 584)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1100, 36)
        Me.pnBottom.TabIndex = 15
        '
        'btnWeekEntry
        '
        Me.btnWeekEntry.Location = New System.Drawing.Point(3, 3)
        Me.btnWeekEntry.Name = "btnWeekEntry"
        Me.btnWeekEntry.Size = New System.Drawing.Size(120, 27)
        Me.btnWeekEntry.TabIndex = 16
        Me.btnWeekEntry.Text = "Week Entry"
        Me.btnWeekEntry.UseVisualStyleBackColor = True
        '
        'btnReceipts
        '
        Me.btnReceipts.Location = New System.Drawing.Point(129, 3)
        Me.btnReceipts.Name = "btnReceipts"
        Me.btnReceipts.Size = New System.Drawing.Size(120, 27)
        Me.btnReceipts.TabIndex = 17
        Me.btnReceipts.Text = "Receipts"
        Me.btnReceipts.UseVisualStyleBackColor = True
        '
        'btnNewReceipt
        '
        Me.btnNewReceipt.Location = New System.Drawing.Point(255, 3)
        Me.btnNewReceipt.Name = "btnNewReceipt"
        Me.btnNewReceipt.Size = New System.Drawing.Size(120, 27)
        Me.btnNewReceipt.TabIndex = 18
        Me.btnNewReceipt.Text = "New Receipt"
        Me.btnNewReceipt.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(381, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(120, 27)
        Me.btnPrint.TabIndex = 19
        Me.btnPrint.Text = "Statement"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'frmAccountEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 620)
        Me.Controls.Add(Me.grdAccount)
        Me.Controls.Add(Me.grdChildren)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmAccountEntry"
        Me.Text = "Accounts"
        CType(Me.grdAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdAccount As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChildName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFamilyBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboTypeOfCare As System.Windows.Forms.ComboBox
    Friend WithEvents lblWeeks As System.Windows.Forms.Label
    Friend WithEvents btn_Up As System.Windows.Forms.Button
    Friend WithEvents btn_Down As System.Windows.Forms.Button
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents pnBottom As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnWeekEntry As System.Windows.Forms.Button
    Friend WithEvents btnReceipts As System.Windows.Forms.Button
    Friend WithEvents btnNewReceipt As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
