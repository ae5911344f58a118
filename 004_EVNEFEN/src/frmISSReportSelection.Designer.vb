<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmISSReportSelection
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtYearWeek = New System.Windows.Forms.TextBox()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.lblWeekEnding = New System.Windows.Forms.Label()
        Me.lblWeekEndingDate = New System.Windows.Forms.Label()
        Me.lblProcessing = New System.Windows.Forms.Label()
        Me.cmbTypeOfCare = New System.Windows.Forms.ComboBox()
        Me.lblTypeOfCare = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ISS Payment Report For the Week"
        '
        'txtYearWeek
        '
        Me.txtYearWeek.Location = New System.Drawing.Point(185, 33)
        Me.txtYearWeek.Name = "txtYearWeek"
        Me.txtYearWeek.Size = New System.Drawing.Size(80, 20)
        Me.txtYearWeek.TabIndex = 1
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(190, 99)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(75, 23)
        Me.btnShow.TabIndex = 2
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'lblWeekEnding
        '
        Me.lblWeekEnding.AutoSize = True
        Me.lblWeekEnding.Location = New System.Drawing.Point(107, 61)
        Me.lblWeekEnding.Name = "lblWeekEnding"
        Me.lblWeekEnding.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekEnding.TabIndex = 3
        Me.lblWeekEnding.Text = "Week Ending"
        '
        'lblWeekEndingDate
        '
        Me.lblWeekEndingDate.Location = New System.Drawing.Point(185, 61)
        Me.lblWeekEndingDate.Name = "lblWeekEndingDate"
        Me.lblWeekEndingDate.Size = New System.Drawing.Size(72, 13)
        Me.lblWeekEndingDate.TabIndex = 4
        '
        'lblProcessing
        '
        Me.lblProcessing.AutoSize = True
        Me.lblProcessing.ForeColor = System.Drawing.Color.ForestGreen
        Me.lblProcessing.Location = New System.Drawing.Point(136, 125)
        Me.lblProcessing.Name = "lblProcessing"
        Me.lblProcessing.Size = New System.Drawing.Size(125, 13)
        Me.lblProcessing.TabIndex = 5
        Me.lblProcessing.Text = "Please wait Processing..."
        Me.lblProcessing.Visible = False
        '
        'cmbTypeOfCare
        '
        Me.cmbTypeOfCare.FormattingEnabled = True
        Me.cmbTypeOfCare.Location = New System.Drawing.Point(102, 6)
        Me.cmbTypeOfCare.Name = "cmbTypeOfCare"
        Me.cmbTypeOfCare.Size = New System.Drawing.Size(163, 21)
        Me.cmbTypeOfCare.TabIndex = 7
        Me.cmbTypeOfCare.Visible = False
        '
        'lblTypeOfCare
        '
        Me.lblTypeOfCare.AutoSize = True
        Me.lblTypeOfCare.Location = New System.Drawing.Point(15, 9)
        Me.lblTypeOfCare.Name = "lblTypeOfCare"
        Me.lblTypeOfCare.Size = New System.Drawing.Size(70, 13)
        Me.lblTypeOfCare.TabIndex = 6
        Me.lblTypeOfCare.Text = "Type Of Care"
        Me.lblTypeOfCare.Visible = False
        '
        'frmISSReportSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(288, 153)
        Me.Controls.Add(Me.cmbTypeOfCare)
        Me.Controls.Add(Me.lblTypeOfCare)
        Me.Controls.Add(Me.lblProcessing)
        Me.Controls.Add(Me.lblWeekEndingDate)
        Me.Controls.Add(Me.lblWeekEnding)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.txtYearWeek)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmISSReportSelection"
        Me.Text = "ISS Payment Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtYearWeek As TextBox
    Friend WithEvents btnShow As Button
    Friend WithEvents lblWeekEnding As Label
    Friend WithEvents lblWeekEndingDate As Label
    Friend WithEvents lblProcessing As Label
    Friend WithEvents cmbTypeOfCare As ComboBox
    Friend WithEvents lblTypeOfCare As Label
End Class
