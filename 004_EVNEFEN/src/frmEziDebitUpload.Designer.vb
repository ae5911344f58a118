<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEziDebitUpload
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
        Me.components = New System.ComponentModel.Container()
        Dim txtYearWeekNo_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEziDebitUpload))
        Me.txtEndingWeek = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnPrintSelected = New System.Windows.Forms.Button()
        Me.butSelect = New System.Windows.Forms.Button()
        Me.butSaveList = New System.Windows.Forms.Button()
        Me.cmbList = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblFormCaption = New System.Windows.Forms.Label()
        Me.btnUpload = New System.Windows.Forms.Button()
        Me.txtYearWeekNo = New Janus.Windows.GridEX.GridEX()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.txtYearWeekRestricted = New System.Windows.Forms.TextBox()
        Me.chkRestrictYearWeek = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.txtYearWeekNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtEndingWeek
        '
        Me.txtEndingWeek.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtEndingWeek.Location = New System.Drawing.Point(821, 38)
        Me.txtEndingWeek.Name = "txtEndingWeek"
        Me.txtEndingWeek.Size = New System.Drawing.Size(90, 23)
        Me.txtEndingWeek.TabIndex = 28
        Me.txtEndingWeek.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(710, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Ending Week No"
        Me.Label3.Visible = False
        '
        'btnPrintSelected
        '
        Me.btnPrintSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintSelected.Location = New System.Drawing.Point(1011, 31)
        Me.btnPrintSelected.Name = "btnPrintSelected"
        Me.btnPrintSelected.Size = New System.Drawing.Size(103, 35)
        Me.btnPrintSelected.TabIndex = 26
        Me.btnPrintSelected.Text = "Print Selected"
        Me.btnPrintSelected.UseVisualStyleBackColor = True
        '
        'butSelect
        '
        Me.butSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butSelect.Location = New System.Drawing.Point(920, 31)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(84, 35)
        Me.butSelect.TabIndex = 25
        Me.butSelect.Text = "Select All"
        Me.butSelect.UseVisualStyleBackColor = True
        '
        'butSaveList
        '
        Me.butSaveList.Enabled = False
        Me.butSaveList.Location = New System.Drawing.Point(461, 30)
        Me.butSaveList.Name = "butSaveList"
        Me.butSaveList.Size = New System.Drawing.Size(127, 35)
        Me.butSaveList.TabIndex = 24
        Me.butSaveList.Text = "Save List"
        Me.butSaveList.UseVisualStyleBackColor = True
        '
        'cmbList
        '
        Me.cmbList.FormattingEnabled = True
        Me.cmbList.Location = New System.Drawing.Point(598, 37)
        Me.cmbList.Name = "cmbList"
        Me.cmbList.Size = New System.Drawing.Size(185, 23)
        Me.cmbList.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(623, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Select List"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(623, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Select List"
        '
        'lblFormCaption
        '
        Me.lblFormCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormCaption.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblFormCaption.Location = New System.Drawing.Point(3, 17)
        Me.lblFormCaption.Name = "lblFormCaption"
        Me.lblFormCaption.Size = New System.Drawing.Size(616, 39)
        Me.lblFormCaption.TabIndex = 18
        Me.lblFormCaption.Text = "Loading Data Please Wait ."
        Me.lblFormCaption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUpload
        '
        Me.btnUpload.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpload.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.btnUpload.Location = New System.Drawing.Point(996, 12)
        Me.btnUpload.Name = "btnUpload"
        Me.btnUpload.Size = New System.Drawing.Size(166, 52)
        Me.btnUpload.TabIndex = 17
        Me.btnUpload.Text = "Upload"
        Me.btnUpload.UseVisualStyleBackColor = False
        '
        'txtYearWeekNo
        '
        txtYearWeekNo_DesignTimeLayout.LayoutString = resources.GetString("txtYearWeekNo_DesignTimeLayout.LayoutString")
        Me.txtYearWeekNo.DesignTimeLayout = txtYearWeekNo_DesignTimeLayout
        Me.txtYearWeekNo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtYearWeekNo.GroupByBoxVisible = False
        Me.txtYearWeekNo.Location = New System.Drawing.Point(0, 82)
        Me.txtYearWeekNo.Name = "txtYearWeekNo"
        Me.txtYearWeekNo.Size = New System.Drawing.Size(1189, 480)
        Me.txtYearWeekNo.TabIndex = 29
        '
        'butDisplay
        '
        Me.butDisplay.Location = New System.Drawing.Point(198, 30)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(127, 35)
        Me.butDisplay.TabIndex = 30
        Me.butDisplay.Text = "Refresh Payments"
        Me.ToolTip1.SetToolTip(Me.butDisplay, "Press Ctrl + Click to Include Zero Balances")
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.lblFormCaption)
        Me.pnTop.Controls.Add(Me.butSelect)
        Me.pnTop.Controls.Add(Me.btnPrintSelected)
        Me.pnTop.Controls.Add(Me.txtEndingWeek)
        Me.pnTop.Controls.Add(Me.Label3)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1189, 82)
        Me.pnTop.TabIndex = 31
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.txtYearWeekRestricted)
        Me.pnBottom.Controls.Add(Me.chkRestrictYearWeek)
        Me.pnBottom.Controls.Add(Me.butDisplay)
        Me.pnBottom.Controls.Add(Me.btnUpload)
        Me.pnBottom.Controls.Add(Me.Label1)
        Me.pnBottom.Controls.Add(Me.Label2)
        Me.pnBottom.Controls.Add(Me.cmbList)
        Me.pnBottom.Controls.Add(Me.butSaveList)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 562)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1189, 83)
        Me.pnBottom.TabIndex = 32
        '
        'txtYearWeekRestricted
        '
        Me.txtYearWeekRestricted.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeekRestricted.Location = New System.Drawing.Point(133, 37)
        Me.txtYearWeekRestricted.Name = "txtYearWeekRestricted"
        Me.txtYearWeekRestricted.Size = New System.Drawing.Size(55, 25)
        Me.txtYearWeekRestricted.TabIndex = 32
        '
        'chkRestrictYearWeek
        '
        Me.chkRestrictYearWeek.AutoSize = True
        Me.chkRestrictYearWeek.Location = New System.Drawing.Point(9, 40)
        Me.chkRestrictYearWeek.Name = "chkRestrictYearWeek"
        Me.chkRestrictYearWeek.Size = New System.Drawing.Size(122, 19)
        Me.chkRestrictYearWeek.TabIndex = 31
        Me.chkRestrictYearWeek.Text = "Restrict Year Week"
        Me.chkRestrictYearWeek.UseVisualStyleBackColor = True
        '
        'frmEziDebitUpload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1189, 645)
        Me.Controls.Add(Me.txtYearWeekNo)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEziDebitUpload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Request Payment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.txtYearWeekNo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtEndingWeek As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnPrintSelected As Button
    Friend WithEvents butSelect As Button
    Friend WithEvents butSaveList As Button
    Friend WithEvents cmbList As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents lblFormCaption As Label
    Friend WithEvents btnUpload As Button
    Friend WithEvents txtYearWeekNo As Janus.Windows.GridEX.GridEX
    Friend WithEvents butDisplay As Button
    Friend WithEvents pnTop As Panel
    Friend WithEvents pnBottom As Panel
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents chkRestrictYearWeek As CheckBox
    Friend WithEvents txtYearWeekRestricted As TextBox
End Class
