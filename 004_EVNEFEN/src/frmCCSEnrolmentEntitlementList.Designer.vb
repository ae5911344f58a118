<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSEnrolmentEntitlementList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCCSEnrolmentEntitlementList))
        Dim grdEnrolments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.grdEnrolments = New Janus.Windows.GridEX.GridEX()
        Me.btnSynchronisePercentages = New System.Windows.Forms.Button()
        Me.butPrint = New System.Windows.Forms.Button()
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdEnrolments
        '
        Me.grdEnrolments.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        grdEnrolments_DesignTimeLayout.LayoutString = resources.GetString("grdEnrolments_DesignTimeLayout.LayoutString")
        Me.grdEnrolments.DesignTimeLayout = grdEnrolments_DesignTimeLayout
        Me.grdEnrolments.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.grdEnrolments.FilterRowButtonStyle = Janus.Windows.GridEX.FilterRowButtonStyle.ConditionOperatorDropDown
        Me.grdEnrolments.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEnrolments.GroupByBoxVisible = False
        Me.grdEnrolments.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEnrolments.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEnrolments.Location = New System.Drawing.Point(0, 0)
        Me.grdEnrolments.Name = "grdEnrolments"
        Me.grdEnrolments.Size = New System.Drawing.Size(951, 412)
        Me.grdEnrolments.TabIndex = 0
        Me.grdEnrolments.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.grdEnrolments.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdEnrolments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdEnrolments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnSynchronisePercentages
        '
        Me.btnSynchronisePercentages.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnSynchronisePercentages.BackColor = System.Drawing.Color.PaleGreen
        Me.btnSynchronisePercentages.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSynchronisePercentages.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSynchronisePercentages.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.btnSynchronisePercentages.Location = New System.Drawing.Point(235, 419)
        Me.btnSynchronisePercentages.Name = "btnSynchronisePercentages"
        Me.btnSynchronisePercentages.Size = New System.Drawing.Size(208, 37)
        Me.btnSynchronisePercentages.TabIndex = 0
        Me.btnSynchronisePercentages.Text = "Synchronise Percentages"
        Me.btnSynchronisePercentages.UseVisualStyleBackColor = False
        '
        'butPrint
        '
        Me.butPrint.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.butPrint.BackColor = System.Drawing.SystemColors.ControlLight
        Me.butPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.butPrint.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.butPrint.Location = New System.Drawing.Point(805, 419)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(96, 37)
        Me.butPrint.TabIndex = 2
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = False
        '
        'frmCCSEnrolmentEntitlementList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 468)
        Me.Controls.Add(Me.grdEnrolments)
        Me.Controls.Add(Me.btnSynchronisePercentages)
        Me.Controls.Add(Me.butPrint)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSEnrolmentEntitlementList"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enrolments List"
        CType(Me.grdEnrolments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents grdEnrolments As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnSynchronisePercentages As System.Windows.Forms.Button
    Friend WithEvents butPrint As System.Windows.Forms.Button
End Class
