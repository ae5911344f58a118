<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreditChecker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreditChecker))
        Me.btnUploadBalances = New System.Windows.Forms.Button()
        Me.lstBoxErrors = New System.Windows.Forms.ListBox()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.progBarLoad = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataGridViewFamilies = New System.Windows.Forms.DataGridView()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.lblPassword = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.btnUploadSingle = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.Label()
        CType(Me.DataGridViewFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnUploadBalances
        '
        Me.btnUploadBalances.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUploadBalances.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnUploadBalances.Location = New System.Drawing.Point(392, 607)
        Me.btnUploadBalances.Name = "btnUploadBalances"
        Me.btnUploadBalances.Size = New System.Drawing.Size(150, 53)
        Me.btnUploadBalances.TabIndex = 14
        Me.btnUploadBalances.Text = "Upload All"
        Me.btnUploadBalances.UseVisualStyleBackColor = False
        '
        'lstBoxErrors
        '
        Me.lstBoxErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstBoxErrors.FormattingEnabled = True
        Me.lstBoxErrors.Location = New System.Drawing.Point(733, 46)
        Me.lstBoxErrors.Name = "lstBoxErrors"
        Me.lstBoxErrors.Size = New System.Drawing.Size(328, 550)
        Me.lstBoxErrors.TabIndex = 7
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(103, 14)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(44, 20)
        Me.txtYearWeek.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year/Week"
        '
        'btnRefresh
        '
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(153, 11)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(105, 26)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "Refresh Grid"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'progBarLoad
        '
        Me.progBarLoad.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.progBarLoad.Location = New System.Drawing.Point(264, 17)
        Me.progBarLoad.Name = "progBarLoad"
        Me.progBarLoad.Size = New System.Drawing.Size(179, 13)
        Me.progBarLoad.TabIndex = 3
        Me.progBarLoad.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(730, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Error List:"
        '
        'DataGridViewFamilies
        '
        Me.DataGridViewFamilies.AllowUserToAddRows = False
        Me.DataGridViewFamilies.AllowUserToDeleteRows = False
        Me.DataGridViewFamilies.AllowUserToOrderColumns = True
        Me.DataGridViewFamilies.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewFamilies.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCellsExceptHeader
        Me.DataGridViewFamilies.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewFamilies.Location = New System.Drawing.Point(21, 48)
        Me.DataGridViewFamilies.Name = "DataGridViewFamilies"
        Me.DataGridViewFamilies.RowTemplate.Height = 18
        Me.DataGridViewFamilies.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewFamilies.Size = New System.Drawing.Size(706, 554)
        Me.DataGridViewFamilies.TabIndex = 6
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtPassword.Location = New System.Drawing.Point(110, 640)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(245, 20)
        Me.txtPassword.TabIndex = 11
        '
        'lblPassword
        '
        Me.lblPassword.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(16, 643)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(81, 13)
        Me.lblPassword.TabIndex = 10
        Me.lblPassword.Text = "Enter Password"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 617)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Enter User Name"
        '
        'txtUser
        '
        Me.txtUser.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtUser.Location = New System.Drawing.Point(110, 614)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(245, 20)
        Me.txtUser.TabIndex = 9
        '
        'btnUploadSingle
        '
        Me.btnUploadSingle.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUploadSingle.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnUploadSingle.Location = New System.Drawing.Point(548, 607)
        Me.btnUploadSingle.Name = "btnUploadSingle"
        Me.btnUploadSingle.Size = New System.Drawing.Size(150, 53)
        Me.btnUploadSingle.TabIndex = 15
        Me.btnUploadSingle.Text = "Upload Single"
        Me.btnUploadSingle.UseVisualStyleBackColor = False
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblMsg.Location = New System.Drawing.Point(459, 17)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(247, 23)
        Me.lblMsg.TabIndex = 4
        '
        'frmCreditChecker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1082, 701)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.btnUploadSingle)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.progBarLoad)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.lstBoxErrors)
        Me.Controls.Add(Me.DataGridViewFamilies)
        Me.Controls.Add(Me.btnUploadBalances)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCreditChecker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DordaNia - Child Care Credit Checker"
        CType(Me.DataGridViewFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnUploadBalances As Button
    Friend WithEvents BabiesDataSetBindingSource As BindingSource
    Friend WithEvents IDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ChgDateDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ChgUserDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CentreIDDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents lstBoxErrors As ListBox
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnRefresh As Button
    Friend WithEvents progBarLoad As ProgressBar
    Friend WithEvents Label2 As Label
    Friend WithEvents DataGridViewFamilies As DataGridView
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents lblPassword As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtUser As TextBox
    Friend WithEvents btnUploadSingle As Button
    Friend WithEvents lblMsg As Label
End Class
