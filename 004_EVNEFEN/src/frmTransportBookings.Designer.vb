<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTransportBookings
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
        Dim grdBookings_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportBookings))
        Me.cmbSchools = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.butImport = New System.Windows.Forms.Button()
        Me.KmGroupBox1 = New EVNEFEN.KMGroupBox()
        Me.btnBookingInsert = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnBookingDelete = New System.Windows.Forms.Button()
        Me.grdBookings = New Janus.Windows.GridEX.GridEX()
        Me.KmGroupBox1.SuspendLayout()
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbSchools
        '
        Me.cmbSchools.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSchools.FormattingEnabled = True
        Me.cmbSchools.Location = New System.Drawing.Point(65, 11)
        Me.cmbSchools.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbSchools.Name = "cmbSchools"
        Me.cmbSchools.Size = New System.Drawing.Size(342, 25)
        Me.cmbSchools.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 14)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 18)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "School"
        '
        'butImport
        '
        Me.butImport.Location = New System.Drawing.Point(689, 13)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(134, 23)
        Me.butImport.TabIndex = 4
        Me.butImport.Text = "Import From KM4"
        Me.butImport.UseVisualStyleBackColor = True
        '
        'KmGroupBox1
        '
        Me.KmGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.KmGroupBox1.Controls.Add(Me.btnBookingInsert)
        Me.KmGroupBox1.Controls.Add(Me.btnSave)
        Me.KmGroupBox1.Controls.Add(Me.btnBookingDelete)
        Me.KmGroupBox1.Controls.Add(Me.grdBookings)
        Me.KmGroupBox1.HeaderColor = System.Drawing.Color.LightSkyBlue
        Me.KmGroupBox1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KmGroupBox1.IsTransparent = False
        Me.KmGroupBox1.Location = New System.Drawing.Point(12, 41)
        Me.KmGroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.KmGroupBox1.Name = "KmGroupBox1"
        Me.KmGroupBox1.Size = New System.Drawing.Size(870, 312)
        Me.KmGroupBox1.TabIndex = 3
        Me.KmGroupBox1.Text = "School Transport Bookings"
        '
        'btnBookingInsert
        '
        Me.btnBookingInsert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookingInsert.Location = New System.Drawing.Point(10, 284)
        Me.btnBookingInsert.Name = "btnBookingInsert"
        Me.btnBookingInsert.Size = New System.Drawing.Size(75, 23)
        Me.btnBookingInsert.TabIndex = 22
        Me.btnBookingInsert.Text = "Insert"
        Me.btnBookingInsert.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(255, 284)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 23)
        Me.btnSave.TabIndex = 24
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnBookingDelete
        '
        Me.btnBookingDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnBookingDelete.Location = New System.Drawing.Point(91, 284)
        Me.btnBookingDelete.Name = "btnBookingDelete"
        Me.btnBookingDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnBookingDelete.TabIndex = 23
        Me.btnBookingDelete.Text = "Delete"
        Me.btnBookingDelete.UseVisualStyleBackColor = True
        '
        'grdBookings
        '
        Me.grdBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        grdBookings_DesignTimeLayout.LayoutString = resources.GetString("grdBookings_DesignTimeLayout.LayoutString")
        Me.grdBookings.DesignTimeLayout = grdBookings_DesignTimeLayout
        Me.grdBookings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grdBookings.GroupByBoxVisible = False
        Me.grdBookings.Location = New System.Drawing.Point(3, 26)
        Me.grdBookings.Name = "grdBookings"
        Me.grdBookings.Size = New System.Drawing.Size(864, 251)
        Me.grdBookings.TabIndex = 2
        '
        'frmTransportBookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 362)
        Me.Controls.Add(Me.butImport)
        Me.Controls.Add(Me.KmGroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbSchools)
        Me.Name = "frmTransportBookings"
        Me.Text = "School Transport Bookings"
        Me.KmGroupBox1.ResumeLayout(False)
        CType(Me.grdBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbSchools As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdBookings As Janus.Windows.GridEX.GridEX
    Friend WithEvents KmGroupBox1 As EVNEFEN.KMGroupBox
    Friend WithEvents btnBookingInsert As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnBookingDelete As System.Windows.Forms.Button
    Friend WithEvents butImport As System.Windows.Forms.Button
End Class
