<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSCorrespondenceList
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
        Dim grdCorrespondences_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSCorrespondenceList))
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnProviderCorrespondences = New System.Windows.Forms.Button()
        Me.btnServiceCorrespondences = New System.Windows.Forms.Button()
        Me.grdCorrespondences = New Janus.Windows.GridEX.GridEX()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtpDateFrom = New System.Windows.Forms.DateTimePicker()
        Me.dtpDateTo = New System.Windows.Forms.DateTimePicker()
        Me.pnBottom.SuspendLayout()
        CType(Me.grdCorrespondences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.dtpDateTo)
        Me.pnBottom.Controls.Add(Me.dtpDateFrom)
        Me.pnBottom.Controls.Add(Me.Label1)
        Me.pnBottom.Controls.Add(Me.btnProviderCorrespondences)
        Me.pnBottom.Controls.Add(Me.btnServiceCorrespondences)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnBottom.Location = New System.Drawing.Point(0, 0)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1054, 59)
        Me.pnBottom.TabIndex = 0
        '
        'btnProviderCorrespondences
        '
        Me.btnProviderCorrespondences.Location = New System.Drawing.Point(459, 9)
        Me.btnProviderCorrespondences.Name = "btnProviderCorrespondences"
        Me.btnProviderCorrespondences.Size = New System.Drawing.Size(137, 40)
        Me.btnProviderCorrespondences.TabIndex = 1
        Me.btnProviderCorrespondences.Text = "Provider Correspondences"
        Me.btnProviderCorrespondences.UseVisualStyleBackColor = True
        '
        'btnServiceCorrespondences
        '
        Me.btnServiceCorrespondences.Location = New System.Drawing.Point(316, 9)
        Me.btnServiceCorrespondences.Name = "btnServiceCorrespondences"
        Me.btnServiceCorrespondences.Size = New System.Drawing.Size(137, 40)
        Me.btnServiceCorrespondences.TabIndex = 0
        Me.btnServiceCorrespondences.Text = "Service Correspondences"
        Me.btnServiceCorrespondences.UseVisualStyleBackColor = True
        '
        'grdCorrespondences
        '
        grdCorrespondences_DesignTimeLayout.LayoutString = resources.GetString("grdCorrespondences_DesignTimeLayout.LayoutString")
        Me.grdCorrespondences.DesignTimeLayout = grdCorrespondences_DesignTimeLayout
        Me.grdCorrespondences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCorrespondences.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdCorrespondences.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdCorrespondences.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCorrespondences.GroupByBoxVisible = False
        Me.grdCorrespondences.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdCorrespondences.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCorrespondences.Location = New System.Drawing.Point(0, 59)
        Me.grdCorrespondences.Name = "grdCorrespondences"
        Me.grdCorrespondences.RowFormatStyle.FontSize = 10.0!
        Me.grdCorrespondences.Size = New System.Drawing.Size(1054, 513)
        Me.grdCorrespondences.TabIndex = 1
        Me.grdCorrespondences.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdCorrespondences.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdCorrespondences.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdCorrespondences.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdCorrespondences.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Date Range"
        '
        'dtpDateFrom
        '
        Me.dtpDateFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateFrom.Location = New System.Drawing.Point(13, 26)
        Me.dtpDateFrom.Name = "dtpDateFrom"
        Me.dtpDateFrom.Size = New System.Drawing.Size(97, 23)
        Me.dtpDateFrom.TabIndex = 3
        '
        'dtpDateTo
        '
        Me.dtpDateTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateTo.Location = New System.Drawing.Point(116, 26)
        Me.dtpDateTo.Name = "dtpDateTo"
        Me.dtpDateTo.Size = New System.Drawing.Size(97, 23)
        Me.dtpDateTo.TabIndex = 4
        '
        'frmCCSCorrespondenceList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1054, 572)
        Me.Controls.Add(Me.grdCorrespondences)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSCorrespondenceList"
        Me.ShowIcon = False
        Me.Text = "Correspondece List"
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        CType(Me.grdCorrespondences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnBottom As Panel
    Friend WithEvents grdCorrespondences As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnProviderCorrespondences As Button
    Friend WithEvents btnServiceCorrespondences As Button
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents dtpDateTo As DateTimePicker
    Friend WithEvents dtpDateFrom As DateTimePicker
    Friend WithEvents Label1 As Label
End Class
