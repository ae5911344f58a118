<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEziDebitRestorePayment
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
        Dim grdPayments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEziDebitRestorePayment))
        Dim grdChildren_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnListPayments = New System.Windows.Forms.Button()
        Me.dtpPaymentTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpPaymentFrom = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lsbStatus = New System.Windows.Forms.ListBox()
        Me.btnRestorePayment = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grdPayments = New Janus.Windows.GridEX.GridEX()
        Me.grdChildren = New Janus.Windows.GridEX.GridEX()
        Me.pnTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.btnListPayments)
        Me.pnTop.Controls.Add(Me.dtpPaymentTo)
        Me.pnTop.Controls.Add(Me.dtpPaymentFrom)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(991, 47)
        Me.pnTop.TabIndex = 0
        '
        'btnListPayments
        '
        Me.btnListPayments.BackColor = System.Drawing.Color.SkyBlue
        Me.btnListPayments.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnListPayments.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListPayments.Location = New System.Drawing.Point(420, 10)
        Me.btnListPayments.Name = "btnListPayments"
        Me.btnListPayments.Size = New System.Drawing.Size(142, 23)
        Me.btnListPayments.TabIndex = 3
        Me.btnListPayments.Text = "List Payments"
        Me.btnListPayments.UseVisualStyleBackColor = False
        '
        'dtpPaymentTo
        '
        Me.dtpPaymentTo.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPaymentTo.Location = New System.Drawing.Point(299, 12)
        Me.dtpPaymentTo.Name = "dtpPaymentTo"
        Me.dtpPaymentTo.Size = New System.Drawing.Size(96, 23)
        Me.dtpPaymentTo.TabIndex = 2
        '
        'dtpPaymentFrom
        '
        Me.dtpPaymentFrom.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPaymentFrom.Location = New System.Drawing.Point(197, 12)
        Me.dtpPaymentFrom.Name = "dtpPaymentFrom"
        Me.dtpPaymentFrom.Size = New System.Drawing.Size(96, 23)
        Me.dtpPaymentFrom.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(43, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(148, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Payment Date (From - To):"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lsbStatus)
        Me.Panel1.Controls.Add(Me.btnRestorePayment)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 505)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(991, 112)
        Me.Panel1.TabIndex = 3
        '
        'lsbStatus
        '
        Me.lsbStatus.Dock = System.Windows.Forms.DockStyle.Left
        Me.lsbStatus.FormattingEnabled = True
        Me.lsbStatus.ItemHeight = 15
        Me.lsbStatus.Location = New System.Drawing.Point(0, 0)
        Me.lsbStatus.Name = "lsbStatus"
        Me.lsbStatus.Size = New System.Drawing.Size(756, 112)
        Me.lsbStatus.TabIndex = 2
        '
        'btnRestorePayment
        '
        Me.btnRestorePayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestorePayment.BackColor = System.Drawing.Color.LightGreen
        Me.btnRestorePayment.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRestorePayment.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRestorePayment.Location = New System.Drawing.Point(786, 36)
        Me.btnRestorePayment.Name = "btnRestorePayment"
        Me.btnRestorePayment.Size = New System.Drawing.Size(174, 36)
        Me.btnRestorePayment.TabIndex = 1
        Me.btnRestorePayment.Text = "Restore Payment"
        Me.btnRestorePayment.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 47)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grdPayments)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.grdChildren)
        Me.SplitContainer1.Size = New System.Drawing.Size(991, 458)
        Me.SplitContainer1.SplitterDistance = 261
        Me.SplitContainer1.TabIndex = 4
        '
        'grdPayments
        '
        grdPayments_DesignTimeLayout.LayoutString = resources.GetString("grdPayments_DesignTimeLayout.LayoutString")
        Me.grdPayments.DesignTimeLayout = grdPayments_DesignTimeLayout
        Me.grdPayments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdPayments.GroupByBoxVisible = False
        Me.grdPayments.Location = New System.Drawing.Point(0, 0)
        Me.grdPayments.Name = "grdPayments"
        Me.grdPayments.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPayments.Size = New System.Drawing.Size(991, 261)
        Me.grdPayments.TabIndex = 0
        Me.grdPayments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdPayments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'grdChildren
        '
        grdChildren_DesignTimeLayout.LayoutString = resources.GetString("grdChildren_DesignTimeLayout.LayoutString")
        Me.grdChildren.DesignTimeLayout = grdChildren_DesignTimeLayout
        Me.grdChildren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdChildren.GroupByBoxVisible = False
        Me.grdChildren.Location = New System.Drawing.Point(0, 0)
        Me.grdChildren.Name = "grdChildren"
        Me.grdChildren.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdChildren.Size = New System.Drawing.Size(991, 193)
        Me.grdChildren.TabIndex = 0
        Me.grdChildren.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdChildren.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmEziDebitRestorePayment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(991, 617)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmEziDebitRestorePayment"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EziDebit - Restore Payment"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grdPayments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTop As Panel
    Friend WithEvents btnListPayments As Button
    Friend WithEvents dtpPaymentTo As DateTimePicker
    Friend WithEvents dtpPaymentFrom As DateTimePicker
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents grdPayments As Janus.Windows.GridEX.GridEX
    Friend WithEvents grdChildren As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnRestorePayment As Button
    Friend WithEvents lsbStatus As ListBox
End Class
