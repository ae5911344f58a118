<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNSWVouchers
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
        Dim grdVouchers_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdSessions_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdTransactions_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNSWVouchers))
        Me.txtNSWSpreadsheetVoucherLocation = New System.Windows.Forms.TextBox()
        Me.lblNSWSpreadsheetVoucherLocation = New System.Windows.Forms.Label()
        Me.butLocateSpreadsheet = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.butUpdateSessions = New System.Windows.Forms.Button()
        Me.lblYearWeek = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.lblDisplayDates = New System.Windows.Forms.Label()
        Me.pbSessions = New System.Windows.Forms.ProgressBar()
        Me.pbVouchers = New System.Windows.Forms.ProgressBar()
        Me.butUpdateVouchers = New System.Windows.Forms.Button()
        Me.TabNSWVouchers = New System.Windows.Forms.TabControl()
        Me.tabCVouchers = New System.Windows.Forms.TabPage()
        Me.butCheckStartDates = New System.Windows.Forms.Button()
        Me.lblVoucherUpdateDisplay = New System.Windows.Forms.Label()
        Me.butPullVouchers = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.grdVouchers = New Janus.Windows.GridEX.GridEX()
        Me.tabSessions = New System.Windows.Forms.TabPage()
        Me.lblEndDate = New System.Windows.Forms.Label()
        Me.lblStartDate = New System.Windows.Forms.Label()
        Me.txtEndYW = New System.Windows.Forms.TextBox()
        Me.txtStartYW = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.grdSessions = New Janus.Windows.GridEX.GridEX()
        Me.tabReceipt = New System.Windows.Forms.TabPage()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.butNext100 = New System.Windows.Forms.Button()
        Me.butAllocateOnly = New System.Windows.Forms.Button()
        Me.butAllocate = New System.Windows.Forms.Button()
        Me.butCreateReceipt = New System.Windows.Forms.Button()
        Me.lblWeeklyGap = New System.Windows.Forms.Label()
        Me.grdTransactions = New Janus.Windows.GridEX.GridEX()
        Me.lblChild = New System.Windows.Forms.Label()
        Me.cmbChildren = New System.Windows.Forms.ComboBox()
        Me.tabOutput = New System.Windows.Forms.TabPage()
        Me.chkMutliCentre = New System.Windows.Forms.CheckBox()
        Me.lblStateApprovalNumber = New System.Windows.Forms.Label()
        Me.lblSynchronised = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.butUpdateStateApprovalNumber = New System.Windows.Forms.Button()
        Me.txtStateApprovalNumber = New System.Windows.Forms.TextBox()
        Me.lblProgress = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.prbSyncSessions = New System.Windows.Forms.ProgressBar()
        Me.btnSync = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtStartWeek = New System.Windows.Forms.MaskedTextBox()
        Me.txtEndWeek = New System.Windows.Forms.MaskedTextBox()
        Me.lblVoucherTotalTodate = New System.Windows.Forms.Label()
        Me.TabNSWVouchers.SuspendLayout()
        Me.tabCVouchers.SuspendLayout()
        CType(Me.grdVouchers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSessions.SuspendLayout()
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabReceipt.SuspendLayout()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabOutput.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtNSWSpreadsheetVoucherLocation
        '
        Me.txtNSWSpreadsheetVoucherLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNSWSpreadsheetVoucherLocation.Location = New System.Drawing.Point(307, 19)
        Me.txtNSWSpreadsheetVoucherLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNSWSpreadsheetVoucherLocation.Multiline = True
        Me.txtNSWSpreadsheetVoucherLocation.Name = "txtNSWSpreadsheetVoucherLocation"
        Me.txtNSWSpreadsheetVoucherLocation.Size = New System.Drawing.Size(383, 51)
        Me.txtNSWSpreadsheetVoucherLocation.TabIndex = 0
        '
        'lblNSWSpreadsheetVoucherLocation
        '
        Me.lblNSWSpreadsheetVoucherLocation.AutoSize = True
        Me.lblNSWSpreadsheetVoucherLocation.Location = New System.Drawing.Point(25, 37)
        Me.lblNSWSpreadsheetVoucherLocation.Name = "lblNSWSpreadsheetVoucherLocation"
        Me.lblNSWSpreadsheetVoucherLocation.Size = New System.Drawing.Size(251, 18)
        Me.lblNSWSpreadsheetVoucherLocation.TabIndex = 1
        Me.lblNSWSpreadsheetVoucherLocation.Text = "NSW Spreadsheet Voucher Location"
        '
        'butLocateSpreadsheet
        '
        Me.butLocateSpreadsheet.Location = New System.Drawing.Point(720, 22)
        Me.butLocateSpreadsheet.Name = "butLocateSpreadsheet"
        Me.butLocateSpreadsheet.Size = New System.Drawing.Size(192, 33)
        Me.butLocateSpreadsheet.TabIndex = 2
        Me.butLocateSpreadsheet.Text = "Locate Spreadsheet"
        Me.butLocateSpreadsheet.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'butUpdateSessions
        '
        Me.butUpdateSessions.Location = New System.Drawing.Point(733, 234)
        Me.butUpdateSessions.Name = "butUpdateSessions"
        Me.butUpdateSessions.Size = New System.Drawing.Size(250, 35)
        Me.butUpdateSessions.TabIndex = 3
        Me.butUpdateSessions.Text = "Push Sessions to Spreadsheet"
        Me.butUpdateSessions.UseVisualStyleBackColor = True
        '
        'lblYearWeek
        '
        Me.lblYearWeek.AutoSize = True
        Me.lblYearWeek.Location = New System.Drawing.Point(385, 11)
        Me.lblYearWeek.Name = "lblYearWeek"
        Me.lblYearWeek.Size = New System.Drawing.Size(81, 18)
        Me.lblYearWeek.TabIndex = 4
        Me.lblYearWeek.Text = "Year Week"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(472, 8)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(56, 24)
        Me.txtYearWeek.TabIndex = 5
        '
        'lblDisplayDates
        '
        Me.lblDisplayDates.AutoSize = True
        Me.lblDisplayDates.Location = New System.Drawing.Point(550, 11)
        Me.lblDisplayDates.Name = "lblDisplayDates"
        Me.lblDisplayDates.Size = New System.Drawing.Size(77, 18)
        Me.lblDisplayDates.TabIndex = 6
        Me.lblDisplayDates.Text = "Mon - Sun"
        '
        'pbSessions
        '
        Me.pbSessions.Location = New System.Drawing.Point(733, 275)
        Me.pbSessions.Name = "pbSessions"
        Me.pbSessions.Size = New System.Drawing.Size(252, 23)
        Me.pbSessions.TabIndex = 7
        '
        'pbVouchers
        '
        Me.pbVouchers.Location = New System.Drawing.Point(733, 275)
        Me.pbVouchers.Name = "pbVouchers"
        Me.pbVouchers.Size = New System.Drawing.Size(250, 27)
        Me.pbVouchers.TabIndex = 9
        Me.pbVouchers.Visible = False
        '
        'butUpdateVouchers
        '
        Me.butUpdateVouchers.Location = New System.Drawing.Point(733, 234)
        Me.butUpdateVouchers.Name = "butUpdateVouchers"
        Me.butUpdateVouchers.Size = New System.Drawing.Size(250, 35)
        Me.butUpdateVouchers.TabIndex = 8
        Me.butUpdateVouchers.Text = "Push Vouchers to Spreadsheet"
        Me.butUpdateVouchers.UseVisualStyleBackColor = True
        '
        'TabNSWVouchers
        '
        Me.TabNSWVouchers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabNSWVouchers.Controls.Add(Me.tabCVouchers)
        Me.TabNSWVouchers.Controls.Add(Me.tabSessions)
        Me.TabNSWVouchers.Controls.Add(Me.tabReceipt)
        Me.TabNSWVouchers.Controls.Add(Me.tabOutput)
        Me.TabNSWVouchers.Location = New System.Drawing.Point(12, 12)
        Me.TabNSWVouchers.Name = "TabNSWVouchers"
        Me.TabNSWVouchers.SelectedIndex = 0
        Me.TabNSWVouchers.Size = New System.Drawing.Size(1094, 495)
        Me.TabNSWVouchers.TabIndex = 10
        '
        'tabCVouchers
        '
        Me.tabCVouchers.Controls.Add(Me.butCheckStartDates)
        Me.tabCVouchers.Controls.Add(Me.lblVoucherUpdateDisplay)
        Me.tabCVouchers.Controls.Add(Me.butPullVouchers)
        Me.tabCVouchers.Controls.Add(Me.pbVouchers)
        Me.tabCVouchers.Controls.Add(Me.btnSave)
        Me.tabCVouchers.Controls.Add(Me.butUpdateVouchers)
        Me.tabCVouchers.Controls.Add(Me.btnDelete)
        Me.tabCVouchers.Controls.Add(Me.btnInsert)
        Me.tabCVouchers.Controls.Add(Me.grdVouchers)
        Me.tabCVouchers.Location = New System.Drawing.Point(4, 27)
        Me.tabCVouchers.Name = "tabCVouchers"
        Me.tabCVouchers.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCVouchers.Size = New System.Drawing.Size(1086, 464)
        Me.tabCVouchers.TabIndex = 0
        Me.tabCVouchers.Text = "Vouchers"
        Me.tabCVouchers.UseVisualStyleBackColor = True
        '
        'butCheckStartDates
        '
        Me.butCheckStartDates.Location = New System.Drawing.Point(733, 368)
        Me.butCheckStartDates.Name = "butCheckStartDates"
        Me.butCheckStartDates.Size = New System.Drawing.Size(250, 28)
        Me.butCheckStartDates.TabIndex = 45
        Me.butCheckStartDates.Text = "Check Start Dates"
        Me.butCheckStartDates.UseVisualStyleBackColor = True
        Me.butCheckStartDates.Visible = False
        '
        'lblVoucherUpdateDisplay
        '
        Me.lblVoucherUpdateDisplay.Location = New System.Drawing.Point(730, 6)
        Me.lblVoucherUpdateDisplay.Name = "lblVoucherUpdateDisplay"
        Me.lblVoucherUpdateDisplay.Size = New System.Drawing.Size(287, 122)
        Me.lblVoucherUpdateDisplay.TabIndex = 44
        Me.lblVoucherUpdateDisplay.Text = "Stats"
        '
        'butPullVouchers
        '
        Me.butPullVouchers.Location = New System.Drawing.Point(733, 183)
        Me.butPullVouchers.Name = "butPullVouchers"
        Me.butPullVouchers.Size = New System.Drawing.Size(250, 35)
        Me.butPullVouchers.TabIndex = 43
        Me.butPullVouchers.Text = "Pull Vouchers From Spreadsheet"
        Me.butPullVouchers.UseVisualStyleBackColor = True
        Me.butPullVouchers.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(213, 400)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 26)
        Me.btnSave.TabIndex = 42
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnDelete.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(136, 399)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(87, 27)
        Me.btnDelete.TabIndex = 41
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnInsert
        '
        Me.btnInsert.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnInsert.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.Location = New System.Drawing.Point(43, 399)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(87, 27)
        Me.btnInsert.TabIndex = 40
        Me.btnInsert.Text = "Insert"
        Me.btnInsert.UseVisualStyleBackColor = True
        '
        'grdVouchers
        '
        Me.grdVouchers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        grdVouchers_DesignTimeLayout.LayoutString = resources.GetString("grdVouchers_DesignTimeLayout.LayoutString")
        Me.grdVouchers.DesignTimeLayout = grdVouchers_DesignTimeLayout
        Me.grdVouchers.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdVouchers.GroupByBoxVisible = False
        Me.grdVouchers.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdVouchers.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdVouchers.Location = New System.Drawing.Point(9, 6)
        Me.grdVouchers.Name = "grdVouchers"
        Me.grdVouchers.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdVouchers.Size = New System.Drawing.Size(705, 391)
        Me.grdVouchers.TabIndex = 35
        Me.grdVouchers.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdVouchers.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabSessions
        '
        Me.tabSessions.Controls.Add(Me.lblEndDate)
        Me.tabSessions.Controls.Add(Me.lblStartDate)
        Me.tabSessions.Controls.Add(Me.txtEndYW)
        Me.tabSessions.Controls.Add(Me.txtStartYW)
        Me.tabSessions.Controls.Add(Me.Label3)
        Me.tabSessions.Controls.Add(Me.Label4)
        Me.tabSessions.Controls.Add(Me.pbSessions)
        Me.tabSessions.Controls.Add(Me.butUpdateSessions)
        Me.tabSessions.Controls.Add(Me.grdSessions)
        Me.tabSessions.Location = New System.Drawing.Point(4, 27)
        Me.tabSessions.Name = "tabSessions"
        Me.tabSessions.Size = New System.Drawing.Size(1086, 464)
        Me.tabSessions.TabIndex = 4
        Me.tabSessions.Text = "Sessions"
        Me.tabSessions.UseVisualStyleBackColor = True
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.Location = New System.Drawing.Point(809, 40)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(67, 18)
        Me.lblEndDate.TabIndex = 42
        Me.lblEndDate.Text = "YW Date"
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.Location = New System.Drawing.Point(809, 17)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(67, 18)
        Me.lblStartDate.TabIndex = 41
        Me.lblStartDate.Text = "YW Date"
        '
        'txtEndYW
        '
        Me.txtEndYW.Location = New System.Drawing.Point(765, 37)
        Me.txtEndYW.Name = "txtEndYW"
        Me.txtEndYW.Size = New System.Drawing.Size(38, 24)
        Me.txtEndYW.TabIndex = 40
        '
        'txtStartYW
        '
        Me.txtStartYW.Location = New System.Drawing.Point(765, 14)
        Me.txtStartYW.Name = "txtStartYW"
        Me.txtStartYW.Size = New System.Drawing.Size(38, 24)
        Me.txtStartYW.TabIndex = 39
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(646, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(111, 18)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "End Year Week"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(646, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 18)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Start Year Week"
        '
        'grdSessions
        '
        Me.grdSessions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        grdSessions_DesignTimeLayout.LayoutString = resources.GetString("grdSessions_DesignTimeLayout.LayoutString")
        Me.grdSessions.DesignTimeLayout = grdSessions_DesignTimeLayout
        Me.grdSessions.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdSessions.GroupByBoxVisible = False
        Me.grdSessions.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdSessions.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSessions.Location = New System.Drawing.Point(3, 3)
        Me.grdSessions.Name = "grdSessions"
        Me.grdSessions.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdSessions.Size = New System.Drawing.Size(615, 388)
        Me.grdSessions.TabIndex = 36
        Me.grdSessions.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdSessions.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'tabReceipt
        '
        Me.tabReceipt.Controls.Add(Me.lblVoucherTotalTodate)
        Me.tabReceipt.Controls.Add(Me.lblLoading)
        Me.tabReceipt.Controls.Add(Me.butNext100)
        Me.tabReceipt.Controls.Add(Me.butAllocateOnly)
        Me.tabReceipt.Controls.Add(Me.butAllocate)
        Me.tabReceipt.Controls.Add(Me.butCreateReceipt)
        Me.tabReceipt.Controls.Add(Me.lblWeeklyGap)
        Me.tabReceipt.Controls.Add(Me.grdTransactions)
        Me.tabReceipt.Controls.Add(Me.lblChild)
        Me.tabReceipt.Controls.Add(Me.cmbChildren)
        Me.tabReceipt.Controls.Add(Me.lblDisplayDates)
        Me.tabReceipt.Controls.Add(Me.lblYearWeek)
        Me.tabReceipt.Controls.Add(Me.txtYearWeek)
        Me.tabReceipt.Location = New System.Drawing.Point(4, 27)
        Me.tabReceipt.Name = "tabReceipt"
        Me.tabReceipt.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReceipt.Size = New System.Drawing.Size(1086, 464)
        Me.tabReceipt.TabIndex = 1
        Me.tabReceipt.Text = "Allocation and Receipts"
        Me.tabReceipt.UseVisualStyleBackColor = True
        '
        'lblLoading
        '
        Me.lblLoading.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLoading.AutoSize = True
        Me.lblLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.Red
        Me.lblLoading.Location = New System.Drawing.Point(148, 389)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(102, 18)
        Me.lblLoading.TabIndex = 47
        Me.lblLoading.Text = "Loading . . . "
        '
        'butNext100
        '
        Me.butNext100.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.butNext100.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butNext100.Location = New System.Drawing.Point(23, 391)
        Me.butNext100.Name = "butNext100"
        Me.butNext100.Size = New System.Drawing.Size(87, 27)
        Me.butNext100.TabIndex = 46
        Me.butNext100.Text = "Next 50"
        Me.butNext100.UseVisualStyleBackColor = True
        '
        'butAllocateOnly
        '
        Me.butAllocateOnly.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butAllocateOnly.Location = New System.Drawing.Point(787, 384)
        Me.butAllocateOnly.Name = "butAllocateOnly"
        Me.butAllocateOnly.Size = New System.Drawing.Size(166, 34)
        Me.butAllocateOnly.TabIndex = 39
        Me.butAllocateOnly.Text = "Allocate Only"
        Me.butAllocateOnly.UseVisualStyleBackColor = True
        '
        'butAllocate
        '
        Me.butAllocate.Location = New System.Drawing.Point(659, 31)
        Me.butAllocate.Name = "butAllocate"
        Me.butAllocate.Size = New System.Drawing.Size(153, 30)
        Me.butAllocate.TabIndex = 38
        Me.butAllocate.Text = "Auto Allocate"
        Me.butAllocate.UseVisualStyleBackColor = True
        '
        'butCreateReceipt
        '
        Me.butCreateReceipt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butCreateReceipt.Location = New System.Drawing.Point(787, 419)
        Me.butCreateReceipt.Name = "butCreateReceipt"
        Me.butCreateReceipt.Size = New System.Drawing.Size(166, 34)
        Me.butCreateReceipt.TabIndex = 37
        Me.butCreateReceipt.Text = "Allocate and  Receipt"
        Me.butCreateReceipt.UseVisualStyleBackColor = True
        '
        'lblWeeklyGap
        '
        Me.lblWeeklyGap.AutoSize = True
        Me.lblWeeklyGap.Location = New System.Drawing.Point(822, 8)
        Me.lblWeeklyGap.Name = "lblWeeklyGap"
        Me.lblWeeklyGap.Size = New System.Drawing.Size(126, 18)
        Me.lblWeeklyGap.TabIndex = 36
        Me.lblWeeklyGap.Text = "Weekly Gap Fee: "
        '
        'grdTransactions
        '
        Me.grdTransactions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        grdTransactions_DesignTimeLayout.LayoutString = resources.GetString("grdTransactions_DesignTimeLayout.LayoutString")
        Me.grdTransactions.DesignTimeLayout = grdTransactions_DesignTimeLayout
        Me.grdTransactions.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdTransactions.GroupByBoxVisible = False
        Me.grdTransactions.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdTransactions.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdTransactions.Location = New System.Drawing.Point(8, 63)
        Me.grdTransactions.Name = "grdTransactions"
        Me.grdTransactions.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdTransactions.Size = New System.Drawing.Size(1072, 308)
        Me.grdTransactions.TabIndex = 35
        Me.grdTransactions.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdTransactions.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'lblChild
        '
        Me.lblChild.AutoSize = True
        Me.lblChild.Location = New System.Drawing.Point(20, 10)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(41, 18)
        Me.lblChild.TabIndex = 1
        Me.lblChild.Text = "Child"
        '
        'cmbChildren
        '
        Me.cmbChildren.FormattingEnabled = True
        Me.cmbChildren.Location = New System.Drawing.Point(77, 8)
        Me.cmbChildren.Name = "cmbChildren"
        Me.cmbChildren.Size = New System.Drawing.Size(293, 26)
        Me.cmbChildren.TabIndex = 0
        '
        'tabOutput
        '
        Me.tabOutput.Controls.Add(Me.chkMutliCentre)
        Me.tabOutput.Controls.Add(Me.lblStateApprovalNumber)
        Me.tabOutput.Controls.Add(Me.lblSynchronised)
        Me.tabOutput.Controls.Add(Me.Panel2)
        Me.tabOutput.Controls.Add(Me.lblProgress)
        Me.tabOutput.Controls.Add(Me.Panel1)
        Me.tabOutput.Controls.Add(Me.txtNSWSpreadsheetVoucherLocation)
        Me.tabOutput.Controls.Add(Me.lblNSWSpreadsheetVoucherLocation)
        Me.tabOutput.Controls.Add(Me.butLocateSpreadsheet)
        Me.tabOutput.Location = New System.Drawing.Point(4, 27)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOutput.Size = New System.Drawing.Size(1086, 464)
        Me.tabOutput.TabIndex = 2
        Me.tabOutput.Text = "Voucher Options"
        Me.tabOutput.UseVisualStyleBackColor = True
        '
        'chkMutliCentre
        '
        Me.chkMutliCentre.AutoSize = True
        Me.chkMutliCentre.Location = New System.Drawing.Point(722, 57)
        Me.chkMutliCentre.Name = "chkMutliCentre"
        Me.chkMutliCentre.Size = New System.Drawing.Size(193, 22)
        Me.chkMutliCentre.TabIndex = 9
        Me.chkMutliCentre.Text = "Multi Centre Spreadsheet"
        Me.chkMutliCentre.UseVisualStyleBackColor = True
        '
        'lblStateApprovalNumber
        '
        Me.lblStateApprovalNumber.AutoSize = True
        Me.lblStateApprovalNumber.Location = New System.Drawing.Point(400, 88)
        Me.lblStateApprovalNumber.Name = "lblStateApprovalNumber"
        Me.lblStateApprovalNumber.Size = New System.Drawing.Size(160, 18)
        Me.lblStateApprovalNumber.TabIndex = 8
        Me.lblStateApprovalNumber.Text = "State Approval Number"
        '
        'lblSynchronised
        '
        Me.lblSynchronised.AutoSize = True
        Me.lblSynchronised.Location = New System.Drawing.Point(25, 88)
        Me.lblSynchronised.Name = "lblSynchronised"
        Me.lblSynchronised.Size = New System.Drawing.Size(204, 18)
        Me.lblSynchronised.TabIndex = 0
        Me.lblSynchronised.Text = "Synchronised Session Values"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.butUpdateStateApprovalNumber)
        Me.Panel2.Controls.Add(Me.txtStateApprovalNumber)
        Me.Panel2.Location = New System.Drawing.Point(403, 109)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(287, 128)
        Me.Panel2.TabIndex = 7
        '
        'butUpdateStateApprovalNumber
        '
        Me.butUpdateStateApprovalNumber.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.butUpdateStateApprovalNumber.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butUpdateStateApprovalNumber.Location = New System.Drawing.Point(21, 77)
        Me.butUpdateStateApprovalNumber.Name = "butUpdateStateApprovalNumber"
        Me.butUpdateStateApprovalNumber.Size = New System.Drawing.Size(234, 38)
        Me.butUpdateStateApprovalNumber.TabIndex = 1
        Me.butUpdateStateApprovalNumber.Text = "Update State Approval Number"
        Me.butUpdateStateApprovalNumber.UseVisualStyleBackColor = False
        '
        'txtStateApprovalNumber
        '
        Me.txtStateApprovalNumber.Location = New System.Drawing.Point(33, 17)
        Me.txtStateApprovalNumber.Name = "txtStateApprovalNumber"
        Me.txtStateApprovalNumber.Size = New System.Drawing.Size(165, 24)
        Me.txtStateApprovalNumber.TabIndex = 0
        '
        'lblProgress
        '
        Me.lblProgress.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgress.Location = New System.Drawing.Point(25, 240)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(322, 107)
        Me.lblProgress.TabIndex = 6
        Me.lblProgress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.prbSyncSessions)
        Me.Panel1.Controls.Add(Me.btnSync)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtStartWeek)
        Me.Panel1.Controls.Add(Me.txtEndWeek)
        Me.Panel1.Location = New System.Drawing.Point(28, 109)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(319, 128)
        Me.Panel1.TabIndex = 5
        '
        'prbSyncSessions
        '
        Me.prbSyncSessions.BackColor = System.Drawing.Color.GreenYellow
        Me.prbSyncSessions.Location = New System.Drawing.Point(192, 92)
        Me.prbSyncSessions.Name = "prbSyncSessions"
        Me.prbSyncSessions.Size = New System.Drawing.Size(124, 23)
        Me.prbSyncSessions.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.prbSyncSessions.TabIndex = 5
        '
        'btnSync
        '
        Me.btnSync.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.btnSync.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSync.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!)
        Me.btnSync.Location = New System.Drawing.Point(15, 80)
        Me.btnSync.Name = "btnSync"
        Me.btnSync.Size = New System.Drawing.Size(171, 35)
        Me.btnSync.TabIndex = 4
        Me.btnSync.Text = "Synchronise Sessions"
        Me.btnSync.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "End Week:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Start Week:"
        '
        'txtStartWeek
        '
        Me.txtStartWeek.Location = New System.Drawing.Point(95, 14)
        Me.txtStartWeek.Mask = "0000"
        Me.txtStartWeek.Name = "txtStartWeek"
        Me.txtStartWeek.Size = New System.Drawing.Size(91, 24)
        Me.txtStartWeek.TabIndex = 0
        Me.txtStartWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEndWeek
        '
        Me.txtEndWeek.Location = New System.Drawing.Point(95, 49)
        Me.txtEndWeek.Mask = "0000"
        Me.txtEndWeek.Name = "txtEndWeek"
        Me.txtEndWeek.Size = New System.Drawing.Size(91, 24)
        Me.txtEndWeek.TabIndex = 1
        Me.txtEndWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVoucherTotalTodate
        '
        Me.lblVoucherTotalTodate.AutoSize = True
        Me.lblVoucherTotalTodate.Location = New System.Drawing.Point(824, 37)
        Me.lblVoucherTotalTodate.Name = "lblVoucherTotalTodate"
        Me.lblVoucherTotalTodate.Size = New System.Drawing.Size(124, 18)
        Me.lblVoucherTotalTodate.TabIndex = 48
        Me.lblVoucherTotalTodate.Text = "Allocated to Date:"
        '
        'frmNSWVouchers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1118, 530)
        Me.Controls.Add(Me.TabNSWVouchers)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmNSWVouchers"
        Me.Text = "NSW Vouchers"
        Me.TabNSWVouchers.ResumeLayout(False)
        Me.tabCVouchers.ResumeLayout(False)
        CType(Me.grdVouchers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSessions.ResumeLayout(False)
        Me.tabSessions.PerformLayout()
        CType(Me.grdSessions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabReceipt.ResumeLayout(False)
        Me.tabReceipt.PerformLayout()
        CType(Me.grdTransactions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabOutput.ResumeLayout(False)
        Me.tabOutput.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNSWSpreadsheetVoucherLocation As TextBox
    Friend WithEvents lblNSWSpreadsheetVoucherLocation As Label
    Friend WithEvents butLocateSpreadsheet As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents butUpdateSessions As Button
    Friend WithEvents lblYearWeek As Label
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents lblDisplayDates As Label
    Friend WithEvents pbSessions As ProgressBar
    Friend WithEvents pbVouchers As ProgressBar
    Friend WithEvents butUpdateVouchers As Button
    Friend WithEvents TabNSWVouchers As TabControl
    Friend WithEvents tabCVouchers As TabPage
    Friend WithEvents tabReceipt As TabPage
    Friend WithEvents grdVouchers As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnInsert As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents lblChild As Label
    Friend WithEvents cmbChildren As ComboBox
    Friend WithEvents grdTransactions As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblWeeklyGap As Label
    Friend WithEvents tabOutput As TabPage
    Friend WithEvents butCreateReceipt As Button
    Friend WithEvents butAllocate As Button
    Friend WithEvents tabSessions As TabPage
    Friend WithEvents grdSessions As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblProgress As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnSync As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtStartWeek As MaskedTextBox
    Friend WithEvents txtEndWeek As MaskedTextBox
    Friend WithEvents lblStateApprovalNumber As Label
    Friend WithEvents lblSynchronised As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents butUpdateStateApprovalNumber As Button
    Friend WithEvents txtStateApprovalNumber As TextBox
    Friend WithEvents butPullVouchers As Button
    Friend WithEvents lblVoucherUpdateDisplay As Label
    Friend WithEvents chkMutliCentre As CheckBox
    Friend WithEvents prbSyncSessions As ProgressBar
    Friend WithEvents butAllocateOnly As Button
    Friend WithEvents butCheckStartDates As Button
    Friend WithEvents butNext100 As Button
    Friend WithEvents lblLoading As Label
    Friend WithEvents lblEndDate As Label
    Friend WithEvents lblStartDate As Label
    Friend WithEvents txtEndYW As TextBox
    Friend WithEvents txtStartYW As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblVoucherTotalTodate As Label
End Class
