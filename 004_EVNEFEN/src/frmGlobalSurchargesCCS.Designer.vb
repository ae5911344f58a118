<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGlobalSurchargesCCS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGlobalSurchargesCCS))
        Me.lblTotalSurchargeAmount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.butSelectAllFamilies = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtStep1Desc = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStep4 = New System.Windows.Forms.Label()
        Me.lblStep1 = New System.Windows.Forms.Label()
        Me.butAllocate = New System.Windows.Forms.Button()
        Me.txtSurchargeAmount = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butSelectAllChildren = New System.Windows.Forms.Button()
        Me.butRefreshGrid = New System.Windows.Forms.Button()
        Me.grdDisplay = New Janus.Windows.GridEX.GridEX()
        Me.cmbDate = New System.Windows.Forms.ComboBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.txtWeekNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkFriday = New System.Windows.Forms.CheckBox()
        Me.chkThursday = New System.Windows.Forms.CheckBox()
        Me.chkWednesday = New System.Windows.Forms.CheckBox()
        Me.chkTuesday = New System.Windows.Forms.CheckBox()
        Me.chkMonday = New System.Windows.Forms.CheckBox()
        Me.lblSurcharge = New System.Windows.Forms.Label()
        Me.cmbSurcharge = New System.Windows.Forms.ComboBox()
        Me.lbClasses = New System.Windows.Forms.ListBox()
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTotalSurchargeAmount
        '
        Me.lblTotalSurchargeAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalSurchargeAmount.AutoSize = True
        Me.lblTotalSurchargeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSurchargeAmount.Location = New System.Drawing.Point(802, 498)
        Me.lblTotalSurchargeAmount.Name = "lblTotalSurchargeAmount"
        Me.lblTotalSurchargeAmount.Size = New System.Drawing.Size(14, 15)
        Me.lblTotalSurchargeAmount.TabIndex = 120
        Me.lblTotalSurchargeAmount.Text = "$"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(720, 498)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 15)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "Total Amount"
        '
        'butSelectAllFamilies
        '
        Me.butSelectAllFamilies.Location = New System.Drawing.Point(532, 51)
        Me.butSelectAllFamilies.Name = "butSelectAllFamilies"
        Me.butSelectAllFamilies.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllFamilies.TabIndex = 118
        Me.butSelectAllFamilies.Text = "All Families"
        Me.butSelectAllFamilies.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(11, 327)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(207, 23)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Enter Surcharge Details"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(730, 11)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(257, 30)
        Me.Button2.TabIndex = 114
        Me.Button2.Text = "Skip 1 and 2 (Display All Children)"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(416, 34)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 27)
        Me.Label8.TabIndex = 113
        Me.Label8.Text = "Display Children and make final selection."
        '
        'txtStep1Desc
        '
        Me.txtStep1Desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStep1Desc.Location = New System.Drawing.Point(14, 31)
        Me.txtStep1Desc.Name = "txtStep1Desc"
        Me.txtStep1Desc.Size = New System.Drawing.Size(273, 27)
        Me.txtStep1Desc.TabIndex = 112
        Me.txtStep1Desc.Text = "Select the Children by Class and Days Booked. "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 307)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 20)
        Me.Label7.TabIndex = 111
        Me.Label7.Text = "Step 3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(415, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 20)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Step 2"
        '
        'lblStep4
        '
        Me.lblStep4.AutoSize = True
        Me.lblStep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep4.Location = New System.Drawing.Point(10, 454)
        Me.lblStep4.Name = "lblStep4"
        Me.lblStep4.Size = New System.Drawing.Size(62, 20)
        Me.lblStep4.TabIndex = 109
        Me.lblStep4.Text = "Step 4"
        '
        'lblStep1
        '
        Me.lblStep1.AutoSize = True
        Me.lblStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Location = New System.Drawing.Point(14, 7)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(62, 20)
        Me.lblStep1.TabIndex = 108
        Me.lblStep1.Text = "Step 1"
        '
        'butAllocate
        '
        Me.butAllocate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAllocate.Location = New System.Drawing.Point(10, 487)
        Me.butAllocate.Name = "butAllocate"
        Me.butAllocate.Size = New System.Drawing.Size(200, 36)
        Me.butAllocate.TabIndex = 107
        Me.butAllocate.Text = "Allocate Surcharge"
        Me.butAllocate.UseVisualStyleBackColor = True
        '
        'txtSurchargeAmount
        '
        Me.txtSurchargeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurchargeAmount.Location = New System.Drawing.Point(139, 403)
        Me.txtSurchargeAmount.Name = "txtSurchargeAmount"
        Me.txtSurchargeAmount.Size = New System.Drawing.Size(53, 21)
        Me.txtSurchargeAmount.TabIndex = 106
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(11, 406)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Surcharge Amount:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 356)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 15)
        Me.Label1.TabIndex = 104
        Me.Label1.Text = "Enter Surcharge on:"
        '
        'butSelectAllChildren
        '
        Me.butSelectAllChildren.Location = New System.Drawing.Point(532, 77)
        Me.butSelectAllChildren.Name = "butSelectAllChildren"
        Me.butSelectAllChildren.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAllChildren.TabIndex = 103
        Me.butSelectAllChildren.Text = "All Children"
        Me.butSelectAllChildren.UseVisualStyleBackColor = True
        '
        'butRefreshGrid
        '
        Me.butRefreshGrid.Location = New System.Drawing.Point(419, 74)
        Me.butRefreshGrid.Name = "butRefreshGrid"
        Me.butRefreshGrid.Size = New System.Drawing.Size(75, 23)
        Me.butRefreshGrid.TabIndex = 102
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
        Me.grdDisplay.Location = New System.Drawing.Point(419, 103)
        Me.grdDisplay.Name = "grdDisplay"
        Me.grdDisplay.Size = New System.Drawing.Size(624, 384)
        Me.grdDisplay.TabIndex = 101
        '
        'cmbDate
        '
        Me.cmbDate.FormattingEnabled = True
        Me.cmbDate.Location = New System.Drawing.Point(139, 354)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.Size = New System.Drawing.Size(80, 21)
        Me.cmbDate.TabIndex = 100
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(14, 73)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(79, 23)
        Me.butSelectAll.TabIndex = 99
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
        Me.lblWeekEndingDate.TabIndex = 98
        Me.lblWeekEndingDate.Text = "Date Range"
        '
        'txtWeekNo
        '
        Me.txtWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeekNo.Location = New System.Drawing.Point(333, 110)
        Me.txtWeekNo.Name = "txtWeekNo"
        Me.txtWeekNo.Size = New System.Drawing.Size(47, 21)
        Me.txtWeekNo.TabIndex = 97
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(262, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 96
        Me.Label2.Text = "Week No"
        '
        'chkFriday
        '
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Checked = True
        Me.chkFriday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFriday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFriday.Location = New System.Drawing.Point(262, 217)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(118, 20)
        Me.chkFriday.TabIndex = 95
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Checked = True
        Me.chkThursday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkThursday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThursday.Location = New System.Drawing.Point(262, 197)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(118, 20)
        Me.chkThursday.TabIndex = 94
        Me.chkThursday.Text = "Thursday"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Checked = True
        Me.chkWednesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWednesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWednesday.Location = New System.Drawing.Point(262, 177)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(118, 20)
        Me.chkWednesday.TabIndex = 93
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Checked = True
        Me.chkTuesday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTuesday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTuesday.Location = New System.Drawing.Point(262, 157)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(118, 20)
        Me.chkTuesday.TabIndex = 92
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Checked = True
        Me.chkMonday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonday.Location = New System.Drawing.Point(262, 137)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(118, 20)
        Me.chkMonday.TabIndex = 91
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'lblSurcharge
        '
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.Location = New System.Drawing.Point(11, 380)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(67, 15)
        Me.lblSurcharge.TabIndex = 90
        Me.lblSurcharge.Text = "Surcharge:"
        '
        'cmbSurcharge
        '
        Me.cmbSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSurcharge.FormattingEnabled = True
        Me.cmbSurcharge.Location = New System.Drawing.Point(139, 377)
        Me.cmbSurcharge.Name = "cmbSurcharge"
        Me.cmbSurcharge.Size = New System.Drawing.Size(200, 23)
        Me.cmbSurcharge.TabIndex = 89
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
        Me.lbClasses.TabIndex = 88
        '
        'frmGlobalSurchargesCCS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1052, 530)
        Me.Controls.Add(Me.lblTotalSurchargeAmount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.butSelectAllFamilies)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtStep1Desc)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblStep4)
        Me.Controls.Add(Me.lblStep1)
        Me.Controls.Add(Me.butAllocate)
        Me.Controls.Add(Me.txtSurchargeAmount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.butSelectAllChildren)
        Me.Controls.Add(Me.butRefreshGrid)
        Me.Controls.Add(Me.grdDisplay)
        Me.Controls.Add(Me.cmbDate)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.txtWeekNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkFriday)
        Me.Controls.Add(Me.chkThursday)
        Me.Controls.Add(Me.chkWednesday)
        Me.Controls.Add(Me.chkTuesday)
        Me.Controls.Add(Me.chkMonday)
        Me.Controls.Add(Me.lblSurcharge)
        Me.Controls.Add(Me.cmbSurcharge)
        Me.Controls.Add(Me.lbClasses)
        Me.Name = "frmGlobalSurchargesCCS"
        Me.Text = "Global Surcharges CCS"
        CType(Me.grdDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblTotalSurchargeAmount As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents butSelectAllFamilies As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtStep1Desc As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblStep4 As System.Windows.Forms.Label
    Friend WithEvents lblStep1 As System.Windows.Forms.Label
    Friend WithEvents butAllocate As System.Windows.Forms.Button
    Friend WithEvents txtSurchargeAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents butSelectAllChildren As System.Windows.Forms.Button
    Friend WithEvents butRefreshGrid As System.Windows.Forms.Button
    Friend WithEvents grdDisplay As Janus.Windows.GridEX.GridEX
    Friend WithEvents cmbDate As System.Windows.Forms.ComboBox
    Friend WithEvents butSelectAll As System.Windows.Forms.Button
    Friend WithEvents lblWeekEndingDate As System.Windows.Forms.Label
    Friend WithEvents txtWeekNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents lblSurcharge As System.Windows.Forms.Label
    Friend WithEvents cmbSurcharge As System.Windows.Forms.ComboBox
    Friend WithEvents lbClasses As System.Windows.Forms.ListBox

End Class
