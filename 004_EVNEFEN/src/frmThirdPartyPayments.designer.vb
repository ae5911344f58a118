<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThirdPartyPayments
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
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmThirdPartyPayments))
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.cmbChild = New System.Windows.Forms.ComboBox()
        Me.lblSelectChild = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbThirdParty = New System.Windows.Forms.ComboBox()
        Me.lblNoChildrenOnFile = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.butInsert = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.butSave = New System.Windows.Forms.Button()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEX1
        '
        Me.GridEX1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.GroupMode = Janus.Windows.GridEX.GroupMode.Collapsed
        Me.GridEX1.Location = New System.Drawing.Point(167, 101)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(484, 141)
        Me.GridEX1.TabIndex = 0
        '
        'cmbChild
        '
        Me.cmbChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChild.FormattingEnabled = True
        Me.cmbChild.Location = New System.Drawing.Point(167, 17)
        Me.cmbChild.Name = "cmbChild"
        Me.cmbChild.Size = New System.Drawing.Size(373, 24)
        Me.cmbChild.TabIndex = 1
        '
        'lblSelectChild
        '
        Me.lblSelectChild.AutoSize = True
        Me.lblSelectChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectChild.Location = New System.Drawing.Point(25, 20)
        Me.lblSelectChild.Name = "lblSelectChild"
        Me.lblSelectChild.Size = New System.Drawing.Size(79, 16)
        Me.lblSelectChild.TabIndex = 2
        Me.lblSelectChild.Text = "Select Child"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Select Third Party"
        '
        'cmbThirdParty
        '
        Me.cmbThirdParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbThirdParty.FormattingEnabled = True
        Me.cmbThirdParty.Location = New System.Drawing.Point(167, 71)
        Me.cmbThirdParty.Name = "cmbThirdParty"
        Me.cmbThirdParty.Size = New System.Drawing.Size(373, 24)
        Me.cmbThirdParty.TabIndex = 3
        '
        'lblNoChildrenOnFile
        '
        Me.lblNoChildrenOnFile.AutoSize = True
        Me.lblNoChildrenOnFile.ForeColor = System.Drawing.Color.Crimson
        Me.lblNoChildrenOnFile.Location = New System.Drawing.Point(177, 44)
        Me.lblNoChildrenOnFile.Name = "lblNoChildrenOnFile"
        Me.lblNoChildrenOnFile.Size = New System.Drawing.Size(210, 13)
        Me.lblNoChildrenOnFile.TabIndex = 5
        Me.lblNoChildrenOnFile.Text = "No Children on file with 3rd patry payments."
        Me.lblNoChildrenOnFile.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(26, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Third Party Payments"
        '
        'butInsert
        '
        Me.butInsert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butInsert.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butInsert.Location = New System.Drawing.Point(168, 248)
        Me.butInsert.Name = "butInsert"
        Me.butInsert.Size = New System.Drawing.Size(75, 30)
        Me.butInsert.TabIndex = 22
        Me.butInsert.Text = "Insert"
        Me.butInsert.UseVisualStyleBackColor = True
        '
        'butDelete
        '
        Me.butDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDelete.Location = New System.Drawing.Point(249, 248)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(75, 30)
        Me.butDelete.TabIndex = 23
        Me.butDelete.Text = "Delete"
        Me.butDelete.UseVisualStyleBackColor = True
        '
        'butSave
        '
        Me.butSave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butSave.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(414, 248)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(69, 30)
        Me.butSave.TabIndex = 24
        Me.butSave.Text = "Save"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'frmThirdPartyPayments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(659, 288)
        Me.Controls.Add(Me.butInsert)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNoChildrenOnFile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbThirdParty)
        Me.Controls.Add(Me.lblSelectChild)
        Me.Controls.Add(Me.cmbChild)
        Me.Controls.Add(Me.GridEX1)
        Me.Name = "frmThirdPartyPayments"
        Me.Text = "Third Party Payments"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbChild As System.Windows.Forms.ComboBox
    Friend WithEvents lblSelectChild As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbThirdParty As System.Windows.Forms.ComboBox
    Friend WithEvents lblNoChildrenOnFile As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents butInsert As Windows.Forms.Button
    Friend WithEvents butDelete As Windows.Forms.Button
    Friend WithEvents butSave As Windows.Forms.Button
End Class
