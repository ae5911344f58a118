<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCMSApprovalCentre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCMSApprovalCentre))
        Dim GridEX2_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim GridEX3_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.butSave = New System.Windows.Forms.Button()
        Me.butUpdateCCMS = New System.Windows.Forms.Button()
        Me.butQuery = New System.Windows.Forms.Button()
        Me.lblTOC_top = New System.Windows.Forms.Label()
        Me.lblCurrentlyLogedOnAs = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtCCBApprovalID_Top = New System.Windows.Forms.TextBox()
        Me.cmbTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.lblTypeOfCare = New System.Windows.Forms.Label()
        Me.butLoadFromDB = New System.Windows.Forms.Button()
        Me.tabCCMSCentreDetails = New System.Windows.Forms.TabControl()
        Me.tpgGeneral = New System.Windows.Forms.TabPage()
        Me.cmbSunClose = New System.Windows.Forms.ComboBox()
        Me.cmbSatClose = New System.Windows.Forms.ComboBox()
        Me.cmbFriClose = New System.Windows.Forms.ComboBox()
        Me.cmbThuClose = New System.Windows.Forms.ComboBox()
        Me.cmbWedClose = New System.Windows.Forms.ComboBox()
        Me.cmbTueClose = New System.Windows.Forms.ComboBox()
        Me.cmbMonClose = New System.Windows.Forms.ComboBox()
        Me.cmbSunOpen = New System.Windows.Forms.ComboBox()
        Me.cmbSatOpen = New System.Windows.Forms.ComboBox()
        Me.cmbFriOpen = New System.Windows.Forms.ComboBox()
        Me.cmbThuOpen = New System.Windows.Forms.ComboBox()
        Me.cmbMonOpen = New System.Windows.Forms.ComboBox()
        Me.txtDateOfEffect = New System.Windows.Forms.TextBox()
        Me.lblDoE = New System.Windows.Forms.Label()
        Me.txtHrsPerWeek = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtWeeksPerYear = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbOprStatusChangeReason = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbOperationalStatus = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPendingClosureDate = New System.Windows.Forms.TextBox()
        Me.txtCCBEndDate = New System.Windows.Forms.TextBox()
        Me.txtCCBStartDate = New System.Windows.Forms.TextBox()
        Me.txtPostalPostCode = New System.Windows.Forms.TextBox()
        Me.txtPostalState = New System.Windows.Forms.TextBox()
        Me.txtPostalSuburb = New System.Windows.Forms.TextBox()
        Me.txtPostalAddress2 = New System.Windows.Forms.TextBox()
        Me.txtPostalAddress1 = New System.Windows.Forms.TextBox()
        Me.lblPostalSuburb = New System.Windows.Forms.Label()
        Me.lblPostalAddress2 = New System.Windows.Forms.Label()
        Me.lblPostalAddress1 = New System.Windows.Forms.Label()
        Me.txtOperatorName = New System.Windows.Forms.TextBox()
        Me.txtOperatorAddress1 = New System.Windows.Forms.TextBox()
        Me.txtOperatorAddress2 = New System.Windows.Forms.TextBox()
        Me.txtOperatorSuburb = New System.Windows.Forms.TextBox()
        Me.txtOperatorState = New System.Windows.Forms.TextBox()
        Me.txtOperatorPostcode = New System.Windows.Forms.TextBox()
        Me.lblOperatorSuburb = New System.Windows.Forms.Label()
        Me.lblOperatorAddress1 = New System.Windows.Forms.Label()
        Me.lblOperatorName = New System.Windows.Forms.Label()
        Me.lblServiceWebAddress = New System.Windows.Forms.Label()
        Me.txtServicePostcode = New System.Windows.Forms.TextBox()
        Me.txtServiceState = New System.Windows.Forms.TextBox()
        Me.txtServiceSuburb = New System.Windows.Forms.TextBox()
        Me.txtServiceAddress2 = New System.Windows.Forms.TextBox()
        Me.txtServiceAddress1 = New System.Windows.Forms.TextBox()
        Me.txtServiceName = New System.Windows.Forms.TextBox()
        Me.lblServiceSuburb = New System.Windows.Forms.Label()
        Me.lblServiceAddress2 = New System.Windows.Forms.Label()
        Me.lblServiceAddress1 = New System.Windows.Forms.Label()
        Me.lblServiceName = New System.Windows.Forms.Label()
        Me.lblCCBPendingClosureDate = New System.Windows.Forms.Label()
        Me.lblCCBApprovalStatus = New System.Windows.Forms.Label()
        Me.txtCCBApprovalStatus = New System.Windows.Forms.TextBox()
        Me.lblServiceType = New System.Windows.Forms.Label()
        Me.txtServiceType = New System.Windows.Forms.TextBox()
        Me.lblApprovalSourceSystemCode = New System.Windows.Forms.Label()
        Me.txtApprovalSourceSystemCode = New System.Windows.Forms.TextBox()
        Me.lblCCBStartDate = New System.Windows.Forms.Label()
        Me.lblServiceABN = New System.Windows.Forms.Label()
        Me.txtServiceABN = New System.Windows.Forms.TextBox()
        Me.lblServiceFaxNumber = New System.Windows.Forms.Label()
        Me.txtServiceFaxNumber = New System.Windows.Forms.TextBox()
        Me.lblServiceEmail = New System.Windows.Forms.Label()
        Me.txtServiceEmail = New System.Windows.Forms.TextBox()
        Me.lblServicePhoneNumber = New System.Windows.Forms.Label()
        Me.txtServicePhoneNumber = New System.Windows.Forms.TextBox()
        Me.lblOperatorAddress2 = New System.Windows.Forms.Label()
        Me.txtServiceWebAddress = New System.Windows.Forms.TextBox()
        Me.lblCCBEndDate = New System.Windows.Forms.Label()
        Me.lblCCBApprovalID = New System.Windows.Forms.Label()
        Me.txtCCBApprovalID = New System.Windows.Forms.TextBox()
        Me.tpgPlaces = New System.Windows.Forms.TabPage()
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX()
        Me.tpgAccreditations = New System.Windows.Forms.TabPage()
        Me.GridEX2 = New Janus.Windows.GridEX.GridEX()
        Me.tpgOperationalProfile = New System.Windows.Forms.TabPage()
        Me.GridEX3 = New Janus.Windows.GridEX.GridEX()
        Me.cmbWedOpen = New System.Windows.Forms.ComboBox()
        Me.cmbTueOpen = New System.Windows.Forms.ComboBox()
        Me.tabCCMSCentreDetails.SuspendLayout()
        Me.tpgGeneral.SuspendLayout()
        Me.tpgPlaces.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgAccreditations.SuspendLayout()
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgOperationalProfile.SuspendLayout()
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'butSave
        '
        Me.butSave.Location = New System.Drawing.Point(645, 616)
        Me.butSave.Name = "butSave"
        Me.butSave.Size = New System.Drawing.Size(124, 54)
        Me.butSave.TabIndex = 128
        Me.butSave.Text = "Save to DB"
        Me.butSave.UseVisualStyleBackColor = True
        Me.butSave.Visible = False
        '
        'butUpdateCCMS
        '
        Me.butUpdateCCMS.BackColor = System.Drawing.SystemColors.Highlight
        Me.butUpdateCCMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUpdateCCMS.Location = New System.Drawing.Point(196, 616)
        Me.butUpdateCCMS.Name = "butUpdateCCMS"
        Me.butUpdateCCMS.Size = New System.Drawing.Size(136, 54)
        Me.butUpdateCCMS.TabIndex = 129
        Me.butUpdateCCMS.Text = "Update CCMS"
        Me.butUpdateCCMS.UseVisualStyleBackColor = False
        '
        'butQuery
        '
        Me.butQuery.BackColor = System.Drawing.SystemColors.Highlight
        Me.butQuery.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butQuery.Location = New System.Drawing.Point(19, 616)
        Me.butQuery.Name = "butQuery"
        Me.butQuery.Size = New System.Drawing.Size(138, 54)
        Me.butQuery.TabIndex = 130
        Me.butQuery.Text = "Query CCMS"
        Me.butQuery.UseVisualStyleBackColor = False
        '
        'lblTOC_top
        '
        Me.lblTOC_top.AutoSize = True
        Me.lblTOC_top.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOC_top.Location = New System.Drawing.Point(226, 18)
        Me.lblTOC_top.Name = "lblTOC_top"
        Me.lblTOC_top.Size = New System.Drawing.Size(36, 16)
        Me.lblTOC_top.TabIndex = 68
        Me.lblTOC_top.Text = "TOC"
        '
        'lblCurrentlyLogedOnAs
        '
        Me.lblCurrentlyLogedOnAs.AutoSize = True
        Me.lblCurrentlyLogedOnAs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentlyLogedOnAs.Location = New System.Drawing.Point(24, 37)
        Me.lblCurrentlyLogedOnAs.Name = "lblCurrentlyLogedOnAs"
        Me.lblCurrentlyLogedOnAs.Size = New System.Drawing.Size(144, 16)
        Me.lblCurrentlyLogedOnAs.TabIndex = 64
        Me.lblCurrentlyLogedOnAs.Text = "Currently Loged On As:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "CCB Approval "
        '
        'txtCCBApprovalID_Top
        '
        Me.txtCCBApprovalID_Top.BackColor = System.Drawing.SystemColors.Info
        Me.txtCCBApprovalID_Top.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCCBApprovalID_Top.Location = New System.Drawing.Point(132, 13)
        Me.txtCCBApprovalID_Top.Name = "txtCCBApprovalID_Top"
        Me.txtCCBApprovalID_Top.Size = New System.Drawing.Size(78, 21)
        Me.txtCCBApprovalID_Top.TabIndex = 62
        '
        'cmbTypeOfCare
        '
        Me.cmbTypeOfCare.FormattingEnabled = True
        Me.cmbTypeOfCare.Location = New System.Drawing.Point(559, 16)
        Me.cmbTypeOfCare.Name = "cmbTypeOfCare"
        Me.cmbTypeOfCare.Size = New System.Drawing.Size(78, 21)
        Me.cmbTypeOfCare.TabIndex = 61
        '
        'lblTypeOfCare
        '
        Me.lblTypeOfCare.AutoSize = True
        Me.lblTypeOfCare.Location = New System.Drawing.Point(457, 16)
        Me.lblTypeOfCare.Name = "lblTypeOfCare"
        Me.lblTypeOfCare.Size = New System.Drawing.Size(70, 13)
        Me.lblTypeOfCare.TabIndex = 60
        Me.lblTypeOfCare.Text = "Type Of Care"
        '
        'butLoadFromDB
        '
        Me.butLoadFromDB.Location = New System.Drawing.Point(489, 616)
        Me.butLoadFromDB.Name = "butLoadFromDB"
        Me.butLoadFromDB.Size = New System.Drawing.Size(124, 54)
        Me.butLoadFromDB.TabIndex = 135
        Me.butLoadFromDB.Text = "Load From DB"
        Me.butLoadFromDB.UseVisualStyleBackColor = True
        Me.butLoadFromDB.Visible = False
        '
        'tabCCMSCentreDetails
        '
        Me.tabCCMSCentreDetails.Controls.Add(Me.tpgGeneral)
        Me.tabCCMSCentreDetails.Controls.Add(Me.tpgPlaces)
        Me.tabCCMSCentreDetails.Controls.Add(Me.tpgAccreditations)
        Me.tabCCMSCentreDetails.Controls.Add(Me.tpgOperationalProfile)
        Me.tabCCMSCentreDetails.Location = New System.Drawing.Point(12, 70)
        Me.tabCCMSCentreDetails.Name = "tabCCMSCentreDetails"
        Me.tabCCMSCentreDetails.SelectedIndex = 0
        Me.tabCCMSCentreDetails.Size = New System.Drawing.Size(781, 514)
        Me.tabCCMSCentreDetails.TabIndex = 147
        '
        'tpgGeneral
        '
        Me.tpgGeneral.Controls.Add(Me.cmbTueOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbWedOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbSunClose)
        Me.tpgGeneral.Controls.Add(Me.cmbSatClose)
        Me.tpgGeneral.Controls.Add(Me.cmbFriClose)
        Me.tpgGeneral.Controls.Add(Me.cmbThuClose)
        Me.tpgGeneral.Controls.Add(Me.cmbWedClose)
        Me.tpgGeneral.Controls.Add(Me.cmbTueClose)
        Me.tpgGeneral.Controls.Add(Me.cmbMonClose)
        Me.tpgGeneral.Controls.Add(Me.cmbSunOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbSatOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbFriOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbThuOpen)
        Me.tpgGeneral.Controls.Add(Me.cmbMonOpen)
        Me.tpgGeneral.Controls.Add(Me.txtDateOfEffect)
        Me.tpgGeneral.Controls.Add(Me.lblDoE)
        Me.tpgGeneral.Controls.Add(Me.txtHrsPerWeek)
        Me.tpgGeneral.Controls.Add(Me.Label15)
        Me.tpgGeneral.Controls.Add(Me.txtWeeksPerYear)
        Me.tpgGeneral.Controls.Add(Me.Label14)
        Me.tpgGeneral.Controls.Add(Me.cmbOprStatusChangeReason)
        Me.tpgGeneral.Controls.Add(Me.Label13)
        Me.tpgGeneral.Controls.Add(Me.cmbOperationalStatus)
        Me.tpgGeneral.Controls.Add(Me.Label12)
        Me.tpgGeneral.Controls.Add(Me.Label11)
        Me.tpgGeneral.Controls.Add(Me.Label10)
        Me.tpgGeneral.Controls.Add(Me.Label9)
        Me.tpgGeneral.Controls.Add(Me.Label8)
        Me.tpgGeneral.Controls.Add(Me.Label7)
        Me.tpgGeneral.Controls.Add(Me.Label6)
        Me.tpgGeneral.Controls.Add(Me.Label5)
        Me.tpgGeneral.Controls.Add(Me.Label4)
        Me.tpgGeneral.Controls.Add(Me.Label3)
        Me.tpgGeneral.Controls.Add(Me.Label1)
        Me.tpgGeneral.Controls.Add(Me.txtPendingClosureDate)
        Me.tpgGeneral.Controls.Add(Me.txtCCBEndDate)
        Me.tpgGeneral.Controls.Add(Me.txtCCBStartDate)
        Me.tpgGeneral.Controls.Add(Me.txtPostalPostCode)
        Me.tpgGeneral.Controls.Add(Me.txtPostalState)
        Me.tpgGeneral.Controls.Add(Me.txtPostalSuburb)
        Me.tpgGeneral.Controls.Add(Me.txtPostalAddress2)
        Me.tpgGeneral.Controls.Add(Me.txtPostalAddress1)
        Me.tpgGeneral.Controls.Add(Me.lblPostalSuburb)
        Me.tpgGeneral.Controls.Add(Me.lblPostalAddress2)
        Me.tpgGeneral.Controls.Add(Me.lblPostalAddress1)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorName)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorAddress1)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorAddress2)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorSuburb)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorState)
        Me.tpgGeneral.Controls.Add(Me.txtOperatorPostcode)
        Me.tpgGeneral.Controls.Add(Me.lblOperatorSuburb)
        Me.tpgGeneral.Controls.Add(Me.lblOperatorAddress1)
        Me.tpgGeneral.Controls.Add(Me.lblOperatorName)
        Me.tpgGeneral.Controls.Add(Me.lblServiceWebAddress)
        Me.tpgGeneral.Controls.Add(Me.txtServicePostcode)
        Me.tpgGeneral.Controls.Add(Me.txtServiceState)
        Me.tpgGeneral.Controls.Add(Me.txtServiceSuburb)
        Me.tpgGeneral.Controls.Add(Me.txtServiceAddress2)
        Me.tpgGeneral.Controls.Add(Me.txtServiceAddress1)
        Me.tpgGeneral.Controls.Add(Me.txtServiceName)
        Me.tpgGeneral.Controls.Add(Me.lblServiceSuburb)
        Me.tpgGeneral.Controls.Add(Me.lblServiceAddress2)
        Me.tpgGeneral.Controls.Add(Me.lblServiceAddress1)
        Me.tpgGeneral.Controls.Add(Me.lblServiceName)
        Me.tpgGeneral.Controls.Add(Me.lblCCBPendingClosureDate)
        Me.tpgGeneral.Controls.Add(Me.lblCCBApprovalStatus)
        Me.tpgGeneral.Controls.Add(Me.txtCCBApprovalStatus)
        Me.tpgGeneral.Controls.Add(Me.lblServiceType)
        Me.tpgGeneral.Controls.Add(Me.txtServiceType)
        Me.tpgGeneral.Controls.Add(Me.lblApprovalSourceSystemCode)
        Me.tpgGeneral.Controls.Add(Me.txtApprovalSourceSystemCode)
        Me.tpgGeneral.Controls.Add(Me.lblCCBStartDate)
        Me.tpgGeneral.Controls.Add(Me.lblServiceABN)
        Me.tpgGeneral.Controls.Add(Me.txtServiceABN)
        Me.tpgGeneral.Controls.Add(Me.lblServiceFaxNumber)
        Me.tpgGeneral.Controls.Add(Me.txtServiceFaxNumber)
        Me.tpgGeneral.Controls.Add(Me.lblServiceEmail)
        Me.tpgGeneral.Controls.Add(Me.txtServiceEmail)
        Me.tpgGeneral.Controls.Add(Me.lblServicePhoneNumber)
        Me.tpgGeneral.Controls.Add(Me.txtServicePhoneNumber)
        Me.tpgGeneral.Controls.Add(Me.lblOperatorAddress2)
        Me.tpgGeneral.Controls.Add(Me.txtServiceWebAddress)
        Me.tpgGeneral.Controls.Add(Me.lblCCBEndDate)
        Me.tpgGeneral.Controls.Add(Me.lblCCBApprovalID)
        Me.tpgGeneral.Controls.Add(Me.txtCCBApprovalID)
        Me.tpgGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tpgGeneral.Name = "tpgGeneral"
        Me.tpgGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgGeneral.Size = New System.Drawing.Size(773, 488)
        Me.tpgGeneral.TabIndex = 0
        Me.tpgGeneral.Text = "General"
        Me.tpgGeneral.UseVisualStyleBackColor = True
        '
        'cmbSunClose
        '
        Me.cmbSunClose.FormattingEnabled = True
        Me.cmbSunClose.Location = New System.Drawing.Point(646, 383)
        Me.cmbSunClose.Name = "cmbSunClose"
        Me.cmbSunClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbSunClose.TabIndex = 249
        '
        'cmbSatClose
        '
        Me.cmbSatClose.FormattingEnabled = True
        Me.cmbSatClose.Location = New System.Drawing.Point(646, 358)
        Me.cmbSatClose.Name = "cmbSatClose"
        Me.cmbSatClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbSatClose.TabIndex = 248
        '
        'cmbFriClose
        '
        Me.cmbFriClose.FormattingEnabled = True
        Me.cmbFriClose.Location = New System.Drawing.Point(646, 333)
        Me.cmbFriClose.Name = "cmbFriClose"
        Me.cmbFriClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbFriClose.TabIndex = 247
        '
        'cmbThuClose
        '
        Me.cmbThuClose.FormattingEnabled = True
        Me.cmbThuClose.Location = New System.Drawing.Point(646, 308)
        Me.cmbThuClose.Name = "cmbThuClose"
        Me.cmbThuClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbThuClose.TabIndex = 246
        '
        'cmbWedClose
        '
        Me.cmbWedClose.FormattingEnabled = True
        Me.cmbWedClose.Location = New System.Drawing.Point(646, 283)
        Me.cmbWedClose.Name = "cmbWedClose"
        Me.cmbWedClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbWedClose.TabIndex = 245
        '
        'cmbTueClose
        '
        Me.cmbTueClose.FormattingEnabled = True
        Me.cmbTueClose.Location = New System.Drawing.Point(646, 258)
        Me.cmbTueClose.Name = "cmbTueClose"
        Me.cmbTueClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbTueClose.TabIndex = 244
        '
        'cmbMonClose
        '
        Me.cmbMonClose.FormattingEnabled = True
        Me.cmbMonClose.Location = New System.Drawing.Point(646, 233)
        Me.cmbMonClose.Name = "cmbMonClose"
        Me.cmbMonClose.Size = New System.Drawing.Size(71, 21)
        Me.cmbMonClose.TabIndex = 243
        '
        'cmbSunOpen
        '
        Me.cmbSunOpen.FormattingEnabled = True
        Me.cmbSunOpen.Location = New System.Drawing.Point(558, 383)
        Me.cmbSunOpen.Name = "cmbSunOpen"
        Me.cmbSunOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbSunOpen.TabIndex = 242
        '
        'cmbSatOpen
        '
        Me.cmbSatOpen.FormattingEnabled = True
        Me.cmbSatOpen.Location = New System.Drawing.Point(558, 358)
        Me.cmbSatOpen.Name = "cmbSatOpen"
        Me.cmbSatOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbSatOpen.TabIndex = 241
        '
        'cmbFriOpen
        '
        Me.cmbFriOpen.FormattingEnabled = True
        Me.cmbFriOpen.Location = New System.Drawing.Point(558, 333)
        Me.cmbFriOpen.Name = "cmbFriOpen"
        Me.cmbFriOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbFriOpen.TabIndex = 240
        '
        'cmbThuOpen
        '
        Me.cmbThuOpen.FormattingEnabled = True
        Me.cmbThuOpen.Location = New System.Drawing.Point(558, 308)
        Me.cmbThuOpen.Name = "cmbThuOpen"
        Me.cmbThuOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbThuOpen.TabIndex = 239
        '
        'cmbMonOpen
        '
        Me.cmbMonOpen.FormattingEnabled = True
        Me.cmbMonOpen.Location = New System.Drawing.Point(558, 233)
        Me.cmbMonOpen.Name = "cmbMonOpen"
        Me.cmbMonOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbMonOpen.TabIndex = 236
        '
        'txtDateOfEffect
        '
        Me.txtDateOfEffect.Location = New System.Drawing.Point(185, 140)
        Me.txtDateOfEffect.Name = "txtDateOfEffect"
        Me.txtDateOfEffect.Size = New System.Drawing.Size(100, 20)
        Me.txtDateOfEffect.TabIndex = 235
        '
        'lblDoE
        '
        Me.lblDoE.AutoSize = True
        Me.lblDoE.Location = New System.Drawing.Point(10, 143)
        Me.lblDoE.Name = "lblDoE"
        Me.lblDoE.Size = New System.Drawing.Size(73, 13)
        Me.lblDoE.TabIndex = 234
        Me.lblDoE.Text = "Date of Effect"
        '
        'txtHrsPerWeek
        '
        Me.txtHrsPerWeek.Location = New System.Drawing.Point(357, 463)
        Me.txtHrsPerWeek.Name = "txtHrsPerWeek"
        Me.txtHrsPerWeek.Size = New System.Drawing.Size(100, 20)
        Me.txtHrsPerWeek.TabIndex = 233
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(263, 463)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(74, 13)
        Me.Label15.TabIndex = 232
        Me.Label15.Text = "Hrs Per Week"
        '
        'txtWeeksPerYear
        '
        Me.txtWeeksPerYear.Location = New System.Drawing.Point(185, 462)
        Me.txtWeeksPerYear.Name = "txtWeeksPerYear"
        Me.txtWeeksPerYear.Size = New System.Drawing.Size(72, 20)
        Me.txtWeeksPerYear.TabIndex = 231
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 463)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 13)
        Me.Label14.TabIndex = 230
        Me.Label14.Text = "Weeks Per Year"
        '
        'cmbOprStatusChangeReason
        '
        Me.cmbOprStatusChangeReason.FormattingEnabled = True
        Me.cmbOprStatusChangeReason.Items.AddRange(New Object() {"", "Not Operational-Financial", "Not Operational-Utilisation", "Not Operational-Other", "Planned Closure", "Unexpected Circumstance", "Under New Owner", "Restucture to Appr Operator"})
        Me.cmbOprStatusChangeReason.Location = New System.Drawing.Point(184, 435)
        Me.cmbOprStatusChangeReason.Name = "cmbOprStatusChangeReason"
        Me.cmbOprStatusChangeReason.Size = New System.Drawing.Size(272, 21)
        Me.cmbOprStatusChangeReason.TabIndex = 229
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 438)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(174, 13)
        Me.Label13.TabIndex = 228
        Me.Label13.Text = "Operational Status Change Reason"
        '
        'cmbOperationalStatus
        '
        Me.cmbOperationalStatus.FormattingEnabled = True
        Me.cmbOperationalStatus.Items.AddRange(New Object() {"Operational", "Ceased Operation", "Closed", "Temporarily Closed", "Transferred"})
        Me.cmbOperationalStatus.Location = New System.Drawing.Point(185, 408)
        Me.cmbOperationalStatus.Name = "cmbOperationalStatus"
        Me.cmbOperationalStatus.Size = New System.Drawing.Size(272, 21)
        Me.cmbOperationalStatus.TabIndex = 227
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 411)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(94, 13)
        Me.Label12.TabIndex = 226
        Me.Label12.Text = "Operational Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(502, 392)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(26, 13)
        Me.Label11.TabIndex = 223
        Me.Label11.Text = "Sun"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(502, 366)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 13)
        Me.Label10.TabIndex = 220
        Me.Label10.Text = "Sat"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(502, 340)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 13)
        Me.Label9.TabIndex = 217
        Me.Label9.Text = "Fri"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(502, 314)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(26, 13)
        Me.Label8.TabIndex = 214
        Me.Label8.Text = "Thu"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(502, 288)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 211
        Me.Label7.Text = "Wed"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(502, 262)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 13)
        Me.Label6.TabIndex = 208
        Me.Label6.Text = "Tue"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(675, 213)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 205
        Me.Label5.Text = "Close"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(576, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 204
        Me.Label4.Text = "Open"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(502, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 13)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "Day"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(502, 236)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 202
        Me.Label1.Text = "Mon"
        '
        'txtPendingClosureDate
        '
        Me.txtPendingClosureDate.Location = New System.Drawing.Point(185, 119)
        Me.txtPendingClosureDate.Name = "txtPendingClosureDate"
        Me.txtPendingClosureDate.Size = New System.Drawing.Size(100, 20)
        Me.txtPendingClosureDate.TabIndex = 201
        '
        'txtCCBEndDate
        '
        Me.txtCCBEndDate.Location = New System.Drawing.Point(185, 79)
        Me.txtCCBEndDate.Name = "txtCCBEndDate"
        Me.txtCCBEndDate.Size = New System.Drawing.Size(100, 20)
        Me.txtCCBEndDate.TabIndex = 200
        '
        'txtCCBStartDate
        '
        Me.txtCCBStartDate.Location = New System.Drawing.Point(185, 59)
        Me.txtCCBStartDate.Name = "txtCCBStartDate"
        Me.txtCCBStartDate.Size = New System.Drawing.Size(100, 20)
        Me.txtCCBStartDate.TabIndex = 199
        '
        'txtPostalPostCode
        '
        Me.txtPostalPostCode.Location = New System.Drawing.Point(403, 292)
        Me.txtPostalPostCode.Name = "txtPostalPostCode"
        Me.txtPostalPostCode.Size = New System.Drawing.Size(53, 20)
        Me.txtPostalPostCode.TabIndex = 198
        '
        'txtPostalState
        '
        Me.txtPostalState.Location = New System.Drawing.Point(345, 292)
        Me.txtPostalState.Name = "txtPostalState"
        Me.txtPostalState.Size = New System.Drawing.Size(53, 20)
        Me.txtPostalState.TabIndex = 197
        '
        'txtPostalSuburb
        '
        Me.txtPostalSuburb.Location = New System.Drawing.Point(185, 292)
        Me.txtPostalSuburb.Name = "txtPostalSuburb"
        Me.txtPostalSuburb.Size = New System.Drawing.Size(145, 20)
        Me.txtPostalSuburb.TabIndex = 196
        '
        'txtPostalAddress2
        '
        Me.txtPostalAddress2.Location = New System.Drawing.Point(185, 272)
        Me.txtPostalAddress2.Name = "txtPostalAddress2"
        Me.txtPostalAddress2.Size = New System.Drawing.Size(271, 20)
        Me.txtPostalAddress2.TabIndex = 195
        '
        'txtPostalAddress1
        '
        Me.txtPostalAddress1.Location = New System.Drawing.Point(185, 252)
        Me.txtPostalAddress1.Name = "txtPostalAddress1"
        Me.txtPostalAddress1.Size = New System.Drawing.Size(271, 20)
        Me.txtPostalAddress1.TabIndex = 194
        '
        'lblPostalSuburb
        '
        Me.lblPostalSuburb.AutoSize = True
        Me.lblPostalSuburb.Location = New System.Drawing.Point(10, 295)
        Me.lblPostalSuburb.Name = "lblPostalSuburb"
        Me.lblPostalSuburb.Size = New System.Drawing.Size(130, 13)
        Me.lblPostalSuburb.TabIndex = 193
        Me.lblPostalSuburb.Text = "Postal Suburb - State - PC"
        '
        'lblPostalAddress2
        '
        Me.lblPostalAddress2.AutoSize = True
        Me.lblPostalAddress2.Location = New System.Drawing.Point(11, 275)
        Me.lblPostalAddress2.Name = "lblPostalAddress2"
        Me.lblPostalAddress2.Size = New System.Drawing.Size(86, 13)
        Me.lblPostalAddress2.TabIndex = 192
        Me.lblPostalAddress2.Text = "Postal Address 2"
        '
        'lblPostalAddress1
        '
        Me.lblPostalAddress1.AutoSize = True
        Me.lblPostalAddress1.Location = New System.Drawing.Point(11, 255)
        Me.lblPostalAddress1.Name = "lblPostalAddress1"
        Me.lblPostalAddress1.Size = New System.Drawing.Size(86, 13)
        Me.lblPostalAddress1.TabIndex = 191
        Me.lblPostalAddress1.Text = "Postal Address 1"
        '
        'txtOperatorName
        '
        Me.txtOperatorName.Location = New System.Drawing.Point(185, 322)
        Me.txtOperatorName.Name = "txtOperatorName"
        Me.txtOperatorName.Size = New System.Drawing.Size(271, 20)
        Me.txtOperatorName.TabIndex = 190
        '
        'txtOperatorAddress1
        '
        Me.txtOperatorAddress1.Location = New System.Drawing.Point(185, 342)
        Me.txtOperatorAddress1.Name = "txtOperatorAddress1"
        Me.txtOperatorAddress1.Size = New System.Drawing.Size(271, 20)
        Me.txtOperatorAddress1.TabIndex = 189
        '
        'txtOperatorAddress2
        '
        Me.txtOperatorAddress2.Location = New System.Drawing.Point(185, 362)
        Me.txtOperatorAddress2.Name = "txtOperatorAddress2"
        Me.txtOperatorAddress2.Size = New System.Drawing.Size(271, 20)
        Me.txtOperatorAddress2.TabIndex = 188
        '
        'txtOperatorSuburb
        '
        Me.txtOperatorSuburb.Location = New System.Drawing.Point(185, 382)
        Me.txtOperatorSuburb.Name = "txtOperatorSuburb"
        Me.txtOperatorSuburb.Size = New System.Drawing.Size(145, 20)
        Me.txtOperatorSuburb.TabIndex = 187
        '
        'txtOperatorState
        '
        Me.txtOperatorState.Location = New System.Drawing.Point(345, 382)
        Me.txtOperatorState.Name = "txtOperatorState"
        Me.txtOperatorState.Size = New System.Drawing.Size(53, 20)
        Me.txtOperatorState.TabIndex = 186
        '
        'txtOperatorPostcode
        '
        Me.txtOperatorPostcode.Location = New System.Drawing.Point(404, 382)
        Me.txtOperatorPostcode.Name = "txtOperatorPostcode"
        Me.txtOperatorPostcode.Size = New System.Drawing.Size(53, 20)
        Me.txtOperatorPostcode.TabIndex = 185
        '
        'lblOperatorSuburb
        '
        Me.lblOperatorSuburb.AutoSize = True
        Me.lblOperatorSuburb.Location = New System.Drawing.Point(8, 389)
        Me.lblOperatorSuburb.Name = "lblOperatorSuburb"
        Me.lblOperatorSuburb.Size = New System.Drawing.Size(142, 13)
        Me.lblOperatorSuburb.TabIndex = 184
        Me.lblOperatorSuburb.Text = "Operator Suburb - State - PC"
        '
        'lblOperatorAddress1
        '
        Me.lblOperatorAddress1.AutoSize = True
        Me.lblOperatorAddress1.Location = New System.Drawing.Point(8, 345)
        Me.lblOperatorAddress1.Name = "lblOperatorAddress1"
        Me.lblOperatorAddress1.Size = New System.Drawing.Size(98, 13)
        Me.lblOperatorAddress1.TabIndex = 183
        Me.lblOperatorAddress1.Text = "Operator Address 1"
        '
        'lblOperatorName
        '
        Me.lblOperatorName.AutoSize = True
        Me.lblOperatorName.Location = New System.Drawing.Point(9, 323)
        Me.lblOperatorName.Name = "lblOperatorName"
        Me.lblOperatorName.Size = New System.Drawing.Size(79, 13)
        Me.lblOperatorName.TabIndex = 182
        Me.lblOperatorName.Text = "Operator Name"
        '
        'lblServiceWebAddress
        '
        Me.lblServiceWebAddress.AutoSize = True
        Me.lblServiceWebAddress.Location = New System.Drawing.Point(330, 122)
        Me.lblServiceWebAddress.Name = "lblServiceWebAddress"
        Me.lblServiceWebAddress.Size = New System.Drawing.Size(110, 13)
        Me.lblServiceWebAddress.TabIndex = 181
        Me.lblServiceWebAddress.Text = "Service Web Address"
        '
        'txtServicePostcode
        '
        Me.txtServicePostcode.Location = New System.Drawing.Point(404, 221)
        Me.txtServicePostcode.Name = "txtServicePostcode"
        Me.txtServicePostcode.Size = New System.Drawing.Size(52, 20)
        Me.txtServicePostcode.TabIndex = 180
        '
        'txtServiceState
        '
        Me.txtServiceState.Location = New System.Drawing.Point(345, 222)
        Me.txtServiceState.Name = "txtServiceState"
        Me.txtServiceState.Size = New System.Drawing.Size(53, 20)
        Me.txtServiceState.TabIndex = 179
        '
        'txtServiceSuburb
        '
        Me.txtServiceSuburb.Location = New System.Drawing.Point(185, 222)
        Me.txtServiceSuburb.Name = "txtServiceSuburb"
        Me.txtServiceSuburb.Size = New System.Drawing.Size(145, 20)
        Me.txtServiceSuburb.TabIndex = 178
        '
        'txtServiceAddress2
        '
        Me.txtServiceAddress2.Location = New System.Drawing.Point(185, 202)
        Me.txtServiceAddress2.Name = "txtServiceAddress2"
        Me.txtServiceAddress2.Size = New System.Drawing.Size(271, 20)
        Me.txtServiceAddress2.TabIndex = 177
        '
        'txtServiceAddress1
        '
        Me.txtServiceAddress1.Location = New System.Drawing.Point(185, 182)
        Me.txtServiceAddress1.Name = "txtServiceAddress1"
        Me.txtServiceAddress1.Size = New System.Drawing.Size(271, 20)
        Me.txtServiceAddress1.TabIndex = 176
        '
        'txtServiceName
        '
        Me.txtServiceName.Location = New System.Drawing.Point(465, 19)
        Me.txtServiceName.Name = "txtServiceName"
        Me.txtServiceName.Size = New System.Drawing.Size(300, 20)
        Me.txtServiceName.TabIndex = 175
        '
        'lblServiceSuburb
        '
        Me.lblServiceSuburb.AutoSize = True
        Me.lblServiceSuburb.Location = New System.Drawing.Point(11, 224)
        Me.lblServiceSuburb.Name = "lblServiceSuburb"
        Me.lblServiceSuburb.Size = New System.Drawing.Size(137, 13)
        Me.lblServiceSuburb.TabIndex = 174
        Me.lblServiceSuburb.Text = "Service Suburb - State - PC"
        '
        'lblServiceAddress2
        '
        Me.lblServiceAddress2.AutoSize = True
        Me.lblServiceAddress2.Location = New System.Drawing.Point(11, 205)
        Me.lblServiceAddress2.Name = "lblServiceAddress2"
        Me.lblServiceAddress2.Size = New System.Drawing.Size(93, 13)
        Me.lblServiceAddress2.TabIndex = 173
        Me.lblServiceAddress2.Text = "Service Address 2"
        '
        'lblServiceAddress1
        '
        Me.lblServiceAddress1.AutoSize = True
        Me.lblServiceAddress1.Location = New System.Drawing.Point(11, 185)
        Me.lblServiceAddress1.Name = "lblServiceAddress1"
        Me.lblServiceAddress1.Size = New System.Drawing.Size(93, 13)
        Me.lblServiceAddress1.TabIndex = 172
        Me.lblServiceAddress1.Text = "Service Address 1"
        '
        'lblServiceName
        '
        Me.lblServiceName.AutoSize = True
        Me.lblServiceName.Location = New System.Drawing.Point(330, 22)
        Me.lblServiceName.Name = "lblServiceName"
        Me.lblServiceName.Size = New System.Drawing.Size(74, 13)
        Me.lblServiceName.TabIndex = 171
        Me.lblServiceName.Text = "Service Name"
        '
        'lblCCBPendingClosureDate
        '
        Me.lblCCBPendingClosureDate.AutoSize = True
        Me.lblCCBPendingClosureDate.Location = New System.Drawing.Point(11, 122)
        Me.lblCCBPendingClosureDate.Name = "lblCCBPendingClosureDate"
        Me.lblCCBPendingClosureDate.Size = New System.Drawing.Size(134, 13)
        Me.lblCCBPendingClosureDate.TabIndex = 170
        Me.lblCCBPendingClosureDate.Text = "CCB Pending Closure Date"
        '
        'lblCCBApprovalStatus
        '
        Me.lblCCBApprovalStatus.AutoSize = True
        Me.lblCCBApprovalStatus.Location = New System.Drawing.Point(10, 102)
        Me.lblCCBApprovalStatus.Name = "lblCCBApprovalStatus"
        Me.lblCCBApprovalStatus.Size = New System.Drawing.Size(106, 13)
        Me.lblCCBApprovalStatus.TabIndex = 169
        Me.lblCCBApprovalStatus.Text = "CCB Approval Status"
        '
        'txtCCBApprovalStatus
        '
        Me.txtCCBApprovalStatus.Location = New System.Drawing.Point(185, 99)
        Me.txtCCBApprovalStatus.Name = "txtCCBApprovalStatus"
        Me.txtCCBApprovalStatus.Size = New System.Drawing.Size(100, 20)
        Me.txtCCBApprovalStatus.TabIndex = 168
        '
        'lblServiceType
        '
        Me.lblServiceType.AutoSize = True
        Me.lblServiceType.Location = New System.Drawing.Point(10, 42)
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Size = New System.Drawing.Size(70, 13)
        Me.lblServiceType.TabIndex = 167
        Me.lblServiceType.Text = "Service Type"
        '
        'txtServiceType
        '
        Me.txtServiceType.Location = New System.Drawing.Point(185, 39)
        Me.txtServiceType.Name = "txtServiceType"
        Me.txtServiceType.Size = New System.Drawing.Size(100, 20)
        Me.txtServiceType.TabIndex = 166
        '
        'lblApprovalSourceSystemCode
        '
        Me.lblApprovalSourceSystemCode.AutoSize = True
        Me.lblApprovalSourceSystemCode.Location = New System.Drawing.Point(502, 170)
        Me.lblApprovalSourceSystemCode.Name = "lblApprovalSourceSystemCode"
        Me.lblApprovalSourceSystemCode.Size = New System.Drawing.Size(151, 13)
        Me.lblApprovalSourceSystemCode.TabIndex = 165
        Me.lblApprovalSourceSystemCode.Text = "Approval Source System Code"
        Me.lblApprovalSourceSystemCode.Visible = False
        '
        'txtApprovalSourceSystemCode
        '
        Me.txtApprovalSourceSystemCode.Location = New System.Drawing.Point(505, 186)
        Me.txtApprovalSourceSystemCode.Name = "txtApprovalSourceSystemCode"
        Me.txtApprovalSourceSystemCode.Size = New System.Drawing.Size(168, 20)
        Me.txtApprovalSourceSystemCode.TabIndex = 164
        Me.txtApprovalSourceSystemCode.Visible = False
        '
        'lblCCBStartDate
        '
        Me.lblCCBStartDate.AutoSize = True
        Me.lblCCBStartDate.Location = New System.Drawing.Point(10, 62)
        Me.lblCCBStartDate.Name = "lblCCBStartDate"
        Me.lblCCBStartDate.Size = New System.Drawing.Size(79, 13)
        Me.lblCCBStartDate.TabIndex = 163
        Me.lblCCBStartDate.Text = "CCB Start Date"
        '
        'lblServiceABN
        '
        Me.lblServiceABN.AutoSize = True
        Me.lblServiceABN.Location = New System.Drawing.Point(330, 42)
        Me.lblServiceABN.Name = "lblServiceABN"
        Me.lblServiceABN.Size = New System.Drawing.Size(68, 13)
        Me.lblServiceABN.TabIndex = 162
        Me.lblServiceABN.Text = "Service ABN"
        '
        'txtServiceABN
        '
        Me.txtServiceABN.Location = New System.Drawing.Point(465, 39)
        Me.txtServiceABN.Name = "txtServiceABN"
        Me.txtServiceABN.Size = New System.Drawing.Size(150, 20)
        Me.txtServiceABN.TabIndex = 161
        '
        'lblServiceFaxNumber
        '
        Me.lblServiceFaxNumber.AutoSize = True
        Me.lblServiceFaxNumber.Location = New System.Drawing.Point(330, 82)
        Me.lblServiceFaxNumber.Name = "lblServiceFaxNumber"
        Me.lblServiceFaxNumber.Size = New System.Drawing.Size(103, 13)
        Me.lblServiceFaxNumber.TabIndex = 160
        Me.lblServiceFaxNumber.Text = "Service Fax Number"
        '
        'txtServiceFaxNumber
        '
        Me.txtServiceFaxNumber.Location = New System.Drawing.Point(465, 79)
        Me.txtServiceFaxNumber.Name = "txtServiceFaxNumber"
        Me.txtServiceFaxNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtServiceFaxNumber.TabIndex = 159
        '
        'lblServiceEmail
        '
        Me.lblServiceEmail.AutoSize = True
        Me.lblServiceEmail.Location = New System.Drawing.Point(330, 102)
        Me.lblServiceEmail.Name = "lblServiceEmail"
        Me.lblServiceEmail.Size = New System.Drawing.Size(71, 13)
        Me.lblServiceEmail.TabIndex = 158
        Me.lblServiceEmail.Text = "Service Email"
        '
        'txtServiceEmail
        '
        Me.txtServiceEmail.Location = New System.Drawing.Point(465, 99)
        Me.txtServiceEmail.Name = "txtServiceEmail"
        Me.txtServiceEmail.Size = New System.Drawing.Size(300, 20)
        Me.txtServiceEmail.TabIndex = 157
        '
        'lblServicePhoneNumber
        '
        Me.lblServicePhoneNumber.AutoSize = True
        Me.lblServicePhoneNumber.Location = New System.Drawing.Point(330, 62)
        Me.lblServicePhoneNumber.Name = "lblServicePhoneNumber"
        Me.lblServicePhoneNumber.Size = New System.Drawing.Size(117, 13)
        Me.lblServicePhoneNumber.TabIndex = 156
        Me.lblServicePhoneNumber.Text = "Service Phone Number"
        '
        'txtServicePhoneNumber
        '
        Me.txtServicePhoneNumber.Location = New System.Drawing.Point(465, 59)
        Me.txtServicePhoneNumber.Name = "txtServicePhoneNumber"
        Me.txtServicePhoneNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtServicePhoneNumber.TabIndex = 155
        '
        'lblOperatorAddress2
        '
        Me.lblOperatorAddress2.AutoSize = True
        Me.lblOperatorAddress2.Location = New System.Drawing.Point(9, 365)
        Me.lblOperatorAddress2.Name = "lblOperatorAddress2"
        Me.lblOperatorAddress2.Size = New System.Drawing.Size(98, 13)
        Me.lblOperatorAddress2.TabIndex = 154
        Me.lblOperatorAddress2.Text = "Operator Address 2"
        '
        'txtServiceWebAddress
        '
        Me.txtServiceWebAddress.Location = New System.Drawing.Point(465, 119)
        Me.txtServiceWebAddress.Name = "txtServiceWebAddress"
        Me.txtServiceWebAddress.Size = New System.Drawing.Size(300, 20)
        Me.txtServiceWebAddress.TabIndex = 153
        '
        'lblCCBEndDate
        '
        Me.lblCCBEndDate.AutoSize = True
        Me.lblCCBEndDate.Location = New System.Drawing.Point(10, 82)
        Me.lblCCBEndDate.Name = "lblCCBEndDate"
        Me.lblCCBEndDate.Size = New System.Drawing.Size(76, 13)
        Me.lblCCBEndDate.TabIndex = 152
        Me.lblCCBEndDate.Text = "CCB End Date"
        '
        'lblCCBApprovalID
        '
        Me.lblCCBApprovalID.AutoSize = True
        Me.lblCCBApprovalID.Location = New System.Drawing.Point(10, 19)
        Me.lblCCBApprovalID.Name = "lblCCBApprovalID"
        Me.lblCCBApprovalID.Size = New System.Drawing.Size(87, 13)
        Me.lblCCBApprovalID.TabIndex = 151
        Me.lblCCBApprovalID.Text = "CCB Approval ID"
        '
        'txtCCBApprovalID
        '
        Me.txtCCBApprovalID.Location = New System.Drawing.Point(185, 19)
        Me.txtCCBApprovalID.Name = "txtCCBApprovalID"
        Me.txtCCBApprovalID.Size = New System.Drawing.Size(100, 20)
        Me.txtCCBApprovalID.TabIndex = 150
        '
        'tpgPlaces
        '
        Me.tpgPlaces.Controls.Add(Me.GridEX1)
        Me.tpgPlaces.Location = New System.Drawing.Point(4, 22)
        Me.tpgPlaces.Name = "tpgPlaces"
        Me.tpgPlaces.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgPlaces.Size = New System.Drawing.Size(773, 488)
        Me.tpgPlaces.TabIndex = 1
        Me.tpgPlaces.Text = "Places"
        Me.tpgPlaces.UseVisualStyleBackColor = True
        '
        'GridEX1
        '
        GridEX1_DesignTimeLayout.LayoutString = resources.GetString("GridEX1_DesignTimeLayout.LayoutString")
        Me.GridEX1.DesignTimeLayout = GridEX1_DesignTimeLayout
        Me.GridEX1.Location = New System.Drawing.Point(29, 23)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(267, 360)
        Me.GridEX1.TabIndex = 0
        '
        'tpgAccreditations
        '
        Me.tpgAccreditations.Controls.Add(Me.GridEX2)
        Me.tpgAccreditations.Location = New System.Drawing.Point(4, 22)
        Me.tpgAccreditations.Name = "tpgAccreditations"
        Me.tpgAccreditations.Size = New System.Drawing.Size(773, 488)
        Me.tpgAccreditations.TabIndex = 2
        Me.tpgAccreditations.Text = "Accreditations"
        Me.tpgAccreditations.UseVisualStyleBackColor = True
        '
        'GridEX2
        '
        GridEX2_DesignTimeLayout.LayoutString = resources.GetString("GridEX2_DesignTimeLayout.LayoutString")
        Me.GridEX2.DesignTimeLayout = GridEX2_DesignTimeLayout
        Me.GridEX2.Location = New System.Drawing.Point(16, 18)
        Me.GridEX2.Name = "GridEX2"
        Me.GridEX2.Size = New System.Drawing.Size(737, 352)
        Me.GridEX2.TabIndex = 0
        '
        'tpgOperationalProfile
        '
        Me.tpgOperationalProfile.Controls.Add(Me.GridEX3)
        Me.tpgOperationalProfile.Location = New System.Drawing.Point(4, 22)
        Me.tpgOperationalProfile.Name = "tpgOperationalProfile"
        Me.tpgOperationalProfile.Size = New System.Drawing.Size(773, 488)
        Me.tpgOperationalProfile.TabIndex = 3
        Me.tpgOperationalProfile.Text = "Operational Profile"
        Me.tpgOperationalProfile.UseVisualStyleBackColor = True
        '
        'GridEX3
        '
        GridEX3_DesignTimeLayout.LayoutString = resources.GetString("GridEX3_DesignTimeLayout.LayoutString")
        Me.GridEX3.DesignTimeLayout = GridEX3_DesignTimeLayout
        Me.GridEX3.Location = New System.Drawing.Point(16, 20)
        Me.GridEX3.Name = "GridEX3"
        Me.GridEX3.Size = New System.Drawing.Size(737, 388)
        Me.GridEX3.TabIndex = 0
        '
        'cmbWedOpen
        '
        Me.cmbWedOpen.FormattingEnabled = True
        Me.cmbWedOpen.Location = New System.Drawing.Point(558, 284)
        Me.cmbWedOpen.Name = "cmbWedOpen"
        Me.cmbWedOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbWedOpen.TabIndex = 250
        '
        'cmbTueOpen
        '
        Me.cmbTueOpen.FormattingEnabled = True
        Me.cmbTueOpen.Location = New System.Drawing.Point(558, 259)
        Me.cmbTueOpen.Name = "cmbTueOpen"
        Me.cmbTueOpen.Size = New System.Drawing.Size(71, 21)
        Me.cmbTueOpen.TabIndex = 251
        '
        'frmCCMSApprovalCentre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 703)
        Me.Controls.Add(Me.tabCCMSCentreDetails)
        Me.Controls.Add(Me.lblTOC_top)
        Me.Controls.Add(Me.lblCurrentlyLogedOnAs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.butLoadFromDB)
        Me.Controls.Add(Me.txtCCBApprovalID_Top)
        Me.Controls.Add(Me.cmbTypeOfCare)
        Me.Controls.Add(Me.butQuery)
        Me.Controls.Add(Me.lblTypeOfCare)
        Me.Controls.Add(Me.butUpdateCCMS)
        Me.Controls.Add(Me.butSave)
        Me.Name = "frmCCMSApprovalCentre"
        Me.Text = "Centre Details for CCMS Approval "
        Me.tabCCMSCentreDetails.ResumeLayout(False)
        Me.tpgGeneral.ResumeLayout(False)
        Me.tpgGeneral.PerformLayout()
        Me.tpgPlaces.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgAccreditations.ResumeLayout(False)
        CType(Me.GridEX2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgOperationalProfile.ResumeLayout(False)
        CType(Me.GridEX3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents butSave As System.Windows.Forms.Button
    Friend WithEvents butUpdateCCMS As System.Windows.Forms.Button
    Friend WithEvents butQuery As System.Windows.Forms.Button
    Friend WithEvents lblTOC_top As System.Windows.Forms.Label
    Friend WithEvents lblCurrentlyLogedOnAs As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCCBApprovalID_Top As System.Windows.Forms.TextBox
    Friend WithEvents cmbTypeOfCare As System.Windows.Forms.ComboBox
    Friend WithEvents lblTypeOfCare As System.Windows.Forms.Label
    Friend WithEvents butLoadFromDB As System.Windows.Forms.Button
    Friend WithEvents tabCCMSCentreDetails As System.Windows.Forms.TabControl
    Friend WithEvents tpgGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tpgPlaces As System.Windows.Forms.TabPage
    Friend WithEvents tpgAccreditations As System.Windows.Forms.TabPage
    Friend WithEvents tpgOperationalProfile As System.Windows.Forms.TabPage
    Friend WithEvents txtPendingClosureDate As System.Windows.Forms.TextBox
    Friend WithEvents txtCCBEndDate As System.Windows.Forms.TextBox
    Friend WithEvents txtCCBStartDate As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalPostCode As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalState As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalSuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPostalAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPostalSuburb As System.Windows.Forms.Label
    Friend WithEvents lblPostalAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblPostalAddress1 As System.Windows.Forms.Label
    Friend WithEvents txtOperatorName As System.Windows.Forms.TextBox
    Friend WithEvents txtOperatorAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperatorAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtOperatorSuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtOperatorState As System.Windows.Forms.TextBox
    Friend WithEvents txtOperatorPostcode As System.Windows.Forms.TextBox
    Friend WithEvents lblOperatorSuburb As System.Windows.Forms.Label
    Friend WithEvents lblOperatorAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblOperatorName As System.Windows.Forms.Label
    Friend WithEvents lblServiceWebAddress As System.Windows.Forms.Label
    Friend WithEvents txtServicePostcode As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceState As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceSuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtServiceName As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceSuburb As System.Windows.Forms.Label
    Friend WithEvents lblServiceAddress2 As System.Windows.Forms.Label
    Friend WithEvents lblServiceAddress1 As System.Windows.Forms.Label
    Friend WithEvents lblServiceName As System.Windows.Forms.Label
    Friend WithEvents lblCCBPendingClosureDate As System.Windows.Forms.Label
    Friend WithEvents lblCCBApprovalStatus As System.Windows.Forms.Label
    Friend WithEvents txtCCBApprovalStatus As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceType As System.Windows.Forms.Label
    Friend WithEvents txtServiceType As System.Windows.Forms.TextBox
    Friend WithEvents lblApprovalSourceSystemCode As System.Windows.Forms.Label
    Friend WithEvents txtApprovalSourceSystemCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCCBStartDate As System.Windows.Forms.Label
    Friend WithEvents lblServiceABN As System.Windows.Forms.Label
    Friend WithEvents txtServiceABN As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceFaxNumber As System.Windows.Forms.Label
    Friend WithEvents txtServiceFaxNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblServiceEmail As System.Windows.Forms.Label
    Friend WithEvents txtServiceEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblServicePhoneNumber As System.Windows.Forms.Label
    Friend WithEvents txtServicePhoneNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblOperatorAddress2 As System.Windows.Forms.Label
    Friend WithEvents txtServiceWebAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCCBEndDate As System.Windows.Forms.Label
    Friend WithEvents lblCCBApprovalID As System.Windows.Forms.Label
    Friend WithEvents txtCCBApprovalID As System.Windows.Forms.TextBox
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX2 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridEX3 As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbOperationalStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmbOprStatusChangeReason As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtWeeksPerYear As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtHrsPerWeek As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtDateOfEffect As System.Windows.Forms.TextBox
    Friend WithEvents lblDoE As System.Windows.Forms.Label
    Friend WithEvents cmbMonOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSunOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSatOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFriOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbThuOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSunClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSatClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFriClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbThuClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWedClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTueClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMonClose As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWedOpen As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTueOpen As System.Windows.Forms.ComboBox
End Class
