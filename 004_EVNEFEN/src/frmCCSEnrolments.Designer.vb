<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSEnrolments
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSEnrolments))
        Me.grdEnrolments = New Janus.Windows.GridEX.GridEX()
        Me.butSynchronizeEnrolments = New System.Windows.Forms.Button()
        Me.btnNewEnrolment = New System.Windows.Forms.Button()
        Me.lblProccess = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkShowHistory = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnBottomButtons = New System.Windows.Forms.Panel()
        Me.butPrint = New System.Windows.Forms.Button()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnBottomButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdEnrolments
        '
        Me.grdEnrolments.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        grdEnrolments_DesignTimeLayout.LayoutString = resources.GetString("grdEnrolments_DesignTimeLayout.LayoutString")
        Me.grdEnrolments.DesignTimeLayout = grdEnrolments_DesignTimeLayout
        Me.grdEnrolments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEnrolments.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdEnrolments.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdEnrolments.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdEnrolments.GroupByBoxVisible = False
        Me.grdEnrolments.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEnrolments.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.grdEnrolments.Location = New System.Drawing.Point(0, 42)
        Me.grdEnrolments.Name = "grdEnrolments"
        Me.grdEnrolments.RowHeaderContent = Janus.Windows.GridEX.RowHeaderContent.RowPosition
        Me.grdEnrolments.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.Size = New System.Drawing.Size(1191, 512)
        Me.grdEnrolments.TabIndex = 1
        Me.grdEnrolments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'butSynchronizeEnrolments
        '
        Me.butSynchronizeEnrolments.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.butSynchronizeEnrolments.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSynchronizeEnrolments.Location = New System.Drawing.Point(177, 6)
        Me.butSynchronizeEnrolments.Name = "butSynchronizeEnrolments"
        Me.butSynchronizeEnrolments.Size = New System.Drawing.Size(168, 47)
        Me.butSynchronizeEnrolments.TabIndex = 3
        Me.butSynchronizeEnrolments.Text = "Download Latest Changes"
        Me.butSynchronizeEnrolments.UseVisualStyleBackColor = True
        '
        'btnNewEnrolment
        '
        Me.btnNewEnrolment.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNewEnrolment.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewEnrolment.Location = New System.Drawing.Point(3, 6)
        Me.btnNewEnrolment.Name = "btnNewEnrolment"
        Me.btnNewEnrolment.Size = New System.Drawing.Size(168, 47)
        Me.btnNewEnrolment.TabIndex = 5
        Me.btnNewEnrolment.Text = "New Enrolment"
        Me.btnNewEnrolment.UseVisualStyleBackColor = True
        '
        'lblProccess
        '
        Me.lblProccess.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblProccess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProccess.Location = New System.Drawing.Point(30, 21)
        Me.lblProccess.Name = "lblProccess"
        Me.lblProccess.Size = New System.Drawing.Size(1131, 19)
        Me.lblProccess.TabIndex = 6
        Me.lblProccess.Text = "45465"
        Me.lblProccess.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkShowHistory)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1191, 42)
        Me.Panel1.TabIndex = 7
        '
        'chkShowHistory
        '
        Me.chkShowHistory.AutoSize = True
        Me.chkShowHistory.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowHistory.Location = New System.Drawing.Point(33, 12)
        Me.chkShowHistory.Name = "chkShowHistory"
        Me.chkShowHistory.Size = New System.Drawing.Size(93, 17)
        Me.chkShowHistory.TabIndex = 0
        Me.chkShowHistory.Text = "Show History"
        Me.chkShowHistory.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnBottomButtons)
        Me.Panel2.Controls.Add(Me.lblProccess)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 554)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1191, 60)
        Me.Panel2.TabIndex = 8
        '
        'pnBottomButtons
        '
        Me.pnBottomButtons.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.pnBottomButtons.Controls.Add(Me.butPrint)
        Me.pnBottomButtons.Controls.Add(Me.btnNewEnrolment)
        Me.pnBottomButtons.Controls.Add(Me.butSynchronizeEnrolments)
        Me.pnBottomButtons.Location = New System.Drawing.Point(324, -1)
        Me.pnBottomButtons.Name = "pnBottomButtons"
        Me.pnBottomButtons.Size = New System.Drawing.Size(760, 54)
        Me.pnBottomButtons.TabIndex = 7
        '
        'butPrint
        '
        Me.butPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.butPrint.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(577, 6)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(168, 47)
        Me.butPrint.TabIndex = 6
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'frmCCSEnrolments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1191, 614)
        Me.Controls.Add(Me.grdEnrolments)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCCSEnrolments"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCS Enrolments"
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pnBottomButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdEnrolments As Janus.Windows.GridEX.GridEX
    Friend WithEvents butSynchronizeEnrolments As Button
    Friend WithEvents btnNewEnrolment As Button
    Friend WithEvents lblProccess As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents pnBottomButtons As Panel
    Friend WithEvents butPrint As Button
    Friend WithEvents chkShowHistory As CheckBox
End Class
