<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBonds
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBonds))
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.cmbChildren = New System.Windows.Forms.ComboBox()
        Me.butBondInvoice = New System.Windows.Forms.Button()
        Me.butBondPayment = New System.Windows.Forms.Button()
        Me.butBondCredits = New System.Windows.Forms.Button()
        Me.butBondRefund = New System.Windows.Forms.Button()
        Me.butTransfer = New System.Windows.Forms.Button()
        Me.butDelete = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.butPrintRegister = New System.Windows.Forms.Button()
        Me.butImport = New System.Windows.Forms.Button()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridEX1
        '
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(45, 65)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.GridEX1.Size = New System.Drawing.Size(749, 567)
        Me.GridEX1.TabIndex = 0
        '
        'cmbChildren
        '
        Me.cmbChildren.FormattingEnabled = True
        Me.cmbChildren.Location = New System.Drawing.Point(45, 38)
        Me.cmbChildren.Name = "cmbChildren"
        Me.cmbChildren.Size = New System.Drawing.Size(240, 21)
        Me.cmbChildren.TabIndex = 1
        '
        'butBondInvoice
        '
        Me.butBondInvoice.BackColor = System.Drawing.SystemColors.Highlight
        Me.butBondInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBondInvoice.Location = New System.Drawing.Point(306, 2)
        Me.butBondInvoice.Name = "butBondInvoice"
        Me.butBondInvoice.Size = New System.Drawing.Size(110, 30)
        Me.butBondInvoice.TabIndex = 2
        Me.butBondInvoice.Text = "Bond Invoice +"
        Me.butBondInvoice.UseVisualStyleBackColor = False
        '
        'butBondPayment
        '
        Me.butBondPayment.BackColor = System.Drawing.SystemColors.Info
        Me.butBondPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBondPayment.Location = New System.Drawing.Point(415, 2)
        Me.butBondPayment.Name = "butBondPayment"
        Me.butBondPayment.Size = New System.Drawing.Size(110, 30)
        Me.butBondPayment.TabIndex = 3
        Me.butBondPayment.Text = "Bond Payment +"
        Me.butBondPayment.UseVisualStyleBackColor = False
        '
        'butBondCredits
        '
        Me.butBondCredits.BackColor = System.Drawing.SystemColors.Highlight
        Me.butBondCredits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBondCredits.Location = New System.Drawing.Point(306, 33)
        Me.butBondCredits.Name = "butBondCredits"
        Me.butBondCredits.Size = New System.Drawing.Size(110, 30)
        Me.butBondCredits.TabIndex = 4
        Me.butBondCredits.Text = "Bond Credit -"
        Me.butBondCredits.UseVisualStyleBackColor = False
        '
        'butBondRefund
        '
        Me.butBondRefund.BackColor = System.Drawing.SystemColors.Info
        Me.butBondRefund.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBondRefund.Location = New System.Drawing.Point(415, 33)
        Me.butBondRefund.Name = "butBondRefund"
        Me.butBondRefund.Size = New System.Drawing.Size(110, 30)
        Me.butBondRefund.TabIndex = 5
        Me.butBondRefund.Text = "Bond Refund -"
        Me.butBondRefund.UseVisualStyleBackColor = False
        '
        'butTransfer
        '
        Me.butTransfer.BackColor = System.Drawing.SystemColors.Control
        Me.butTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butTransfer.Location = New System.Drawing.Point(800, 65)
        Me.butTransfer.Name = "butTransfer"
        Me.butTransfer.Size = New System.Drawing.Size(106, 57)
        Me.butTransfer.TabIndex = 6
        Me.butTransfer.Text = "Transfer Bond to Account"
        Me.butTransfer.UseVisualStyleBackColor = False
        '
        'butDelete
        '
        Me.butDelete.Location = New System.Drawing.Point(800, 301)
        Me.butDelete.Name = "butDelete"
        Me.butDelete.Size = New System.Drawing.Size(106, 38)
        Me.butDelete.TabIndex = 7
        Me.butDelete.Text = "Delete Selected Bond Record"
        Me.butDelete.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Location = New System.Drawing.Point(800, 170)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(106, 38)
        Me.butPrint.TabIndex = 8
        Me.butPrint.Text = "Print Selected Bond Record"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'butPrintRegister
        '
        Me.butPrintRegister.Location = New System.Drawing.Point(800, 237)
        Me.butPrintRegister.Name = "butPrintRegister"
        Me.butPrintRegister.Size = New System.Drawing.Size(106, 38)
        Me.butPrintRegister.TabIndex = 9
        Me.butPrintRegister.Text = "        Print             Bond Register"
        Me.butPrintRegister.UseVisualStyleBackColor = True
        '
        'butImport
        '
        Me.butImport.Location = New System.Drawing.Point(825, 594)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(148, 38)
        Me.butImport.TabIndex = 10
        Me.butImport.Text = "Import Bonds From KM 4"
        Me.butImport.UseVisualStyleBackColor = True
        '
        'frmBonds
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1021, 669)
        Me.Controls.Add(Me.butImport)
        Me.Controls.Add(Me.butPrintRegister)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.butDelete)
        Me.Controls.Add(Me.butTransfer)
        Me.Controls.Add(Me.butBondRefund)
        Me.Controls.Add(Me.butBondCredits)
        Me.Controls.Add(Me.butBondPayment)
        Me.Controls.Add(Me.butBondInvoice)
        Me.Controls.Add(Me.cmbChildren)
        Me.Controls.Add(Me.GridEX1)
        Me.Name = "frmBonds"
        Me.Text = "Bonds"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbChildren As ComboBox
    Friend WithEvents butBondInvoice As Button
    Friend WithEvents butBondPayment As Button
    Friend WithEvents butBondCredits As Button
    Friend WithEvents butBondRefund As Button
    Friend WithEvents butTransfer As Button
    Friend WithEvents butDelete As Button
    Friend WithEvents butPrint As Button
    Friend WithEvents butPrintRegister As Button
    Friend WithEvents butImport As Button
End Class
