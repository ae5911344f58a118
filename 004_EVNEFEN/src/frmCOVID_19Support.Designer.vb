<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCOVID_19Support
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
        Dim grdBCP_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCOVID_19Support))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.grdBCP = New Janus.Windows.GridEX.GridEX()
        Me.txtStartYearWeek = New System.Windows.Forms.TextBox()
        Me.txtEndingYearWeek = New System.Windows.Forms.TextBox()
        Me.lblStartYearWeek = New System.Windows.Forms.Label()
        Me.lblEndingYearWeek = New System.Windows.Forms.Label()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblServiceCRN = New System.Windows.Forms.Label()
        Me.lblProviderCRN = New System.Windows.Forms.Label()
        Me.txtServiceCRN = New System.Windows.Forms.TextBox()
        Me.txtProviderCRN = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.grdBCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.grdBCP)
        Me.Panel1.Location = New System.Drawing.Point(12, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(927, 235)
        Me.Panel1.TabIndex = 111
        '
        'grdBCP
        '
        grdBCP_DesignTimeLayout.LayoutString = resources.GetString("grdBCP_DesignTimeLayout.LayoutString")
        Me.grdBCP.DesignTimeLayout = grdBCP_DesignTimeLayout
        Me.grdBCP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBCP.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdBCP.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdBCP.GroupByBoxVisible = False
        Me.grdBCP.GroupIndent = 14
        Me.grdBCP.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdBCP.Location = New System.Drawing.Point(0, 0)
        Me.grdBCP.Name = "grdBCP"
        Me.grdBCP.Size = New System.Drawing.Size(927, 235)
        Me.grdBCP.TabIndex = 110
        Me.grdBCP.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdBCP.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdBCP.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdBCP.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtStartYearWeek
        '
        Me.txtStartYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartYearWeek.Location = New System.Drawing.Point(151, 3)
        Me.txtStartYearWeek.Name = "txtStartYearWeek"
        Me.txtStartYearWeek.Size = New System.Drawing.Size(48, 26)
        Me.txtStartYearWeek.TabIndex = 112
        '
        'txtEndingYearWeek
        '
        Me.txtEndingYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEndingYearWeek.Location = New System.Drawing.Point(343, 3)
        Me.txtEndingYearWeek.Name = "txtEndingYearWeek"
        Me.txtEndingYearWeek.Size = New System.Drawing.Size(50, 26)
        Me.txtEndingYearWeek.TabIndex = 113
        '
        'lblStartYearWeek
        '
        Me.lblStartYearWeek.AutoSize = True
        Me.lblStartYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartYearWeek.Location = New System.Drawing.Point(12, 9)
        Me.lblStartYearWeek.Name = "lblStartYearWeek"
        Me.lblStartYearWeek.Size = New System.Drawing.Size(138, 20)
        Me.lblStartYearWeek.TabIndex = 114
        Me.lblStartYearWeek.Text = "Starting Week No:"
        '
        'lblEndingYearWeek
        '
        Me.lblEndingYearWeek.AutoSize = True
        Me.lblEndingYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndingYearWeek.Location = New System.Drawing.Point(205, 9)
        Me.lblEndingYearWeek.Name = "lblEndingYearWeek"
        Me.lblEndingYearWeek.Size = New System.Drawing.Size(132, 20)
        Me.lblEndingYearWeek.TabIndex = 115
        Me.lblEndingYearWeek.Text = "Ending Week No:"
        '
        'butDisplay
        '
        Me.butDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplay.Location = New System.Drawing.Point(433, 1)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(114, 29)
        Me.butDisplay.TabIndex = 116
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'butSave
        '
        Me.butSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSave.Location = New System.Drawing.Point(498, 280)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(114, 29)
        Me.butSave.TabIndex = 118
        Me.butSave.Text = "Save (JK)"
        Me.butSave.UseVisualStyleBackColor = True
        '
        'butPrint
        '
        Me.butPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(825, 280)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(114, 29)
        Me.butPrint.TabIndex = 119
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblServiceCRN
        '
        Me.lblServiceCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServiceCRN.AutoSize = True
        Me.lblServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCRN.Location = New System.Drawing.Point(242, 287)
        Me.lblServiceCRN.Name = "lblServiceCRN"
        Me.lblServiceCRN.Size = New System.Drawing.Size(103, 20)
        Me.lblServiceCRN.TabIndex = 121
        Me.lblServiceCRN.Text = "Service CRN:"
        '
        'lblProviderCRN
        '
        Me.lblProviderCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProviderCRN.AutoSize = True
        Me.lblProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProviderCRN.Location = New System.Drawing.Point(14, 287)
        Me.lblProviderCRN.Name = "lblProviderCRN"
        Me.lblProviderCRN.Size = New System.Drawing.Size(108, 20)
        Me.lblProviderCRN.TabIndex = 122
        Me.lblProviderCRN.Text = "Provider CRN:"
        '
        'txtServiceCRN
        '
        Me.txtServiceCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtServiceCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceCRN.Location = New System.Drawing.Point(343, 284)
        Me.txtServiceCRN.Name = "txtServiceCRN"
        Me.txtServiceCRN.ReadOnly = True
        Me.txtServiceCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtServiceCRN.TabIndex = 123
        '
        'txtProviderCRN
        '
        Me.txtProviderCRN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtProviderCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProviderCRN.Location = New System.Drawing.Point(128, 284)
        Me.txtProviderCRN.Name = "txtProviderCRN"
        Me.txtProviderCRN.ReadOnly = True
        Me.txtProviderCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtProviderCRN.TabIndex = 124
        '
        'frmCOVID_19Support
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 321)
        Me.Controls.Add(Me.txtProviderCRN)
        Me.Controls.Add(Me.txtServiceCRN)
        Me.Controls.Add(Me.lblProviderCRN)
        Me.Controls.Add(Me.lblServiceCRN)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.butSave)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.lblEndingYearWeek)
        Me.Controls.Add(Me.lblStartYearWeek)
        Me.Controls.Add(Me.txtEndingYearWeek)
        Me.Controls.Add(Me.txtStartYearWeek)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmCOVID_19Support"
        Me.Text = "COVID19 Support"
        Me.Panel1.ResumeLayout(False)
        CType(Me.grdBCP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents grdBCP As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtStartYearWeek As TextBox
    Friend WithEvents txtEndingYearWeek As TextBox
    Friend WithEvents lblStartYearWeek As Label
    Friend WithEvents lblEndingYearWeek As Label
    Friend WithEvents butDisplay As Button
    Friend WithEvents butSave As Button
    Friend WithEvents butPrint As Button
    Friend WithEvents lblServiceCRN As Label
    Friend WithEvents lblProviderCRN As Label
    Friend WithEvents txtServiceCRN As TextBox
    Friend WithEvents txtProviderCRN As TextBox
End Class
