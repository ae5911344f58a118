<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCentreMaint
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
		Me.components = New System.ComponentModel.Container()
		Dim ABNLabel As System.Windows.Forms.Label
		Dim StreetLabel As System.Windows.Forms.Label
		Dim SuburbIDLabel As System.Windows.Forms.Label
		Dim PhoneLabel As System.Windows.Forms.Label
		Dim FaxLabel As System.Windows.Forms.Label
		Dim TypeOfCentreLabel As System.Windows.Forms.Label
		Dim NameLabel As System.Windows.Forms.Label
		Dim CCBApprovalIDLDCLabel As System.Windows.Forms.Label
		Dim CCBApprovalDateLDCLabel As System.Windows.Forms.Label
		Dim CCMSLogonIDLabel As System.Windows.Forms.Label
		Dim CCMSPasswordLabel As System.Windows.Forms.Label
		Dim CCMSPayeeIDLabel As System.Windows.Forms.Label
		Dim CCBApprovalIDBSCLabel As System.Windows.Forms.Label
		Dim CCBApprovalDateBSCLabel As System.Windows.Forms.Label
		Dim CCBApprovalIDASCLabel As System.Windows.Forms.Label
		Dim CCBApprovalIDVACLabel As System.Windows.Forms.Label
		Dim CCBApprovalDateVACLabel As System.Windows.Forms.Label
		Dim CCBApprovalDateASCLabel As System.Windows.Forms.Label
		Dim SuburbLabel As System.Windows.Forms.Label
		Dim StateLabel As System.Windows.Forms.Label
		Dim PostCodeLabel As System.Windows.Forms.Label
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCentreMaint))
		Me.CentreDetailsBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
		Me.CentreDetailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
		Me.DsCentreDetails = New EVNEFEN.dsCentreDetails()
		Me.CentreDetailsBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
		Me.butSample = New System.Windows.Forms.Button()
		Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
		Me.tabCentreDetails = New System.Windows.Forms.TabControl()
		Me.TabGeneral = New System.Windows.Forms.TabPage()
		Me.PostCodeTextBox = New System.Windows.Forms.TextBox()
		Me.StateTextBox = New System.Windows.Forms.TextBox()
		Me.SuburbTextBox = New System.Windows.Forms.TextBox()
		Me.ABNTextBox = New System.Windows.Forms.TextBox()
		Me.TypeOfCentreTextBox = New System.Windows.Forms.TextBox()
		Me.FaxTextBox = New System.Windows.Forms.TextBox()
		Me.PhoneTextBox = New System.Windows.Forms.TextBox()
		Me.SuburbIDTextBox = New System.Windows.Forms.TextBox()
		Me.StreetTextBox = New System.Windows.Forms.TextBox()
		Me.TabOptions = New System.Windows.Forms.TabPage()
		Me.TabRegistration = New System.Windows.Forms.TabPage()
		Me.CCBApprovalDateASCDateTimePicker = New System.Windows.Forms.DateTimePicker()
		Me.CCBApprovalDateVACDateTimePicker = New System.Windows.Forms.DateTimePicker()
		Me.CCBApprovalIDVACTextBox = New System.Windows.Forms.TextBox()
		Me.CCBApprovalIDASCTextBox = New System.Windows.Forms.TextBox()
		Me.CCBApprovalDateBSCDateTimePicker = New System.Windows.Forms.DateTimePicker()
		Me.CCBApprovalIDBSCTextBox = New System.Windows.Forms.TextBox()
		Me.CCMSPayeeIDTextBox = New System.Windows.Forms.TextBox()
		Me.CCMSPasswordTextBox = New System.Windows.Forms.TextBox()
		Me.CCMSLogonIDTextBox = New System.Windows.Forms.TextBox()
		Me.CCBApprovalDateLDCDateTimePicker = New System.Windows.Forms.DateTimePicker()
		Me.CCBApprovalIDLDCTextBox = New System.Windows.Forms.TextBox()
		Me.NameTextBox = New System.Windows.Forms.TextBox()
		Me.CentreDetailsTableAdapter = New EVNEFEN.dsCentreDetailsTableAdapters.CentreDetailsTableAdapter()
		ABNLabel = New System.Windows.Forms.Label()
		StreetLabel = New System.Windows.Forms.Label()
		SuburbIDLabel = New System.Windows.Forms.Label()
		PhoneLabel = New System.Windows.Forms.Label()
		FaxLabel = New System.Windows.Forms.Label()
		TypeOfCentreLabel = New System.Windows.Forms.Label()
		NameLabel = New System.Windows.Forms.Label()
		CCBApprovalIDLDCLabel = New System.Windows.Forms.Label()
		CCBApprovalDateLDCLabel = New System.Windows.Forms.Label()
		CCMSLogonIDLabel = New System.Windows.Forms.Label()
		CCMSPasswordLabel = New System.Windows.Forms.Label()
		CCMSPayeeIDLabel = New System.Windows.Forms.Label()
		CCBApprovalIDBSCLabel = New System.Windows.Forms.Label()
		CCBApprovalDateBSCLabel = New System.Windows.Forms.Label()
		CCBApprovalIDASCLabel = New System.Windows.Forms.Label()
		CCBApprovalIDVACLabel = New System.Windows.Forms.Label()
		CCBApprovalDateVACLabel = New System.Windows.Forms.Label()
		CCBApprovalDateASCLabel = New System.Windows.Forms.Label()
		SuburbLabel = New System.Windows.Forms.Label()
		StateLabel = New System.Windows.Forms.Label()
		PostCodeLabel = New System.Windows.Forms.Label()
		CType(Me.CentreDetailsBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.CentreDetailsBindingNavigator.SuspendLayout()
		CType(Me.CentreDetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.DsCentreDetails, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ToolStripContainer1.ContentPanel.SuspendLayout()
		Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
		Me.ToolStripContainer1.SuspendLayout()
		Me.tabCentreDetails.SuspendLayout()
		Me.TabGeneral.SuspendLayout()
		Me.TabOptions.SuspendLayout()
		Me.TabRegistration.SuspendLayout()
		Me.SuspendLayout()
		'
		'ABNLabel
		'
		ABNLabel.AutoSize = True
		ABNLabel.Location = New System.Drawing.Point(210, 94)
		ABNLabel.Name = "ABNLabel"
		ABNLabel.Size = New System.Drawing.Size(36, 13)
		ABNLabel.TabIndex = 10
		ABNLabel.Text = "ABN:"
		'
		'StreetLabel
		'
		StreetLabel.AutoSize = True
		StreetLabel.Location = New System.Drawing.Point(13, 13)
		StreetLabel.Name = "StreetLabel"
		StreetLabel.Size = New System.Drawing.Size(47, 13)
		StreetLabel.TabIndex = 0
		StreetLabel.Text = "Street:"
		'
		'SuburbIDLabel
		'
		SuburbIDLabel.AutoSize = True
		SuburbIDLabel.Location = New System.Drawing.Point(13, 40)
		SuburbIDLabel.Name = "SuburbIDLabel"
		SuburbIDLabel.Size = New System.Drawing.Size(71, 13)
		SuburbIDLabel.TabIndex = 2
		SuburbIDLabel.Text = "Suburb ID:"
		'
		'PhoneLabel
		'
		PhoneLabel.AutoSize = True
		PhoneLabel.Location = New System.Drawing.Point(13, 64)
		PhoneLabel.Name = "PhoneLabel"
		PhoneLabel.Size = New System.Drawing.Size(47, 13)
		PhoneLabel.TabIndex = 4
		PhoneLabel.Text = "Phone:"
		'
		'FaxLabel
		'
		FaxLabel.AutoSize = True
		FaxLabel.Location = New System.Drawing.Point(214, 67)
		FaxLabel.Name = "FaxLabel"
		FaxLabel.Size = New System.Drawing.Size(32, 13)
		FaxLabel.TabIndex = 6
		FaxLabel.Text = "Fax:"
		'
		'TypeOfCentreLabel
		'
		TypeOfCentreLabel.AutoSize = True
		TypeOfCentreLabel.Location = New System.Drawing.Point(13, 91)
		TypeOfCentreLabel.Name = "TypeOfCentreLabel"
		TypeOfCentreLabel.Size = New System.Drawing.Size(83, 13)
		TypeOfCentreLabel.TabIndex = 8
		TypeOfCentreLabel.Text = "Centre Type:"
		'
		'NameLabel
		'
		NameLabel.AutoSize = True
		NameLabel.Location = New System.Drawing.Point(13, 10)
		NameLabel.Name = "NameLabel"
		NameLabel.Size = New System.Drawing.Size(88, 13)
		NameLabel.TabIndex = 0
		NameLabel.Text = "Centre Name:"
		'
		'CCBApprovalIDLDCLabel
		'
		CCBApprovalIDLDCLabel.AutoSize = True
		CCBApprovalIDLDCLabel.Location = New System.Drawing.Point(11, 80)
		CCBApprovalIDLDCLabel.Name = "CCBApprovalIDLDCLabel"
		CCBApprovalIDLDCLabel.Size = New System.Drawing.Size(81, 13)
		CCBApprovalIDLDCLabel.TabIndex = 0
		CCBApprovalIDLDCLabel.Text = "Approval ID:"
		'
		'CCBApprovalDateLDCLabel
		'
		CCBApprovalDateLDCLabel.AutoSize = True
		CCBApprovalDateLDCLabel.Location = New System.Drawing.Point(256, 80)
		CCBApprovalDateLDCLabel.Name = "CCBApprovalDateLDCLabel"
		CCBApprovalDateLDCLabel.Size = New System.Drawing.Size(39, 13)
		CCBApprovalDateLDCLabel.TabIndex = 2
		CCBApprovalDateLDCLabel.Text = "Date:"
		'
		'CCMSLogonIDLabel
		'
		CCMSLogonIDLabel.AutoSize = True
		CCMSLogonIDLabel.Location = New System.Drawing.Point(11, 10)
		CCMSLogonIDLabel.Name = "CCMSLogonIDLabel"
		CCMSLogonIDLabel.Size = New System.Drawing.Size(64, 13)
		CCMSLogonIDLabel.TabIndex = 4
		CCMSLogonIDLabel.Text = "Logon ID:"
		'
		'CCMSPasswordLabel
		'
		CCMSPasswordLabel.AutoSize = True
		CCMSPasswordLabel.Location = New System.Drawing.Point(11, 32)
		CCMSPasswordLabel.Name = "CCMSPasswordLabel"
		CCMSPasswordLabel.Size = New System.Drawing.Size(66, 13)
		CCMSPasswordLabel.TabIndex = 6
		CCMSPasswordLabel.Text = "Password:"
		'
		'CCMSPayeeIDLabel
		'
		CCMSPayeeIDLabel.AutoSize = True
		CCMSPayeeIDLabel.Location = New System.Drawing.Point(11, 55)
		CCMSPayeeIDLabel.Name = "CCMSPayeeIDLabel"
		CCMSPayeeIDLabel.Size = New System.Drawing.Size(65, 13)
		CCMSPayeeIDLabel.TabIndex = 8
		CCMSPayeeIDLabel.Text = "Payee ID:"
		'
		'CCBApprovalIDBSCLabel
		'
		CCBApprovalIDBSCLabel.AutoSize = True
		CCBApprovalIDBSCLabel.Location = New System.Drawing.Point(11, 103)
		CCBApprovalIDBSCLabel.Name = "CCBApprovalIDBSCLabel"
		CCBApprovalIDBSCLabel.Size = New System.Drawing.Size(110, 13)
		CCBApprovalIDBSCLabel.TabIndex = 10
		CCBApprovalIDBSCLabel.Text = "Approval ID BSC:"
		'
		'CCBApprovalDateBSCLabel
		'
		CCBApprovalDateBSCLabel.AutoSize = True
		CCBApprovalDateBSCLabel.Location = New System.Drawing.Point(256, 103)
		CCBApprovalDateBSCLabel.Name = "CCBApprovalDateBSCLabel"
		CCBApprovalDateBSCLabel.Size = New System.Drawing.Size(39, 13)
		CCBApprovalDateBSCLabel.TabIndex = 12
		CCBApprovalDateBSCLabel.Text = "Date:"
		'
		'CCBApprovalIDASCLabel
		'
		CCBApprovalIDASCLabel.AutoSize = True
		CCBApprovalIDASCLabel.Location = New System.Drawing.Point(11, 126)
		CCBApprovalIDASCLabel.Name = "CCBApprovalIDASCLabel"
		CCBApprovalIDASCLabel.Size = New System.Drawing.Size(110, 13)
		CCBApprovalIDASCLabel.TabIndex = 14
		CCBApprovalIDASCLabel.Text = "Approval ID ASC:"
		'
		'CCBApprovalIDVACLabel
		'
		CCBApprovalIDVACLabel.AutoSize = True
		CCBApprovalIDVACLabel.Location = New System.Drawing.Point(11, 149)
		CCBApprovalIDVACLabel.Name = "CCBApprovalIDVACLabel"
		CCBApprovalIDVACLabel.Size = New System.Drawing.Size(110, 13)
		CCBApprovalIDVACLabel.TabIndex = 16
		CCBApprovalIDVACLabel.Text = "Approval ID VAC:"
		'
		'CCBApprovalDateVACLabel
		'
		CCBApprovalDateVACLabel.AutoSize = True
		CCBApprovalDateVACLabel.Location = New System.Drawing.Point(256, 149)
		CCBApprovalDateVACLabel.Name = "CCBApprovalDateVACLabel"
		CCBApprovalDateVACLabel.Size = New System.Drawing.Size(39, 13)
		CCBApprovalDateVACLabel.TabIndex = 18
		CCBApprovalDateVACLabel.Text = "Date:"
		'
		'CCBApprovalDateASCLabel
		'
		CCBApprovalDateASCLabel.AutoSize = True
		CCBApprovalDateASCLabel.Location = New System.Drawing.Point(256, 126)
		CCBApprovalDateASCLabel.Name = "CCBApprovalDateASCLabel"
		CCBApprovalDateASCLabel.Size = New System.Drawing.Size(39, 13)
		CCBApprovalDateASCLabel.TabIndex = 20
		CCBApprovalDateASCLabel.Text = "Date:"
		'
		'SuburbLabel
		'
		SuburbLabel.AutoSize = True
		SuburbLabel.Location = New System.Drawing.Point(13, 134)
		SuburbLabel.Name = "SuburbLabel"
		SuburbLabel.Size = New System.Drawing.Size(53, 13)
		SuburbLabel.TabIndex = 12
		SuburbLabel.Text = "Suburb:"
		'
		'StateLabel
		'
		StateLabel.AutoSize = True
		StateLabel.Location = New System.Drawing.Point(223, 134)
		StateLabel.Name = "StateLabel"
		StateLabel.Size = New System.Drawing.Size(42, 13)
		StateLabel.TabIndex = 14
		StateLabel.Text = "State:"
		'
		'PostCodeLabel
		'
		PostCodeLabel.AutoSize = True
		PostCodeLabel.Location = New System.Drawing.Point(195, 155)
		PostCodeLabel.Name = "PostCodeLabel"
		PostCodeLabel.Size = New System.Drawing.Size(70, 13)
		PostCodeLabel.TabIndex = 16
		PostCodeLabel.Text = "Post Code:"
		'
		'CentreDetailsBindingNavigator
		'
		Me.CentreDetailsBindingNavigator.AddNewItem = Nothing
		Me.CentreDetailsBindingNavigator.BindingSource = Me.CentreDetailsBindingSource
		Me.CentreDetailsBindingNavigator.CountItem = Nothing
		Me.CentreDetailsBindingNavigator.DeleteItem = Nothing
		Me.CentreDetailsBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
		Me.CentreDetailsBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CentreDetailsBindingNavigatorSaveItem})
		Me.CentreDetailsBindingNavigator.Location = New System.Drawing.Point(3, 0)
		Me.CentreDetailsBindingNavigator.MoveFirstItem = Nothing
		Me.CentreDetailsBindingNavigator.MoveLastItem = Nothing
		Me.CentreDetailsBindingNavigator.MoveNextItem = Nothing
		Me.CentreDetailsBindingNavigator.MovePreviousItem = Nothing
		Me.CentreDetailsBindingNavigator.Name = "CentreDetailsBindingNavigator"
		Me.CentreDetailsBindingNavigator.PositionItem = Nothing
		Me.CentreDetailsBindingNavigator.Size = New System.Drawing.Size(35, 25)
		Me.CentreDetailsBindingNavigator.TabIndex = 3
		Me.CentreDetailsBindingNavigator.Text = "BindingNavigator1"
		'
		'CentreDetailsBindingSource
		'
		Me.CentreDetailsBindingSource.DataMember = "CentreDetails"
		Me.CentreDetailsBindingSource.DataSource = Me.DsCentreDetails
		'
		'DsCentreDetails
		'
		Me.DsCentreDetails.DataSetName = "dsCentreDetails"
		Me.DsCentreDetails.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
		'
		'CentreDetailsBindingNavigatorSaveItem
		'
		Me.CentreDetailsBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.CentreDetailsBindingNavigatorSaveItem.Image = CType(resources.GetObject("CentreDetailsBindingNavigatorSaveItem.Image"), System.Drawing.Image)
		Me.CentreDetailsBindingNavigatorSaveItem.Name = "CentreDetailsBindingNavigatorSaveItem"
		Me.CentreDetailsBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
		Me.CentreDetailsBindingNavigatorSaveItem.Text = "Save Data"
		'
		'butSample
		'
		Me.butSample.Location = New System.Drawing.Point(296, 165)
		Me.butSample.Name = "butSample"
		Me.butSample.Size = New System.Drawing.Size(136, 23)
		Me.butSample.TabIndex = 11
		Me.butSample.Text = "Sample Details"
		Me.butSample.UseVisualStyleBackColor = True
		'
		'ToolStripContainer1
		'
		'
		'ToolStripContainer1.ContentPanel
		'
		Me.ToolStripContainer1.ContentPanel.AutoScroll = True
		Me.ToolStripContainer1.ContentPanel.Controls.Add(NameLabel)
		Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.tabCentreDetails)
		Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.NameTextBox)
		Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(588, 272)
		Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
		Me.ToolStripContainer1.Name = "ToolStripContainer1"
		Me.ToolStripContainer1.Size = New System.Drawing.Size(588, 297)
		Me.ToolStripContainer1.TabIndex = 4
		Me.ToolStripContainer1.Text = "ToolStripContainer1"
		'
		'ToolStripContainer1.TopToolStripPanel
		'
		Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.CentreDetailsBindingNavigator)
		'
		'tabCentreDetails
		'
		Me.tabCentreDetails.Controls.Add(Me.TabGeneral)
		Me.tabCentreDetails.Controls.Add(Me.TabOptions)
		Me.tabCentreDetails.Controls.Add(Me.TabRegistration)
		Me.tabCentreDetails.Location = New System.Drawing.Point(12, 30)
		Me.tabCentreDetails.Name = "tabCentreDetails"
		Me.tabCentreDetails.SelectedIndex = 0
		Me.tabCentreDetails.Size = New System.Drawing.Size(548, 232)
		Me.tabCentreDetails.TabIndex = 12
		'
		'TabGeneral
		'
		Me.TabGeneral.AutoScroll = True
		Me.TabGeneral.Controls.Add(PostCodeLabel)
		Me.TabGeneral.Controls.Add(Me.PostCodeTextBox)
		Me.TabGeneral.Controls.Add(StateLabel)
		Me.TabGeneral.Controls.Add(Me.StateTextBox)
		Me.TabGeneral.Controls.Add(SuburbLabel)
		Me.TabGeneral.Controls.Add(Me.SuburbTextBox)
		Me.TabGeneral.Controls.Add(ABNLabel)
		Me.TabGeneral.Controls.Add(Me.ABNTextBox)
		Me.TabGeneral.Controls.Add(TypeOfCentreLabel)
		Me.TabGeneral.Controls.Add(Me.TypeOfCentreTextBox)
		Me.TabGeneral.Controls.Add(FaxLabel)
		Me.TabGeneral.Controls.Add(Me.FaxTextBox)
		Me.TabGeneral.Controls.Add(PhoneLabel)
		Me.TabGeneral.Controls.Add(Me.PhoneTextBox)
		Me.TabGeneral.Controls.Add(SuburbIDLabel)
		Me.TabGeneral.Controls.Add(Me.SuburbIDTextBox)
		Me.TabGeneral.Controls.Add(StreetLabel)
		Me.TabGeneral.Controls.Add(Me.StreetTextBox)
		Me.TabGeneral.Location = New System.Drawing.Point(4, 22)
		Me.TabGeneral.Name = "TabGeneral"
		Me.TabGeneral.Padding = New System.Windows.Forms.Padding(3)
		Me.TabGeneral.Size = New System.Drawing.Size(540, 206)
		Me.TabGeneral.TabIndex = 0
		Me.TabGeneral.Text = "General"
		Me.TabGeneral.UseVisualStyleBackColor = True
		'
		'PostCodeTextBox
		'
		Me.PostCodeTextBox.Location = New System.Drawing.Point(271, 152)
		Me.PostCodeTextBox.Name = "PostCodeTextBox"
		Me.PostCodeTextBox.Size = New System.Drawing.Size(100, 21)
		Me.PostCodeTextBox.TabIndex = 17
		'
		'StateTextBox
		'
		Me.StateTextBox.Location = New System.Drawing.Point(271, 131)
		Me.StateTextBox.Name = "StateTextBox"
		Me.StateTextBox.Size = New System.Drawing.Size(100, 21)
		Me.StateTextBox.TabIndex = 15
		'
		'SuburbTextBox
		'
		Me.SuburbTextBox.Location = New System.Drawing.Point(96, 126)
		Me.SuburbTextBox.Name = "SuburbTextBox"
		Me.SuburbTextBox.Size = New System.Drawing.Size(100, 21)
		Me.SuburbTextBox.TabIndex = 13
		'
		'ABNTextBox
		'
		Me.ABNTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "ABN", True))
		Me.ABNTextBox.Location = New System.Drawing.Point(252, 91)
		Me.ABNTextBox.Name = "ABNTextBox"
		Me.ABNTextBox.Size = New System.Drawing.Size(100, 21)
		Me.ABNTextBox.TabIndex = 11
		'
		'TypeOfCentreTextBox
		'
		Me.TypeOfCentreTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "TypeOfCentre", True))
		Me.TypeOfCentreTextBox.Location = New System.Drawing.Point(96, 88)
		Me.TypeOfCentreTextBox.Name = "TypeOfCentreTextBox"
		Me.TypeOfCentreTextBox.Size = New System.Drawing.Size(100, 21)
		Me.TypeOfCentreTextBox.TabIndex = 9
		'
		'FaxTextBox
		'
		Me.FaxTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "Fax", True))
		Me.FaxTextBox.Location = New System.Drawing.Point(252, 64)
		Me.FaxTextBox.Name = "FaxTextBox"
		Me.FaxTextBox.Size = New System.Drawing.Size(100, 21)
		Me.FaxTextBox.TabIndex = 7
		'
		'PhoneTextBox
		'
		Me.PhoneTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "Phone", True))
		Me.PhoneTextBox.Location = New System.Drawing.Point(96, 61)
		Me.PhoneTextBox.Name = "PhoneTextBox"
		Me.PhoneTextBox.Size = New System.Drawing.Size(100, 21)
		Me.PhoneTextBox.TabIndex = 5
		'
		'SuburbIDTextBox
		'
		Me.SuburbIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "SuburbID", True))
		Me.SuburbIDTextBox.Location = New System.Drawing.Point(96, 37)
		Me.SuburbIDTextBox.Name = "SuburbIDTextBox"
		Me.SuburbIDTextBox.Size = New System.Drawing.Size(100, 21)
		Me.SuburbIDTextBox.TabIndex = 3
		'
		'StreetTextBox
		'
		Me.StreetTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "Street", True))
		Me.StreetTextBox.Location = New System.Drawing.Point(96, 13)
		Me.StreetTextBox.Name = "StreetTextBox"
		Me.StreetTextBox.Size = New System.Drawing.Size(260, 21)
		Me.StreetTextBox.TabIndex = 1
		'
		'TabOptions
		'
		Me.TabOptions.Controls.Add(Me.butSample)
		Me.TabOptions.Location = New System.Drawing.Point(4, 22)
		Me.TabOptions.Name = "TabOptions"
		Me.TabOptions.Padding = New System.Windows.Forms.Padding(3)
		Me.TabOptions.Size = New System.Drawing.Size(540, 206)
		Me.TabOptions.TabIndex = 1
		Me.TabOptions.Text = "Options"
		Me.TabOptions.UseVisualStyleBackColor = True
		'
		'TabRegistration
		'
		Me.TabRegistration.AutoScroll = True
		Me.TabRegistration.Controls.Add(CCBApprovalDateASCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalDateASCDateTimePicker)
		Me.TabRegistration.Controls.Add(CCBApprovalDateVACLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalDateVACDateTimePicker)
		Me.TabRegistration.Controls.Add(CCBApprovalIDVACLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalIDVACTextBox)
		Me.TabRegistration.Controls.Add(CCBApprovalIDASCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalIDASCTextBox)
		Me.TabRegistration.Controls.Add(CCBApprovalDateBSCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalDateBSCDateTimePicker)
		Me.TabRegistration.Controls.Add(CCBApprovalIDBSCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalIDBSCTextBox)
		Me.TabRegistration.Controls.Add(CCMSPayeeIDLabel)
		Me.TabRegistration.Controls.Add(Me.CCMSPayeeIDTextBox)
		Me.TabRegistration.Controls.Add(CCMSPasswordLabel)
		Me.TabRegistration.Controls.Add(Me.CCMSPasswordTextBox)
		Me.TabRegistration.Controls.Add(CCMSLogonIDLabel)
		Me.TabRegistration.Controls.Add(Me.CCMSLogonIDTextBox)
		Me.TabRegistration.Controls.Add(CCBApprovalDateLDCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalDateLDCDateTimePicker)
		Me.TabRegistration.Controls.Add(CCBApprovalIDLDCLabel)
		Me.TabRegistration.Controls.Add(Me.CCBApprovalIDLDCTextBox)
		Me.TabRegistration.Location = New System.Drawing.Point(4, 22)
		Me.TabRegistration.Name = "TabRegistration"
		Me.TabRegistration.Padding = New System.Windows.Forms.Padding(3)
		Me.TabRegistration.Size = New System.Drawing.Size(540, 206)
		Me.TabRegistration.TabIndex = 2
		Me.TabRegistration.Text = "Registration"
		Me.TabRegistration.UseVisualStyleBackColor = True
		'
		'CCBApprovalDateASCDateTimePicker
		'
		Me.CCBApprovalDateASCDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CentreDetailsBindingSource, "CCBApprovalDateASC", True))
		Me.CCBApprovalDateASCDateTimePicker.Location = New System.Drawing.Point(298, 123)
		Me.CCBApprovalDateASCDateTimePicker.Name = "CCBApprovalDateASCDateTimePicker"
		Me.CCBApprovalDateASCDateTimePicker.Size = New System.Drawing.Size(211, 21)
		Me.CCBApprovalDateASCDateTimePicker.TabIndex = 21
		'
		'CCBApprovalDateVACDateTimePicker
		'
		Me.CCBApprovalDateVACDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CentreDetailsBindingSource, "CCBApprovalDateVAC", True))
		Me.CCBApprovalDateVACDateTimePicker.Location = New System.Drawing.Point(298, 146)
		Me.CCBApprovalDateVACDateTimePicker.Name = "CCBApprovalDateVACDateTimePicker"
		Me.CCBApprovalDateVACDateTimePicker.Size = New System.Drawing.Size(211, 21)
		Me.CCBApprovalDateVACDateTimePicker.TabIndex = 19
		'
		'CCBApprovalIDVACTextBox
		'
		Me.CCBApprovalIDVACTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCBApprovalIDVAC", True))
		Me.CCBApprovalIDVACTextBox.Location = New System.Drawing.Point(136, 146)
		Me.CCBApprovalIDVACTextBox.Name = "CCBApprovalIDVACTextBox"
		Me.CCBApprovalIDVACTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCBApprovalIDVACTextBox.TabIndex = 17
		'
		'CCBApprovalIDASCTextBox
		'
		Me.CCBApprovalIDASCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCBApprovalIDASC", True))
		Me.CCBApprovalIDASCTextBox.Location = New System.Drawing.Point(136, 123)
		Me.CCBApprovalIDASCTextBox.Name = "CCBApprovalIDASCTextBox"
		Me.CCBApprovalIDASCTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCBApprovalIDASCTextBox.TabIndex = 15
		'
		'CCBApprovalDateBSCDateTimePicker
		'
		Me.CCBApprovalDateBSCDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CentreDetailsBindingSource, "CCBApprovalDateBSC", True))
		Me.CCBApprovalDateBSCDateTimePicker.Location = New System.Drawing.Point(298, 100)
		Me.CCBApprovalDateBSCDateTimePicker.Name = "CCBApprovalDateBSCDateTimePicker"
		Me.CCBApprovalDateBSCDateTimePicker.Size = New System.Drawing.Size(211, 21)
		Me.CCBApprovalDateBSCDateTimePicker.TabIndex = 13
		'
		'CCBApprovalIDBSCTextBox
		'
		Me.CCBApprovalIDBSCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCBApprovalIDBSC", True))
		Me.CCBApprovalIDBSCTextBox.Location = New System.Drawing.Point(136, 100)
		Me.CCBApprovalIDBSCTextBox.Name = "CCBApprovalIDBSCTextBox"
		Me.CCBApprovalIDBSCTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCBApprovalIDBSCTextBox.TabIndex = 11
		'
		'CCMSPayeeIDTextBox
		'
		Me.CCMSPayeeIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCMSPayeeID", True))
		Me.CCMSPayeeIDTextBox.Location = New System.Drawing.Point(136, 51)
		Me.CCMSPayeeIDTextBox.Name = "CCMSPayeeIDTextBox"
		Me.CCMSPayeeIDTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCMSPayeeIDTextBox.TabIndex = 9
		'
		'CCMSPasswordTextBox
		'
		Me.CCMSPasswordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCMSPassword", True))
		Me.CCMSPasswordTextBox.Location = New System.Drawing.Point(136, 29)
		Me.CCMSPasswordTextBox.Name = "CCMSPasswordTextBox"
		Me.CCMSPasswordTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCMSPasswordTextBox.TabIndex = 7
		'
		'CCMSLogonIDTextBox
		'
		Me.CCMSLogonIDTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCMSLogonID", True))
		Me.CCMSLogonIDTextBox.Location = New System.Drawing.Point(136, 7)
		Me.CCMSLogonIDTextBox.Name = "CCMSLogonIDTextBox"
		Me.CCMSLogonIDTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCMSLogonIDTextBox.TabIndex = 5
		'
		'CCBApprovalDateLDCDateTimePicker
		'
		Me.CCBApprovalDateLDCDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.CentreDetailsBindingSource, "CCBApprovalDateLDC", True))
		Me.CCBApprovalDateLDCDateTimePicker.Location = New System.Drawing.Point(298, 76)
		Me.CCBApprovalDateLDCDateTimePicker.Name = "CCBApprovalDateLDCDateTimePicker"
		Me.CCBApprovalDateLDCDateTimePicker.Size = New System.Drawing.Size(211, 21)
		Me.CCBApprovalDateLDCDateTimePicker.TabIndex = 3
		'
		'CCBApprovalIDLDCTextBox
		'
		Me.CCBApprovalIDLDCTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "CCBApprovalIDLDC", True))
		Me.CCBApprovalIDLDCTextBox.Location = New System.Drawing.Point(136, 77)
		Me.CCBApprovalIDLDCTextBox.Name = "CCBApprovalIDLDCTextBox"
		Me.CCBApprovalIDLDCTextBox.Size = New System.Drawing.Size(111, 21)
		Me.CCBApprovalIDLDCTextBox.TabIndex = 1
		'
		'NameTextBox
		'
		Me.NameTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.CentreDetailsBindingSource, "Name", True))
		Me.NameTextBox.Location = New System.Drawing.Point(107, 7)
		Me.NameTextBox.Name = "NameTextBox"
		Me.NameTextBox.Size = New System.Drawing.Size(438, 21)
		Me.NameTextBox.TabIndex = 1
		'
		'CentreDetailsTableAdapter
		'
		Me.CentreDetailsTableAdapter.ClearBeforeFill = True
		'
		'frmCentreMaint
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(588, 297)
		Me.Controls.Add(Me.ToolStripContainer1)
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmCentreMaint"
		Me.Tag = "CentreDetails"
		Me.Text = "Centre Details"
		CType(Me.CentreDetailsBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
		Me.CentreDetailsBindingNavigator.ResumeLayout(False)
		Me.CentreDetailsBindingNavigator.PerformLayout()
		CType(Me.CentreDetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.DsCentreDetails, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
		Me.ToolStripContainer1.ContentPanel.PerformLayout()
		Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
		Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
		Me.ToolStripContainer1.ResumeLayout(False)
		Me.ToolStripContainer1.PerformLayout()
		Me.tabCentreDetails.ResumeLayout(False)
		Me.TabGeneral.ResumeLayout(False)
		Me.TabGeneral.PerformLayout()
		Me.TabOptions.ResumeLayout(False)
		Me.TabRegistration.ResumeLayout(False)
		Me.TabRegistration.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents DsCentreDetails As EVNEFEN.dsCentreDetails
	Friend WithEvents CentreDetailsBindingSource As System.Windows.Forms.BindingSource
	Friend WithEvents CentreDetailsTableAdapter As EVNEFEN.dsCentreDetailsTableAdapters.CentreDetailsTableAdapter
	Friend WithEvents CentreDetailsBindingNavigator As System.Windows.Forms.BindingNavigator
	Friend WithEvents CentreDetailsBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
	Friend WithEvents butSample As System.Windows.Forms.Button
	Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
	Friend WithEvents tabCentreDetails As System.Windows.Forms.TabControl
	Friend WithEvents TabGeneral As System.Windows.Forms.TabPage
	Friend WithEvents TabOptions As System.Windows.Forms.TabPage
	Friend WithEvents StreetTextBox As System.Windows.Forms.TextBox
	Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
	Friend WithEvents ABNTextBox As System.Windows.Forms.TextBox
	Friend WithEvents TypeOfCentreTextBox As System.Windows.Forms.TextBox
	Friend WithEvents FaxTextBox As System.Windows.Forms.TextBox
	Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
	Friend WithEvents SuburbIDTextBox As System.Windows.Forms.TextBox
	Friend WithEvents TabRegistration As System.Windows.Forms.TabPage
	Friend WithEvents CCMSPayeeIDTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCMSPasswordTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCMSLogonIDTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCBApprovalDateLDCDateTimePicker As System.Windows.Forms.DateTimePicker
	Friend WithEvents CCBApprovalIDLDCTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCBApprovalIDVACTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCBApprovalIDASCTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCBApprovalDateBSCDateTimePicker As System.Windows.Forms.DateTimePicker
	Friend WithEvents CCBApprovalIDBSCTextBox As System.Windows.Forms.TextBox
	Friend WithEvents CCBApprovalDateASCDateTimePicker As System.Windows.Forms.DateTimePicker
	Friend WithEvents CCBApprovalDateVACDateTimePicker As System.Windows.Forms.DateTimePicker
	Friend WithEvents PostCodeTextBox As System.Windows.Forms.TextBox
	Friend WithEvents StateTextBox As System.Windows.Forms.TextBox
	Friend WithEvents SuburbTextBox As System.Windows.Forms.TextBox
End Class
