<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendancesByHour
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim LegendItem1 As System.Windows.Forms.DataVisualization.Charting.LegendItem = New System.Windows.Forms.DataVisualization.Charting.LegendItem()
        Dim LegendCell1 As System.Windows.Forms.DataVisualization.Charting.LegendCell = New System.Windows.Forms.DataVisualization.Charting.LegendCell()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.lblFromWeekNo = New System.Windows.Forms.Label()
        Me.txtFromWeek = New System.Windows.Forms.TextBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblOpeningClosingTimes = New System.Windows.Forms.Label()
        Me.butDisplay = New System.Windows.Forms.Button()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDateRange
        '
        Me.lblDateRange.AutoSize = True
        Me.lblDateRange.Location = New System.Drawing.Point(202, 20)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(35, 13)
        Me.lblDateRange.TabIndex = 7
        Me.lblDateRange.Text = "Dates"
        '
        'lblFromWeekNo
        '
        Me.lblFromWeekNo.AutoSize = True
        Me.lblFromWeekNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromWeekNo.Location = New System.Drawing.Point(20, 20)
        Me.lblFromWeekNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFromWeekNo.Name = "lblFromWeekNo"
        Me.lblFromWeekNo.Size = New System.Drawing.Size(68, 16)
        Me.lblFromWeekNo.TabIndex = 6
        Me.lblFromWeekNo.Text = "Week No:"
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromWeek.Location = New System.Drawing.Point(110, 14)
        Me.txtFromWeek.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(49, 22)
        Me.txtFromWeek.TabIndex = 5
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        LegendCell1.Name = "Cell1"
        LegendItem1.Cells.Add(LegendCell1)
        Legend1.CustomItems.Add(LegendItem1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(13, 88)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(4)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Monday"
        Series1.XValueMember = "10"
        Series1.YValueMembers = "20"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Tuesday"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Wednesday"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(904, 273)
        Me.Chart1.TabIndex = 8
        Me.Chart1.Text = "Attendances"
        '
        'lblOpeningClosingTimes
        '
        Me.lblOpeningClosingTimes.AutoSize = True
        Me.lblOpeningClosingTimes.Location = New System.Drawing.Point(444, 20)
        Me.lblOpeningClosingTimes.Name = "lblOpeningClosingTimes"
        Me.lblOpeningClosingTimes.Size = New System.Drawing.Size(69, 13)
        Me.lblOpeningClosingTimes.TabIndex = 9
        Me.lblOpeningClosingTimes.Text = "Centre Hours"
        '
        'butDisplay
        '
        Me.butDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDisplay.Location = New System.Drawing.Point(641, 394)
        Me.butDisplay.Name = "butDisplay"
        Me.butDisplay.Size = New System.Drawing.Size(96, 32)
        Me.butDisplay.TabIndex = 10
        Me.butDisplay.Text = "Display"
        Me.butDisplay.UseVisualStyleBackColor = True
        '
        'frmAttendancesByHour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(997, 602)
        Me.Controls.Add(Me.butDisplay)
        Me.Controls.Add(Me.lblOpeningClosingTimes)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.lblFromWeekNo)
        Me.Controls.Add(Me.txtFromWeek)
        Me.Name = "frmAttendancesByHour"
        Me.Text = "frmAttendancesByHour"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDateRange As System.Windows.Forms.Label
    Friend WithEvents lblFromWeekNo As System.Windows.Forms.Label
    Friend WithEvents txtFromWeek As System.Windows.Forms.TextBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblOpeningClosingTimes As System.Windows.Forms.Label
    Friend WithEvents butDisplay As System.Windows.Forms.Button
End Class
