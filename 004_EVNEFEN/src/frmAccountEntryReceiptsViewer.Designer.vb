<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccountEntryReceiptsViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccountEntryReceiptsViewer))
        Dim grdHeader_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblUpdating = New System.Windows.Forms.Label()
        Me.grdTransactions = New Janus.Windows.GridEX.GridEX()
        Me.grdHeader = New Janus.Windows.GridEX.GridEX()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.txtFamilyName = New System.Windows.Forms.TextBox()
        Me.lblFamilyName = New System.Windows.Forms.Label()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.butEmail = New System.Windows.Forms.Button()
        Me.pnMain = New System.Windows.Forms.SplitContainer()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.Panel1.SuspendLayout()
        Me.pnMain.Panel2.SuspendLayout()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(577, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(127, 23)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "Fix Missing Receipt"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(580, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(127, 23)
        Me.Button1.TabIndex = 26
        Me.Button1.Text = "Fix Missing Transaction"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(109, 33)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(100, 30)
        Me.butPrint.TabIndex = 25
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblUpdating
        '
        Me.lblUpdating.AutoSize = True
        Me.lblUpdating.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdating.ForeColor = System.Drawing.Color.Green
        Me.lblUpdating.Location = New System.Drawing.Point(9, 7)
        Me.lblUpdating.Name = "lblUpdating"
        Me.lblUpdating.Size = New System.Drawing.Size(94, 13)
        Me.lblUpdating.TabIndex = 24
        Me.lblUpdating.Text = "Updating . . . . "
        Me.lblUpdating.Visible = False
        '
        'grdTransactions
        '
        grdTransactions_DesignTimeLayout.LayoutString = resources.GetString("grdTransactions_DesignTimeLayout.LayoutString")
        Me.grdTransactions.DesignTimeLayout = grdTransactions_DesignTimeLayout
        Me.grdTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTransactions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdTransactions.GroupByBoxVisible = False
        Me.grdTransactions.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdTransactions.Location = New System.Drawing.Point(0, 0)
        Me.grdTransactions.Name = "grdTransactions"
        Me.grdTransactions.Size = New System.Drawing.Size(719, 134)
        Me.grdTransactions.TabIndex = 23
        '
        'grdHeader
        '
        grdHeader_DesignTimeLayout.LayoutString = resources.GetString("grdHeader_DesignTimeLayout.LayoutString")
        Me.grdHeader.DesignTimeLayout = grdHeader_DesignTimeLayout
        Me.grdHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdHeader.GroupByBoxVisible = False
        Me.grdHeader.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdHeader.Location = New System.Drawing.Point(0, 0)
        Me.grdHeader.Name = "grdHeader"
        Me.grdHeader.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdHeader.Size = New System.Drawing.Size(719, 136)
        Me.grdHeader.TabIndex = 22
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(607, 33)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 30)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(463, 33)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(100, 30)
        Me.btnDelete.TabIndex = 19
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(3, 33)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(100, 30)
        Me.btnInsert.TabIndex = 17
        Me.btnInsert.Text = "Add New"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'txtFamilyName
        '
        Me.txtFamilyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamilyName.Location = New System.Drawing.Point(100, 12)
        Me.txtFamilyName.Name = "txtFamilyName"
        Me.txtFamilyName.Size = New System.Drawing.Size(298, 24)
        Me.txtFamilyName.TabIndex = 20
        '
        'lblFamilyName
        '
        Me.lblFamilyName.AutoSize = True
        Me.lblFamilyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamilyName.Location = New System.Drawing.Point(4, 15)
        Me.lblFamilyName.Name = "lblFamilyName"
        Me.lblFamilyName.Size = New System.Drawing.Size(88, 16)
        Me.lblFamilyName.TabIndex = 18
        Me.lblFamilyName.Text = "Family Name"
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblFamilyName)
        Me.pnTop.Controls.Add(Me.txtFamilyName)
        Me.pnTop.Controls.Add(Me.Button2)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(719, 47)
        Me.pnTop.TabIndex = 28
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.butEmail)
        Me.pnBottom.Controls.Add(Me.btnInsert)
        Me.pnBottom.Controls.Add(Me.butPrint)
        Me.pnBottom.Controls.Add(Me.lblUpdating)
        Me.pnBottom.Controls.Add(Me.Button1)
        Me.pnBottom.Controls.Add(Me.btnDelete)
        Me.pnBottom.Controls.Add(Me.btnCancel)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 321)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(719, 73)
        Me.pnBottom.TabIndex = 29
        '
        'butEmail
        '
        Me.butEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butEmail.Location = New System.Drawing.Point(215, 33)
        Me.butEmail.Name = "butEmail"
        Me.butEmail.Size = New System.Drawing.Size(100, 30)
        Me.butEmail.TabIndex = 27
        Me.butEmail.Text = "Email"
        Me.butEmail.UseVisualStyleBackColor = True
        '
        'pnMain
        '
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.Location = New System.Drawing.Point(0, 47)
        Me.pnMain.Name = "pnMain"
        Me.pnMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'pnMain.Panel1
        '
        Me.pnMain.Panel1.Controls.Add(Me.grdHeader)
        '
        'pnMain.Panel2
        '
        Me.pnMain.Panel2.Controls.Add(Me.grdTransactions)
        Me.pnMain.Size = New System.Drawing.Size(719, 274)
        Me.pnMain.SplitterDistance = 136
        Me.pnMain.TabIndex = 30
        '
        'frmAccountEntryReceiptsViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(719, 394)
        Me.Controls.Add(Me.pnMain)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Name = "frmAccountEntryReceiptsViewer"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AccountEntryReceiptsViewer"
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.pnMain.Panel1.ResumeLayout(False)
        Me.pnMain.Panel2.ResumeLayout(False)
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents lblUpdating As System.Windows.Forms.Label
    Friend WithEvents grdTransactions As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdHeader As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents txtFamilyName As System.Windows.Forms.TextBox
    Friend WithEvents lblFamilyName As System.Windows.Forms.Label
    Friend WithEvents pnTop As System.Windows.Forms.Panel
    Friend WithEvents pnBottom As System.Windows.Forms.Panel
    Friend WithEvents pnMain As System.Windows.Forms.SplitContainer
    Friend WithEvents butEmail As System.Windows.Forms.Button
End Class
