<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnrolmentHistoryDialog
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
        Dim grdEnrolments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEnrolmentHistoryDialog))
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.pgbLoading = New System.Windows.Forms.ProgressBar()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtEnrolmentId = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdEnrolments = New Janus.Windows.GridEX.GridEX()
        Me.pnTop.SuspendLayout()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.pgbLoading)
        Me.pnTop.Controls.Add(Me.txtChildName)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Controls.Add(Me.txtEnrolmentId)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1240, 52)
        Me.pnTop.TabIndex = 0
        '
        'pgbLoading
        '
        Me.pgbLoading.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.pgbLoading.Location = New System.Drawing.Point(1006, 12)
        Me.pgbLoading.MarqueeAnimationSpeed = 1
        Me.pgbLoading.Name = "pgbLoading"
        Me.pgbLoading.Size = New System.Drawing.Size(210, 23)
        Me.pgbLoading.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.pgbLoading.TabIndex = 4
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildName.Location = New System.Drawing.Point(303, 12)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(249, 23)
        Me.txtChildName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(236, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Child:"
        '
        'txtEnrolmentId
        '
        Me.txtEnrolmentId.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnrolmentId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEnrolmentId.Location = New System.Drawing.Point(81, 12)
        Me.txtEnrolmentId.Name = "txtEnrolmentId"
        Me.txtEnrolmentId.ReadOnly = True
        Me.txtEnrolmentId.Size = New System.Drawing.Size(140, 23)
        Me.txtEnrolmentId.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enrolment:"
        '
        'grdEnrolments
        '
        grdEnrolments_DesignTimeLayout.LayoutString = resources.GetString("grdEnrolments_DesignTimeLayout.LayoutString")
        Me.grdEnrolments.DesignTimeLayout = grdEnrolments_DesignTimeLayout
        Me.grdEnrolments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEnrolments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEnrolments.GroupByBoxVisible = False
        Me.grdEnrolments.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdEnrolments.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEnrolments.Location = New System.Drawing.Point(0, 52)
        Me.grdEnrolments.Name = "grdEnrolments"
        Me.grdEnrolments.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowIndex
        Me.grdEnrolments.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.Size = New System.Drawing.Size(1240, 284)
        Me.grdEnrolments.TabIndex = 1
        Me.grdEnrolments.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdEnrolments.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdEnrolments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmEnrolmentHistoryDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 336)
        Me.Controls.Add(Me.grdEnrolments)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmEnrolmentHistoryDialog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enrolment Changes History"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTop As Panel
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtEnrolmentId As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents grdEnrolments As Janus.Windows.GridEX.GridEX
    Friend WithEvents pgbLoading As ProgressBar
End Class
