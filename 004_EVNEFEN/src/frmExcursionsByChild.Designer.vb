<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmExcursionsByChild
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
        Dim gridexBookings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcursionsByChild))
        Me.cmbChildren = New System.Windows.Forms.ComboBox()
        Me.lblChild = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.lblEnterYearWeek = New System.Windows.Forms.Label()
        Me.lblYearWeek = New System.Windows.Forms.Label()
        Me.butRefresh = New System.Windows.Forms.Button()
        Me.dtpTimeOfExcursion = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpDateOfExcursion = New System.Windows.Forms.DateTimePicker()
        Me.butSaveSessions = New System.Windows.Forms.Button()
        Me.gridexBookings = New Janus.Windows.GridEX.GridEX()
        Me.txtWeeks = New System.Windows.Forms.TextBox()
        Me.lblWeeks = New System.Windows.Forms.Label()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.butDeleteBooking = New System.Windows.Forms.Button()
        Me.butRemoveExcursion = New System.Windows.Forms.Button()
        CType(Me.gridexBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbChildren
        '
        Me.cmbChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChildren.FormattingEnabled = True
        Me.cmbChildren.Location = New System.Drawing.Point(97, 43)
        Me.cmbChildren.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChildren.Name = "cmbChildren"
        Me.cmbChildren.Size = New System.Drawing.Size(415, 28)
        Me.cmbChildren.TabIndex = 23
        '
        'lblChild
        '
        Me.lblChild.AutoSize = True
        Me.lblChild.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChild.Location = New System.Drawing.Point(13, 46)
        Me.lblChild.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChild.Name = "lblChild"
        Me.lblChild.Size = New System.Drawing.Size(38, 16)
        Me.lblChild.TabIndex = 24
        Me.lblChild.Text = "Child"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(97, 8)
        Me.txtYearWeek.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(72, 22)
        Me.txtYearWeek.TabIndex = 26
        '
        'lblEnterYearWeek
        '
        Me.lblEnterYearWeek.AutoSize = True
        Me.lblEnterYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterYearWeek.Location = New System.Drawing.Point(13, 11)
        Me.lblEnterYearWeek.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEnterYearWeek.Name = "lblEnterYearWeek"
        Me.lblEnterYearWeek.Size = New System.Drawing.Size(76, 16)
        Me.lblEnterYearWeek.TabIndex = 25
        Me.lblEnterYearWeek.Text = "Year Week"
        '
        'lblYearWeek
        '
        Me.lblYearWeek.AutoSize = True
        Me.lblYearWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearWeek.Location = New System.Drawing.Point(177, 11)
        Me.lblYearWeek.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYearWeek.Name = "lblYearWeek"
        Me.lblYearWeek.Size = New System.Drawing.Size(89, 16)
        Me.lblYearWeek.TabIndex = 27
        Me.lblYearWeek.Text = "Week Ending"
        '
        'butRefresh
        '
        Me.butRefresh.Location = New System.Drawing.Point(412, 4)
        Me.butRefresh.Margin = New System.Windows.Forms.Padding(4)
        Me.butRefresh.Name = "butRefresh"
        Me.butRefresh.Size = New System.Drawing.Size(100, 28)
        Me.butRefresh.TabIndex = 28
        Me.butRefresh.Text = "Refresh"
        Me.butRefresh.UseVisualStyleBackColor = True
        '
        'dtpTimeOfExcursion
        '
        Me.dtpTimeOfExcursion.CustomFormat = "hh:mm"
        Me.dtpTimeOfExcursion.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpTimeOfExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTimeOfExcursion.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTimeOfExcursion.Location = New System.Drawing.Point(895, 8)
        Me.dtpTimeOfExcursion.Name = "dtpTimeOfExcursion"
        Me.dtpTimeOfExcursion.Size = New System.Drawing.Size(107, 24)
        Me.dtpTimeOfExcursion.TabIndex = 31
        Me.dtpTimeOfExcursion.Value = New Date(2017, 12, 1, 0, 0, 0, 0)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(576, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(177, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Booking Form Received On:"
        '
        'dtpDateOfExcursion
        '
        Me.dtpDateOfExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateOfExcursion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateOfExcursion.Location = New System.Drawing.Point(758, 8)
        Me.dtpDateOfExcursion.Name = "dtpDateOfExcursion"
        Me.dtpDateOfExcursion.Size = New System.Drawing.Size(113, 24)
        Me.dtpDateOfExcursion.TabIndex = 29
        Me.dtpDateOfExcursion.Value = New Date(2017, 11, 19, 0, 0, 0, 0)
        '
        'butSaveSessions
        '
        Me.butSaveSessions.Location = New System.Drawing.Point(1135, 8)
        Me.butSaveSessions.Margin = New System.Windows.Forms.Padding(4)
        Me.butSaveSessions.Name = "butSaveSessions"
        Me.butSaveSessions.Size = New System.Drawing.Size(284, 37)
        Me.butSaveSessions.TabIndex = 32
        Me.butSaveSessions.Text = "Save Session Bookings"
        Me.butSaveSessions.UseVisualStyleBackColor = True
        '
        'gridexBookings
        '
        Me.gridexBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gridexBookings.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        gridexBookings_DesignTimeLayout.LayoutString = resources.GetString("gridexBookings_DesignTimeLayout.LayoutString")
        Me.gridexBookings.DesignTimeLayout = gridexBookings_DesignTimeLayout
        Me.gridexBookings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.gridexBookings.GroupByBoxVisible = False
        Me.gridexBookings.Location = New System.Drawing.Point(97, 75)
        Me.gridexBookings.Margin = New System.Windows.Forms.Padding(4)
        Me.gridexBookings.Name = "gridexBookings"
        Me.gridexBookings.Size = New System.Drawing.Size(1411, 600)
        Me.gridexBookings.TabIndex = 22
        Me.gridexBookings.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.gridexBookings.UpdateOnLeave = False
        '
        'txtWeeks
        '
        Me.txtWeeks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeeks.Location = New System.Drawing.Point(351, 8)
        Me.txtWeeks.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWeeks.Name = "txtWeeks"
        Me.txtWeeks.Size = New System.Drawing.Size(38, 22)
        Me.txtWeeks.TabIndex = 33
        '
        'lblWeeks
        '
        Me.lblWeeks.AutoSize = True
        Me.lblWeeks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeeks.Location = New System.Drawing.Point(285, 11)
        Me.lblWeeks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWeeks.Name = "lblWeeks"
        Me.lblWeeks.Size = New System.Drawing.Size(61, 16)
        Me.lblWeeks.TabIndex = 34
        Me.lblWeeks.Text = "Weeks #"
        '
        'butPrint
        '
        Me.butPrint.Location = New System.Drawing.Point(1210, 679)
        Me.butPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(284, 37)
        Me.butPrint.TabIndex = 35
        Me.butPrint.Text = "Print Confirmation"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'butDeleteBooking
        '
        Me.butDeleteBooking.Location = New System.Drawing.Point(579, 43)
        Me.butDeleteBooking.Margin = New System.Windows.Forms.Padding(4)
        Me.butDeleteBooking.Name = "butDeleteBooking"
        Me.butDeleteBooking.Size = New System.Drawing.Size(145, 28)
        Me.butDeleteBooking.TabIndex = 36
        Me.butDeleteBooking.Text = "Delete Booking"
        Me.butDeleteBooking.UseVisualStyleBackColor = True
        '
        'butRemoveExcursion
        '
        Me.butRemoveExcursion.Location = New System.Drawing.Point(933, 46)
        Me.butRemoveExcursion.Margin = New System.Windows.Forms.Padding(4)
        Me.butRemoveExcursion.Name = "butRemoveExcursion"
        Me.butRemoveExcursion.Size = New System.Drawing.Size(146, 28)
        Me.butRemoveExcursion.TabIndex = 37
        Me.butRemoveExcursion.Text = "Remove Excursion"
        Me.butRemoveExcursion.UseVisualStyleBackColor = True
        '
        'frmExcursionsByChild
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1548, 718)
        Me.Controls.Add(Me.butRemoveExcursion)
        Me.Controls.Add(Me.butDeleteBooking)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.lblWeeks)
        Me.Controls.Add(Me.txtWeeks)
        Me.Controls.Add(Me.butSaveSessions)
        Me.Controls.Add(Me.dtpTimeOfExcursion)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpDateOfExcursion)
        Me.Controls.Add(Me.butRefresh)
        Me.Controls.Add(Me.lblYearWeek)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.lblEnterYearWeek)
        Me.Controls.Add(Me.lblChild)
        Me.Controls.Add(Me.cmbChildren)
        Me.Controls.Add(Me.gridexBookings)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmExcursionsByChild"
        Me.Text = "Excursions Entry By Child"
        CType(Me.gridexBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmbChildren As ComboBox
    Friend WithEvents lblChild As Label
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents lblEnterYearWeek As Label
    Friend WithEvents lblYearWeek As Label
    Friend WithEvents butRefresh As Button
    Friend WithEvents dtpTimeOfExcursion As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents dtpDateOfExcursion As DateTimePicker
    Friend WithEvents butSaveSessions As Button
    Friend WithEvents gridexBookings As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtWeeks As TextBox
    Friend WithEvents lblWeeks As Label
    Friend WithEvents butPrint As Button
    Friend WithEvents butDeleteBooking As Button
    Friend WithEvents butRemoveExcursion As Button
End Class
