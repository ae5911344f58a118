<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmECECSurvey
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
        Dim grdAttendances_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmECECSurvey))
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.lblFromWeek = New System.Windows.Forms.Label()
        Me.txtFromWeekNo = New System.Windows.Forms.TextBox()
        Me.butPrint = New System.Windows.Forms.Button()
        Me.grdAttendances = New Janus.Windows.GridEX.GridEX()
        Me.butDisplay = New System.Windows.Forms.Button()
        Me.txtProviderCRN = New System.Windows.Forms.TextBox()
        Me.txtServiceCRN = New System.Windows.Forms.TextBox()
        Me.lblProviderCRN = New System.Windows.Forms.Label()
        Me.lblServiceCRN = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSessionsCharged = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSessionsAbsent = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSessionsTotal = New System.Windows.Forms.TextBox()
        Me.txtApprox = New System.Windows.Forms.TextBox()
        Me.txtNumberOfChildren = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        CType(Me.grdAttendances, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(200, 39)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(65, 20)
        Me.lblFromDate.TabIndex = 155
        Me.lblFromDate.Text = "Monday"
        '
        'lblFromWeek
        '
        Me.lblFromWeek.AutoSize = True
        Me.lblFromWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromWeek.Location = New System.Drawing.Point(17, 38)
        Me.lblFromWeek.Name = "lblFromWeek"
        Me.lblFromWeek.Size = New System.Drawing.Size(50, 20)
        Me.lblFromWeek.TabIndex = 153
        Me.lblFromWeek.Text = "Week"
        '
        'txtFromWeekNo
        '
        Me.txtFromWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromWeekNo.Location = New System.Drawing.Point(131, 36)
        Me.txtFromWeekNo.Name = "txtFromWeekNo"
        Me.txtFromWeekNo.Size = New System.Drawing.Size(57, 26)
        Me.txtFromWeekNo.TabIndex = 151
        '
        'butPrint
        '
        Me.butPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butPrint.Location = New System.Drawing.Point(468, 50)
        Me.butPrint.Name = "butPrint"
        Me.butPrint.Size = New System.Drawing.Size(114, 29)
        Me.butPrint.TabIndex = 150
        Me.butPrint.Text = "Print"
        Me.butPrint.UseVisualStyleBackColor = True
        '
        'grdAttendances
        '
        Me.grdAttendances.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        grdAttendances_DesignTimeLayout.LayoutString = resources.GetString("grdAttendances_DesignTimeLayout.LayoutString")
        Me.grdAttendances.DesignTimeLayout = grdAttendances_DesignTimeLayout
        Me.grdAttendances.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAttendances.GroupByBoxVisible = False
        Me.grdAttendances.HeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdAttendances.Location = New System.Drawing.Point(12, 85)
        Me.grdAttendances.Name = "grdAttendances"
        Me.grdAttendances.Size = New System.Drawing.Size(626, 177)
        Me.grdAttendances.TabIndex = 149
        Me.grdAttendances.TableHeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.True
        Me.grdAttendances.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.grdAttendances.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.True
        Me.grdAttendances.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'butDisplay
        '
        Me.butDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplay.Location = New System.Drawing.Point(468, 3)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(114, 29)
        Me.butDisplay.TabIndex = 148
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'txtProviderCRN
        '
        Me.txtProviderCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProviderCRN.Location = New System.Drawing.Point(131, 5)
        Me.txtProviderCRN.Name = "txtProviderCRN"
        Me.txtProviderCRN.ReadOnly = True
        Me.txtProviderCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtProviderCRN.TabIndex = 147
        '
        'txtServiceCRN
        '
        Me.txtServiceCRN.BackColor = System.Drawing.SystemColors.Info
        Me.txtServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServiceCRN.Location = New System.Drawing.Point(364, 5)
        Me.txtServiceCRN.Name = "txtServiceCRN"
        Me.txtServiceCRN.ReadOnly = True
        Me.txtServiceCRN.Size = New System.Drawing.Size(95, 26)
        Me.txtServiceCRN.TabIndex = 146
        '
        'lblProviderCRN
        '
        Me.lblProviderCRN.AutoSize = True
        Me.lblProviderCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProviderCRN.Location = New System.Drawing.Point(17, 8)
        Me.lblProviderCRN.Name = "lblProviderCRN"
        Me.lblProviderCRN.Size = New System.Drawing.Size(108, 20)
        Me.lblProviderCRN.TabIndex = 145
        Me.lblProviderCRN.Text = "Provider CRN:"
        '
        'lblServiceCRN
        '
        Me.lblServiceCRN.AutoSize = True
        Me.lblServiceCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceCRN.Location = New System.Drawing.Point(258, 8)
        Me.lblServiceCRN.Name = "lblServiceCRN"
        Me.lblServiceCRN.Size = New System.Drawing.Size(103, 20)
        Me.lblServiceCRN.TabIndex = 144
        Me.lblServiceCRN.Text = "Service CRN:"
        '
        'txtMessage
        '
        Me.txtMessage.BackColor = System.Drawing.SystemColors.Info
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(12, 283)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        Me.txtMessage.Size = New System.Drawing.Size(626, 44)
        Me.txtMessage.TabIndex = 156
        Me.txtMessage.Text = "Does NOT include children that were absent - or - children without time in and ti" &
    "me out."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 370)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(388, 20)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Approximately proportion of sessions were absences?"
        '
        'txtSessionsCharged
        '
        Me.txtSessionsCharged.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSessionsCharged.Location = New System.Drawing.Point(153, 330)
        Me.txtSessionsCharged.Name = "txtSessionsCharged"
        Me.txtSessionsCharged.Size = New System.Drawing.Size(48, 26)
        Me.txtSessionsCharged.TabIndex = 158
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 330)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(139, 20)
        Me.Label2.TabIndex = 159
        Me.Label2.Text = "Sessions Charged"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(220, 333)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(129, 20)
        Me.Label3.TabIndex = 161
        Me.Label3.Text = "Sessions Absent"
        '
        'txtSessionsAbsent
        '
        Me.txtSessionsAbsent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSessionsAbsent.Location = New System.Drawing.Point(356, 330)
        Me.txtSessionsAbsent.Name = "txtSessionsAbsent"
        Me.txtSessionsAbsent.Size = New System.Drawing.Size(42, 26)
        Me.txtSessionsAbsent.TabIndex = 160
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(451, 333)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 20)
        Me.Label4.TabIndex = 163
        Me.Label4.Text = "Sessions Total"
        '
        'txtSessionsTotal
        '
        Me.txtSessionsTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSessionsTotal.Location = New System.Drawing.Point(570, 330)
        Me.txtSessionsTotal.Name = "txtSessionsTotal"
        Me.txtSessionsTotal.Size = New System.Drawing.Size(45, 26)
        Me.txtSessionsTotal.TabIndex = 162
        '
        'txtApprox
        '
        Me.txtApprox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApprox.Location = New System.Drawing.Point(406, 367)
        Me.txtApprox.Name = "txtApprox"
        Me.txtApprox.Size = New System.Drawing.Size(53, 26)
        Me.txtApprox.TabIndex = 164
        '
        'txtNumberOfChildren
        '
        Me.txtNumberOfChildren.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfChildren.Location = New System.Drawing.Point(159, 400)
        Me.txtNumberOfChildren.Name = "txtNumberOfChildren"
        Me.txtNumberOfChildren.Size = New System.Drawing.Size(53, 26)
        Me.txtNumberOfChildren.TabIndex = 166
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 403)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(145, 20)
        Me.Label5.TabIndex = 165
        Me.Label5.Text = "Number of Children"
        '
        'frmECECSurvey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 438)
        Me.Controls.Add(Me.txtNumberOfChildren)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtApprox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSessionsTotal)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSessionsAbsent)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSessionsCharged)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblFromWeek)
        Me.Controls.Add(Me.txtFromWeekNo)
        Me.Controls.Add(Me.butPrint)
        Me.Controls.Add(Me.grdAttendances)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.txtProviderCRN)
        Me.Controls.Add(Me.txtServiceCRN)
        Me.Controls.Add(Me.lblProviderCRN)
        Me.Controls.Add(Me.lblServiceCRN)
        Me.Name = "frmECECSurvey"
        Me.Text = "ECEC Survey"
        CType(Me.grdAttendances, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFromDate As Label
    Friend WithEvents lblFromWeek As Label
    Friend WithEvents txtFromWeekNo As TextBox
    Friend WithEvents butPrint As Button
    Friend WithEvents grdAttendances As Janus.Windows.GridEX.GridEX
    Friend WithEvents butDisplay As Button
    Friend WithEvents txtProviderCRN As TextBox
    Friend WithEvents txtServiceCRN As TextBox
    Friend WithEvents lblProviderCRN As Label
    Friend WithEvents lblServiceCRN As Label
    Friend WithEvents txtMessage As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSessionsCharged As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSessionsAbsent As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSessionsTotal As TextBox
    Friend WithEvents txtApprox As TextBox
    Friend WithEvents txtNumberOfChildren As TextBox
    Friend WithEvents Label5 As Label
End Class
