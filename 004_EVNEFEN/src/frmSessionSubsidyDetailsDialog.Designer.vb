<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSessionSubsidyDetailsDialog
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
        Dim grdSessionCares_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSessionSubsidyDetailsDialog))
        Dim grdEntitlements_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.pnTopHeader = New System.Windows.Forms.Panel()
        Me.lblWarn = New System.Windows.Forms.Label()
        Me.btnPrintEntitlementConfirmation = New System.Windows.Forms.Button()
        Me.btnPrintStatement = New System.Windows.Forms.Button()
        Me.txtIndividualAmount = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtServiceAmount = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSubsidisedHoursPS = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSubsidisedHours = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEntitlementAmount = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtHoursInCare = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFeeCharged = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProcessingStatus = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReportDate = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.pnGrids = New System.Windows.Forms.SplitContainer()
        Me.grdSessionCares = New Janus.Windows.GridEX.GridEX()
        Me.grdEntitlements = New Janus.Windows.GridEX.GridEX()
        Me.pnMain = New System.Windows.Forms.SplitContainer()
        Me.mnSubmissions = New System.Windows.Forms.MenuStrip()
        Me.pnTopHeader.SuspendLayout()
        CType(Me.pnGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnGrids.Panel1.SuspendLayout()
        Me.pnGrids.Panel2.SuspendLayout()
        Me.pnGrids.SuspendLayout()
        CType(Me.grdSessionCares, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEntitlements, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnMain.Panel1.SuspendLayout()
        Me.pnMain.Panel2.SuspendLayout()
        Me.pnMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnTopHeader
        '
        Me.pnTopHeader.Controls.Add(Me.lblWarn)
        Me.pnTopHeader.Controls.Add(Me.btnPrintEntitlementConfirmation)
        Me.pnTopHeader.Controls.Add(Me.btnPrintStatement)
        Me.pnTopHeader.Controls.Add(Me.txtIndividualAmount)
        Me.pnTopHeader.Controls.Add(Me.Label10)
        Me.pnTopHeader.Controls.Add(Me.txtServiceAmount)
        Me.pnTopHeader.Controls.Add(Me.Label9)
        Me.pnTopHeader.Controls.Add(Me.txtSubsidisedHoursPS)
        Me.pnTopHeader.Controls.Add(Me.Label7)
        Me.pnTopHeader.Controls.Add(Me.txtSubsidisedHours)
        Me.pnTopHeader.Controls.Add(Me.Label6)
        Me.pnTopHeader.Controls.Add(Me.txtEntitlementAmount)
        Me.pnTopHeader.Controls.Add(Me.Label5)
        Me.pnTopHeader.Controls.Add(Me.txtHoursInCare)
        Me.pnTopHeader.Controls.Add(Me.Label4)
        Me.pnTopHeader.Controls.Add(Me.txtFeeCharged)
        Me.pnTopHeader.Controls.Add(Me.Label3)
        Me.pnTopHeader.Controls.Add(Me.txtProcessingStatus)
        Me.pnTopHeader.Controls.Add(Me.Label2)
        Me.pnTopHeader.Controls.Add(Me.txtReportDate)
        Me.pnTopHeader.Controls.Add(Me.Label1)
        Me.pnTopHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTopHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnTopHeader.Name = "pnTopHeader"
        Me.pnTopHeader.Size = New System.Drawing.Size(1035, 100)
        Me.pnTopHeader.TabIndex = 0
        '
        'lblWarn
        '
        Me.lblWarn.BackColor = System.Drawing.SystemColors.Info
        Me.lblWarn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWarn.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarn.ForeColor = System.Drawing.Color.DarkRed
        Me.lblWarn.Location = New System.Drawing.Point(718, 7)
        Me.lblWarn.Name = "lblWarn"
        Me.lblWarn.Size = New System.Drawing.Size(144, 53)
        Me.lblWarn.TabIndex = 18
        Me.lblWarn.Text = "Child Deleted"
        Me.lblWarn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblWarn.Visible = False
        '
        'btnPrintEntitlementConfirmation
        '
        Me.btnPrintEntitlementConfirmation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrintEntitlementConfirmation.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintEntitlementConfirmation.Image = My.Resources.Resources.icons8_print_48
        Me.btnPrintEntitlementConfirmation.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrintEntitlementConfirmation.Location = New System.Drawing.Point(831, 8)
        Me.btnPrintEntitlementConfirmation.Name = "btnPrintEntitlementConfirmation"
        Me.btnPrintEntitlementConfirmation.Size = New System.Drawing.Size(107, 80)
        Me.btnPrintEntitlementConfirmation.TabIndex = 19
        Me.btnPrintEntitlementConfirmation.Text = "Entitlements Confirmation"
        Me.btnPrintEntitlementConfirmation.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrintEntitlementConfirmation.UseVisualStyleBackColor = True
        '
        'btnPrintStatement
        '
        Me.btnPrintStatement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnPrintStatement.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintStatement.Image = My.Resources.Resources.icons8_print_48
        Me.btnPrintStatement.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrintStatement.Location = New System.Drawing.Point(718, 8)
        Me.btnPrintStatement.Name = "btnPrintStatement"
        Me.btnPrintStatement.Size = New System.Drawing.Size(107, 80)
        Me.btnPrintStatement.TabIndex = 0
        Me.btnPrintStatement.Text = "Statement of Entitlement"
        Me.btnPrintStatement.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnPrintStatement.UseVisualStyleBackColor = True
        '
        'txtIndividualAmount
        '
        Me.txtIndividualAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtIndividualAmount.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIndividualAmount.Location = New System.Drawing.Point(604, 66)
        Me.txtIndividualAmount.Name = "txtIndividualAmount"
        Me.txtIndividualAmount.ReadOnly = True
        Me.txtIndividualAmount.Size = New System.Drawing.Size(100, 27)
        Me.txtIndividualAmount.TabIndex = 17
        Me.txtIndividualAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(474, 70)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(151, 20)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Individual's amount:"
        '
        'txtServiceAmount
        '
        Me.txtServiceAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtServiceAmount.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceAmount.Location = New System.Drawing.Point(604, 37)
        Me.txtServiceAmount.Name = "txtServiceAmount"
        Me.txtServiceAmount.ReadOnly = True
        Me.txtServiceAmount.Size = New System.Drawing.Size(100, 27)
        Me.txtServiceAmount.TabIndex = 15
        Me.txtServiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(474, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 20)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Service's amount:"
        '
        'txtSubsidisedHoursPS
        '
        Me.txtSubsidisedHoursPS.BackColor = System.Drawing.SystemColors.Info
        Me.txtSubsidisedHoursPS.Location = New System.Drawing.Point(129, 66)
        Me.txtSubsidisedHoursPS.Name = "txtSubsidisedHoursPS"
        Me.txtSubsidisedHoursPS.ReadOnly = True
        Me.txtSubsidisedHoursPS.Size = New System.Drawing.Size(100, 27)
        Me.txtSubsidisedHoursPS.TabIndex = 13
        Me.txtSubsidisedHoursPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(6, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "PS Subsidised Hours"
        '
        'txtSubsidisedHours
        '
        Me.txtSubsidisedHours.BackColor = System.Drawing.SystemColors.Info
        Me.txtSubsidisedHours.Location = New System.Drawing.Point(359, 66)
        Me.txtSubsidisedHours.Name = "txtSubsidisedHours"
        Me.txtSubsidisedHours.ReadOnly = True
        Me.txtSubsidisedHours.Size = New System.Drawing.Size(100, 27)
        Me.txtSubsidisedHours.TabIndex = 11
        Me.txtSubsidisedHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(242, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 20)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Subsidised Hours"
        '
        'txtEntitlementAmount
        '
        Me.txtEntitlementAmount.BackColor = System.Drawing.SystemColors.Info
        Me.txtEntitlementAmount.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntitlementAmount.Location = New System.Drawing.Point(604, 7)
        Me.txtEntitlementAmount.Name = "txtEntitlementAmount"
        Me.txtEntitlementAmount.ReadOnly = True
        Me.txtEntitlementAmount.Size = New System.Drawing.Size(100, 27)
        Me.txtEntitlementAmount.TabIndex = 9
        Me.txtEntitlementAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(474, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 20)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Entitlement Amt:"
        '
        'txtHoursInCare
        '
        Me.txtHoursInCare.BackColor = System.Drawing.SystemColors.Info
        Me.txtHoursInCare.Location = New System.Drawing.Point(359, 37)
        Me.txtHoursInCare.Name = "txtHoursInCare"
        Me.txtHoursInCare.ReadOnly = True
        Me.txtHoursInCare.Size = New System.Drawing.Size(100, 27)
        Me.txtHoursInCare.TabIndex = 7
        Me.txtHoursInCare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(242, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Hours in Care"
        '
        'txtFeeCharged
        '
        Me.txtFeeCharged.BackColor = System.Drawing.SystemColors.Info
        Me.txtFeeCharged.Location = New System.Drawing.Point(129, 37)
        Me.txtFeeCharged.Name = "txtFeeCharged"
        Me.txtFeeCharged.ReadOnly = True
        Me.txtFeeCharged.Size = New System.Drawing.Size(100, 27)
        Me.txtFeeCharged.TabIndex = 5
        Me.txtFeeCharged.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fee Charged"
        '
        'txtProcessingStatus
        '
        Me.txtProcessingStatus.BackColor = System.Drawing.SystemColors.Info
        Me.txtProcessingStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProcessingStatus.Location = New System.Drawing.Point(359, 7)
        Me.txtProcessingStatus.Name = "txtProcessingStatus"
        Me.txtProcessingStatus.ReadOnly = True
        Me.txtProcessingStatus.Size = New System.Drawing.Size(100, 27)
        Me.txtProcessingStatus.TabIndex = 3
        Me.txtProcessingStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(242, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Processing Status:"
        '
        'txtReportDate
        '
        Me.txtReportDate.BackColor = System.Drawing.SystemColors.Info
        Me.txtReportDate.Location = New System.Drawing.Point(129, 7)
        Me.txtReportDate.Name = "txtReportDate"
        Me.txtReportDate.ReadOnly = True
        Me.txtReportDate.Size = New System.Drawing.Size(100, 27)
        Me.txtReportDate.TabIndex = 1
        Me.txtReportDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Report Start Date:"
        '
        'pnBottom
        '
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 590)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1035, 21)
        Me.pnBottom.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.BlanchedAlmond
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 44)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Submissions:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnGrids
        '
        Me.pnGrids.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnGrids.Location = New System.Drawing.Point(0, 100)
        Me.pnGrids.Name = "pnGrids"
        '
        'pnGrids.Panel1
        '
        Me.pnGrids.Panel1.Controls.Add(Me.grdSessionCares)
        Me.pnGrids.Panel1.Padding = New System.Windows.Forms.Padding(3)
        Me.pnGrids.Panel1MinSize = 300
        '
        'pnGrids.Panel2
        '
        Me.pnGrids.Panel2.Controls.Add(Me.grdEntitlements)
        Me.pnGrids.Panel2.Padding = New System.Windows.Forms.Padding(3)
        Me.pnGrids.Panel2MinSize = 300
        Me.pnGrids.Size = New System.Drawing.Size(1035, 490)
        Me.pnGrids.SplitterDistance = 440
        Me.pnGrids.TabIndex = 4
        '
        'grdSessionCares
        '
        grdSessionCares_DesignTimeLayout.LayoutString = resources.GetString("grdSessionCares_DesignTimeLayout.LayoutString")
        Me.grdSessionCares.DesignTimeLayout = grdSessionCares_DesignTimeLayout
        Me.grdSessionCares.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSessionCares.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdSessionCares.GroupByBoxVisible = False
        Me.grdSessionCares.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSessionCares.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSessionCares.HideSelection = Janus.Windows.GridEX.HideSelection.HighlightInactive
        Me.grdSessionCares.Location = New System.Drawing.Point(3, 3)
        Me.grdSessionCares.Name = "grdSessionCares"
        Me.grdSessionCares.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdSessionCares.Size = New System.Drawing.Size(434, 484)
        Me.grdSessionCares.TabIndex = 0
        Me.grdSessionCares.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSessionCares.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdSessionCares.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdSessionCares.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdSessionCares.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdSessionCares.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSessionCares.TotalRowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.grdSessionCares.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdSessionCares.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grdEntitlements
        '
        grdEntitlements_DesignTimeLayout.LayoutString = resources.GetString("grdEntitlements_DesignTimeLayout.LayoutString")
        Me.grdEntitlements.DesignTimeLayout = grdEntitlements_DesignTimeLayout
        Me.grdEntitlements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdEntitlements.GroupByBoxVisible = False
        Me.grdEntitlements.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEntitlements.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEntitlements.Location = New System.Drawing.Point(3, 3)
        Me.grdEntitlements.Name = "grdEntitlements"
        Me.grdEntitlements.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEntitlements.Size = New System.Drawing.Size(585, 484)
        Me.grdEntitlements.TabIndex = 0
        Me.grdEntitlements.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEntitlements.TableHeaderFormatStyle.FontSize = 12.0!
        Me.grdEntitlements.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEntitlements.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEntitlements.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEntitlements.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEntitlements.TotalRowFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.grdEntitlements.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdEntitlements.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'pnMain
        '
        Me.pnMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.pnMain.ForeColor = System.Drawing.Color.Black
        Me.pnMain.Location = New System.Drawing.Point(0, 0)
        Me.pnMain.Name = "pnMain"
        '
        'pnMain.Panel1
        '
        Me.pnMain.Panel1.AutoScroll = True
        Me.pnMain.Panel1.Controls.Add(Me.mnSubmissions)
        Me.pnMain.Panel1.Controls.Add(Me.Label8)
        Me.pnMain.Panel1MinSize = 120
        '
        'pnMain.Panel2
        '
        Me.pnMain.Panel2.Controls.Add(Me.pnGrids)
        Me.pnMain.Panel2.Controls.Add(Me.pnTopHeader)
        Me.pnMain.Panel2.Controls.Add(Me.pnBottom)
        Me.pnMain.Size = New System.Drawing.Size(1159, 611)
        Me.pnMain.SplitterDistance = 120
        Me.pnMain.TabIndex = 14
        '
        'mnSubmissions
        '
        Me.mnSubmissions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mnSubmissions.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnSubmissions.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnSubmissions.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnSubmissions.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.mnSubmissions.Location = New System.Drawing.Point(0, 44)
        Me.mnSubmissions.Name = "mnSubmissions"
        Me.mnSubmissions.Size = New System.Drawing.Size(120, 567)
        Me.mnSubmissions.TabIndex = 2
        Me.mnSubmissions.Text = "Sub"
        '
        'frmSessionSubsidyDetailsDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1159, 611)
        Me.Controls.Add(Me.pnMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(960, 650)
        Me.Name = "frmSessionSubsidyDetailsDialog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Session Subsidy Details"
        Me.pnTopHeader.ResumeLayout(False)
        Me.pnTopHeader.PerformLayout()
        Me.pnGrids.Panel1.ResumeLayout(False)
        Me.pnGrids.Panel2.ResumeLayout(False)
        CType(Me.pnGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnGrids.ResumeLayout(False)
        CType(Me.grdSessionCares, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEntitlements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.Panel1.ResumeLayout(False)
        Me.pnMain.Panel1.PerformLayout()
        Me.pnMain.Panel2.ResumeLayout(False)
        CType(Me.pnMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnTopHeader As Panel
    Friend WithEvents pnBottom As Panel
    Friend WithEvents pnGrids As SplitContainer
    Friend WithEvents grdSessionCares As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdEntitlements As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtSubsidisedHoursPS As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtSubsidisedHours As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtEntitlementAmount As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtHoursInCare As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtFeeCharged As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtProcessingStatus As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtReportDate As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents btnPrintStatement As Button
    Friend WithEvents pnMain As SplitContainer
    Friend WithEvents mnSubmissions As MenuStrip
    Friend WithEvents txtIndividualAmount As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtServiceAmount As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents lblWarn As Label
    Friend WithEvents btnPrintEntitlementConfirmation As Button
End Class
