<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalMarkAbsencesCCS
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
        Dim GridEX1_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalMarkAbsencesCCS))
        Me.chkIncEndWeek = New System.Windows.Forms.CheckBox()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtToWeekNo = New System.Windows.Forms.TextBox()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblCurrentlyProcessing = New System.Windows.Forms.Label()
        Me.butApplyFilterDate = New System.Windows.Forms.Button()
        Me.butApplyFilterClass = New System.Windows.Forms.Button()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.btnClearAbsence = New System.Windows.Forms.Button()
        Me.chkDisplayReasons = New System.Windows.Forms.CheckBox()
        Me.cmbAbsenceReasons = New System.Windows.Forms.ComboBox()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkIncEndWeek
        '
        Me.chkIncEndWeek.AutoSize = True
        Me.chkIncEndWeek.Location = New System.Drawing.Point(218, 15)
        Me.chkIncEndWeek.Name = "chkIncEndWeek"
        Me.chkIncEndWeek.Size = New System.Drawing.Size(80, 17)
        Me.chkIncEndWeek.TabIndex = 102
        Me.chkIncEndWeek.Text = "Use Range"
        Me.chkIncEndWeek.UseVisualStyleBackColor = True
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(428, 17)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(20, 13)
        Me.lblToDate.TabIndex = 101
        Me.lblToDate.Text = "To"
        Me.lblToDate.Visible = False
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(150, 17)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(30, 13)
        Me.lblFromDate.TabIndex = 100
        Me.lblFromDate.Text = "From"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(301, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "To Week No:"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 98
        Me.Label1.Text = "From Week No:"
        '
        'txtToWeekNo
        '
        Me.txtToWeekNo.Location = New System.Drawing.Point(378, 14)
        Me.txtToWeekNo.Name = "txtToWeekNo"
        Me.txtToWeekNo.Size = New System.Drawing.Size(44, 20)
        Me.txtToWeekNo.TabIndex = 97
        Me.txtToWeekNo.Visible = False
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Location = New System.Drawing.Point(102, 14)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(42, 20)
        Me.txtFromWeekNo.TabIndex = 96
        '
        'butPrint
        '
        Me.butPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butPrint.Location = New System.Drawing.Point(752, 4)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(80, 30)
        Me.butPrint.TabIndex = 95
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        Me.butPrint.Visible = False
        '
        'lblCurrentlyProcessing
        '
        Me.lblCurrentlyProcessing.AutoSize = True
        Me.lblCurrentlyProcessing.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentlyProcessing.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblCurrentlyProcessing.Location = New System.Drawing.Point(507, 15)
        Me.lblCurrentlyProcessing.Name = "lblCurrentlyProcessing"
        Me.lblCurrentlyProcessing.Size = New System.Drawing.Size(235, 16)
        Me.lblCurrentlyProcessing.TabIndex = 94
        Me.lblCurrentlyProcessing.Text = "Gathering Data - Please Wait . . . "
        Me.lblCurrentlyProcessing.Visible = False
        '
        'butApplyFilterDate
        '
        Me.butApplyFilterDate.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.butApplyFilterDate.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butApplyFilterDate.Location = New System.Drawing.Point(174, 45)
        Me.butApplyFilterDate.Name = "butApplyFilterDate"
        Me.butApplyFilterDate.Size = New System.Drawing.Size(90, 40)
        Me.butApplyFilterDate.TabIndex = 93
        Me.butApplyFilterDate.Text = "Date Filter"
        Me.butApplyFilterDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butApplyFilterDate.UseVisualStyleBackColor = True
        '
        'butApplyFilterClass
        '
        Me.butApplyFilterClass.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.butApplyFilterClass.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butApplyFilterClass.Location = New System.Drawing.Point(295, 45)
        Me.butApplyFilterClass.Name = "butApplyFilterClass"
        Me.butApplyFilterClass.Size = New System.Drawing.Size(90, 40)
        Me.butApplyFilterClass.TabIndex = 91
        Me.butApplyFilterClass.Text = "Class Filter"
        Me.butApplyFilterClass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.butApplyFilterClass.UseVisualStyleBackColor = True
        '
        'butRefresh
        '
        Me.butRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butRefresh.Location = New System.Drawing.Point(10, 45)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(90, 40)
        Me.butRefresh.TabIndex = 90
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'txtComments
        '
        Me.txtComments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtComments.Location = New System.Drawing.Point(174, 415)
        Me.txtComments.MaxLength = 35
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(289, 20)
        Me.txtComments.TabIndex = 89
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 418)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 13)
        Me.Label4.TabIndex = 88
        Me.Label4.Text = "Additional Description (optional)"
        '
        'btnUpdate
        '
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Location = New System.Drawing.Point(513, 46)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(133, 40)
        Me.btnUpdate.TabIndex = 87
        Me.btnUpdate.Text = "Mark as Absent"
        Me.btnUpdate.UseVisualStyleBackColor = True
        Me.btnUpdate.Visible = False
        '
        'GridEX1
        '
        Me.GridEX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GridEX1.GroupByBoxVisible = False
        Me.GridEX1.Location = New System.Drawing.Point(10, 95)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(1080, 310)
        Me.GridEX1.TabIndex = 86
        '
        'butSelectAll
        '
        Me.butSelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.butSelectAll.Location = New System.Drawing.Point(431, 45)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(70, 40)
        Me.butSelectAll.TabIndex = 85
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'btnClearAbsence
        '
        Me.btnClearAbsence.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAbsence.Location = New System.Drawing.Point(652, 45)
        Me.btnClearAbsence.Name = "btnClearAbsence"
        Me.btnClearAbsence.Size = New System.Drawing.Size(133, 40)
        Me.btnClearAbsence.TabIndex = 105
        Me.btnClearAbsence.Text = "Clear Absent"
        Me.btnClearAbsence.UseVisualStyleBackColor = True
        Me.btnClearAbsence.Visible = False
        '
        'chkDisplayReasons
        '
        Me.chkDisplayReasons.AutoSize = True
        Me.chkDisplayReasons.Location = New System.Drawing.Point(810, 46)
        Me.chkDisplayReasons.Name = "chkDisplayReasons"
        Me.chkDisplayReasons.Size = New System.Drawing.Size(105, 17)
        Me.chkDisplayReasons.TabIndex = 106
        Me.chkDisplayReasons.Text = "Display Reasons"
        Me.chkDisplayReasons.UseVisualStyleBackColor = True
        '
        'cmbAbsenceReasons
        '
        Me.cmbAbsenceReasons.FormattingEnabled = True
        Me.cmbAbsenceReasons.Location = New System.Drawing.Point(810, 64)
        Me.cmbAbsenceReasons.Name = "cmbAbsenceReasons"
        Me.cmbAbsenceReasons.Size = New System.Drawing.Size(190, 21)
        Me.cmbAbsenceReasons.TabIndex = 107
        Me.cmbAbsenceReasons.Visible = False
        '
        'frmGlobalMarkAbsencesCCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1100, 445)
        Me.Controls.Add(Me.cmbAbsenceReasons)
        Me.Controls.Add(Me.chkDisplayReasons)
        Me.Controls.Add(Me.btnClearAbsence)
        Me.Controls.Add(Me.chkIncEndWeek)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtToWeekNo)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.lblCurrentlyProcessing)
        Me.Controls.Add(Me.butApplyFilterDate)
        Me.Controls.Add(Me.butApplyFilterClass)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.txtComments)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.GridEX1)
        Me.Controls.Add(Me.butSelectAll)
        Me.Name = "frmGlobalMarkAbsencesCCS"
        Me.Text = "Global Mark Absences CCS"
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkIncEndWeek As CheckBox
    Friend WithEvents lblToDate As Label
    Friend WithEvents lblFromDate As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtToWeekNo As TextBox
    Friend WithEvents txtFromWeekNo As TextBox
    Friend WithEvents butPrint As Button
    Friend WithEvents lblCurrentlyProcessing As Label
    Friend WithEvents butApplyFilterDate As Button
    Friend WithEvents butApplyFilterClass As Button
    Friend WithEvents butRefresh As Button
    Friend WithEvents txtComments As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents btnUpdate As Button
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents butSelectAll As Button
    Friend WithEvents btnClearAbsence As Button
    Friend WithEvents chkDisplayReasons As CheckBox
    Friend WithEvents cmbAbsenceReasons As ComboBox
End Class
