<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCOVID_19SupplementaryClaim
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
        Me.txtProviderCRN = New System.Windows.Forms.TextBox()
        Me.txtServiceCRN = New System.Windows.Forms.TextBox()
        Me.lblProviderCRN = New System.Windows.Forms.Label()
        Me.lblServiceCRN = New System.Windows.Forms.Label()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.txtSignedInAs = New System.Windows.Forms.TextBox()
        Me.lblSignedInAs = New System.Windows.Forms.Label()
        Me.txtProdaID = New System.Windows.Forms.TextBox()
        Me.lblProdaID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtProviderCRN
        '
        Me.txtProviderCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProviderCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProviderCRN.Location = New System.Drawing.Point(128, 6)
        Me.txtProviderCRN.Name = "txtProviderCRN"
        Me.txtProviderCRN.ReadOnly = True
        Me.txtProviderCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtProviderCRN.TabIndex = 128
        '
        'txtServiceCRN
        '
        Me.txtServiceCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtServiceCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceCRN.Location = New System.Drawing.Point(343, 6)
        Me.txtServiceCRN.Name = "txtServiceCRN"
        Me.txtServiceCRN.ReadOnly = True
        Me.txtServiceCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtServiceCRN.TabIndex = 127
        '
        'lblProviderCRN
        '
        Me.lblProviderCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProviderCRN.AutoSize = True
        Me.lblProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProviderCRN.Location = New System.Drawing.Point(14, 9)
        Me.lblProviderCRN.Name = "lblProviderCRN"
        Me.lblProviderCRN.Size = New System.Drawing.Size(108, 20)
        Me.lblProviderCRN.TabIndex = 126
        Me.lblProviderCRN.Text = "Provider CRN:"
        '
        'lblServiceCRN
        '
        Me.lblServiceCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServiceCRN.AutoSize = True
        Me.lblServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCRN.Location = New System.Drawing.Point(242, 9)
        Me.lblServiceCRN.Name = "lblServiceCRN"
        Me.lblServiceCRN.Size = New System.Drawing.Size(103, 20)
        Me.lblServiceCRN.TabIndex = 125
        Me.lblServiceCRN.Text = "Service CRN:"
        '
        'butDisplay
        '
        Me.butDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplay.Location = New System.Drawing.Point(674, 9)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(114, 29)
        Me.butDisplay.TabIndex = 129
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'txtSignedInAs
        '
        Me.txtSignedInAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSignedInAs.BackColor = System.Drawing.SystemColors.Info
        Me.txtSignedInAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignedInAs.Location = New System.Drawing.Point(128, 41)
        Me.txtSignedInAs.Name = "txtSignedInAs"
        Me.txtSignedInAs.ReadOnly = True
        Me.txtSignedInAs.Size = New System.Drawing.Size(310, 26)
        Me.txtSignedInAs.TabIndex = 131
        '
        'lblSignedInAs
        '
        Me.lblSignedInAs.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSignedInAs.AutoSize = True
        Me.lblSignedInAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignedInAs.Location = New System.Drawing.Point(14, 44)
        Me.lblSignedInAs.Name = "lblSignedInAs"
        Me.lblSignedInAs.Size = New System.Drawing.Size(104, 20)
        Me.lblSignedInAs.TabIndex = 130
        Me.lblSignedInAs.Text = "Signed In As:"
        '
        'txtProdaID
        '
        Me.txtProdaID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProdaID.BackColor = System.Drawing.SystemColors.Info
        Me.txtProdaID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProdaID.Location = New System.Drawing.Point(540, 41)
        Me.txtProdaID.Name = "txtProdaID"
        Me.txtProdaID.ReadOnly = True
        Me.txtProdaID.Size = New System.Drawing.Size(95, 26)
        Me.txtProdaID.TabIndex = 133
        '
        'lblProdaID
        '
        Me.lblProdaID.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProdaID.AutoSize = True
        Me.lblProdaID.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProdaID.Location = New System.Drawing.Point(458, 44)
        Me.lblProdaID.Name = "lblProdaID"
        Me.lblProdaID.Size = New System.Drawing.Size(76, 20)
        Me.lblProdaID.TabIndex = 132
        Me.lblProdaID.Text = "Proda ID:"
        '
        'frmCOVID_19SupplementaryClaim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.txtProdaID)
        Me.Controls.Add(Me.lblProdaID)
        Me.Controls.Add(Me.txtSignedInAs)
        Me.Controls.Add(Me.lblSignedInAs)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.txtProviderCRN)
        Me.Controls.Add(Me.txtServiceCRN)
        Me.Controls.Add(Me.lblProviderCRN)
        Me.Controls.Add(Me.lblServiceCRN)
        Me.Name = "frmCOVID_19SupplementaryClaim"
        Me.Text = "COVID19 Supplementary Claim Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtProviderCRN As TextBox
    Friend WithEvents txtServiceCRN As TextBox
    Friend WithEvents lblProviderCRN As Label
    Friend WithEvents lblServiceCRN As Label
    Friend WithEvents butDisplay As Button
    Friend WithEvents txtSignedInAs As TextBox
    Friend WithEvents lblSignedInAs As Label
    Friend WithEvents txtProdaID As TextBox
    Friend WithEvents lblProdaID As Label
End Class
