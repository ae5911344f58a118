<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSmsNotificationList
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
        Dim grdList_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSmsNotificationList))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pnGrid = New System.Windows.Forms.Panel()
        Me.grdList = New Janus.Windows.GridEX.GridEX()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.butRefreshSelection = New System.Windows.Forms.Button()
        Me.butSelect = New System.Windows.Forms.Button()
        Me.rbByDate = New System.Windows.Forms.RadioButton()
        Me.rbByWeek = New System.Windows.Forms.RadioButton()
        Me.dtpByDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDisplayDates = New System.Windows.Forms.Label()
        Me.cmbClasses = New System.Windows.Forms.ComboBox()
        Me.chkByClass = New System.Windows.Forms.CheckBox()
        Me.btnSendSms = New System.Windows.Forms.Button()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.chkIncludePartner = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.pnGrid.SuspendLayout()
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(1159, 43)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(119, 31)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Single SMS"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'pnGrid
        '
        Me.pnGrid.Controls.Add(Me.grdList)
        Me.pnGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnGrid.Location = New System.Drawing.Point(0, 99)
        Me.pnGrid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnGrid.Name = "pnGrid"
        Me.pnGrid.Size = New System.Drawing.Size(1291, 423)
        Me.pnGrid.TabIndex = 1
        '
        'grdList
        '
        Me.grdList.AllowCardSizing = False
        Me.grdList.AllowColumnDrag = False
        grdList_DesignTimeLayout.LayoutString = resources.GetString("grdList_DesignTimeLayout.LayoutString")
        Me.grdList.DesignTimeLayout = grdList_DesignTimeLayout
        Me.grdList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdList.GroupByBoxVisible = False
        Me.grdList.Location = New System.Drawing.Point(0, 0)
        Me.grdList.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grdList.Name = "grdList"
        Me.grdList.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdList.Size = New System.Drawing.Size(1291, 423)
        Me.grdList.TabIndex = 1
        Me.grdList.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.ComboBox1)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.butRefreshSelection)
        Me.pnTop.Controls.Add(Me.butSelect)
        Me.pnTop.Controls.Add(Me.rbByDate)
        Me.pnTop.Controls.Add(Me.rbByWeek)
        Me.pnTop.Controls.Add(Me.dtpByDate)
        Me.pnTop.Controls.Add(Me.lblDisplayDates)
        Me.pnTop.Controls.Add(Me.cmbClasses)
        Me.pnTop.Controls.Add(Me.chkByClass)
        Me.pnTop.Controls.Add(Me.Button1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1291, 99)
        Me.pnTop.TabIndex = 2
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(113, 35)
        Me.txtYearWeek.Mask = "0000"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(72, 26)
        Me.txtYearWeek.TabIndex = 57
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'butRefreshSelection
        '
        Me.butRefreshSelection.BackColor = System.Drawing.SystemColors.Control
        Me.butRefreshSelection.Location = New System.Drawing.Point(381, 9)
        Me.butRefreshSelection.Name = "butRefreshSelection"
        Me.butRefreshSelection.Size = New System.Drawing.Size(172, 30)
        Me.butRefreshSelection.TabIndex = 56
        Me.butRefreshSelection.Text = "Refresh Selection"
        Me.butRefreshSelection.UseVisualStyleBackColor = False
        '
        'butSelect
        '
        Me.butSelect.BackColor = System.Drawing.SystemColors.Control
        Me.butSelect.Location = New System.Drawing.Point(496, 9)
        Me.butSelect.Name = "butSelect"
        Me.butSelect.Size = New System.Drawing.Size(85, 30)
        Me.butSelect.TabIndex = 55
        Me.butSelect.Text = "Select All"
        Me.butSelect.UseVisualStyleBackColor = False
        '
        'rbByDate
        '
        Me.rbByDate.AutoSize = True
        Me.rbByDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbByDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByDate.Location = New System.Drawing.Point(12, 62)
        Me.rbByDate.Name = "rbByDate"
        Me.rbByDate.Size = New System.Drawing.Size(86, 22)
        Me.rbByDate.TabIndex = 54
        Me.rbByDate.TabStop = True
        Me.rbByDate.Text = "By Date  "
        Me.rbByDate.UseVisualStyleBackColor = True
        '
        'rbByWeek
        '
        Me.rbByWeek.AutoSize = True
        Me.rbByWeek.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbByWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByWeek.Location = New System.Drawing.Point(9, 36)
        Me.rbByWeek.Name = "rbByWeek"
        Me.rbByWeek.Size = New System.Drawing.Size(86, 22)
        Me.rbByWeek.TabIndex = 53
        Me.rbByWeek.TabStop = True
        Me.rbByWeek.Text = "By Week"
        Me.rbByWeek.UseVisualStyleBackColor = True
        '
        'dtpByDate
        '
        Me.dtpByDate.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpByDate.CustomFormat = "ddd dd-MM-yyyy"
        Me.dtpByDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpByDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpByDate.Location = New System.Drawing.Point(113, 63)
        Me.dtpByDate.Name = "dtpByDate"
        Me.dtpByDate.Size = New System.Drawing.Size(159, 24)
        Me.dtpByDate.TabIndex = 52
        Me.dtpByDate.Value = New Date(2022, 6, 4, 0, 0, 0, 0)
        '
        'lblDisplayDates
        '
        Me.lblDisplayDates.AutoSize = True
        Me.lblDisplayDates.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplayDates.Location = New System.Drawing.Point(185, 39)
        Me.lblDisplayDates.Name = "lblDisplayDates"
        Me.lblDisplayDates.Size = New System.Drawing.Size(86, 18)
        Me.lblDisplayDates.TabIndex = 51
        Me.lblDisplayDates.Text = "Date Range"
        Me.lblDisplayDates.Visible = False
        '
        'cmbClasses
        '
        Me.cmbClasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbClasses.FormattingEnabled = True
        Me.cmbClasses.Location = New System.Drawing.Point(113, 7)
        Me.cmbClasses.Name = "cmbClasses"
        Me.cmbClasses.Size = New System.Drawing.Size(195, 26)
        Me.cmbClasses.TabIndex = 49
        Me.cmbClasses.Visible = False
        '
        'chkByClass
        '
        Me.chkByClass.AutoSize = True
        Me.chkByClass.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkByClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkByClass.Location = New System.Drawing.Point(10, 9)
        Me.chkByClass.Name = "chkByClass"
        Me.chkByClass.Size = New System.Drawing.Size(86, 22)
        Me.chkByClass.TabIndex = 48
        Me.chkByClass.Text = "By Class"
        Me.chkByClass.UseVisualStyleBackColor = True
        '
        'btnSendSms
        '
        Me.btnSendSms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSendSms.BackColor = System.Drawing.Color.AliceBlue
        Me.btnSendSms.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSendSms.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSendSms.Location = New System.Drawing.Point(1110, 14)
        Me.btnSendSms.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSendSms.Name = "btnSendSms"
        Me.btnSendSms.Size = New System.Drawing.Size(136, 42)
        Me.btnSendSms.TabIndex = 1
        Me.btnSendSms.Text = "Send SMS"
        Me.btnSendSms.UseVisualStyleBackColor = False
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.chkIncludePartner)
        Me.pnBottom.Controls.Add(Me.Label1)
        Me.pnBottom.Controls.Add(Me.txtMessage)
        Me.pnBottom.Controls.Add(Me.btnSendSms)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnBottom.Location = New System.Drawing.Point(0, 522)
        Me.pnBottom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1291, 124)
        Me.pnBottom.TabIndex = 2
        '
        'chkIncludePartner
        '
        Me.chkIncludePartner.AutoSize = True
        Me.chkIncludePartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludePartner.Location = New System.Drawing.Point(699, 25)
        Me.chkIncludePartner.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkIncludePartner.Name = "chkIncludePartner"
        Me.chkIncludePartner.Size = New System.Drawing.Size(145, 24)
        Me.chkIncludePartner.TabIndex = 4
        Me.chkIncludePartner.Text = "Include Partner?"
        Me.chkIncludePartner.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Message"
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(137, 22)
        Me.txtMessage.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMessage.MaxLength = 160
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(518, 78)
        Me.txtMessage.TabIndex = 2
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(221, 74)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 28)
        Me.ComboBox1.TabIndex = 58
        '
        'frmSmsNotificationList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1291, 646)
        Me.Controls.Add(Me.pnGrid)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frmSmsNotificationList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS - Notification"
        Me.pnGrid.ResumeLayout(False)
        CType(Me.grdList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        Me.pnBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents pnGrid As Panel
    Friend WithEvents grdList As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnTop As Panel
    Friend WithEvents btnSendSms As Button
    Friend WithEvents pnBottom As Panel
    Friend WithEvents chkIncludePartner As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents rbByDate As RadioButton
    Friend WithEvents rbByWeek As RadioButton
    Friend WithEvents dtpByDate As DateTimePicker
    Friend WithEvents lblDisplayDates As Label
    Friend WithEvents cmbClasses As ComboBox
    Friend WithEvents chkByClass As CheckBox
    Friend WithEvents butRefreshSelection As Button
    Friend WithEvents butSelect As Button
    Friend WithEvents txtYearWeek As MaskedTextBox
    Friend WithEvents ComboBox1 As ComboBox
End Class
