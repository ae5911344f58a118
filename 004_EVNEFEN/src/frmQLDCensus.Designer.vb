<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQLDCensus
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
        Dim gdxEnrolled_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQLDCensus))
        Dim gdxAttendance_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gdxVacancies_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim gdxChildrensDetails_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.lblPhysicalSetting = New System.Windows.Forms.Label()
        Me.lblManagementType = New System.Windows.Forms.Label()
        Me.lblPrimaryServiceType = New System.Windows.Forms.Label()
        Me.lblServiceDetails = New System.Windows.Forms.Label()
        Me.cmbContactPerson = New System.Windows.Forms.ComboBox()
        Me.cmbPrimaryServiceType = New System.Windows.Forms.ComboBox()
        Me.cmbPhysicalSetting = New System.Windows.Forms.ComboBox()
        Me.cmbManagementType = New System.Windows.Forms.ComboBox()
        Me.cmbNonStandardHours = New System.Windows.Forms.ComboBox()
        Me.lblNonStandardHours = New System.Windows.Forms.Label()
        Me.chkNonStandardHours = New System.Windows.Forms.CheckBox()
        Me.gdxEnrolled = New Janus.Windows.GridEX.GridEX()
        Me.lblEnrolmentDetails = New System.Windows.Forms.Label()
        Me.lblWeekNumber = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.butCalculate = New System.Windows.Forms.Button()
        Me.lblEnrollmentComments = New System.Windows.Forms.Label()
        Me.lblVacDateComment = New System.Windows.Forms.Label()
        Me.lblVacDateComment2 = New System.Windows.Forms.Label()
        Me.lblAttendanceComments = New System.Windows.Forms.Label()
        Me.lblAttendanceDetails = New System.Windows.Forms.Label()
        Me.gdxAttendance = New Janus.Windows.GridEX.GridEX()
        Me.gdxVacancies = New Janus.Windows.GridEX.GridEX()
        Me.lblVacanciesDetails = New System.Windows.Forms.Label()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.lblEstimatedByUser = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Section1 = New System.Windows.Forms.TabPage()
        Me.Section4 = New System.Windows.Forms.TabPage()
        Me.lblAttachMessage2 = New System.Windows.Forms.Label()
        Me.lblAttachMessage = New System.Windows.Forms.Label()
        Me.butCreateCSVFile = New System.Windows.Forms.Button()
        Me.butCreateExcellFile = New System.Windows.Forms.Button()
        Me.butDisplayChildrenDetails = New System.Windows.Forms.Button()
        Me.gdxChildrensDetails = New Janus.Windows.GridEX.GridEX()
        CType(Me.gdxEnrolled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdxAttendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gdxVacancies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.Section1.SuspendLayout()
        Me.Section4.SuspendLayout()
        CType(Me.gdxChildrensDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Location = New System.Drawing.Point(18, 30)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(80, 13)
        Me.lblContactPerson.TabIndex = 1
        Me.lblContactPerson.Text = "Contact Person"
        '
        'lblPhysicalSetting
        '
        Me.lblPhysicalSetting.AutoSize = True
        Me.lblPhysicalSetting.Location = New System.Drawing.Point(484, 33)
        Me.lblPhysicalSetting.Name = "lblPhysicalSetting"
        Me.lblPhysicalSetting.Size = New System.Drawing.Size(82, 13)
        Me.lblPhysicalSetting.TabIndex = 4
        Me.lblPhysicalSetting.Text = "Physical Setting"
        '
        'lblManagementType
        '
        Me.lblManagementType.AutoSize = True
        Me.lblManagementType.Location = New System.Drawing.Point(483, 78)
        Me.lblManagementType.Name = "lblManagementType"
        Me.lblManagementType.Size = New System.Drawing.Size(96, 13)
        Me.lblManagementType.TabIndex = 8
        Me.lblManagementType.Text = "Management Type"
        '
        'lblPrimaryServiceType
        '
        Me.lblPrimaryServiceType.AutoSize = True
        Me.lblPrimaryServiceType.Location = New System.Drawing.Point(484, 58)
        Me.lblPrimaryServiceType.Name = "lblPrimaryServiceType"
        Me.lblPrimaryServiceType.Size = New System.Drawing.Size(107, 13)
        Me.lblPrimaryServiceType.TabIndex = 6
        Me.lblPrimaryServiceType.Text = "Primary Service Type"
        '
        'lblServiceDetails
        '
        Me.lblServiceDetails.AutoSize = True
        Me.lblServiceDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceDetails.Location = New System.Drawing.Point(20, 8)
        Me.lblServiceDetails.Name = "lblServiceDetails"
        Me.lblServiceDetails.Size = New System.Drawing.Size(103, 15)
        Me.lblServiceDetails.TabIndex = 0
        Me.lblServiceDetails.Text = "Service Details"
        '
        'cmbContactPerson
        '
        Me.cmbContactPerson.FormattingEnabled = True
        Me.cmbContactPerson.Location = New System.Drawing.Point(133, 30)
        Me.cmbContactPerson.Name = "cmbContactPerson"
        Me.cmbContactPerson.Size = New System.Drawing.Size(328, 21)
        Me.cmbContactPerson.TabIndex = 2
        '
        'cmbPrimaryServiceType
        '
        Me.cmbPrimaryServiceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrimaryServiceType.FormattingEnabled = True
        Me.cmbPrimaryServiceType.Location = New System.Drawing.Point(596, 52)
        Me.cmbPrimaryServiceType.Name = "cmbPrimaryServiceType"
        Me.cmbPrimaryServiceType.Size = New System.Drawing.Size(292, 21)
        Me.cmbPrimaryServiceType.TabIndex = 7
        '
        'cmbPhysicalSetting
        '
        Me.cmbPhysicalSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPhysicalSetting.FormattingEnabled = True
        Me.cmbPhysicalSetting.Location = New System.Drawing.Point(596, 30)
        Me.cmbPhysicalSetting.Name = "cmbPhysicalSetting"
        Me.cmbPhysicalSetting.Size = New System.Drawing.Size(292, 21)
        Me.cmbPhysicalSetting.TabIndex = 5
        '
        'cmbManagementType
        '
        Me.cmbManagementType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbManagementType.FormattingEnabled = True
        Me.cmbManagementType.Location = New System.Drawing.Point(596, 75)
        Me.cmbManagementType.Name = "cmbManagementType"
        Me.cmbManagementType.Size = New System.Drawing.Size(292, 21)
        Me.cmbManagementType.TabIndex = 9
        '
        'cmbNonStandardHours
        '
        Me.cmbNonStandardHours.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNonStandardHours.FormattingEnabled = True
        Me.cmbNonStandardHours.Location = New System.Drawing.Point(486, 122)
        Me.cmbNonStandardHours.Name = "cmbNonStandardHours"
        Me.cmbNonStandardHours.Size = New System.Drawing.Size(401, 21)
        Me.cmbNonStandardHours.TabIndex = 12
        '
        'lblNonStandardHours
        '
        Me.lblNonStandardHours.AutoSize = True
        Me.lblNonStandardHours.Location = New System.Drawing.Point(483, 100)
        Me.lblNonStandardHours.Name = "lblNonStandardHours"
        Me.lblNonStandardHours.Size = New System.Drawing.Size(104, 13)
        Me.lblNonStandardHours.TabIndex = 10
        Me.lblNonStandardHours.Text = "Non Standard Hours"
        '
        'chkNonStandardHours
        '
        Me.chkNonStandardHours.AutoSize = True
        Me.chkNonStandardHours.Location = New System.Drawing.Point(596, 100)
        Me.chkNonStandardHours.Name = "chkNonStandardHours"
        Me.chkNonStandardHours.Size = New System.Drawing.Size(44, 17)
        Me.chkNonStandardHours.TabIndex = 11
        Me.chkNonStandardHours.Text = "Yes"
        Me.chkNonStandardHours.UseVisualStyleBackColor = True
        '
        'gdxEnrolled
        '
        gdxEnrolled_DesignTimeLayout.LayoutString = resources.GetString("gdxEnrolled_DesignTimeLayout.LayoutString")
        Me.gdxEnrolled.DesignTimeLayout = gdxEnrolled_DesignTimeLayout
        Me.gdxEnrolled.GroupByBoxVisible = False
        Me.gdxEnrolled.Location = New System.Drawing.Point(21, 191)
        Me.gdxEnrolled.Name = "gdxEnrolled"
        Me.gdxEnrolled.ScrollBars = Janus.Windows.GridEX.ScrollBars.None
        Me.gdxEnrolled.Size = New System.Drawing.Size(866, 100)
        Me.gdxEnrolled.TabIndex = 16
        '
        'lblEnrolmentDetails
        '
        Me.lblEnrolmentDetails.AutoSize = True
        Me.lblEnrolmentDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrolmentDetails.Location = New System.Drawing.Point(20, 175)
        Me.lblEnrolmentDetails.Name = "lblEnrolmentDetails"
        Me.lblEnrolmentDetails.Size = New System.Drawing.Size(122, 15)
        Me.lblEnrolmentDetails.TabIndex = 13
        Me.lblEnrolmentDetails.Text = "Enrolment Details"
        '
        'lblWeekNumber
        '
        Me.lblWeekNumber.AutoSize = True
        Me.lblWeekNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeekNumber.Location = New System.Drawing.Point(12, 9)
        Me.lblWeekNumber.Name = "lblWeekNumber"
        Me.lblWeekNumber.Size = New System.Drawing.Size(109, 15)
        Me.lblWeekNumber.TabIndex = 0
        Me.lblWeekNumber.Text = "Week of Census"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(127, 8)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(40, 20)
        Me.txtYearWeek.TabIndex = 1
        '
        'lblDateRange
        '
        Me.lblDateRange.AutoSize = True
        Me.lblDateRange.Location = New System.Drawing.Point(170, 11)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(65, 13)
        Me.lblDateRange.TabIndex = 2
        Me.lblDateRange.Text = "Date Range"
        '
        'butCalculate
        '
        Me.butCalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butCalculate.Location = New System.Drawing.Point(23, 84)
        Me.butCalculate.Name = "butCalculate"
        Me.butCalculate.Size = New System.Drawing.Size(402, 44)
        Me.butCalculate.TabIndex = 3
        Me.butCalculate.Text = "Calculate Census Data"
        Me.butCalculate.UseVisualStyleBackColor = True
        '
        'lblEnrollmentComments
        '
        Me.lblEnrollmentComments.AutoSize = True
        Me.lblEnrollmentComments.Location = New System.Drawing.Point(500, 175)
        Me.lblEnrollmentComments.Name = "lblEnrollmentComments"
        Me.lblEnrollmentComments.Size = New System.Drawing.Size(51, 13)
        Me.lblEnrollmentComments.TabIndex = 15
        Me.lblEnrollmentComments.Text = "Comment"
        '
        'lblVacDateComment
        '
        Me.lblVacDateComment.AutoSize = True
        Me.lblVacDateComment.Location = New System.Drawing.Point(178, 177)
        Me.lblVacDateComment.Name = "lblVacDateComment"
        Me.lblVacDateComment.Size = New System.Drawing.Size(51, 13)
        Me.lblVacDateComment.TabIndex = 14
        Me.lblVacDateComment.Text = "Comment"
        Me.lblVacDateComment.Visible = False
        '
        'lblVacDateComment2
        '
        Me.lblVacDateComment2.AutoSize = True
        Me.lblVacDateComment2.Location = New System.Drawing.Point(178, 319)
        Me.lblVacDateComment2.Name = "lblVacDateComment2"
        Me.lblVacDateComment2.Size = New System.Drawing.Size(51, 13)
        Me.lblVacDateComment2.TabIndex = 18
        Me.lblVacDateComment2.Text = "Comment"
        Me.lblVacDateComment2.Visible = False
        '
        'lblAttendanceComments
        '
        Me.lblAttendanceComments.AutoSize = True
        Me.lblAttendanceComments.Location = New System.Drawing.Point(500, 317)
        Me.lblAttendanceComments.Name = "lblAttendanceComments"
        Me.lblAttendanceComments.Size = New System.Drawing.Size(51, 13)
        Me.lblAttendanceComments.TabIndex = 19
        Me.lblAttendanceComments.Text = "Comment"
        '
        'lblAttendanceDetails
        '
        Me.lblAttendanceDetails.AutoSize = True
        Me.lblAttendanceDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendanceDetails.Location = New System.Drawing.Point(20, 317)
        Me.lblAttendanceDetails.Name = "lblAttendanceDetails"
        Me.lblAttendanceDetails.Size = New System.Drawing.Size(127, 15)
        Me.lblAttendanceDetails.TabIndex = 17
        Me.lblAttendanceDetails.Text = "Attendance Details"
        '
        'gdxAttendance
        '
        gdxAttendance_DesignTimeLayout.LayoutString = resources.GetString("gdxAttendance_DesignTimeLayout.LayoutString")
        Me.gdxAttendance.DesignTimeLayout = gdxAttendance_DesignTimeLayout
        Me.gdxAttendance.GroupByBoxVisible = False
        Me.gdxAttendance.Location = New System.Drawing.Point(21, 333)
        Me.gdxAttendance.Name = "gdxAttendance"
        Me.gdxAttendance.ScrollBars = Janus.Windows.GridEX.ScrollBars.None
        Me.gdxAttendance.Size = New System.Drawing.Size(866, 100)
        Me.gdxAttendance.TabIndex = 20
        '
        'gdxVacancies
        '
        gdxVacancies_DesignTimeLayout.LayoutString = resources.GetString("gdxVacancies_DesignTimeLayout.LayoutString")
        Me.gdxVacancies.DesignTimeLayout = gdxVacancies_DesignTimeLayout
        Me.gdxVacancies.GroupByBoxVisible = False
        Me.gdxVacancies.Location = New System.Drawing.Point(21, 468)
        Me.gdxVacancies.Name = "gdxVacancies"
        Me.gdxVacancies.ScrollBars = Janus.Windows.GridEX.ScrollBars.None
        Me.gdxVacancies.Size = New System.Drawing.Size(866, 46)
        Me.gdxVacancies.TabIndex = 23
        '
        'lblVacanciesDetails
        '
        Me.lblVacanciesDetails.AutoSize = True
        Me.lblVacanciesDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVacanciesDetails.Location = New System.Drawing.Point(18, 450)
        Me.lblVacanciesDetails.Name = "lblVacanciesDetails"
        Me.lblVacanciesDetails.Size = New System.Drawing.Size(121, 15)
        Me.lblVacanciesDetails.TabIndex = 21
        Me.lblVacanciesDetails.Text = "Vacancies Details"
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(767, 531)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(120, 39)
        Me.butPrint.TabIndex = 24
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'lblEstimatedByUser
        '
        Me.lblEstimatedByUser.AutoSize = True
        Me.lblEstimatedByUser.Location = New System.Drawing.Point(422, 450)
        Me.lblEstimatedByUser.Name = "lblEstimatedByUser"
        Me.lblEstimatedByUser.Size = New System.Drawing.Size(92, 13)
        Me.lblEstimatedByUser.TabIndex = 22
        Me.lblEstimatedByUser.Text = "Estimated by User"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Section1)
        Me.TabControl1.Controls.Add(Me.Section4)
        Me.TabControl1.Location = New System.Drawing.Point(1, 29)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(914, 609)
        Me.TabControl1.TabIndex = 3
        '
        'Section1
        '
        Me.Section1.Controls.Add(Me.gdxVacancies)
        Me.Section1.Controls.Add(Me.lblVacDateComment)
        Me.Section1.Controls.Add(Me.cmbContactPerson)
        Me.Section1.Controls.Add(Me.chkNonStandardHours)
        Me.Section1.Controls.Add(Me.lblServiceDetails)
        Me.Section1.Controls.Add(Me.lblVacDateComment2)
        Me.Section1.Controls.Add(Me.lblContactPerson)
        Me.Section1.Controls.Add(Me.lblNonStandardHours)
        Me.Section1.Controls.Add(Me.lblEnrollmentComments)
        Me.Section1.Controls.Add(Me.cmbManagementType)
        Me.Section1.Controls.Add(Me.lblVacanciesDetails)
        Me.Section1.Controls.Add(Me.cmbPhysicalSetting)
        Me.Section1.Controls.Add(Me.butCalculate)
        Me.Section1.Controls.Add(Me.cmbPrimaryServiceType)
        Me.Section1.Controls.Add(Me.lblAttendanceComments)
        Me.Section1.Controls.Add(Me.lblPrimaryServiceType)
        Me.Section1.Controls.Add(Me.lblEstimatedByUser)
        Me.Section1.Controls.Add(Me.lblManagementType)
        Me.Section1.Controls.Add(Me.lblPhysicalSetting)
        Me.Section1.Controls.Add(Me.lblAttendanceDetails)
        Me.Section1.Controls.Add(Me.butPrint)
        Me.Section1.Controls.Add(Me.lblEnrolmentDetails)
        Me.Section1.Controls.Add(Me.gdxAttendance)
        Me.Section1.Controls.Add(Me.gdxEnrolled)
        Me.Section1.Controls.Add(Me.cmbNonStandardHours)
        Me.Section1.Location = New System.Drawing.Point(4, 22)
        Me.Section1.Name = "Section1"
        Me.Section1.Padding = New System.Windows.Forms.Padding(3)
        Me.Section1.Size = New System.Drawing.Size(906, 583)
        Me.Section1.TabIndex = 0
        Me.Section1.Text = "Answers to Section1 of Census Website"
        Me.Section1.UseVisualStyleBackColor = True
        '
        'Section4
        '
        Me.Section4.Controls.Add(Me.lblAttachMessage2)
        Me.Section4.Controls.Add(Me.lblAttachMessage)
        Me.Section4.Controls.Add(Me.butCreateCSVFile)
        Me.Section4.Controls.Add(Me.butCreateExcellFile)
        Me.Section4.Controls.Add(Me.butDisplayChildrenDetails)
        Me.Section4.Controls.Add(Me.gdxChildrensDetails)
        Me.Section4.Location = New System.Drawing.Point(4, 22)
        Me.Section4.Name = "Section4"
        Me.Section4.Padding = New System.Windows.Forms.Padding(3)
        Me.Section4.Size = New System.Drawing.Size(906, 583)
        Me.Section4.TabIndex = 1
        Me.Section4.Text = "Answers to Section4 of Census Website"
        Me.Section4.UseVisualStyleBackColor = True
        '
        'lblAttachMessage2
        '
        Me.lblAttachMessage2.AutoSize = True
        Me.lblAttachMessage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttachMessage2.Location = New System.Drawing.Point(303, 559)
        Me.lblAttachMessage2.Name = "lblAttachMessage2"
        Me.lblAttachMessage2.Size = New System.Drawing.Size(374, 16)
        Me.lblAttachMessage2.TabIndex = 6
        Me.lblAttachMessage2.Text = "Name of file is  \KM_QLDCensus\QLDCensus_UploadFile.csv"
        '
        'lblAttachMessage
        '
        Me.lblAttachMessage.AutoSize = True
        Me.lblAttachMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttachMessage.Location = New System.Drawing.Point(303, 539)
        Me.lblAttachMessage.Name = "lblAttachMessage"
        Me.lblAttachMessage.Size = New System.Drawing.Size(447, 16)
        Me.lblAttachMessage.TabIndex = 5
        Me.lblAttachMessage.Text = "Attach this file from QLD Census Website and uploaded as part of Census. "
        '
        'butCreateCSVFile
        '
        Me.butCreateCSVFile.Location = New System.Drawing.Point(8, 539)
        Me.butCreateCSVFile.Name = "butCreateCSVFile"
        Me.butCreateCSVFile.Size = New System.Drawing.Size(129, 33)
        Me.butCreateCSVFile.TabIndex = 2
        Me.butCreateCSVFile.Text = "Create CSV File"
        Me.butCreateCSVFile.UseVisualStyleBackColor = True
        '
        'butCreateExcellFile
        '
        Me.butCreateExcellFile.Location = New System.Drawing.Point(168, 539)
        Me.butCreateExcellFile.Name = "butCreateExcellFile"
        Me.butCreateExcellFile.Size = New System.Drawing.Size(129, 33)
        Me.butCreateExcellFile.TabIndex = 4
        Me.butCreateExcellFile.Text = "Create Excel File"
        Me.butCreateExcellFile.UseVisualStyleBackColor = True
        Me.butCreateExcellFile.Visible = False
        '
        'butDisplayChildrenDetails
        '
        Me.butDisplayChildrenDetails.Location = New System.Drawing.Point(727, 6)
        Me.butDisplayChildrenDetails.Name = "butDisplayChildrenDetails"
        Me.butDisplayChildrenDetails.Size = New System.Drawing.Size(122, 34)
        Me.butDisplayChildrenDetails.TabIndex = 0
        Me.butDisplayChildrenDetails.Text = "Display Children Details"
        Me.butDisplayChildrenDetails.UseVisualStyleBackColor = True
        '
        'gdxChildrensDetails
        '
        gdxChildrensDetails_DesignTimeLayout.LayoutString = resources.GetString("gdxChildrensDetails_DesignTimeLayout.LayoutString")
        Me.gdxChildrensDetails.DesignTimeLayout = gdxChildrensDetails_DesignTimeLayout
        Me.gdxChildrensDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdxChildrensDetails.GroupByBoxVisible = False
        Me.gdxChildrensDetails.Location = New System.Drawing.Point(7, 46)
        Me.gdxChildrensDetails.Name = "gdxChildrensDetails"
        Me.gdxChildrensDetails.Size = New System.Drawing.Size(880, 477)
        Me.gdxChildrensDetails.TabIndex = 1
        '
        'frmQLDCensus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(918, 667)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.lblWeekNumber)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Name = "frmQLDCensus"
        Me.Text = " Queensland Census"
        CType(Me.gdxEnrolled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdxAttendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gdxVacancies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Section1.ResumeLayout(False)
        Me.Section1.PerformLayout()
        Me.Section4.ResumeLayout(False)
        Me.Section4.PerformLayout()
        CType(Me.gdxChildrensDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblContactPerson As Label
    Friend WithEvents lblPhysicalSetting As Label
    Friend WithEvents lblManagementType As Label
    Friend WithEvents lblPrimaryServiceType As Label
    Friend WithEvents lblServiceDetails As Label
    Friend WithEvents cmbContactPerson As ComboBox
    Friend WithEvents cmbPrimaryServiceType As ComboBox
    Friend WithEvents cmbPhysicalSetting As ComboBox
    Friend WithEvents cmbManagementType As ComboBox
    Friend WithEvents cmbNonStandardHours As ComboBox
    Friend WithEvents lblNonStandardHours As Label
    Friend WithEvents chkNonStandardHours As CheckBox
    Friend WithEvents gdxEnrolled As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblEnrolmentDetails As Label
    Friend WithEvents lblWeekNumber As Label
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents lblDateRange As Label
    Friend WithEvents butCalculate As Button
    Friend WithEvents lblEnrollmentComments As Label
    Friend WithEvents lblVacDateComment As Label
    Friend WithEvents lblVacDateComment2 As Label
    Friend WithEvents lblAttendanceComments As Label
    Friend WithEvents lblAttendanceDetails As Label
    Friend WithEvents gdxAttendance As Janus.Windows.GridEX.GridEX
    Friend WithEvents gdxVacancies As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblVacanciesDetails As Label
    Friend WithEvents butPrint As Button
    Friend WithEvents lblEstimatedByUser As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Section1 As TabPage
    Friend WithEvents Section4 As TabPage
    Friend WithEvents gdxChildrensDetails As Janus.Windows.GridEX.GridEX
    Friend WithEvents butDisplayChildrenDetails As Button
    Friend WithEvents butCreateExcellFile As Button
    Friend WithEvents butCreateCSVFile As Button
    Friend WithEvents lblAttachMessage As Label
    Friend WithEvents lblAttachMessage2 As Label
End Class
