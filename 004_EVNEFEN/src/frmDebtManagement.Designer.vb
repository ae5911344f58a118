<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebtManagement
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim grdDebt_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDebtManagement))
        Dim grdArrangements_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.tcMain = New System.Windows.Forms.TabControl()
        Me.tpDebts = New System.Windows.Forms.TabPage()
        Me.grdDebt = New Janus.Windows.GridEX.GridEX()
        Me.pnDebtTop = New System.Windows.Forms.Panel()
        Me.btnDisplayDebts = New System.Windows.Forms.Button()
        Me.chkShowFromAllServices = New System.Windows.Forms.CheckBox()
        Me.dtpDebtTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpDebtFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tpAlternativePayments = New System.Windows.Forms.TabPage()
        Me.grdArrangements = New Janus.Windows.GridEX.GridEX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnDisplayArrangements = New System.Windows.Forms.Button()
        Me.dtpSubmittedTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpSubmittedFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tcMain.SuspendLayout()
        Me.tpDebts.SuspendLayout()
        CType(Me.grdDebt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnDebtTop.SuspendLayout()
        Me.tpAlternativePayments.SuspendLayout()
        CType(Me.grdArrangements, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcMain
        '
        Me.tcMain.Controls.Add(Me.tpDebts)
        Me.tcMain.Controls.Add(Me.tpAlternativePayments)
        Me.tcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcMain.HotTrack = True
        Me.tcMain.Location = New System.Drawing.Point(5, 5)
        Me.tcMain.Multiline = True
        Me.tcMain.Name = "tcMain"
        Me.tcMain.SelectedIndex = 0
        Me.tcMain.Size = New System.Drawing.Size(1137, 580)
        Me.tcMain.TabIndex = 0
        '
        'tpDebts
        '
        Me.tpDebts.Controls.Add(Me.grdDebt)
        Me.tpDebts.Controls.Add(Me.pnDebtTop)
        Me.tpDebts.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDebts.Location = New System.Drawing.Point(4, 24)
        Me.tpDebts.Name = "tpDebts"
        Me.tpDebts.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDebts.Size = New System.Drawing.Size(1129, 552)
        Me.tpDebts.TabIndex = 0
        Me.tpDebts.Text = "Debts"
        Me.tpDebts.UseVisualStyleBackColor = True
        '
        'grdDebt
        '
        grdDebt_DesignTimeLayout.LayoutString = resources.GetString("grdDebt_DesignTimeLayout.LayoutString")
        Me.grdDebt.DesignTimeLayout = grdDebt_DesignTimeLayout
        Me.grdDebt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDebt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdDebt.GroupByBoxVisible = False
        Me.grdDebt.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdDebt.Location = New System.Drawing.Point(3, 70)
        Me.grdDebt.Name = "grdDebt"
        Me.grdDebt.RowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdDebt.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdDebt.Size = New System.Drawing.Size(1123, 479)
        Me.grdDebt.TabIndex = 1
        Me.grdDebt.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdDebt.TotalRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdDebt.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.grdDebt.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdDebt.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
        '
        'pnDebtTop
        '
        Me.pnDebtTop.Controls.Add(Me.btnDisplayDebts)
        Me.pnDebtTop.Controls.Add(Me.chkShowFromAllServices)
        Me.pnDebtTop.Controls.Add(Me.dtpDebtTo)
        Me.pnDebtTop.Controls.Add(Me.dtpDebtFrom)
        Me.pnDebtTop.Controls.Add(Me.Label1)
        Me.pnDebtTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnDebtTop.Location = New System.Drawing.Point(3, 3)
        Me.pnDebtTop.Name = "pnDebtTop"
        Me.pnDebtTop.Size = New System.Drawing.Size(1123, 67)
        Me.pnDebtTop.TabIndex = 0
        '
        'btnDisplayDebts
        '
        Me.btnDisplayDebts.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnDisplayDebts.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDisplayDebts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDisplayDebts.Location = New System.Drawing.Point(218, 26)
        Me.btnDisplayDebts.Name = "btnDisplayDebts"
        Me.btnDisplayDebts.Size = New System.Drawing.Size(138, 23)
        Me.btnDisplayDebts.TabIndex = 4
        Me.btnDisplayDebts.Text = "Display Debts"
        Me.btnDisplayDebts.UseVisualStyleBackColor = False
        '
        'chkShowFromAllServices
        '
        Me.chkShowFromAllServices.AutoSize = True
        Me.chkShowFromAllServices.Checked = True
        Me.chkShowFromAllServices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowFromAllServices.Enabled = False
        Me.chkShowFromAllServices.Location = New System.Drawing.Point(920, 26)
        Me.chkShowFromAllServices.Name = "chkShowFromAllServices"
        Me.chkShowFromAllServices.Size = New System.Drawing.Size(187, 19)
        Me.chkShowFromAllServices.TabIndex = 3
        Me.chkShowFromAllServices.Text = "Show Debts from all services"
        Me.chkShowFromAllServices.UseVisualStyleBackColor = True
        '
        'dtpDebtTo
        '
        Me.dtpDebtTo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDebtTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDebtTo.Location = New System.Drawing.Point(114, 26)
        Me.dtpDebtTo.Name = "dtpDebtTo"
        Me.dtpDebtTo.Size = New System.Drawing.Size(97, 23)
        Me.dtpDebtTo.TabIndex = 2
        '
        'dtpDebtFrom
        '
        Me.dtpDebtFrom.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDebtFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDebtFrom.Location = New System.Drawing.Point(11, 26)
        Me.dtpDebtFrom.Name = "dtpDebtFrom"
        Me.dtpDebtFrom.Size = New System.Drawing.Size(97, 23)
        Me.dtpDebtFrom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(141, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Debt Issued Date Range"
        '
        'tpAlternativePayments
        '
        Me.tpAlternativePayments.Controls.Add(Me.grdArrangements)
        Me.tpAlternativePayments.Controls.Add(Me.Panel1)
        Me.tpAlternativePayments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpAlternativePayments.Location = New System.Drawing.Point(4, 24)
        Me.tpAlternativePayments.Name = "tpAlternativePayments"
        Me.tpAlternativePayments.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAlternativePayments.Size = New System.Drawing.Size(1129, 552)
        Me.tpAlternativePayments.TabIndex = 1
        Me.tpAlternativePayments.Text = "Alternative Payments"
        Me.tpAlternativePayments.UseVisualStyleBackColor = True
        '
        'grdArrangements
        '
        grdArrangements_DesignTimeLayout.LayoutString = resources.GetString("grdArrangements_DesignTimeLayout.LayoutString")
        Me.grdArrangements.DesignTimeLayout = grdArrangements_DesignTimeLayout
        Me.grdArrangements.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdArrangements.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdArrangements.GroupByBoxVisible = False
        Me.grdArrangements.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdArrangements.Location = New System.Drawing.Point(3, 70)
        Me.grdArrangements.Name = "grdArrangements"
        Me.grdArrangements.RowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdArrangements.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdArrangements.Size = New System.Drawing.Size(1123, 479)
        Me.grdArrangements.TabIndex = 3
        Me.grdArrangements.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdArrangements.TotalRowFormatStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.grdArrangements.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[False]
        Me.grdArrangements.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdArrangements.VisualStyle = Janus.Windows.GridEX.VisualStyle.OfficeXP
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnDisplayArrangements)
        Me.Panel1.Controls.Add(Me.dtpSubmittedTo)
        Me.Panel1.Controls.Add(Me.dtpSubmittedFrom)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1123, 67)
        Me.Panel1.TabIndex = 2
        '
        'btnDisplayArrangements
        '
        Me.btnDisplayArrangements.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.btnDisplayArrangements.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDisplayArrangements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDisplayArrangements.Location = New System.Drawing.Point(218, 26)
        Me.btnDisplayArrangements.Name = "btnDisplayArrangements"
        Me.btnDisplayArrangements.Size = New System.Drawing.Size(138, 23)
        Me.btnDisplayArrangements.TabIndex = 4
        Me.btnDisplayArrangements.Text = "Display Arrangements"
        Me.btnDisplayArrangements.UseVisualStyleBackColor = False
        '
        'dtpSubmittedTo
        '
        Me.dtpSubmittedTo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSubmittedTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSubmittedTo.Location = New System.Drawing.Point(114, 26)
        Me.dtpSubmittedTo.Name = "dtpSubmittedTo"
        Me.dtpSubmittedTo.Size = New System.Drawing.Size(97, 23)
        Me.dtpSubmittedTo.TabIndex = 2
        '
        'dtpSubmittedFrom
        '
        Me.dtpSubmittedFrom.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSubmittedFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSubmittedFrom.Location = New System.Drawing.Point(11, 26)
        Me.dtpSubmittedFrom.Name = "dtpSubmittedFrom"
        Me.dtpSubmittedFrom.Size = New System.Drawing.Size(97, 23)
        Me.dtpSubmittedFrom.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(212, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Arrangement Submitted Date Range"
        '
        'frmDebtManagement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1147, 590)
        Me.Controls.Add(Me.tcMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmDebtManagement"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Debt Management"
        Me.tcMain.ResumeLayout(False)
        Me.tpDebts.ResumeLayout(False)
        CType(Me.grdDebt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnDebtTop.ResumeLayout(False)
        Me.pnDebtTop.PerformLayout()
        Me.tpAlternativePayments.ResumeLayout(False)
        CType(Me.grdArrangements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tcMain As Windows.Forms.TabControl
    Friend WithEvents tpDebts As Windows.Forms.TabPage
    Friend WithEvents tpAlternativePayments As Windows.Forms.TabPage
    Friend WithEvents grdDebt As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnDebtTop As Windows.Forms.Panel
    Friend WithEvents dtpDebtTo As Windows.Forms.DateTimePicker
    Friend WithEvents dtpDebtFrom As Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents chkShowFromAllServices As Windows.Forms.CheckBox
    Friend WithEvents btnDisplayDebts As Windows.Forms.Button
    Friend WithEvents grdArrangements As Janus.Windows.GridEX.GridEX
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents btnDisplayArrangements As Windows.Forms.Button
    Friend WithEvents dtpSubmittedTo As Windows.Forms.DateTimePicker
    Friend WithEvents dtpSubmittedFrom As Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As Windows.Forms.Label
End Class
