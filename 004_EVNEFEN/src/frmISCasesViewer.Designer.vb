<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmISCasesViewer
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim grdCases_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmISCasesViewer))
        Dim grdSupportHours_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdCareHours_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSyncCases = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grdCases = New Janus.Windows.GridEX.GridEX()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.grdSupportHours = New Janus.Windows.GridEX.GridEX()
        Me.grdCareHours = New Janus.Windows.GridEX.GridEX()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdCases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.grdSupportHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCareHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSyncCases)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1065, 46)
        Me.Panel1.TabIndex = 0
        '
        'btnSyncCases
        '
        Me.btnSyncCases.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSyncCases.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnSyncCases.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSyncCases.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSyncCases.ForeColor = System.Drawing.Color.LightCyan
        Me.btnSyncCases.Location = New System.Drawing.Point(782, 6)
        Me.btnSyncCases.Name = "btnSyncCases"
        Me.btnSyncCases.Size = New System.Drawing.Size(164, 32)
        Me.btnSyncCases.TabIndex = 0
        Me.btnSyncCases.Text = "Synchronise IS Cases"
        Me.btnSyncCases.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 46)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdCases)
        Me.SplitContainer1.Panel1MinSize = 300
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1065, 535)
        Me.SplitContainer1.SplitterDistance = 322
        Me.SplitContainer1.TabIndex = 1
        '
        'grdCases
        '
        grdCases_DesignTimeLayout.LayoutString = resources.GetString("grdCases_DesignTimeLayout.LayoutString")
        Me.grdCases.DesignTimeLayout = grdCases_DesignTimeLayout
        Me.grdCases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCases.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCases.GroupByBoxVisible = False
        Me.grdCases.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdCases.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCases.Location = New System.Drawing.Point(0, 0)
        Me.grdCases.Name = "grdCases"
        Me.grdCases.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCases.Size = New System.Drawing.Size(1065, 322)
        Me.grdCases.TabIndex = 0
        Me.grdCases.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdCases.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCases.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCases.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.grdSupportHours)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.grdCareHours)
        Me.SplitContainer2.Size = New System.Drawing.Size(1065, 209)
        Me.SplitContainer2.SplitterDistance = 525
        Me.SplitContainer2.TabIndex = 0
        '
        'grdSupportHours
        '
        grdSupportHours_DesignTimeLayout.LayoutString = resources.GetString("grdSupportHours_DesignTimeLayout.LayoutString")
        Me.grdSupportHours.DesignTimeLayout = grdSupportHours_DesignTimeLayout
        Me.grdSupportHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSupportHours.GroupByBoxVisible = False
        Me.grdSupportHours.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSupportHours.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSupportHours.Location = New System.Drawing.Point(0, 0)
        Me.grdSupportHours.Name = "grdSupportHours"
        Me.grdSupportHours.Size = New System.Drawing.Size(525, 209)
        Me.grdSupportHours.TabIndex = 0
        Me.grdSupportHours.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSupportHours.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSupportHours.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdSupportHours.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grdCareHours
        '
        grdCareHours_DesignTimeLayout.LayoutString = resources.GetString("grdCareHours_DesignTimeLayout.LayoutString")
        Me.grdCareHours.DesignTimeLayout = grdCareHours_DesignTimeLayout
        Me.grdCareHours.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCareHours.GroupByBoxVisible = False
        Me.grdCareHours.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdCareHours.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCareHours.Location = New System.Drawing.Point(0, 0)
        Me.grdCareHours.Name = "grdCareHours"
        Me.grdCareHours.Size = New System.Drawing.Size(536, 209)
        Me.grdCareHours.TabIndex = 0
        Me.grdCareHours.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdCareHours.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCareHours.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCareHours.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmISCasesViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1065, 581)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmISCasesViewer"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inclusion Support Cases Viewer"
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdCases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.grdSupportHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCareHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents grdCases As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdSupportHours As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdCareHours As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnSyncCases As Button
End Class
