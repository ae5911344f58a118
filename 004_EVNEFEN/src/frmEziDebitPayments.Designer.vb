<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEziDebitPayments
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim grdPayments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEziDebitPayments))
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnFilterByCancelled = New System.Windows.Forms.Button()
        Me.btnFilterByRefunded = New System.Windows.Forms.Button()
        Me.btnRefreshPayments = New System.Windows.Forms.Button()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnFilterAllPayments = New System.Windows.Forms.Button()
        Me.btnFilterProcessed = New System.Windows.Forms.Button()
        Me.btnFilterFail = New System.Windows.Forms.Button()
        Me.btnFilterNotProcessed = New System.Windows.Forms.Button()
        Me.btnRefundPayment = New System.Windows.Forms.Button()
        Me.btnMarkTransactionAsCancelled = New System.Windows.Forms.Button()
        Me.btnCancelPayment = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.pnBottom = New System.Windows.Forms.Panel()
        Me.btnDownloadPayments = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblStatusMessage = New System.Windows.Forms.Label()
        Me.grdPayments = New Janus.Windows.GridEX.GridEX()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.butExport = New System.Windows.Forms.Button()
        Me.pnTop.SuspendLayout()
        Me.pnBottom.SuspendLayout()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.btnFilterByCancelled)
        Me.pnTop.Controls.Add(Me.btnFilterByRefunded)
        Me.pnTop.Controls.Add(Me.btnRefreshPayments)
        Me.pnTop.Controls.Add(Me.dtpEndDate)
        Me.pnTop.Controls.Add(Me.dtpStartDate)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.btnFilterAllPayments)
        Me.pnTop.Controls.Add(Me.btnFilterProcessed)
        Me.pnTop.Controls.Add(Me.btnFilterFail)
        Me.pnTop.Controls.Add(Me.btnFilterNotProcessed)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(5, 5)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1234, 61)
        Me.pnTop.TabIndex = 0
        '
        'btnFilterByCancelled
        '
        Me.btnFilterByCancelled.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterByCancelled.BackColor = System.Drawing.Color.PeachPuff
        Me.btnFilterByCancelled.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterByCancelled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterByCancelled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFilterByCancelled.Location = New System.Drawing.Point(216, 32)
        Me.btnFilterByCancelled.Name = "btnFilterByCancelled"
        Me.btnFilterByCancelled.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterByCancelled.TabIndex = 13
        Me.btnFilterByCancelled.Text = "Payments Cancelled"
        Me.btnFilterByCancelled.UseVisualStyleBackColor = False
        '
        'btnFilterByRefunded
        '
        Me.btnFilterByRefunded.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterByRefunded.BackColor = System.Drawing.Color.Lavender
        Me.btnFilterByRefunded.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterByRefunded.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterByRefunded.Location = New System.Drawing.Point(426, 3)
        Me.btnFilterByRefunded.Name = "btnFilterByRefunded"
        Me.btnFilterByRefunded.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterByRefunded.TabIndex = 12
        Me.btnFilterByRefunded.Text = "Payments Refunded"
        Me.btnFilterByRefunded.UseVisualStyleBackColor = False
        '
        'btnRefreshPayments
        '
        Me.btnRefreshPayments.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnRefreshPayments.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnRefreshPayments.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefreshPayments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshPayments.Location = New System.Drawing.Point(848, 26)
        Me.btnRefreshPayments.Name = "btnRefreshPayments"
        Me.btnRefreshPayments.Size = New System.Drawing.Size(133, 23)
        Me.btnRefreshPayments.TabIndex = 11
        Me.btnRefreshPayments.Text = "Refresh Payments"
        Me.btnRefreshPayments.UseVisualStyleBackColor = False
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(747, 26)
        Me.dtpEndDate.MinDate = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(95, 23)
        Me.dtpEndDate.TabIndex = 9
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(646, 26)
        Me.dtpStartDate.MinDate = New Date(2018, 1, 1, 0, 0, 0, 0)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(95, 23)
        Me.dtpStartDate.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(711, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Date Range"
        '
        'btnFilterAllPayments
        '
        Me.btnFilterAllPayments.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterAllPayments.BackColor = System.Drawing.Color.DarkGray
        Me.btnFilterAllPayments.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterAllPayments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterAllPayments.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnFilterAllPayments.Location = New System.Drawing.Point(426, 32)
        Me.btnFilterAllPayments.Name = "btnFilterAllPayments"
        Me.btnFilterAllPayments.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterAllPayments.TabIndex = 4
        Me.btnFilterAllPayments.Text = "Show All Payments"
        Me.btnFilterAllPayments.UseVisualStyleBackColor = False
        '
        'btnFilterProcessed
        '
        Me.btnFilterProcessed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterProcessed.BackColor = System.Drawing.Color.LightGreen
        Me.btnFilterProcessed.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterProcessed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterProcessed.Location = New System.Drawing.Point(6, 32)
        Me.btnFilterProcessed.Name = "btnFilterProcessed"
        Me.btnFilterProcessed.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterProcessed.TabIndex = 3
        Me.btnFilterProcessed.Text = "Show Paid Payments"
        Me.btnFilterProcessed.UseVisualStyleBackColor = False
        '
        'btnFilterFail
        '
        Me.btnFilterFail.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterFail.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFilterFail.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterFail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterFail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFilterFail.Location = New System.Drawing.Point(216, 3)
        Me.btnFilterFail.Name = "btnFilterFail"
        Me.btnFilterFail.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterFail.TabIndex = 2
        Me.btnFilterFail.Text = "Show Fail"
        Me.btnFilterFail.UseVisualStyleBackColor = False
        '
        'btnFilterNotProcessed
        '
        Me.btnFilterNotProcessed.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFilterNotProcessed.BackColor = System.Drawing.Color.LightSkyBlue
        Me.btnFilterNotProcessed.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFilterNotProcessed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilterNotProcessed.Location = New System.Drawing.Point(6, 3)
        Me.btnFilterNotProcessed.Name = "btnFilterNotProcessed"
        Me.btnFilterNotProcessed.Size = New System.Drawing.Size(204, 23)
        Me.btnFilterNotProcessed.TabIndex = 1
        Me.btnFilterNotProcessed.Text = "Pending Payments"
        Me.btnFilterNotProcessed.UseVisualStyleBackColor = False
        '
        'btnRefundPayment
        '
        Me.btnRefundPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefundPayment.BackColor = System.Drawing.Color.MediumPurple
        Me.btnRefundPayment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRefundPayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefundPayment.ForeColor = System.Drawing.Color.White
        Me.btnRefundPayment.Location = New System.Drawing.Point(6, 10)
        Me.btnRefundPayment.Name = "btnRefundPayment"
        Me.btnRefundPayment.Size = New System.Drawing.Size(132, 28)
        Me.btnRefundPayment.TabIndex = 12
        Me.btnRefundPayment.Text = "Refund Payment"
        Me.btnRefundPayment.UseVisualStyleBackColor = False
        '
        'btnMarkTransactionAsCancelled
        '
        Me.btnMarkTransactionAsCancelled.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMarkTransactionAsCancelled.BackColor = System.Drawing.Color.LightCoral
        Me.btnMarkTransactionAsCancelled.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMarkTransactionAsCancelled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMarkTransactionAsCancelled.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnMarkTransactionAsCancelled.Location = New System.Drawing.Point(6, 44)
        Me.btnMarkTransactionAsCancelled.Name = "btnMarkTransactionAsCancelled"
        Me.btnMarkTransactionAsCancelled.Size = New System.Drawing.Size(132, 28)
        Me.btnMarkTransactionAsCancelled.TabIndex = 6
        Me.btnMarkTransactionAsCancelled.Text = "Mark as Cancelled"
        Me.btnMarkTransactionAsCancelled.UseVisualStyleBackColor = False
        Me.btnMarkTransactionAsCancelled.Visible = False
        '
        'btnCancelPayment
        '
        Me.btnCancelPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancelPayment.BackColor = System.Drawing.Color.Red
        Me.btnCancelPayment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancelPayment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelPayment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCancelPayment.Location = New System.Drawing.Point(6, 78)
        Me.btnCancelPayment.Name = "btnCancelPayment"
        Me.btnCancelPayment.Size = New System.Drawing.Size(132, 28)
        Me.btnCancelPayment.TabIndex = 5
        Me.btnCancelPayment.Text = "Cancel Selected Payment"
        Me.btnCancelPayment.UseVisualStyleBackColor = False
        '
        'butPrint
        '
        Me.butPrint.Location = New System.Drawing.Point(943, 19)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(75, 23)
        Me.butPrint.TabIndex = 12
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        Me.butPrint.Visible = False
        '
        'pnBottom
        '
        Me.pnBottom.Controls.Add(Me.butExport)
        Me.pnBottom.Controls.Add(Me.butPrint)
        Me.pnBottom.Controls.Add(Me.btnDownloadPayments)
        Me.pnBottom.Controls.Add(Me.btnClose)
        Me.pnBottom.Controls.Add(Me.lblStatusMessage)
        Me.pnBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnBottom.Location = New System.Drawing.Point(5, 533)
        Me.pnBottom.Name = "pnBottom"
        Me.pnBottom.Size = New System.Drawing.Size(1234, 53)
        Me.pnBottom.TabIndex = 1
        '
        'btnDownloadPayments
        '
        Me.btnDownloadPayments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDownloadPayments.BackColor = System.Drawing.Color.LightGreen
        Me.btnDownloadPayments.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDownloadPayments.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadPayments.Location = New System.Drawing.Point(1048, 9)
        Me.btnDownloadPayments.Name = "btnDownloadPayments"
        Me.btnDownloadPayments.Size = New System.Drawing.Size(174, 36)
        Me.btnDownloadPayments.TabIndex = 0
        Me.btnDownloadPayments.Text = "Download Payments"
        Me.btnDownloadPayments.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnClose.BackColor = System.Drawing.Color.MistyRose
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(6, 9)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(78, 33)
        Me.btnClose.TabIndex = 107
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblStatusMessage
        '
        Me.lblStatusMessage.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblStatusMessage.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusMessage.Location = New System.Drawing.Point(90, 9)
        Me.lblStatusMessage.Name = "lblStatusMessage"
        Me.lblStatusMessage.Size = New System.Drawing.Size(699, 36)
        Me.lblStatusMessage.TabIndex = 1
        Me.lblStatusMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grdPayments
        '
        grdPayments_DesignTimeLayout.LayoutString = resources.GetString("grdPayments_DesignTimeLayout.LayoutString")
        Me.grdPayments.DesignTimeLayout = grdPayments_DesignTimeLayout
        Me.grdPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPayments.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdPayments.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdPayments.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.grdPayments.GroupByBoxVisible = False
        Me.grdPayments.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdPayments.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdPayments.Location = New System.Drawing.Point(5, 66)
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPayments.Size = New System.Drawing.Size(1089, 467)
        Me.grdPayments.TabIndex = 2
        Me.grdPayments.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPayments.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdPayments.TotalRowFormatStyle.FontSize = 9.0!
        Me.grdPayments.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdPayments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.btnRefundPayment)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnMarkTransactionAsCancelled)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancelPayment)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(1094, 66)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(3, 7, 0, 0)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(145, 467)
        Me.FlowLayoutPanel1.TabIndex = 3
        '
        'butExport
        '
        Me.butExport.Location = New System.Drawing.Point(829, 19)
        Me.butExport.Name = "butExport"
        Me.butExport.Size = New System.Drawing.Size(75, 23)
        Me.butExport.TabIndex = 108
        Me.butExport.Text = "Export"
        Me.butExport.UseVisualStyleBackColor = True
        Me.butExport.Visible = False
        '
        'frmEziDebitPayments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1244, 591)
        Me.Controls.Add(Me.grdPayments)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.pnBottom)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(850, 630)
        Me.Name = "frmEziDebitPayments"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payments"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.pnBottom.ResumeLayout(False)
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTop As Panel
    Friend WithEvents pnBottom As Panel
    Friend WithEvents grdPayments As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnDownloadPayments As Button
    Friend WithEvents lblStatusMessage As Label
    Friend WithEvents btnFilterAllPayments As Button
    Friend WithEvents btnFilterProcessed As Button
    Friend WithEvents btnFilterFail As Button
    Friend WithEvents btnFilterNotProcessed As Button
    Friend WithEvents btnCancelPayment As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnMarkTransactionAsCancelled As Button
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents btnRefreshPayments As Button
    Friend WithEvents butPrint As Button
    Friend WithEvents btnRefundPayment As Button
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnFilterByRefunded As Button
    Friend WithEvents btnFilterByCancelled As Button
    Friend WithEvents butExport As Button
End Class
