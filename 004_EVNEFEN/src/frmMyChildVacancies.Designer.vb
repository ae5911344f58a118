<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMyChildVacancies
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
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyChildVacancies))
        Dim GridEXLayout2 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout3 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout4 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEXLayout5 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.MaskedTextBox()
        Me.lblWeekStartDate = New System.Windows.Forms.Label()
        Me.btnUploadVacancies = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gboxMondayAvailability = New System.Windows.Forms.GroupBox()
        Me.rbMondayCustom = New System.Windows.Forms.RadioButton()
        Me.rbMondayYes = New System.Windows.Forms.RadioButton()
        Me.rbMondayNo = New System.Windows.Forms.RadioButton()
        Me.lblMondayDate = New System.Windows.Forms.Label()
        Me.grdMondayVacancies = New Janus.Windows.GridEX.GridEX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gboxTuesdayAvailability = New System.Windows.Forms.GroupBox()
        Me.rbTuesdayCustom = New System.Windows.Forms.RadioButton()
        Me.rbTuesdayYes = New System.Windows.Forms.RadioButton()
        Me.rbTuesdayNo = New System.Windows.Forms.RadioButton()
        Me.lblTuesdayDate = New System.Windows.Forms.Label()
        Me.grdTuesdayVacancies = New Janus.Windows.GridEX.GridEX()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.gboxWednesdayAvailability = New System.Windows.Forms.GroupBox()
        Me.rbWednesdayCustom = New System.Windows.Forms.RadioButton()
        Me.rbWednesdayYes = New System.Windows.Forms.RadioButton()
        Me.rbWednesdayNo = New System.Windows.Forms.RadioButton()
        Me.lblWednesdayDate = New System.Windows.Forms.Label()
        Me.grdWednesdayVacancies = New Janus.Windows.GridEX.GridEX()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.gboxThursdayAvailability = New System.Windows.Forms.GroupBox()
        Me.rbThursdayCustom = New System.Windows.Forms.RadioButton()
        Me.rbThursdayYes = New System.Windows.Forms.RadioButton()
        Me.rbThursdayNo = New System.Windows.Forms.RadioButton()
        Me.lblThursdayDate = New System.Windows.Forms.Label()
        Me.grdThursdayVacancies = New Janus.Windows.GridEX.GridEX()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.gboxFridayAvailability = New System.Windows.Forms.GroupBox()
        Me.rbFridayCustom = New System.Windows.Forms.RadioButton()
        Me.rbFridayYes = New System.Windows.Forms.RadioButton()
        Me.rbFridayNo = New System.Windows.Forms.RadioButton()
        Me.lblFridayDate = New System.Windows.Forms.Label()
        Me.grdFridayVacancies = New Janus.Windows.GridEX.GridEX()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnNewVacancyList = New System.Windows.Forms.Button()
        Me.txtNewVacancyList = New System.Windows.Forms.TextBox()
        Me.btnSaveVacancy = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboxSavedVacancyList = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gboxMondayAvailability.SuspendLayout()
        CType(Me.grdMondayVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gboxTuesdayAvailability.SuspendLayout()
        CType(Me.grdTuesdayVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.gboxWednesdayAvailability.SuspendLayout()
        CType(Me.grdWednesdayVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.gboxThursdayAvailability.SuspendLayout()
        CType(Me.grdThursdayVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.gboxFridayAvailability.SuspendLayout()
        CType(Me.grdFridayVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnBottom.SuspendLayout()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(5, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Week No"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeekNo.Location = New System.Drawing.Point(6, 21)
        Me.txtWeekNo.Mask = "0 0 0 0"
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtWeekNo.Size = New System.Drawing.Size(55, 23)
        Me.txtWeekNo.TabIndex = 1
        Me.txtWeekNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblWeekStartDate
        '
        Me.lblWeekStartDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekStartDate.Location = New System.Drawing.Point(67, 23)
        Me.lblWeekStartDate.Name = "lblWeekStartDate"
        Me.lblWeekStartDate.Size = New System.Drawing.Size(304, 19)
        Me.lblWeekStartDate.TabIndex = 2
        '
        'btnUploadVacancies
        '
        Me.btnUploadVacancies.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadVacancies.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnUploadVacancies.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUploadVacancies.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadVacancies.ForeColor = System.Drawing.Color.White
        Me.btnUploadVacancies.Location = New System.Drawing.Point(645, 3)
        Me.btnUploadVacancies.Name = "btnUploadVacancies"
        Me.btnUploadVacancies.Size = New System.Drawing.Size(127, 34)
        Me.btnUploadVacancies.TabIndex = 4
        Me.btnUploadVacancies.Text = "Upload"
        Me.btnUploadVacancies.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.grdMondayVacancies)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.grdTuesdayVacancies)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.grdWednesdayVacancies)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.grdThursdayVacancies)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.grdFridayVacancies)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 51)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(784, 567)
        Me.FlowLayoutPanel1.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gboxMondayAvailability)
        Me.Panel1.Controls.Add(Me.lblMondayDate)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 56)
        Me.Panel1.TabIndex = 0
        '
        'gboxMondayAvailability
        '
        Me.gboxMondayAvailability.Controls.Add(Me.rbMondayCustom)
        Me.gboxMondayAvailability.Controls.Add(Me.rbMondayYes)
        Me.gboxMondayAvailability.Controls.Add(Me.rbMondayNo)
        Me.gboxMondayAvailability.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxMondayAvailability.Location = New System.Drawing.Point(180, 5)
        Me.gboxMondayAvailability.Name = "gboxMondayAvailability"
        Me.gboxMondayAvailability.Size = New System.Drawing.Size(421, 49)
        Me.gboxMondayAvailability.TabIndex = 1
        Me.gboxMondayAvailability.TabStop = False
        Me.gboxMondayAvailability.Text = "Vacancies Available?"
        '
        'rbMondayCustom
        '
        Me.rbMondayCustom.AutoSize = True
        Me.rbMondayCustom.Location = New System.Drawing.Point(150, 20)
        Me.rbMondayCustom.Name = "rbMondayCustom"
        Me.rbMondayCustom.Size = New System.Drawing.Size(113, 19)
        Me.rbMondayCustom.TabIndex = 2
        Me.rbMondayCustom.TabStop = True
        Me.rbMondayCustom.Text = "Yes, with details"
        Me.rbMondayCustom.UseVisualStyleBackColor = True
        '
        'rbMondayYes
        '
        Me.rbMondayYes.AutoSize = True
        Me.rbMondayYes.Location = New System.Drawing.Point(54, 21)
        Me.rbMondayYes.Name = "rbMondayYes"
        Me.rbMondayYes.Size = New System.Drawing.Size(43, 19)
        Me.rbMondayYes.TabIndex = 1
        Me.rbMondayYes.TabStop = True
        Me.rbMondayYes.Tag = "Y"
        Me.rbMondayYes.Text = "Yes"
        Me.rbMondayYes.UseVisualStyleBackColor = True
        '
        'rbMondayNo
        '
        Me.rbMondayNo.AutoSize = True
        Me.rbMondayNo.Location = New System.Drawing.Point(7, 21)
        Me.rbMondayNo.Name = "rbMondayNo"
        Me.rbMondayNo.Size = New System.Drawing.Size(41, 19)
        Me.rbMondayNo.TabIndex = 0
        Me.rbMondayNo.TabStop = True
        Me.rbMondayNo.Tag = "N"
        Me.rbMondayNo.Text = "No"
        Me.rbMondayNo.UseVisualStyleBackColor = True
        '
        'lblMondayDate
        '
        Me.lblMondayDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblMondayDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMondayDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMondayDate.Location = New System.Drawing.Point(2, 12)
        Me.lblMondayDate.Name = "lblMondayDate"
        Me.lblMondayDate.Padding = New System.Windows.Forms.Padding(2)
        Me.lblMondayDate.Size = New System.Drawing.Size(160, 40)
        Me.lblMondayDate.TabIndex = 0
        Me.lblMondayDate.Text = "Monday - 02/07/2018"
        Me.lblMondayDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdMondayVacancies
        '
        Me.grdMondayVacancies.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdMondayVacancies.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEXLayout1.LayoutString = resources.GetString("grdMondayVacancies_DesignTimeLayout.LayoutString")
        Me.grdMondayVacancies.DesignTimeLayout = GridEXLayout1
        Me.grdMondayVacancies.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdMondayVacancies.GroupByBoxVisible = False
        Me.grdMondayVacancies.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdMondayVacancies.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdMondayVacancies.Location = New System.Drawing.Point(3, 65)
        Me.grdMondayVacancies.Name = "grdMondayVacancies"
        Me.grdMondayVacancies.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.grdMondayVacancies.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdMondayVacancies.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdMondayVacancies.Size = New System.Drawing.Size(740, 140)
        Me.grdMondayVacancies.TabIndex = 1
        Me.grdMondayVacancies.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdMondayVacancies.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdMondayVacancies.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdMondayVacancies.Visible = False
        Me.grdMondayVacancies.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.gboxTuesdayAvailability)
        Me.Panel2.Controls.Add(Me.lblTuesdayDate)
        Me.Panel2.Location = New System.Drawing.Point(3, 211)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(650, 56)
        Me.Panel2.TabIndex = 2
        '
        'gboxTuesdayAvailability
        '
        Me.gboxTuesdayAvailability.Controls.Add(Me.rbTuesdayCustom)
        Me.gboxTuesdayAvailability.Controls.Add(Me.rbTuesdayYes)
        Me.gboxTuesdayAvailability.Controls.Add(Me.rbTuesdayNo)
        Me.gboxTuesdayAvailability.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTuesdayAvailability.Location = New System.Drawing.Point(180, 5)
        Me.gboxTuesdayAvailability.Name = "gboxTuesdayAvailability"
        Me.gboxTuesdayAvailability.Size = New System.Drawing.Size(421, 49)
        Me.gboxTuesdayAvailability.TabIndex = 1
        Me.gboxTuesdayAvailability.TabStop = False
        Me.gboxTuesdayAvailability.Text = "Vacancies Available?"
        '
        'rbTuesdayCustom
        '
        Me.rbTuesdayCustom.AutoSize = True
        Me.rbTuesdayCustom.Location = New System.Drawing.Point(150, 20)
        Me.rbTuesdayCustom.Name = "rbTuesdayCustom"
        Me.rbTuesdayCustom.Size = New System.Drawing.Size(113, 19)
        Me.rbTuesdayCustom.TabIndex = 2
        Me.rbTuesdayCustom.TabStop = True
        Me.rbTuesdayCustom.Text = "Yes, with details"
        Me.rbTuesdayCustom.UseVisualStyleBackColor = True
        '
        'rbTuesdayYes
        '
        Me.rbTuesdayYes.AutoSize = True
        Me.rbTuesdayYes.Location = New System.Drawing.Point(54, 21)
        Me.rbTuesdayYes.Name = "rbTuesdayYes"
        Me.rbTuesdayYes.Size = New System.Drawing.Size(43, 19)
        Me.rbTuesdayYes.TabIndex = 1
        Me.rbTuesdayYes.TabStop = True
        Me.rbTuesdayYes.Tag = "Y"
        Me.rbTuesdayYes.Text = "Yes"
        Me.rbTuesdayYes.UseVisualStyleBackColor = True
        '
        'rbTuesdayNo
        '
        Me.rbTuesdayNo.AutoSize = True
        Me.rbTuesdayNo.Location = New System.Drawing.Point(7, 21)
        Me.rbTuesdayNo.Name = "rbTuesdayNo"
        Me.rbTuesdayNo.Size = New System.Drawing.Size(41, 19)
        Me.rbTuesdayNo.TabIndex = 0
        Me.rbTuesdayNo.TabStop = True
        Me.rbTuesdayNo.Tag = "N"
        Me.rbTuesdayNo.Text = "No"
        Me.rbTuesdayNo.UseVisualStyleBackColor = True
        '
        'lblTuesdayDate
        '
        Me.lblTuesdayDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblTuesdayDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTuesdayDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTuesdayDate.Location = New System.Drawing.Point(2, 12)
        Me.lblTuesdayDate.Name = "lblTuesdayDate"
        Me.lblTuesdayDate.Padding = New System.Windows.Forms.Padding(2)
        Me.lblTuesdayDate.Size = New System.Drawing.Size(160, 40)
        Me.lblTuesdayDate.TabIndex = 0
        Me.lblTuesdayDate.Text = "Tuesday - 03/07/2018"
        Me.lblTuesdayDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdTuesdayVacancies
        '
        Me.grdTuesdayVacancies.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdTuesdayVacancies.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEXLayout2.LayoutString = resources.GetString("grdTuesdayVacancies_DesignTimeLayout.LayoutString")
        Me.grdTuesdayVacancies.DesignTimeLayout = GridEXLayout2
        Me.grdTuesdayVacancies.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdTuesdayVacancies.GroupByBoxVisible = False
        Me.grdTuesdayVacancies.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTuesdayVacancies.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdTuesdayVacancies.Location = New System.Drawing.Point(3, 273)
        Me.grdTuesdayVacancies.Name = "grdTuesdayVacancies"
        Me.grdTuesdayVacancies.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.grdTuesdayVacancies.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTuesdayVacancies.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdTuesdayVacancies.Size = New System.Drawing.Size(740, 140)
        Me.grdTuesdayVacancies.TabIndex = 3
        Me.grdTuesdayVacancies.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdTuesdayVacancies.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdTuesdayVacancies.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdTuesdayVacancies.Visible = False
        Me.grdTuesdayVacancies.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.gboxWednesdayAvailability)
        Me.Panel5.Controls.Add(Me.lblWednesdayDate)
        Me.Panel5.Location = New System.Drawing.Point(3, 419)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(650, 56)
        Me.Panel5.TabIndex = 4
        '
        'gboxWednesdayAvailability
        '
        Me.gboxWednesdayAvailability.Controls.Add(Me.rbWednesdayCustom)
        Me.gboxWednesdayAvailability.Controls.Add(Me.rbWednesdayYes)
        Me.gboxWednesdayAvailability.Controls.Add(Me.rbWednesdayNo)
        Me.gboxWednesdayAvailability.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxWednesdayAvailability.Location = New System.Drawing.Point(180, 5)
        Me.gboxWednesdayAvailability.Name = "gboxWednesdayAvailability"
        Me.gboxWednesdayAvailability.Size = New System.Drawing.Size(433, 49)
        Me.gboxWednesdayAvailability.TabIndex = 1
        Me.gboxWednesdayAvailability.TabStop = False
        Me.gboxWednesdayAvailability.Text = "Vacancies Available?"
        '
        'rbWednesdayCustom
        '
        Me.rbWednesdayCustom.AutoSize = True
        Me.rbWednesdayCustom.Location = New System.Drawing.Point(150, 20)
        Me.rbWednesdayCustom.Name = "rbWednesdayCustom"
        Me.rbWednesdayCustom.Size = New System.Drawing.Size(113, 19)
        Me.rbWednesdayCustom.TabIndex = 2
        Me.rbWednesdayCustom.TabStop = True
        Me.rbWednesdayCustom.Text = "Yes, with details"
        Me.rbWednesdayCustom.UseVisualStyleBackColor = True
        '
        'rbWednesdayYes
        '
        Me.rbWednesdayYes.AutoSize = True
        Me.rbWednesdayYes.Location = New System.Drawing.Point(54, 21)
        Me.rbWednesdayYes.Name = "rbWednesdayYes"
        Me.rbWednesdayYes.Size = New System.Drawing.Size(43, 19)
        Me.rbWednesdayYes.TabIndex = 1
        Me.rbWednesdayYes.TabStop = True
        Me.rbWednesdayYes.Tag = "Y"
        Me.rbWednesdayYes.Text = "Yes"
        Me.rbWednesdayYes.UseVisualStyleBackColor = True
        '
        'rbWednesdayNo
        '
        Me.rbWednesdayNo.AutoSize = True
        Me.rbWednesdayNo.Location = New System.Drawing.Point(7, 21)
        Me.rbWednesdayNo.Name = "rbWednesdayNo"
        Me.rbWednesdayNo.Size = New System.Drawing.Size(41, 19)
        Me.rbWednesdayNo.TabIndex = 0
        Me.rbWednesdayNo.TabStop = True
        Me.rbWednesdayNo.Tag = "N"
        Me.rbWednesdayNo.Text = "No"
        Me.rbWednesdayNo.UseVisualStyleBackColor = True
        '
        'lblWednesdayDate
        '
        Me.lblWednesdayDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblWednesdayDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWednesdayDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWednesdayDate.Location = New System.Drawing.Point(2, 12)
        Me.lblWednesdayDate.Name = "lblWednesdayDate"
        Me.lblWednesdayDate.Padding = New System.Windows.Forms.Padding(2)
        Me.lblWednesdayDate.Size = New System.Drawing.Size(160, 40)
        Me.lblWednesdayDate.TabIndex = 0
        Me.lblWednesdayDate.Text = "Wednesday - 03/07/2018"
        Me.lblWednesdayDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdWednesdayVacancies
        '
        Me.grdWednesdayVacancies.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdWednesdayVacancies.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEXLayout3.LayoutString = resources.GetString("grdWednesdayVacancies_DesignTimeLayout.LayoutString")
        Me.grdWednesdayVacancies.DesignTimeLayout = GridEXLayout3
        Me.grdWednesdayVacancies.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdWednesdayVacancies.GroupByBoxVisible = False
        Me.grdWednesdayVacancies.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdWednesdayVacancies.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdWednesdayVacancies.Location = New System.Drawing.Point(3, 481)
        Me.grdWednesdayVacancies.Name = "grdWednesdayVacancies"
        Me.grdWednesdayVacancies.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.grdWednesdayVacancies.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdWednesdayVacancies.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdWednesdayVacancies.Size = New System.Drawing.Size(740, 140)
        Me.grdWednesdayVacancies.TabIndex = 5
        Me.grdWednesdayVacancies.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdWednesdayVacancies.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdWednesdayVacancies.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdWednesdayVacancies.Visible = False
        Me.grdWednesdayVacancies.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.gboxThursdayAvailability)
        Me.Panel6.Controls.Add(Me.lblThursdayDate)
        Me.Panel6.Location = New System.Drawing.Point(3, 627)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(650, 56)
        Me.Panel6.TabIndex = 6
        '
        'gboxThursdayAvailability
        '
        Me.gboxThursdayAvailability.Controls.Add(Me.rbThursdayCustom)
        Me.gboxThursdayAvailability.Controls.Add(Me.rbThursdayYes)
        Me.gboxThursdayAvailability.Controls.Add(Me.rbThursdayNo)
        Me.gboxThursdayAvailability.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxThursdayAvailability.Location = New System.Drawing.Point(180, 5)
        Me.gboxThursdayAvailability.Name = "gboxThursdayAvailability"
        Me.gboxThursdayAvailability.Size = New System.Drawing.Size(421, 49)
        Me.gboxThursdayAvailability.TabIndex = 1
        Me.gboxThursdayAvailability.TabStop = False
        Me.gboxThursdayAvailability.Text = "Vacancies Available?"
        '
        'rbThursdayCustom
        '
        Me.rbThursdayCustom.AutoSize = True
        Me.rbThursdayCustom.Location = New System.Drawing.Point(150, 20)
        Me.rbThursdayCustom.Name = "rbThursdayCustom"
        Me.rbThursdayCustom.Size = New System.Drawing.Size(113, 19)
        Me.rbThursdayCustom.TabIndex = 2
        Me.rbThursdayCustom.TabStop = True
        Me.rbThursdayCustom.Text = "Yes, with details"
        Me.rbThursdayCustom.UseVisualStyleBackColor = True
        '
        'rbThursdayYes
        '
        Me.rbThursdayYes.AutoSize = True
        Me.rbThursdayYes.Location = New System.Drawing.Point(54, 21)
        Me.rbThursdayYes.Name = "rbThursdayYes"
        Me.rbThursdayYes.Size = New System.Drawing.Size(43, 19)
        Me.rbThursdayYes.TabIndex = 1
        Me.rbThursdayYes.TabStop = True
        Me.rbThursdayYes.Tag = "Y"
        Me.rbThursdayYes.Text = "Yes"
        Me.rbThursdayYes.UseVisualStyleBackColor = True
        '
        'rbThursdayNo
        '
        Me.rbThursdayNo.AutoSize = True
        Me.rbThursdayNo.Location = New System.Drawing.Point(7, 21)
        Me.rbThursdayNo.Name = "rbThursdayNo"
        Me.rbThursdayNo.Size = New System.Drawing.Size(41, 19)
        Me.rbThursdayNo.TabIndex = 0
        Me.rbThursdayNo.TabStop = True
        Me.rbThursdayNo.Tag = "N"
        Me.rbThursdayNo.Text = "No"
        Me.rbThursdayNo.UseVisualStyleBackColor = True
        '
        'lblThursdayDate
        '
        Me.lblThursdayDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblThursdayDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblThursdayDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThursdayDate.Location = New System.Drawing.Point(2, 12)
        Me.lblThursdayDate.Name = "lblThursdayDate"
        Me.lblThursdayDate.Padding = New System.Windows.Forms.Padding(2)
        Me.lblThursdayDate.Size = New System.Drawing.Size(160, 40)
        Me.lblThursdayDate.TabIndex = 0
        Me.lblThursdayDate.Text = "Thursday - 03/07/2018"
        Me.lblThursdayDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdThursdayVacancies
        '
        Me.grdThursdayVacancies.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdThursdayVacancies.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEXLayout4.LayoutString = resources.GetString("grdThursdayVacancies_DesignTimeLayout.LayoutString")
        Me.grdThursdayVacancies.DesignTimeLayout = GridEXLayout4
        Me.grdThursdayVacancies.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdThursdayVacancies.GroupByBoxVisible = False
        Me.grdThursdayVacancies.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdThursdayVacancies.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdThursdayVacancies.Location = New System.Drawing.Point(3, 689)
        Me.grdThursdayVacancies.Name = "grdThursdayVacancies"
        Me.grdThursdayVacancies.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.grdThursdayVacancies.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdThursdayVacancies.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdThursdayVacancies.Size = New System.Drawing.Size(740, 140)
        Me.grdThursdayVacancies.TabIndex = 7
        Me.grdThursdayVacancies.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdThursdayVacancies.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdThursdayVacancies.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdThursdayVacancies.Visible = False
        Me.grdThursdayVacancies.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.gboxFridayAvailability)
        Me.Panel7.Controls.Add(Me.lblFridayDate)
        Me.Panel7.Location = New System.Drawing.Point(3, 835)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(650, 56)
        Me.Panel7.TabIndex = 8
        '
        'gboxFridayAvailability
        '
        Me.gboxFridayAvailability.Controls.Add(Me.rbFridayCustom)
        Me.gboxFridayAvailability.Controls.Add(Me.rbFridayYes)
        Me.gboxFridayAvailability.Controls.Add(Me.rbFridayNo)
        Me.gboxFridayAvailability.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxFridayAvailability.Location = New System.Drawing.Point(180, 5)
        Me.gboxFridayAvailability.Name = "gboxFridayAvailability"
        Me.gboxFridayAvailability.Size = New System.Drawing.Size(421, 49)
        Me.gboxFridayAvailability.TabIndex = 1
        Me.gboxFridayAvailability.TabStop = False
        Me.gboxFridayAvailability.Text = "Vacancies Available?"
        '
        'rbFridayCustom
        '
        Me.rbFridayCustom.AutoSize = True
        Me.rbFridayCustom.Location = New System.Drawing.Point(150, 20)
        Me.rbFridayCustom.Name = "rbFridayCustom"
        Me.rbFridayCustom.Size = New System.Drawing.Size(113, 19)
        Me.rbFridayCustom.TabIndex = 2
        Me.rbFridayCustom.TabStop = True
        Me.rbFridayCustom.Text = "Yes, with details"
        Me.rbFridayCustom.UseVisualStyleBackColor = True
        '
        'rbFridayYes
        '
        Me.rbFridayYes.AutoSize = True
        Me.rbFridayYes.Location = New System.Drawing.Point(54, 21)
        Me.rbFridayYes.Name = "rbFridayYes"
        Me.rbFridayYes.Size = New System.Drawing.Size(43, 19)
        Me.rbFridayYes.TabIndex = 1
        Me.rbFridayYes.TabStop = True
        Me.rbFridayYes.Tag = "Y"
        Me.rbFridayYes.Text = "Yes"
        Me.rbFridayYes.UseVisualStyleBackColor = True
        '
        'rbFridayNo
        '
        Me.rbFridayNo.AutoSize = True
        Me.rbFridayNo.Location = New System.Drawing.Point(7, 21)
        Me.rbFridayNo.Name = "rbFridayNo"
        Me.rbFridayNo.Size = New System.Drawing.Size(41, 19)
        Me.rbFridayNo.TabIndex = 0
        Me.rbFridayNo.TabStop = True
        Me.rbFridayNo.Tag = "N"
        Me.rbFridayNo.Text = "No"
        Me.rbFridayNo.UseVisualStyleBackColor = True
        '
        'lblFridayDate
        '
        Me.lblFridayDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblFridayDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFridayDate.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFridayDate.Location = New System.Drawing.Point(2, 12)
        Me.lblFridayDate.Name = "lblFridayDate"
        Me.lblFridayDate.Padding = New System.Windows.Forms.Padding(2)
        Me.lblFridayDate.Size = New System.Drawing.Size(160, 40)
        Me.lblFridayDate.TabIndex = 0
        Me.lblFridayDate.Text = "Friday - 06/07/2018"
        Me.lblFridayDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdFridayVacancies
        '
        Me.grdFridayVacancies.AllowAddNew = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdFridayVacancies.AllowDelete = Janus.Windows.GridEX.InheritableBoolean.True
        GridEXLayout5.LayoutString = resources.GetString("grdFridayVacancies_DesignTimeLayout.LayoutString")
        Me.grdFridayVacancies.DesignTimeLayout = GridEXLayout5
        Me.grdFridayVacancies.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdFridayVacancies.GroupByBoxVisible = False
        Me.grdFridayVacancies.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdFridayVacancies.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdFridayVacancies.Location = New System.Drawing.Point(3, 897)
        Me.grdFridayVacancies.Name = "grdFridayVacancies"
        Me.grdFridayVacancies.NewRowFormatStyle.BackColor = System.Drawing.Color.Lavender
        Me.grdFridayVacancies.NewRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdFridayVacancies.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdFridayVacancies.Size = New System.Drawing.Size(740, 140)
        Me.grdFridayVacancies.TabIndex = 9
        Me.grdFridayVacancies.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdFridayVacancies.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.grdFridayVacancies.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdFridayVacancies.Visible = False
        Me.grdFridayVacancies.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2010
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.btnUploadVacancies)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(0, 618)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(784, 43)
        Me.pnBottom.TabIndex = 7
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.btnNewVacancyList)
        Me.pnTop.Controls.Add(Me.txtNewVacancyList)
        Me.pnTop.Controls.Add(Me.btnSaveVacancy)
        Me.pnTop.Controls.Add(Me.Label3)
        Me.pnTop.Controls.Add(Me.cboxSavedVacancyList)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.txtWeekNo)
        Me.pnTop.Controls.Add(Me.lblWeekStartDate)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(784, 51)
        Me.pnTop.TabIndex = 8
        '
        'btnNewVacancyList
        '
        Me.btnNewVacancyList.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNewVacancyList.BackColor = System.Drawing.Color.ForestGreen
        Me.btnNewVacancyList.Enabled = False
        Me.btnNewVacancyList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnNewVacancyList.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewVacancyList.ForeColor = System.Drawing.Color.White
        Me.btnNewVacancyList.Location = New System.Drawing.Point(483, 21)
        Me.btnNewVacancyList.Name = "btnNewVacancyList"
        Me.btnNewVacancyList.Size = New System.Drawing.Size(66, 23)
        Me.btnNewVacancyList.TabIndex = 9
        Me.btnNewVacancyList.Text = "Create"
        Me.btnNewVacancyList.UseVisualStyleBackColor = False
        Me.btnNewVacancyList.Visible = False
        '
        'txtNewVacancyList
        '
        Me.txtNewVacancyList.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtNewVacancyList.Location = New System.Drawing.Point(377, 21)
        Me.txtNewVacancyList.Name = "txtNewVacancyList"
        Me.txtNewVacancyList.Size = New System.Drawing.Size(100, 23)
        Me.txtNewVacancyList.TabIndex = 8
        Me.txtNewVacancyList.Visible = False
        '
        'btnSaveVacancy
        '
        Me.btnSaveVacancy.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnSaveVacancy.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.btnSaveVacancy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveVacancy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveVacancy.ForeColor = System.Drawing.Color.White
        Me.btnSaveVacancy.Location = New System.Drawing.Point(682, 21)
        Me.btnSaveVacancy.Name = "btnSaveVacancy"
        Me.btnSaveVacancy.Size = New System.Drawing.Size(99, 23)
        Me.btnSaveVacancy.TabIndex = 7
        Me.btnSaveVacancy.Text = "Save Vacancies"
        Me.btnSaveVacancy.UseVisualStyleBackColor = False
        Me.btnSaveVacancy.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(374, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "New Vacancies List"
        Me.Label3.Visible = False
        '
        'cboxSavedVacancyList
        '
        Me.cboxSavedVacancyList.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.cboxSavedVacancyList.FormattingEnabled = True
        Me.cboxSavedVacancyList.Location = New System.Drawing.Point(555, 21)
        Me.cboxSavedVacancyList.Name = "cboxSavedVacancyList"
        Me.cboxSavedVacancyList.Size = New System.Drawing.Size(121, 23)
        Me.cboxSavedVacancyList.TabIndex = 4
        Me.cboxSavedVacancyList.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(552, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(115, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Saved Vacancies List"
        Me.Label2.Visible = False
        '
        'frmMyChildVacancies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 661)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.pnTop)
        Me.Controls.Add(Me.pnBottom)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximumSize = New System.Drawing.Size(1000, 900)
        Me.MinimumSize = New System.Drawing.Size(800, 700)
        Me.Name = "frmMyChildVacancies"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vacancies"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.gboxMondayAvailability.ResumeLayout(False)
        Me.gboxMondayAvailability.PerformLayout()
        CType(Me.grdMondayVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.gboxTuesdayAvailability.ResumeLayout(False)
        Me.gboxTuesdayAvailability.PerformLayout()
        CType(Me.grdTuesdayVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.gboxWednesdayAvailability.ResumeLayout(False)
        Me.gboxWednesdayAvailability.PerformLayout()
        CType(Me.grdWednesdayVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.gboxThursdayAvailability.ResumeLayout(False)
        Me.gboxThursdayAvailability.PerformLayout()
        CType(Me.grdThursdayVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.gboxFridayAvailability.ResumeLayout(False)
        Me.gboxFridayAvailability.PerformLayout()
        CType(Me.grdFridayVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnBottom.ResumeLayout(False)
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtWeekNo As MaskedTextBox
    Friend WithEvents lblWeekStartDate As Label
    Friend WithEvents btnUploadVacancies As Button
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents gboxMondayAvailability As GroupBox
    Friend WithEvents rbMondayCustom As RadioButton
    Friend WithEvents rbMondayYes As RadioButton
    Friend WithEvents rbMondayNo As RadioButton
    Friend WithEvents lblMondayDate As Label
    Friend WithEvents grdMondayVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents gboxTuesdayAvailability As GroupBox
    Friend WithEvents rbTuesdayCustom As RadioButton
    Friend WithEvents rbTuesdayYes As RadioButton
    Friend WithEvents rbTuesdayNo As RadioButton
    Friend WithEvents lblTuesdayDate As Label
    Friend WithEvents pnBottom As Panel
    Friend WithEvents pnTop As Panel
    Friend WithEvents grdTuesdayVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel5 As Panel
    Friend WithEvents gboxWednesdayAvailability As GroupBox
    Friend WithEvents rbWednesdayCustom As RadioButton
    Friend WithEvents rbWednesdayYes As RadioButton
    Friend WithEvents rbWednesdayNo As RadioButton
    Friend WithEvents lblWednesdayDate As Label
    Friend WithEvents grdWednesdayVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel6 As Panel
    Friend WithEvents gboxThursdayAvailability As GroupBox
    Friend WithEvents rbThursdayCustom As RadioButton
    Friend WithEvents rbThursdayYes As RadioButton
    Friend WithEvents rbThursdayNo As RadioButton
    Friend WithEvents lblThursdayDate As Label
    Friend WithEvents grdThursdayVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel7 As Panel
    Friend WithEvents gboxFridayAvailability As GroupBox
    Friend WithEvents rbFridayCustom As RadioButton
    Friend WithEvents rbFridayYes As RadioButton
    Friend WithEvents rbFridayNo As RadioButton
    Friend WithEvents lblFridayDate As Label
    Friend WithEvents grdFridayVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label2 As Label
    Friend WithEvents cboxSavedVacancyList As ComboBox
    Friend WithEvents btnSaveVacancy As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents btnNewVacancyList As Button
    Friend WithEvents txtNewVacancyList As TextBox
End Class
