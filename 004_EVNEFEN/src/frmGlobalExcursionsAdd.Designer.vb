<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalExcursionsAdd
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
        Dim grdDisplay_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalExcursionsAdd))
        Me.lblTotalSurchargeAmount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.butSelectAllFamilies = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtStep1Desc = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStep4 = New System.Windows.Forms.Label()
        Me.lblStep1 = New System.Windows.Forms.Label()
        Me.butAllocate = New System.Windows.Forms.Button()
        Me.txtExcursionAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butSelectAllChildren = New System.Windows.Forms.Button()
        Me.butRefreshGrid = New System.Windows.Forms.Button()
        Me.grdDisplay = New Janus.Windows.GridEX.GridEX()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblSurcharge = New System.Windows.Forms.Label()
        Me.cmbExcursion = New System.Windows.Forms.ComboBox()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        Me.RadioButtonMonday = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTuesday = New System.Windows.Forms.RadioButton()
        Me.RadioButtonWednesday = New System.Windows.Forms.RadioButton()
        Me.RadioButtonThursday = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFriday = New System.Windows.Forms.RadioButton()
        Me.lblMonday = New System.Windows.Forms.Label()
        Me.lblTuesday = New System.Windows.Forms.Label()
        Me.lblWednesday = New System.Windows.Forms.Label()
        Me.lblThursday = New System.Windows.Forms.Label()
        Me.lblFriday = New System.Windows.Forms.Label()
        Me.lblMondayDate = New System.Windows.Forms.Label()
        Me.lblTuesdayDate = New System.Windows.Forms.Label()
        Me.lblWednesdayDate = New System.Windows.Forms.Label()
        Me.lblThursdayDate = New System.Windows.Forms.Label()
        Me.lblFridayDate = New System.Windows.Forms.Label()
        Me.txtExcursionDate = New System.Windows.Forms.TextBox()
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTotalSurchargeAmount
        '
        Me.lblTotalSurchargeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalSurchargeAmount.AutoSize = True
        Me.lblTotalSurchargeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSurchargeAmount.Location = New System.Drawing.Point(804, 499)
        Me.lblTotalSurchargeAmount.Name = "lblTotalSurchargeAmount"
        Me.lblTotalSurchargeAmount.Size = New System.Drawing.Size(14, 15)
        Me.lblTotalSurchargeAmount.TabIndex = 151
        Me.lblTotalSurchargeAmount.Text = "$"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(722, 499)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 150
        Me.Label4.Text = "Total Amount"
        '
        'butSelectAllFamilies
        '
        Me.butSelectAllFamilies.Location = New System.Drawing.Point(532, 51)
        Me.butSelectAllFamilies.Name = "butSelectAllFamilies"
        Me.butSelectAllFamilies.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllFamilies.TabIndex = 149
        Me.butSelectAllFamilies.Text = "All Families"
        Me.butSelectAllFamilies.UseVisualStyleBackColor = True
        Me.butSelectAllFamilies.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 327)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 23)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "Enter Excursion Details"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(432, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 27)
        Me.Label8.TabIndex = 146
        Me.Label8.Text = "Display Children and make final selection."
        '
        'txtStep1Desc
        '
        Me.txtStep1Desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStep1Desc.Location = New System.Drawing.Point(14, 31)
        Me.txtStep1Desc.Name = "txtStep1Desc"
        Me.txtStep1Desc.Size = New System.Drawing.Size(273, 27)
        Me.txtStep1Desc.TabIndex = 145
        Me.txtStep1Desc.Text = "Select the Children by Class and Days Booked. "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 307)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 20)
        Me.Label7.TabIndex = 144
        Me.Label7.Text = "Step 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(431, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 20)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Step 2"
        '
        'lblStep4
        '
        Me.lblStep4.AutoSize = True
        Me.lblStep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep4.Location = New System.Drawing.Point(10, 454)
        Me.lblStep4.Name = "lblStep4"
        Me.lblStep4.Size = New System.Drawing.Size(62, 20)
        Me.lblStep4.TabIndex = 142
        Me.lblStep4.Text = "Step 4"
        '
        'lblStep1
        '
        Me.lblStep1.AutoSize = True
        Me.lblStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Location = New System.Drawing.Point(14, 7)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(62, 20)
        Me.lblStep1.TabIndex = 141
        Me.lblStep1.Text = "Step 1"
        '
        'butAllocate
        '
        Me.butAllocate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAllocate.Location = New System.Drawing.Point(10, 487)
        Me.butAllocate.Name = "butAllocate"
        Me.butAllocate.Size = New System.Drawing.Size(200, 36)
        Me.butAllocate.TabIndex = 140
        Me.butAllocate.Text = "Allocate Excursion"
        Me.butAllocate.UseVisualStyleBackColor = True
        '
        'txtExcursionAmount
        '
        Me.txtExcursionAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExcursionAmount.Location = New System.Drawing.Point(139, 403)
        Me.txtExcursionAmount.Name = "txtExcursionAmount"
        Me.txtExcursionAmount.Size = New System.Drawing.Size(53, 21)
        Me.txtExcursionAmount.TabIndex = 139
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 406)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 15)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "Excursion Amount:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 15)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "Enter Excursion on:"
        '
        'butSelectAllChildren
        '
        Me.butSelectAllChildren.Location = New System.Drawing.Point(532, 77)
        Me.butSelectAllChildren.Name = "butSelectAllChildren"
        Me.butSelectAllChildren.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllChildren.TabIndex = 136
        Me.butSelectAllChildren.Text = "All Children"
        Me.butSelectAllChildren.UseVisualStyleBackColor = True
        '
        'butRefreshGrid
        '
        Me.butRefreshGrid.Location = New System.Drawing.Point(435, 73)
        Me.butRefreshGrid.Name = "butRefreshGrid"
        Me.butRefreshGrid.Size = New System.Drawing.Size(75, 23)
        Me.butRefreshGrid.TabIndex = 135
        Me.butRefreshGrid.Text = "Refresh "
        Me.butRefreshGrid.UseVisualStyleBackColor = True
        '
        'grdDisplay
        '
        Me.grdDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdDisplay.BoundMode = Janus.Windows.GridEX.BoundMode.Unbound
        grdDisplay_DesignTimeLayout.LayoutString = resources.GetString("grdDisplay_DesignTimeLayout.LayoutString")
        Me.grdDisplay.DesignTimeLayout = grdDisplay_DesignTimeLayout
        Me.grdDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdDisplay.GroupByBoxVisible = False
        Me.grdDisplay.Location = New System.Drawing.Point(435, 103)
        Me.grdDisplay.Name = "grdDisplay"
        Me.grdDisplay.Size = New System.Drawing.Size(610, 385)
        Me.grdDisplay.TabIndex = 134
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(14, 73)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(79, 23)
        Me.butSelectAll.TabIndex = 132
        Me.butSelectAll.Text = "All Classes"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.AutoSize = True
        Me.lblWeekEndingDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(262, 81)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(73, 15)
        Me.lblWeekEndingDate.TabIndex = 131
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeekNo.Location = New System.Drawing.Point(325, 110)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(47, 21)
        Me.txtWeekNo.TabIndex = 130
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(258, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 129
        Me.Label2.Text = "Week No"
        '
        'lblSurcharge
        '
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.Location = New System.Drawing.Point(11, 380)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(64, 15)
        Me.lblSurcharge.TabIndex = 123
        Me.lblSurcharge.Text = "Excursion:"
        '
        'cmbExcursion
        '
        Me.cmbExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExcursion.FormattingEnabled = True
        Me.cmbExcursion.Location = New System.Drawing.Point(139, 377)
        Me.cmbExcursion.Name = "cmbExcursion"
        Me.cmbExcursion.Size = New System.Drawing.Size(200, 23)
        Me.cmbExcursion.TabIndex = 122
        '
        'lbClasses
        '
        Me.lbClasses.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.ItemHeight = 15
        Me.lbClasses.Location = New System.Drawing.Point(14, 102)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lbClasses.Size = New System.Drawing.Size(240, 199)
        Me.lbClasses.TabIndex = 121
        '
        'RadioButtonMonday
        '
        Me.RadioButtonMonday.AutoSize = True
        Me.RadioButtonMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonMonday.Location = New System.Drawing.Point(330, 137)
        Me.RadioButtonMonday.Name = "RadioButtonMonday"
        Me.RadioButtonMonday.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonMonday.TabIndex = 152
        Me.RadioButtonMonday.TabStop = True
        Me.RadioButtonMonday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonMonday.UseVisualStyleBackColor = True
        '
        'RadioButtonTuesday
        '
        Me.RadioButtonTuesday.AutoSize = True
        Me.RadioButtonTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonTuesday.Location = New System.Drawing.Point(330, 156)
        Me.RadioButtonTuesday.Name = "RadioButtonTuesday"
        Me.RadioButtonTuesday.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonTuesday.TabIndex = 153
        Me.RadioButtonTuesday.TabStop = True
        Me.RadioButtonTuesday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonTuesday.UseVisualStyleBackColor = True
        '
        'RadioButtonWednesday
        '
        Me.RadioButtonWednesday.AutoSize = True
        Me.RadioButtonWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonWednesday.Location = New System.Drawing.Point(330, 175)
        Me.RadioButtonWednesday.Name = "RadioButtonWednesday"
        Me.RadioButtonWednesday.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonWednesday.TabIndex = 154
        Me.RadioButtonWednesday.TabStop = True
        Me.RadioButtonWednesday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonWednesday.UseVisualStyleBackColor = True
        '
        'RadioButtonThursday
        '
        Me.RadioButtonThursday.AutoSize = True
        Me.RadioButtonThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonThursday.Location = New System.Drawing.Point(330, 194)
        Me.RadioButtonThursday.Name = "RadioButtonThursday"
        Me.RadioButtonThursday.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonThursday.TabIndex = 155
        Me.RadioButtonThursday.TabStop = True
        Me.RadioButtonThursday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonThursday.UseVisualStyleBackColor = True
        '
        'RadioButtonFriday
        '
        Me.RadioButtonFriday.AutoSize = True
        Me.RadioButtonFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButtonFriday.Location = New System.Drawing.Point(330, 213)
        Me.RadioButtonFriday.Name = "RadioButtonFriday"
        Me.RadioButtonFriday.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonFriday.TabIndex = 156
        Me.RadioButtonFriday.TabStop = True
        Me.RadioButtonFriday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RadioButtonFriday.UseVisualStyleBackColor = True
        '
        'lblMonday
        '
        Me.lblMonday.AutoSize = True
        Me.lblMonday.Location = New System.Drawing.Point(260, 137)
        Me.lblMonday.Name = "lblMonday"
        Me.lblMonday.Size = New System.Drawing.Size(45, 13)
        Me.lblMonday.TabIndex = 157
        Me.lblMonday.Text = "Monday"
        '
        'lblTuesday
        '
        Me.lblTuesday.AutoSize = True
        Me.lblTuesday.Location = New System.Drawing.Point(262, 156)
        Me.lblTuesday.Name = "lblTuesday"
        Me.lblTuesday.Size = New System.Drawing.Size(48, 13)
        Me.lblTuesday.TabIndex = 158
        Me.lblTuesday.Text = "Tuesday"
        '
        'lblWednesday
        '
        Me.lblWednesday.AutoSize = True
        Me.lblWednesday.Location = New System.Drawing.Point(260, 175)
        Me.lblWednesday.Name = "lblWednesday"
        Me.lblWednesday.Size = New System.Drawing.Size(64, 13)
        Me.lblWednesday.TabIndex = 159
        Me.lblWednesday.Text = "Wednesday"
        '
        'lblThursday
        '
        Me.lblThursday.AutoSize = True
        Me.lblThursday.Location = New System.Drawing.Point(260, 194)
        Me.lblThursday.Name = "lblThursday"
        Me.lblThursday.Size = New System.Drawing.Size(51, 13)
        Me.lblThursday.TabIndex = 160
        Me.lblThursday.Text = "Thursday"
        '
        'lblFriday
        '
        Me.lblFriday.AutoSize = True
        Me.lblFriday.Location = New System.Drawing.Point(260, 213)
        Me.lblFriday.Name = "lblFriday"
        Me.lblFriday.Size = New System.Drawing.Size(35, 13)
        Me.lblFriday.TabIndex = 161
        Me.lblFriday.Text = "Friday"
        '
        'lblMondayDate
        '
        Me.lblMondayDate.AutoSize = True
        Me.lblMondayDate.Location = New System.Drawing.Point(355, 137)
        Me.lblMondayDate.Name = "lblMondayDate"
        Me.lblMondayDate.Size = New System.Drawing.Size(30, 13)
        Me.lblMondayDate.TabIndex = 162
        Me.lblMondayDate.Text = "Date"
        '
        'lblTuesdayDate
        '
        Me.lblTuesdayDate.AutoSize = True
        Me.lblTuesdayDate.Location = New System.Drawing.Point(355, 156)
        Me.lblTuesdayDate.Name = "lblTuesdayDate"
        Me.lblTuesdayDate.Size = New System.Drawing.Size(30, 13)
        Me.lblTuesdayDate.TabIndex = 163
        Me.lblTuesdayDate.Text = "Date"
        '
        'lblWednesdayDate
        '
        Me.lblWednesdayDate.AutoSize = True
        Me.lblWednesdayDate.Location = New System.Drawing.Point(355, 175)
        Me.lblWednesdayDate.Name = "lblWednesdayDate"
        Me.lblWednesdayDate.Size = New System.Drawing.Size(30, 13)
        Me.lblWednesdayDate.TabIndex = 164
        Me.lblWednesdayDate.Text = "Date"
        '
        'lblThursdayDate
        '
        Me.lblThursdayDate.AutoSize = True
        Me.lblThursdayDate.Location = New System.Drawing.Point(355, 194)
        Me.lblThursdayDate.Name = "lblThursdayDate"
        Me.lblThursdayDate.Size = New System.Drawing.Size(30, 13)
        Me.lblThursdayDate.TabIndex = 165
        Me.lblThursdayDate.Text = "Date"
        '
        'lblFridayDate
        '
        Me.lblFridayDate.AutoSize = True
        Me.lblFridayDate.Location = New System.Drawing.Point(355, 213)
        Me.lblFridayDate.Name = "lblFridayDate"
        Me.lblFridayDate.Size = New System.Drawing.Size(30, 13)
        Me.lblFridayDate.TabIndex = 166
        Me.lblFridayDate.Text = "Date"
        '
        'txtExcursionDate
        '
        Me.txtExcursionDate.Enabled = False
        Me.txtExcursionDate.Location = New System.Drawing.Point(139, 356)
        Me.txtExcursionDate.Name = "txtExcursionDate"
        Me.txtExcursionDate.Size = New System.Drawing.Size(100, 20)
        Me.txtExcursionDate.TabIndex = 167
        '
        'frmGlobalExcursionsAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1054, 531)
        Me.Controls.Add(Me.txtExcursionDate)
        Me.Controls.Add(Me.lblFridayDate)
        Me.Controls.Add(Me.lblThursdayDate)
        Me.Controls.Add(Me.lblWednesdayDate)
        Me.Controls.Add(Me.lblTuesdayDate)
        Me.Controls.Add(Me.lblMondayDate)
        Me.Controls.Add(Me.lblFriday)
        Me.Controls.Add(Me.lblThursday)
        Me.Controls.Add(Me.lblWednesday)
        Me.Controls.Add(Me.lblTuesday)
        Me.Controls.Add(Me.lblMonday)
        Me.Controls.Add(Me.RadioButtonFriday)
        Me.Controls.Add(Me.RadioButtonThursday)
        Me.Controls.Add(Me.RadioButtonWednesday)
        Me.Controls.Add(Me.RadioButtonTuesday)
        Me.Controls.Add(Me.RadioButtonMonday)
        Me.Controls.Add(Me.lblTotalSurchargeAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.butSelectAllFamilies)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtStep1Desc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblStep4)
        Me.Controls.Add(Me.lblStep1)
        Me.Controls.Add(Me.butAllocate)
        Me.Controls.Add(Me.txtExcursionAmount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.butSelectAllChildren)
        Me.Controls.Add(Me.butRefreshGrid)
        Me.Controls.Add(Me.grdDisplay)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblSurcharge)
        Me.Controls.Add(Me.cmbExcursion)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "frmGlobalExcursionsAdd"
        Me.Text = "Global Excursions Add"
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTotalSurchargeAmount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents butSelectAllFamilies As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtStep1Desc As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStep4 As System.Windows.Forms.Label
    Friend WithEvents lblStep1 As System.Windows.Forms.Label
    Friend WithEvents butAllocate As System.Windows.Forms.Button
    Friend WithEvents txtExcursionAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butSelectAllChildren As System.Windows.Forms.Button
    Friend WithEvents butRefreshGrid As System.Windows.Forms.Button
    Friend WithEvents grdDisplay As Janus.Windows.GridEX.GridEX
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblSurcharge As System.Windows.Forms.Label
    Friend WithEvents cmbExcursion As System.Windows.Forms.ComboBox
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox
    Friend WithEvents RadioButtonMonday As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTuesday As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonWednesday As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonFriday As System.Windows.Forms.RadioButton
    Friend WithEvents lblMonday As System.Windows.Forms.Label
    Friend WithEvents lblTuesday As System.Windows.Forms.Label
    Friend WithEvents lblWednesday As System.Windows.Forms.Label
    Friend WithEvents lblThursday As System.Windows.Forms.Label
    Friend WithEvents lblFriday As System.Windows.Forms.Label
    Private WithEvents RadioButtonThursday As System.Windows.Forms.RadioButton
    Friend WithEvents lblMondayDate As System.Windows.Forms.Label
    Friend WithEvents lblTuesdayDate As System.Windows.Forms.Label
    Friend WithEvents lblWednesdayDate As System.Windows.Forms.Label
    Friend WithEvents lblThursdayDate As System.Windows.Forms.Label
    Friend WithEvents lblFridayDate As System.Windows.Forms.Label
    Friend WithEvents txtExcursionDate As System.Windows.Forms.TextBox
End Class
