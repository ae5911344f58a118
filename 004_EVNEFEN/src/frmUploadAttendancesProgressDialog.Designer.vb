<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUploadAttendancesProgressDialog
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
        Dim grdAttendances_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUploadAttendancesProgressDialog))
        Me.grdAttendances = New Janus.Windows.GridEX.GridEX()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblProgressMessage = New System.Windows.Forms.Label()
        Me.lblProgressCount = New System.Windows.Forms.Label()
        Me.pgbProgess = New System.Windows.Forms.ProgressBar()
        CType(Me.grdAttendances, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdAttendances
        '
        grdAttendances_DesignTimeLayout.LayoutString = resources.GetString("grdAttendances_DesignTimeLayout.LayoutString")
        Me.grdAttendances.DesignTimeLayout = grdAttendances_DesignTimeLayout
        Me.grdAttendances.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdAttendances.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdAttendances.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdAttendances.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdAttendances.GroupByBoxVisible = False
        Me.grdAttendances.GroupIndent = 14
        Me.grdAttendances.GroupRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdAttendances.Location = New System.Drawing.Point(0, 0)
        Me.grdAttendances.Name = "grdAttendances"
        Me.grdAttendances.ScrollBars = Janus.Windows.GridEX.ScrollBars.Vertical
        Me.grdAttendances.Size = New System.Drawing.Size(1119, 456)
        Me.grdAttendances.TabIndex = 0
        Me.grdAttendances.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdAttendances.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdAttendances.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdAttendances.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdAttendances.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdAttendances.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Controls.Add(Me.lblProgressMessage)
        Me.pnBottom.Controls.Add(Me.lblProgressCount)
        Me.pnBottom.Controls.Add(Me.pgbProgess)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 456)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Padding = New System.Windows.Forms.Padding(10)
        Me.pnBottom.Size = New System.Drawing.Size(1119, 100)
        Me.pnBottom.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.LightSalmon
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(1034, 49)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 31)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        Me.btnClose.Visible = False
        '
        'lblProgressMessage
        '
        Me.lblProgressMessage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressMessage.Location = New System.Drawing.Point(10, 55)
        Me.lblProgressMessage.Name = "lblProgressMessage"
        Me.lblProgressMessage.Size = New System.Drawing.Size(928, 36)
        Me.lblProgressMessage.TabIndex = 2
        Me.lblProgressMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProgressCount
        '
        Me.lblProgressCount.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProgressCount.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressCount.Location = New System.Drawing.Point(483, 35)
        Me.lblProgressCount.Name = "lblProgressCount"
        Me.lblProgressCount.Size = New System.Drawing.Size(153, 17)
        Me.lblProgressCount.TabIndex = 1
        Me.lblProgressCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pgbProgess
        '
        Me.pgbProgess.Dock = System.Windows.Forms.DockStyle.Top
        Me.pgbProgess.Location = New System.Drawing.Point(10, 10)
        Me.pgbProgess.MarqueeAnimationSpeed = 1
        Me.pgbProgess.Name = "pgbProgess"
        Me.pgbProgess.Size = New System.Drawing.Size(1099, 23)
        Me.pgbProgess.TabIndex = 0
        '
        'frmUploadAttendancesProgressDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1119, 556)
        Me.Controls.Add(Me.grdAttendances)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimizeBox = False
        Me.Name = "frmUploadAttendancesProgressDialog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Upload Attendance Progress Dialog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdAttendances, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grdAttendances As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnBottom As Panel
    Friend WithEvents pgbProgess As ProgressBar
    Friend WithEvents lblProgressCount As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents lblProgressMessage As Label
End Class
