<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSCentreSummary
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
        Dim grdSummary_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSCentreSummary))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.KmGroupBox1 = New KMGroupBox()
        Me.grdSummary = New Janus.Windows.GridEX.GridEX()
        Me.KmGroupBox1.SuspendLayout()
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(345, 298)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 40)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'KmGroupBox1
        '
        Me.KmGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KmGroupBox1.Controls.Add(Me.grdSummary)
        Me.KmGroupBox1.HeaderColor = System.Drawing.Color.LightSkyBlue
        Me.KmGroupBox1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KmGroupBox1.IsTransparent = False
        Me.KmGroupBox1.Location = New System.Drawing.Point(10, 11)
        Me.KmGroupBox1.Name = "KmGroupBox1"
        Me.KmGroupBox1.Size = New System.Drawing.Size(434, 281)
        Me.KmGroupBox1.TabIndex = 2
        Me.KmGroupBox1.Text = "Summary"
        '
        'grdSummary
        '
        Me.grdSummary.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSummary.AutomaticSort = False
        grdSummary_DesignTimeLayout.LayoutString = resources.GetString("grdSummary_DesignTimeLayout.LayoutString")
        Me.grdSummary.DesignTimeLayout = grdSummary_DesignTimeLayout
        Me.grdSummary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdSummary.GroupByBoxVisible = False
        Me.grdSummary.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdSummary.Location = New System.Drawing.Point(3, 23)
        Me.grdSummary.Name = "grdSummary"
        Me.grdSummary.SelectedInactiveFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.grdSummary.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdSummary.Size = New System.Drawing.Size(428, 255)
        Me.grdSummary.TabIndex = 7
        '
        'frmCCSCentreSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 342)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.KmGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmCCSCentreSummary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bookings Summary"
        Me.KmGroupBox1.ResumeLayout(False)
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdSummary As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents KmGroupBox1 As KMGroupBox
End Class
