<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCCSFeeReductionList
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
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSFeeReductionList))
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.btnListFeeReductions = New System.Windows.Forms.Button()
        Me.txtEnrolmentId = New System.Windows.Forms.TextBox()
        Me.txtYearWeek = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grdFeeReduction = New Janus.Windows.GridEX.GridEX()
        Me.pnTop.SuspendLayout()
        CType(Me.grdFeeReduction, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.btnListFeeReductions)
        Me.pnTop.Controls.Add(Me.txtEnrolmentId)
        Me.pnTop.Controls.Add(Me.txtYearWeek)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(1059, 77)
        Me.pnTop.TabIndex = 0
        '
        'btnListFeeReductions
        '
        Me.btnListFeeReductions.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnListFeeReductions.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnListFeeReductions.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListFeeReductions.ForeColor = System.Drawing.Color.Azure
        Me.btnListFeeReductions.Location = New System.Drawing.Point(282, 30)
        Me.btnListFeeReductions.Name = "btnListFeeReductions"
        Me.btnListFeeReductions.Size = New System.Drawing.Size(155, 25)
        Me.btnListFeeReductions.TabIndex = 4
        Me.btnListFeeReductions.Text = "List Fee Reductions"
        Me.btnListFeeReductions.UseVisualStyleBackColor = False
        '
        'txtEnrolmentId
        '
        Me.txtEnrolmentId.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnrolmentId.Location = New System.Drawing.Point(108, 30)
        Me.txtEnrolmentId.Name = "txtEnrolmentId"
        Me.txtEnrolmentId.Size = New System.Drawing.Size(157, 25)
        Me.txtEnrolmentId.TabIndex = 3
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYearWeek.Location = New System.Drawing.Point(13, 30)
        Me.txtYearWeek.Mask = "0000"
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.PromptChar = Global.Microsoft.VisualBasic.ChrW(45)
        Me.txtYearWeek.Size = New System.Drawing.Size(75, 25)
        Me.txtYearWeek.TabIndex = 2
        Me.txtYearWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enrolment ID:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Year Week:"
        '
        'grdFeeReduction
        '
        GridEXLayout1.LayoutString = resources.GetString("grdFeeReduction_DesignTimeLayout.LayoutString")
        Me.grdFeeReduction.DesignTimeLayout = GridEXLayout1
        Me.grdFeeReduction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFeeReduction.GroupByBoxVisible = False
        Me.grdFeeReduction.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdFeeReduction.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdFeeReduction.Location = New System.Drawing.Point(0, 77)
        Me.grdFeeReduction.Name = "grdFeeReduction"
        Me.grdFeeReduction.Size = New System.Drawing.Size(1059, 488)
        Me.grdFeeReduction.TabIndex = 1
        Me.grdFeeReduction.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdFeeReduction.TotalRowFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdFeeReduction.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.grdFeeReduction.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'frmCCSFeeReductionList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1059, 565)
        Me.Controls.Add(Me.grdFeeReduction)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSFeeReductionList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fee Reduction List"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        CType(Me.grdFeeReduction, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnTop As Panel
    Friend WithEvents grdFeeReduction As Janus.Windows.GridEX.GridEX
    Friend WithEvents Label1 As Label
    Friend WithEvents txtYearWeek As MaskedTextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtEnrolmentId As TextBox
    Friend WithEvents btnListFeeReductions As Button
End Class
