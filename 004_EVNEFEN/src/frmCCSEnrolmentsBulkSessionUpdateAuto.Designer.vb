<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSEnrolmentsBulkSessionUpdateAuto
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
        Dim grdEnrolments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSEnrolmentsBulkSessionUpdateAuto))
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.grdEnrolments = New Janus.Windows.GridEX.GridEX()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lbProgressCounter = New System.Windows.Forms.Label()
        Me.lblProgressText = New System.Windows.Forms.Label()
        Me.pgProgress = New System.Windows.Forms.ProgressBar()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnSaveReport = New System.Windows.Forms.Button()
        Me.pnTop.SuspendLayout()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.grdEnrolments)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1148, 367)
        Me.pnTop.TabIndex = 0
        '
        'grdEnrolments
        '
        grdEnrolments_DesignTimeLayout.LayoutString = resources.GetString("grdEnrolments_DesignTimeLayout.LayoutString")
        Me.grdEnrolments.DesignTimeLayout = grdEnrolments_DesignTimeLayout
        Me.grdEnrolments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEnrolments.GroupByBoxVisible = False
        Me.grdEnrolments.Location = New System.Drawing.Point(0, 0)
        Me.grdEnrolments.Name = "grdEnrolments"
        Me.grdEnrolments.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.grdEnrolments.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.Size = New System.Drawing.Size(1148, 367)
        Me.grdEnrolments.TabIndex = 0
        Me.grdEnrolments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnSaveReport)
        Me.pnBottom.Controls.Add(Me.btnCancel)
        Me.pnBottom.Controls.Add(Me.lbProgressCounter)
        Me.pnBottom.Controls.Add(Me.lblProgressText)
        Me.pnBottom.Controls.Add(Me.pgProgress)
        Me.pnBottom.Controls.Add(Me.btnUpdate)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 367)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1148, 94)
        Me.pnBottom.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(760, 46)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 36)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "CANCEL"
        Me.btnCancel.UseVisualStyleBackColor = False
        Me.btnCancel.Visible = False
        '
        'lbProgressCounter
        '
        Me.lbProgressCounter.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProgressCounter.Location = New System.Drawing.Point(586, 7)
        Me.lbProgressCounter.Name = "lbProgressCounter"
        Me.lbProgressCounter.Size = New System.Drawing.Size(77, 23)
        Me.lbProgressCounter.TabIndex = 3
        Me.lbProgressCounter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProgressText
        '
        Me.lblProgressText.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgressText.Location = New System.Drawing.Point(9, 37)
        Me.lblProgressText.Name = "lblProgressText"
        Me.lblProgressText.Size = New System.Drawing.Size(571, 45)
        Me.lblProgressText.TabIndex = 2
        '
        'pgProgress
        '
        Me.pgProgress.Location = New System.Drawing.Point(9, 7)
        Me.pgProgress.Name = "pgProgress"
        Me.pgProgress.Size = New System.Drawing.Size(571, 23)
        Me.pgProgress.TabIndex = 1
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnUpdate.BackColor = System.Drawing.Color.MediumAquamarine
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdate.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(1029, 46)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(107, 36)
        Me.btnUpdate.TabIndex = 0
        Me.btnUpdate.Text = "Start Process"
        Me.btnUpdate.UseVisualStyleBackColor = False
        '
        'btnSaveReport
        '
        Me.btnSaveReport.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSaveReport.BackColor = System.Drawing.Color.Thistle
        Me.btnSaveReport.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveReport.Font = New System.Drawing.Font("Segoe UI Semibold", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveReport.Location = New System.Drawing.Point(897, 46)
        Me.btnSaveReport.Name = "btnSaveReport"
        Me.btnSaveReport.Size = New System.Drawing.Size(107, 36)
        Me.btnSaveReport.TabIndex = 5
        Me.btnSaveReport.Text = "Save Report"
        Me.btnSaveReport.UseVisualStyleBackColor = False
        Me.btnSaveReport.Visible = False
        '
        'frmCCSEnrolmentsBulkSessionUpdateAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1148, 461)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(1000, 500)
        Me.Name = "frmCCSEnrolmentsBulkSessionUpdateAuto"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CCS Enrolments - Bulk Session Update"
        Me.pnTop.ResumeLayout(False)
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTop As Panel
    Friend WithEvents pnBottom As Panel
    Friend WithEvents grdEnrolments As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnUpdate As Button
    Friend WithEvents lblProgressText As Label
    Friend WithEvents pgProgress As ProgressBar
    Friend WithEvents lbProgressCounter As Label
    Friend WithEvents btnCancel As Button
    Friend WithEvents btnSaveReport As Button
End Class
