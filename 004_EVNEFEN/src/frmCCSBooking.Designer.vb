<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSBooking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSBooking))
        Dim grdSummary_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdTemplate_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim grdBooking_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lblEOFMessage = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnReverse = New System.Windows.Forms.Button()
        Me.chkAltWeeks = New System.Windows.Forms.CheckBox()
        Me.lblEndWeek = New System.Windows.Forms.Label()
        Me.lblStartWeek = New System.Windows.Forms.Label()
        Me.btn_Up = New System.Windows.Forms.Button()
        Me.btn_Down = New System.Windows.Forms.Button()
        Me.txtEndWeek = New System.Windows.Forms.TextBox()
        Me.btnUpdateBookingsFromTemplate = New System.Windows.Forms.Button()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.txtStartWeek = New System.Windows.Forms.TextBox()
        Me.chkUseWeeklyRange = New System.Windows.Forms.CheckBox()
        Me.btnBookingSummary = New System.Windows.Forms.Button()
        Me.UpDownHiden = New System.Windows.Forms.NumericUpDown()
        Me.btnSelectChild = New System.Windows.Forms.Button()
        Me.grdSummary = New Janus.Windows.GridEX.GridEX()
        Me.butUpdateTemplateFromSelectedWeek = New System.Windows.Forms.Button()
        Me.grdTemplate = New Janus.Windows.GridEX.GridEX()
        Me.btnTemplateInsert = New System.Windows.Forms.Button()
        Me.butSaveTemplate = New System.Windows.Forms.Button()
        Me.btnTemplateDelete = New System.Windows.Forms.Button()
        Me.btnTemplateDeleteAll = New System.Windows.Forms.Button()
        Me.butSaveBookings = New System.Windows.Forms.Button()
        Me.grdBooking = New Janus.Windows.GridEX.GridEX()
        Me.btnBookingDeleteAll = New System.Windows.Forms.Button()
        Me.btnBookingInsert = New System.Windows.Forms.Button()
        Me.btnBookingDelete = New System.Windows.Forms.Button()
        Me.pnWeekBookings = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnBookingsTemplate = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.pnSideSummary = New System.Windows.Forms.Panel()
        Me.btnSaveNotes = New System.Windows.Forms.Button()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.pnChildNavigateControl = New System.Windows.Forms.Panel()
        CType(Me.UpDownHiden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnWeekBookings.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnBookingsTemplate.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnSideSummary.SuspendLayout()
        Me.pnChildNavigateControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEOFMessage
        '
        Me.lblEOFMessage.AutoSize = True
        Me.lblEOFMessage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEOFMessage.ForeColor = System.Drawing.Color.Red
        Me.lblEOFMessage.Location = New System.Drawing.Point(497, 16)
        Me.lblEOFMessage.Name = "lblEOFMessage"
        Me.lblEOFMessage.Size = New System.Drawing.Size(100, 15)
        Me.lblEOFMessage.TabIndex = 62
        Me.lblEOFMessage.Text = "Last Child On File"
        Me.lblEOFMessage.Visible = False
        '
        'Button2
        '
        Me.Button2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(336, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(26, 26)
        Me.Button2.TabIndex = 61
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnReverse
        '
        Me.btnReverse.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnReverse.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnReverse.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReverse.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnReverse.FlatAppearance.BorderSize = 0
        Me.btnReverse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReverse.Image = CType(resources.GetObject("btnReverse.Image"), System.Drawing.Image)
        Me.btnReverse.Location = New System.Drawing.Point(304, 0)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.Size = New System.Drawing.Size(26, 26)
        Me.btnReverse.TabIndex = 60
        Me.btnReverse.UseVisualStyleBackColor = False
        '
        'chkAltWeeks
        '
        Me.chkAltWeeks.AutoSize = True
        Me.chkAltWeeks.Location = New System.Drawing.Point(24, 409)
        Me.chkAltWeeks.Name = "chkAltWeeks"
        Me.chkAltWeeks.Size = New System.Drawing.Size(110, 17)
        Me.chkAltWeeks.TabIndex = 58
        Me.chkAltWeeks.Text = "Alternate Weeks"
        Me.chkAltWeeks.UseVisualStyleBackColor = True
        Me.chkAltWeeks.Visible = False
        '
        'lblEndWeek
        '
        Me.lblEndWeek.AutoSize = True
        Me.lblEndWeek.Location = New System.Drawing.Point(92, 388)
        Me.lblEndWeek.Name = "lblEndWeek"
        Me.lblEndWeek.Size = New System.Drawing.Size(27, 13)
        Me.lblEndWeek.TabIndex = 57
        Me.lblEndWeek.Text = "End"
        Me.lblEndWeek.Visible = False
        '
        'lblStartWeek
        '
        Me.lblStartWeek.AutoSize = True
        Me.lblStartWeek.Location = New System.Drawing.Point(18, 388)
        Me.lblStartWeek.Name = "lblStartWeek"
        Me.lblStartWeek.Size = New System.Drawing.Size(31, 13)
        Me.lblStartWeek.TabIndex = 56
        Me.lblStartWeek.Text = "Start"
        Me.lblStartWeek.Visible = False
        '
        'btn_Up
        '
        Me.btn_Up.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Up.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_Up.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Up.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Up.FlatAppearance.BorderSize = 0
        Me.btn_Up.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Up.Image = CType(resources.GetObject("btn_Up.Image"), System.Drawing.Image)
        Me.btn_Up.Location = New System.Drawing.Point(35, 2)
        Me.btn_Up.Name = "btn_Up"
        Me.btn_Up.Size = New System.Drawing.Size(26, 26)
        Me.btn_Up.TabIndex = 52
        Me.btn_Up.UseVisualStyleBackColor = False
        '
        'btn_Down
        '
        Me.btn_Down.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btn_Down.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_Down.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btn_Down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Down.FlatAppearance.BorderSize = 0
        Me.btn_Down.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_Down.Image = CType(resources.GetObject("btn_Down.Image"), System.Drawing.Image)
        Me.btn_Down.Location = New System.Drawing.Point(3, 3)
        Me.btn_Down.Name = "btn_Down"
        Me.btn_Down.Size = New System.Drawing.Size(26, 26)
        Me.btn_Down.TabIndex = 51
        Me.btn_Down.UseVisualStyleBackColor = False
        '
        'txtEndWeek
        '
        Me.txtEndWeek.Location = New System.Drawing.Point(122, 384)
        Me.txtEndWeek.MaxLength = 4
        Me.txtEndWeek.Name = "txtEndWeek"
        Me.txtEndWeek.Size = New System.Drawing.Size(40, 22)
        Me.txtEndWeek.TabIndex = 55
        Me.txtEndWeek.Visible = False
        '
        'btnUpdateBookingsFromTemplate
        '
        Me.btnUpdateBookingsFromTemplate.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateBookingsFromTemplate.Location = New System.Drawing.Point(182, 373)
        Me.btnUpdateBookingsFromTemplate.Name = "btnUpdateBookingsFromTemplate"
        Me.btnUpdateBookingsFromTemplate.Size = New System.Drawing.Size(180, 42)
        Me.btnUpdateBookingsFromTemplate.TabIndex = 40
        Me.btnUpdateBookingsFromTemplate.Text = "Update Select Week/s Bookings From Template"
        Me.btnUpdateBookingsFromTemplate.UseVisualStyleBackColor = True
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(11, 432)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(351, 69)
        Me.txtNotes.TabIndex = 50
        '
        'txtStartWeek
        '
        Me.txtStartWeek.Location = New System.Drawing.Point(52, 384)
        Me.txtStartWeek.MaxLength = 4
        Me.txtStartWeek.Name = "txtStartWeek"
        Me.txtStartWeek.Size = New System.Drawing.Size(40, 22)
        Me.txtStartWeek.TabIndex = 54
        Me.txtStartWeek.Visible = False
        '
        'chkUseWeeklyRange
        '
        Me.chkUseWeeklyRange.AutoSize = True
        Me.chkUseWeeklyRange.Location = New System.Drawing.Point(24, 366)
        Me.chkUseWeeklyRange.Name = "chkUseWeeklyRange"
        Me.chkUseWeeklyRange.Size = New System.Drawing.Size(113, 17)
        Me.chkUseWeeklyRange.TabIndex = 53
        Me.chkUseWeeklyRange.Text = "Use Week Range"
        Me.chkUseWeeklyRange.UseVisualStyleBackColor = True
        '
        'btnBookingSummary
        '
        Me.btnBookingSummary.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookingSummary.Location = New System.Drawing.Point(11, 504)
        Me.btnBookingSummary.Name = "btnBookingSummary"
        Me.btnBookingSummary.Size = New System.Drawing.Size(165, 30)
        Me.btnBookingSummary.TabIndex = 47
        Me.btnBookingSummary.Text = "Booking Summary"
        Me.btnBookingSummary.UseVisualStyleBackColor = True
        '
        'UpDownHiden
        '
        Me.UpDownHiden.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpDownHiden.Location = New System.Drawing.Point(4, 8)
        Me.UpDownHiden.Margin = New System.Windows.Forms.Padding(0)
        Me.UpDownHiden.Name = "UpDownHiden"
        Me.UpDownHiden.Size = New System.Drawing.Size(20, 35)
        Me.UpDownHiden.TabIndex = 46
        Me.UpDownHiden.Visible = False
        '
        'btnSelectChild
        '
        Me.btnSelectChild.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectChild.Location = New System.Drawing.Point(334, 9)
        Me.btnSelectChild.Name = "btnSelectChild"
        Me.btnSelectChild.Size = New System.Drawing.Size(75, 30)
        Me.btnSelectChild.TabIndex = 45
        Me.btnSelectChild.Text = "&Find"
        Me.btnSelectChild.UseVisualStyleBackColor = True
        '
        'grdSummary
        '
        Me.grdSummary.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.grdSummary.AutomaticSort = False
        Me.grdSummary.ColumnAutoResize = True
        grdSummary_DesignTimeLayout.LayoutString = resources.GetString("grdSummary_DesignTimeLayout.LayoutString")
        Me.grdSummary.DesignTimeLayout = grdSummary_DesignTimeLayout
        Me.grdSummary.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdSummary.GridLineColor = System.Drawing.SystemColors.Desktop
        Me.grdSummary.GroupByBoxVisible = False
        Me.grdSummary.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdSummary.HideSelection = Janus.Windows.GridEX.HideSelection.Highlight
        Me.grdSummary.Location = New System.Drawing.Point(9, 28)
        Me.grdSummary.Name = "grdSummary"
        Me.grdSummary.SelectedInactiveFormatStyle.BackColor = System.Drawing.SystemColors.Highlight
        Me.grdSummary.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.grdSummary.Size = New System.Drawing.Size(354, 332)
        Me.grdSummary.TabIndex = 41
        Me.grdSummary.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdSummary.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'butUpdateTemplateFromSelectedWeek
        '
        Me.butUpdateTemplateFromSelectedWeek.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butUpdateTemplateFromSelectedWeek.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdateTemplateFromSelectedWeek.Location = New System.Drawing.Point(348, 3)
        Me.butUpdateTemplateFromSelectedWeek.Name = "butUpdateTemplateFromSelectedWeek"
        Me.butUpdateTemplateFromSelectedWeek.Size = New System.Drawing.Size(200, 30)
        Me.butUpdateTemplateFromSelectedWeek.TabIndex = 22
        Me.butUpdateTemplateFromSelectedWeek.Text = "Update From Selected Week"
        Me.butUpdateTemplateFromSelectedWeek.UseVisualStyleBackColor = True
        '
        'grdTemplate
        '
        Me.grdTemplate.AutomaticSort = False
        grdTemplate_DesignTimeLayout.LayoutString = resources.GetString("grdTemplate_DesignTimeLayout.LayoutString")
        Me.grdTemplate.DesignTimeLayout = grdTemplate_DesignTimeLayout
        Me.grdTemplate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdTemplate.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdTemplate.GroupByBoxVisible = False
        Me.grdTemplate.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTemplate.Location = New System.Drawing.Point(0, 0)
        Me.grdTemplate.Name = "grdTemplate"
        Me.grdTemplate.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTemplate.Size = New System.Drawing.Size(914, 194)
        Me.grdTemplate.TabIndex = 1
        Me.grdTemplate.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTemplate.TableHeaderFormatStyle.FontSize = 14.0!
        Me.grdTemplate.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdTemplate.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdTemplate.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnTemplateInsert
        '
        Me.btnTemplateInsert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnTemplateInsert.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplateInsert.Location = New System.Drawing.Point(6, 3)
        Me.btnTemplateInsert.Name = "btnTemplateInsert"
        Me.btnTemplateInsert.Size = New System.Drawing.Size(75, 30)
        Me.btnTemplateInsert.TabIndex = 7
        Me.btnTemplateInsert.Text = "Insert"
        Me.btnTemplateInsert.UseVisualStyleBackColor = True
        '
        'butSaveTemplate
        '
        Me.butSaveTemplate.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butSaveTemplate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSaveTemplate.Location = New System.Drawing.Point(249, 3)
        Me.butSaveTemplate.Name = "butSaveTemplate"
        Me.butSaveTemplate.Size = New System.Drawing.Size(69, 30)
        Me.butSaveTemplate.TabIndex = 21
        Me.butSaveTemplate.Text = "Save"
        Me.butSaveTemplate.UseVisualStyleBackColor = True
        '
        'btnTemplateDelete
        '
        Me.btnTemplateDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnTemplateDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplateDelete.Location = New System.Drawing.Point(87, 3)
        Me.btnTemplateDelete.Name = "btnTemplateDelete"
        Me.btnTemplateDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnTemplateDelete.TabIndex = 8
        Me.btnTemplateDelete.Text = "Delete"
        Me.btnTemplateDelete.UseVisualStyleBackColor = True
        '
        'btnTemplateDeleteAll
        '
        Me.btnTemplateDeleteAll.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnTemplateDeleteAll.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTemplateDeleteAll.Location = New System.Drawing.Point(168, 3)
        Me.btnTemplateDeleteAll.Name = "btnTemplateDeleteAll"
        Me.btnTemplateDeleteAll.Size = New System.Drawing.Size(75, 30)
        Me.btnTemplateDeleteAll.TabIndex = 9
        Me.btnTemplateDeleteAll.Text = "Delete All"
        Me.btnTemplateDeleteAll.UseVisualStyleBackColor = True
        '
        'butSaveBookings
        '
        Me.butSaveBookings.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.butSaveBookings.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSaveBookings.Location = New System.Drawing.Point(255, 4)
        Me.butSaveBookings.Name = "butSaveBookings"
        Me.butSaveBookings.Size = New System.Drawing.Size(69, 30)
        Me.butSaveBookings.TabIndex = 22
        Me.butSaveBookings.Text = "Save"
        Me.butSaveBookings.UseVisualStyleBackColor = True
        '
        'grdBooking
        '
        Me.grdBooking.AutomaticSort = False
        Me.grdBooking.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        grdBooking_DesignTimeLayout.LayoutString = resources.GetString("grdBooking_DesignTimeLayout.LayoutString")
        Me.grdBooking.DesignTimeLayout = grdBooking_DesignTimeLayout
        Me.grdBooking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdBooking.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.grdBooking.GroupByBoxVisible = False
        Me.grdBooking.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdBooking.Location = New System.Drawing.Point(0, 0)
        Me.grdBooking.Name = "grdBooking"
        Me.grdBooking.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdBooking.RowWithErrorsFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdBooking.Size = New System.Drawing.Size(914, 244)
        Me.grdBooking.TabIndex = 0
        Me.grdBooking.TableHeaderFormatStyle.Alpha = 200
        Me.grdBooking.TableHeaderFormatStyle.Appearance = Janus.Windows.GridEX.Appearance.Flat
        Me.grdBooking.TableHeaderFormatStyle.BackColor = System.Drawing.Color.LightSkyBlue
        Me.grdBooking.TableHeaderFormatStyle.BackColorAlphaMode = Janus.Windows.GridEX.AlphaMode.Overridden
        Me.grdBooking.TableHeaderFormatStyle.BackColorGradient = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.grdBooking.TableHeaderFormatStyle.BackgroundGradientMode = Janus.Windows.GridEX.BackgroundGradientMode.WindowsXP
        Me.grdBooking.TableHeaderFormatStyle.BackgroundImageDrawMode = Janus.Windows.GridEX.BackgroundImageDrawMode.Unspecified
        Me.grdBooking.TableHeaderFormatStyle.Blend = 0.5!
        Me.grdBooking.TableHeaderFormatStyle.BlendGradient = 0.5!
        Me.grdBooking.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdBooking.TableHeaderFormatStyle.FontSize = 14.0!
        Me.grdBooking.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdBooking.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.grdBooking.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnBookingDeleteAll
        '
        Me.btnBookingDeleteAll.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnBookingDeleteAll.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookingDeleteAll.Location = New System.Drawing.Point(171, 4)
        Me.btnBookingDeleteAll.Name = "btnBookingDeleteAll"
        Me.btnBookingDeleteAll.Size = New System.Drawing.Size(75, 30)
        Me.btnBookingDeleteAll.TabIndex = 4
        Me.btnBookingDeleteAll.Text = "Delete All"
        Me.btnBookingDeleteAll.UseVisualStyleBackColor = True
        '
        'btnBookingInsert
        '
        Me.btnBookingInsert.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnBookingInsert.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookingInsert.Location = New System.Drawing.Point(9, 4)
        Me.btnBookingInsert.Name = "btnBookingInsert"
        Me.btnBookingInsert.Size = New System.Drawing.Size(75, 30)
        Me.btnBookingInsert.TabIndex = 2
        Me.btnBookingInsert.Text = "Insert"
        Me.btnBookingInsert.UseVisualStyleBackColor = True
        '
        'btnBookingDelete
        '
        Me.btnBookingDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnBookingDelete.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBookingDelete.Location = New System.Drawing.Point(90, 4)
        Me.btnBookingDelete.Name = "btnBookingDelete"
        Me.btnBookingDelete.Size = New System.Drawing.Size(75, 30)
        Me.btnBookingDelete.TabIndex = 3
        Me.btnBookingDelete.Text = "Delete"
        Me.btnBookingDelete.UseVisualStyleBackColor = True
        '
        'pnWeekBookings
        '
        Me.pnWeekBookings.Controls.Add(Me.grdBooking)
        Me.pnWeekBookings.Controls.Add(Me.Panel2)
        Me.pnWeekBookings.Location = New System.Drawing.Point(27, 42)
        Me.pnWeekBookings.Name = "pnWeekBookings"
        Me.pnWeekBookings.Size = New System.Drawing.Size(914, 278)
        Me.pnWeekBookings.TabIndex = 64
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.butSaveBookings)
        Me.Panel2.Controls.Add(Me.btnBookingDeleteAll)
        Me.Panel2.Controls.Add(Me.btnBookingDelete)
        Me.Panel2.Controls.Add(Me.btnBookingInsert)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 244)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(914, 34)
        Me.Panel2.TabIndex = 1
        '
        'pnBookingsTemplate
        '
        Me.pnBookingsTemplate.Controls.Add(Me.grdTemplate)
        Me.pnBookingsTemplate.Controls.Add(Me.Panel4)
        Me.pnBookingsTemplate.Location = New System.Drawing.Point(27, 326)
        Me.pnBookingsTemplate.Name = "pnBookingsTemplate"
        Me.pnBookingsTemplate.Size = New System.Drawing.Size(914, 229)
        Me.pnBookingsTemplate.TabIndex = 65
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.butUpdateTemplateFromSelectedWeek)
        Me.Panel4.Controls.Add(Me.btnTemplateInsert)
        Me.Panel4.Controls.Add(Me.btnTemplateDeleteAll)
        Me.Panel4.Controls.Add(Me.btnTemplateDelete)
        Me.Panel4.Controls.Add(Me.butSaveTemplate)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 194)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(914, 35)
        Me.Panel4.TabIndex = 0
        '
        'pnSideSummary
        '
        Me.pnSideSummary.Controls.Add(Me.btnSaveNotes)
        Me.pnSideSummary.Controls.Add(Me.btnReverse)
        Me.pnSideSummary.Controls.Add(Me.grdSummary)
        Me.pnSideSummary.Controls.Add(Me.btnBookingSummary)
        Me.pnSideSummary.Controls.Add(Me.chkUseWeeklyRange)
        Me.pnSideSummary.Controls.Add(Me.txtStartWeek)
        Me.pnSideSummary.Controls.Add(Me.Button2)
        Me.pnSideSummary.Controls.Add(Me.txtNotes)
        Me.pnSideSummary.Controls.Add(Me.btnUpdateBookingsFromTemplate)
        Me.pnSideSummary.Controls.Add(Me.chkAltWeeks)
        Me.pnSideSummary.Controls.Add(Me.txtEndWeek)
        Me.pnSideSummary.Controls.Add(Me.lblEndWeek)
        Me.pnSideSummary.Controls.Add(Me.lblStartWeek)
        Me.pnSideSummary.Location = New System.Drawing.Point(947, 16)
        Me.pnSideSummary.Name = "pnSideSummary"
        Me.pnSideSummary.Size = New System.Drawing.Size(370, 539)
        Me.pnSideSummary.TabIndex = 66
        '
        'btnSaveNotes
        '
        Me.btnSaveNotes.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveNotes.Location = New System.Drawing.Point(200, 504)
        Me.btnSaveNotes.Name = "btnSaveNotes"
        Me.btnSaveNotes.Size = New System.Drawing.Size(165, 30)
        Me.btnSaveNotes.TabIndex = 62
        Me.btnSaveNotes.Text = "Save Notes"
        Me.btnSaveNotes.UseVisualStyleBackColor = True
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.Color.White
        Me.txtChildName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtChildName.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChildName.Location = New System.Drawing.Point(27, 10)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(301, 25)
        Me.txtChildName.TabIndex = 68
        Me.txtChildName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'pnChildNavigateControl
        '
        Me.pnChildNavigateControl.Controls.Add(Me.btn_Down)
        Me.pnChildNavigateControl.Controls.Add(Me.btn_Up)
        Me.pnChildNavigateControl.Location = New System.Drawing.Point(415, 8)
        Me.pnChildNavigateControl.Name = "pnChildNavigateControl"
        Me.pnChildNavigateControl.Size = New System.Drawing.Size(67, 35)
        Me.pnChildNavigateControl.TabIndex = 69
        '
        'frmCCSBooking
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1324, 562)
        Me.Controls.Add(Me.pnChildNavigateControl)
        Me.Controls.Add(Me.txtChildName)
        Me.Controls.Add(Me.pnSideSummary)
        Me.Controls.Add(Me.pnBookingsTemplate)
        Me.Controls.Add(Me.pnWeekBookings)
        Me.Controls.Add(Me.lblEOFMessage)
        Me.Controls.Add(Me.UpDownHiden)
        Me.Controls.Add(Me.btnSelectChild)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSBooking"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CCS Booking"
        CType(Me.UpDownHiden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnWeekBookings.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pnBookingsTemplate.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnSideSummary.ResumeLayout(False)
        Me.pnSideSummary.PerformLayout()
        Me.pnChildNavigateControl.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdBooking As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnBookingDeleteAll As System.Windows.Forms.Button
    Friend WithEvents btnBookingInsert As System.Windows.Forms.Button
    Friend WithEvents btnBookingDelete As System.Windows.Forms.Button
    Friend WithEvents butUpdateTemplateFromSelectedWeek As System.Windows.Forms.Button
    Friend WithEvents grdTemplate As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnTemplateInsert As System.Windows.Forms.Button
    Friend WithEvents butSaveTemplate As System.Windows.Forms.Button
    Friend WithEvents btnTemplateDelete As System.Windows.Forms.Button
    Friend WithEvents btnTemplateDeleteAll As System.Windows.Forms.Button
    Friend WithEvents lblEOFMessage As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnReverse As System.Windows.Forms.Button
    Friend WithEvents chkAltWeeks As System.Windows.Forms.CheckBox
    Friend WithEvents lblEndWeek As System.Windows.Forms.Label
    Friend WithEvents lblStartWeek As System.Windows.Forms.Label
    Friend WithEvents btn_Up As System.Windows.Forms.Button
    Friend WithEvents btn_Down As System.Windows.Forms.Button
    Friend WithEvents txtEndWeek As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdateBookingsFromTemplate As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtStartWeek As System.Windows.Forms.TextBox
    Friend WithEvents chkUseWeeklyRange As System.Windows.Forms.CheckBox
    Friend WithEvents btnBookingSummary As System.Windows.Forms.Button
    Friend WithEvents UpDownHiden As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSelectChild As System.Windows.Forms.Button
    Friend WithEvents butSaveBookings As System.Windows.Forms.Button
    Friend WithEvents grdSummary As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnWeekBookings As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnBookingsTemplate As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pnSideSummary As System.Windows.Forms.Panel
    Friend WithEvents btnSaveNotes As System.Windows.Forms.Button
    Friend WithEvents txtChildName As System.Windows.Forms.TextBox
    Friend WithEvents pnChildNavigateControl As System.Windows.Forms.Panel
End Class
