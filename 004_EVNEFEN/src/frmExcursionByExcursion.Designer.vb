<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExcursionByExcursion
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
        Dim gridexBookings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExcursionByExcursion))
        Me.lblStep3 = New System.Windows.Forms.Label()
        Me.lblStep2 = New System.Windows.Forms.Label()
        Me.lblStep1 = New System.Windows.Forms.Label()
        Me.txtMax = New System.Windows.Forms.TextBox()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.butAddBooking = New System.Windows.Forms.Button()
        Me.gridexBookings = New Janus.Windows.GridEX.GridEX()
        Me.lblBookings = New System.Windows.Forms.Label()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.lblCost = New System.Windows.Forms.Label()
        Me.cmbExcursions = New System.Windows.Forms.ComboBox()
        Me.dtpDateOfExcursion = New System.Windows.Forms.DateTimePicker()
        CType(Me.gridexBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStep3
        '
        Me.lblStep3.AutoSize = True
        Me.lblStep3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep3.Location = New System.Drawing.Point(638, 12)
        Me.lblStep3.Name = "lblStep3"
        Me.lblStep3.Size = New System.Drawing.Size(92, 16)
        Me.lblStep3.TabIndex = 27
        Me.lblStep3.Text = "Step 3:  Add"
        '
        'lblStep2
        '
        Me.lblStep2.AutoSize = True
        Me.lblStep2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep2.Location = New System.Drawing.Point(340, 11)
        Me.lblStep2.Name = "lblStep2"
        Me.lblStep2.Size = New System.Drawing.Size(179, 16)
        Me.lblStep2.TabIndex = 26
        Me.lblStep2.Text = "Step 2:  Select Excursion"
        '
        'lblStep1
        '
        Me.lblStep1.AutoSize = True
        Me.lblStep1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStep1.Location = New System.Drawing.Point(12, 12)
        Me.lblStep1.Name = "lblStep1"
        Me.lblStep1.Size = New System.Drawing.Size(233, 16)
        Me.lblStep1.TabIndex = 25
        Me.lblStep1.Text = "Step 1:  Select Date of Excursion"
        '
        'txtMax
        '
        Me.txtMax.Enabled = False
        Me.txtMax.Location = New System.Drawing.Point(486, 63)
        Me.txtMax.Name = "txtMax"
        Me.txtMax.Size = New System.Drawing.Size(43, 20)
        Me.txtMax.TabIndex = 24
        Me.txtMax.Visible = False
        '
        'lblMax
        '
        Me.lblMax.AutoSize = True
        Me.lblMax.Location = New System.Drawing.Point(449, 66)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(27, 13)
        Me.lblMax.TabIndex = 23
        Me.lblMax.Text = "Max"
        Me.lblMax.Visible = False
        '
        'butAddBooking
        '
        Me.butAddBooking.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butAddBooking.Location = New System.Drawing.Point(631, 31)
        Me.butAddBooking.Name = "butAddBooking"
        Me.butAddBooking.Size = New System.Drawing.Size(161, 45)
        Me.butAddBooking.TabIndex = 22
        Me.butAddBooking.Text = "Add Booking"
        Me.butAddBooking.UseVisualStyleBackColor = True
        '
        'gridexBookings
        '
        Me.gridexBookings.CellSelectionMode = Janus.Windows.GridEX.CellSelectionMode.SingleCell
        gridexBookings_DesignTimeLayout.LayoutString = resources.GetString("gridexBookings_DesignTimeLayout.LayoutString")
        Me.gridexBookings.DesignTimeLayout = gridexBookings_DesignTimeLayout
        Me.gridexBookings.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridexBookings.GroupByBoxVisible = False
        Me.gridexBookings.Location = New System.Drawing.Point(15, 89)
        Me.gridexBookings.Name = "gridexBookings"
        Me.gridexBookings.Size = New System.Drawing.Size(919, 385)
        Me.gridexBookings.TabIndex = 21
        Me.gridexBookings.UpdateMode = Janus.Windows.GridEX.UpdateMode.CellUpdate
        Me.gridexBookings.UpdateOnLeave = False
        '
        'lblBookings
        '
        Me.lblBookings.AutoSize = True
        Me.lblBookings.Location = New System.Drawing.Point(12, 163)
        Me.lblBookings.Name = "lblBookings"
        Me.lblBookings.Size = New System.Drawing.Size(51, 13)
        Me.lblBookings.TabIndex = 20
        Me.lblBookings.Text = "Bookings"
        '
        'txtCost
        '
        Me.txtCost.Enabled = False
        Me.txtCost.Location = New System.Drawing.Point(377, 63)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(66, 20)
        Me.txtCost.TabIndex = 19
        Me.txtCost.Visible = False
        '
        'lblCost
        '
        Me.lblCost.AutoSize = True
        Me.lblCost.Location = New System.Drawing.Point(340, 66)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(31, 13)
        Me.lblCost.TabIndex = 18
        Me.lblCost.Text = "Cost:"
        Me.lblCost.Visible = False
        '
        'cmbExcursions
        '
        Me.cmbExcursions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExcursions.FormattingEnabled = True
        Me.cmbExcursions.Location = New System.Drawing.Point(326, 33)
        Me.cmbExcursions.MaxDropDownItems = 10
        Me.cmbExcursions.Name = "cmbExcursions"
        Me.cmbExcursions.Size = New System.Drawing.Size(227, 24)
        Me.cmbExcursions.TabIndex = 17
        '
        'dtpDateOfExcursion
        '
        Me.dtpDateOfExcursion.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateOfExcursion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDateOfExcursion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDateOfExcursion.Location = New System.Drawing.Point(68, 34)
        Me.dtpDateOfExcursion.Name = "dtpDateOfExcursion"
        Me.dtpDateOfExcursion.Size = New System.Drawing.Size(107, 22)
        Me.dtpDateOfExcursion.TabIndex = 16
        Me.dtpDateOfExcursion.Value = New Date(2017, 11, 13, 12, 44, 0, 0)
        '
        'frmExcursionByExcursion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 494)
        Me.Controls.Add(Me.lblStep3)
        Me.Controls.Add(Me.lblStep2)
        Me.Controls.Add(Me.lblStep1)
        Me.Controls.Add(Me.txtMax)
        Me.Controls.Add(Me.lblMax)
        Me.Controls.Add(Me.butAddBooking)
        Me.Controls.Add(Me.gridexBookings)
        Me.Controls.Add(Me.lblBookings)
        Me.Controls.Add(Me.txtCost)
        Me.Controls.Add(Me.lblCost)
        Me.Controls.Add(Me.cmbExcursions)
        Me.Controls.Add(Me.dtpDateOfExcursion)
        Me.Name = "frmExcursionByExcursion"
        Me.Text = "frmExcursionByExcursion"
        CType(Me.gridexBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblStep3 As Label
    Friend WithEvents lblStep2 As Label
    Friend WithEvents lblStep1 As Label
    Friend WithEvents txtMax As TextBox
    Friend WithEvents lblMax As Label
    Friend WithEvents butAddBooking As Button
    Friend WithEvents gridexBookings As Janus.Windows.GridEX.GridEX
    Friend WithEvents lblBookings As Label
    Friend WithEvents txtCost As TextBox
    Friend WithEvents lblCost As Label
    Friend WithEvents cmbExcursions As ComboBox
    Friend WithEvents dtpDateOfExcursion As DateTimePicker
End Class
