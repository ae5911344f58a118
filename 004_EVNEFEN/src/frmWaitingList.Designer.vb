<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaitingList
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
        Me.components = New System.ComponentModel.Container()
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWaitingList))
        Me.tabMain = New System.Windows.Forms.TabControl()
        Me.tabExisting = New System.Windows.Forms.TabPage()
        Me.butModifyExisting = New System.Windows.Forms.Button()
        Me.butExpandExisting = New System.Windows.Forms.Button()
        Me.lblSavingExistingMessage = New System.Windows.Forms.Label()
        Me.butAddExisting = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.tabPending = New System.Windows.Forms.TabPage()
        Me.butModifyPending = New System.Windows.Forms.Button()
        Me.butExpandPending = New System.Windows.Forms.Button()
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX()
        Me.lblSavingPendingMessage = New System.Windows.Forms.Label()
        Me.butAddPending = New System.Windows.Forms.Button()
        Me.cmdPendingSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnPendingAddNewChild = New System.Windows.Forms.Button()
        Me.butTransferToExisting = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.butPrint = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.tabMain.SuspendLayout()
        Me.tabExisting.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPending.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabMain
        '
        Me.tabMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabMain.Controls.Add(Me.tabExisting)
        Me.tabMain.Controls.Add(Me.tabPending)
        Me.tabMain.Location = New System.Drawing.Point(12, 45)
        Me.tabMain.Name = "tabMain"
        Me.tabMain.SelectedIndex = 0
        Me.tabMain.Size = New System.Drawing.Size(578, 489)
        Me.tabMain.TabIndex = 0
        '
        'tabExisting
        '
        Me.tabExisting.Controls.Add(Me.butModifyExisting)
        Me.tabExisting.Controls.Add(Me.butExpandExisting)
        Me.tabExisting.Controls.Add(Me.lblSavingExistingMessage)
        Me.tabExisting.Controls.Add(Me.butAddExisting)
        Me.tabExisting.Controls.Add(Me.Label2)
        Me.tabExisting.Controls.Add(Me.GridEX1)
        Me.tabExisting.Location = New System.Drawing.Point(4, 22)
        Me.tabExisting.Name = "tabExisting"
        Me.tabExisting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExisting.Size = New System.Drawing.Size(570, 463)
        Me.tabExisting.TabIndex = 3
        Me.tabExisting.Text = "Existing Children"
        Me.tabExisting.UseVisualStyleBackColor = True
        '
        'butModifyExisting
        '
        Me.butModifyExisting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butModifyExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butModifyExisting.Location = New System.Drawing.Point(408, 89)
        Me.butModifyExisting.Name = "butModifyExisting"
        Me.butModifyExisting.Size = New System.Drawing.Size(85, 30)
        Me.butModifyExisting.TabIndex = 23
        Me.butModifyExisting.Text = "Modify"
        Me.butModifyExisting.UseVisualStyleBackColor = True
        '
        'butExpandExisting
        '
        Me.butExpandExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExpandExisting.Location = New System.Drawing.Point(40, 24)
        Me.butExpandExisting.Name = "butExpandExisting"
        Me.butExpandExisting.Size = New System.Drawing.Size(85, 29)
        Me.butExpandExisting.TabIndex = 22
        Me.butExpandExisting.Text = "Expand"
        Me.butExpandExisting.UseVisualStyleBackColor = True
        '
        'lblSavingExistingMessage
        '
        Me.lblSavingExistingMessage.AutoSize = True
        Me.lblSavingExistingMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSavingExistingMessage.Location = New System.Drawing.Point(381, 32)
        Me.lblSavingExistingMessage.Name = "lblSavingExistingMessage"
        Me.lblSavingExistingMessage.Size = New System.Drawing.Size(70, 13)
        Me.lblSavingExistingMessage.TabIndex = 19
        Me.lblSavingExistingMessage.Text = "Saving . . . . ."
        Me.lblSavingExistingMessage.Visible = False
        '
        'butAddExisting
        '
        Me.butAddExisting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddExisting.Location = New System.Drawing.Point(408, 54)
        Me.butAddExisting.Name = "butAddExisting"
        Me.butAddExisting.Size = New System.Drawing.Size(85, 29)
        Me.butAddExisting.TabIndex = 18
        Me.butAddExisting.Text = "Add"
        Me.butAddExisting.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(414, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Children that already exist in your DordaNia database"
        '
        'GridEX1
        '
        Me.GridEX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(40, 54)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(354, 374)
        Me.GridEX1.TabIndex = 13
        Me.GridEX1.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GridEX1.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabPending
        '
        Me.tabPending.Controls.Add(Me.butDelete)
        Me.tabPending.Controls.Add(Me.butModifyPending)
        Me.tabPending.Controls.Add(Me.butExpandPending)
        Me.tabPending.Controls.Add(Me.GridEX2)
        Me.tabPending.Controls.Add(Me.lblSavingPendingMessage)
        Me.tabPending.Controls.Add(Me.butAddPending)
        Me.tabPending.Controls.Add(Me.cmdPendingSave)
        Me.tabPending.Controls.Add(Me.Label1)
        Me.tabPending.Controls.Add(Me.btnPendingAddNewChild)
        Me.tabPending.Controls.Add(Me.butTransferToExisting)
        Me.tabPending.Location = New System.Drawing.Point(4, 22)
        Me.tabPending.Name = "tabPending"
        Me.tabPending.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPending.Size = New System.Drawing.Size(570, 463)
        Me.tabPending.TabIndex = 0
        Me.tabPending.Text = "Pending Children"
        Me.tabPending.UseVisualStyleBackColor = True
        '
        'butModifyPending
        '
        Me.butModifyPending.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butModifyPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butModifyPending.Location = New System.Drawing.Point(408, 89)
        Me.butModifyPending.Name = "butModifyPending"
        Me.butModifyPending.Size = New System.Drawing.Size(85, 30)
        Me.butModifyPending.TabIndex = 29
        Me.butModifyPending.Text = "Modify"
        Me.butModifyPending.UseVisualStyleBackColor = True
        '
        'butExpandPending
        '
        Me.butExpandPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butExpandPending.Location = New System.Drawing.Point(40, 24)
        Me.butExpandPending.Name = "butExpandPending"
        Me.butExpandPending.Size = New System.Drawing.Size(85, 29)
        Me.butExpandPending.TabIndex = 28
        Me.butExpandPending.Text = "Expand"
        Me.butExpandPending.UseVisualStyleBackColor = True
        '
        'GridEX2
        '
        Me.GridEX2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridEX2_DesignTimeLayout.LayoutString = resources.GetString("GridEX2_DesignTimeLayout.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEX2_DesignTimeLayout
        Me.GridEX2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX2.GroupByBoxVisible = False
        Me.GridEX2.Location = New System.Drawing.Point(40, 54)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.Size = New System.Drawing.Size(354, 374)
        Me.GridEX2.TabIndex = 24
        Me.GridEX2.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.GridEX2.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblSavingPendingMessage
        '
        Me.lblSavingPendingMessage.AutoSize = True
        Me.lblSavingPendingMessage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSavingPendingMessage.Location = New System.Drawing.Point(397, 32)
        Me.lblSavingPendingMessage.Name = "lblSavingPendingMessage"
        Me.lblSavingPendingMessage.Size = New System.Drawing.Size(70, 13)
        Me.lblSavingPendingMessage.TabIndex = 20
        Me.lblSavingPendingMessage.Text = "Saving . . . . ."
        Me.lblSavingPendingMessage.Visible = False
        '
        'butAddPending
        '
        Me.butAddPending.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butAddPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddPending.Location = New System.Drawing.Point(408, 54)
        Me.butAddPending.Name = "butAddPending"
        Me.butAddPending.Size = New System.Drawing.Size(85, 29)
        Me.butAddPending.TabIndex = 19
        Me.butAddPending.Text = "Add"
        Me.butAddPending.UseVisualStyleBackColor = True
        '
        'cmdPendingSave
        '
        Me.cmdPendingSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPendingSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPendingSave.Location = New System.Drawing.Point(946, 100)
        Me.cmdPendingSave.Name = "cmdPendingSave"
        Me.cmdPendingSave.Size = New System.Drawing.Size(85, 29)
        Me.cmdPendingSave.TabIndex = 1
        Me.cmdPendingSave.Text = "Save"
        Me.cmdPendingSave.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(37, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Children that are not yet part of your DordaNia database"
        '
        'btnPendingAddNewChild
        '
        Me.btnPendingAddNewChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPendingAddNewChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPendingAddNewChild.Location = New System.Drawing.Point(408, 288)
        Me.btnPendingAddNewChild.Name = "btnPendingAddNewChild"
        Me.btnPendingAddNewChild.Size = New System.Drawing.Size(85, 63)
        Me.btnPendingAddNewChild.TabIndex = 4
        Me.btnPendingAddNewChild.Text = "Add New Pending Child"
        Me.btnPendingAddNewChild.UseVisualStyleBackColor = True
        Me.btnPendingAddNewChild.Visible = False
        '
        'butTransferToExisting
        '
        Me.butTransferToExisting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butTransferToExisting.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTransferToExisting.Location = New System.Drawing.Point(408, 185)
        Me.butTransferToExisting.Name = "butTransferToExisting"
        Me.butTransferToExisting.Size = New System.Drawing.Size(85, 76)
        Me.butTransferToExisting.TabIndex = 3
        Me.butTransferToExisting.Text = "Transfer to Existing Children"
        Me.ToolTip1.SetToolTip(Me.butTransferToExisting, "Add selected child to the DordaNia database")
        Me.butTransferToExisting.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(445, 12)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(85, 27)
        Me.butPrint.TabIndex = 2
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'butDelete
        '
        Me.butDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelete.Location = New System.Drawing.Point(408, 125)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(85, 30)
        Me.butDelete.TabIndex = 30
        Me.butDelete.Text = "Delete"
        Me.butDelete.UseVisualStyleBackColor = True
        Me.butDelete.Visible = False
        '
        'frmWaitingList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 546)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.tabMain)
        Me.Name = "frmWaitingList"
        Me.Text = "Waiting List - Pending and Existing Children"
        Me.tabMain.ResumeLayout(False)
        Me.tabExisting.ResumeLayout(False)
        Me.tabExisting.PerformLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPending.ResumeLayout(False)
        Me.tabPending.PerformLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabMain As System.Windows.Forms.TabControl
    Friend WithEvents tabPending As System.Windows.Forms.TabPage
    Friend WithEvents btnPendingAddNewChild As System.Windows.Forms.Button
    Friend WithEvents butTransferToExisting As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdPendingSave As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tabExisting As System.Windows.Forms.TabPage
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents butAddExisting As System.Windows.Forms.Button
    Friend WithEvents butAddPending As System.Windows.Forms.Button
    Friend WithEvents butPrint As System.Windows.Forms.Button
    Friend WithEvents lblSavingExistingMessage As System.Windows.Forms.Label
    Friend WithEvents lblSavingPendingMessage As System.Windows.Forms.Label
    Friend WithEvents butExpandExisting As System.Windows.Forms.Button
    Friend WithEvents butModifyExisting As System.Windows.Forms.Button
    Friend WithEvents butModifyPending As System.Windows.Forms.Button
    Friend WithEvents butExpandPending As System.Windows.Forms.Button
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents butDelete As System.Windows.Forms.Button
End Class
