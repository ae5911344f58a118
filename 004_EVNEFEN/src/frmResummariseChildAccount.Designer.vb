<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResummariseChildAccount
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
        Me.pnTop = New System.Windows.Forms.Panel()
        Me.txtWeekEnd = New System.Windows.Forms.TextBox()
        Me.txtWeekStart = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnResummarise = New System.Windows.Forms.Button()
        Me.btnLocateChild = New System.Windows.Forms.Button()
        Me.txtChildName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lsbProgress = New System.Windows.Forms.ListBox()
        Me.pnTop.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnTop
        '
        Me.pnTop.Controls.Add(Me.txtWeekEnd)
        Me.pnTop.Controls.Add(Me.txtWeekStart)
        Me.pnTop.Controls.Add(Me.Label1)
        Me.pnTop.Controls.Add(Me.btnResummarise)
        Me.pnTop.Controls.Add(Me.btnLocateChild)
        Me.pnTop.Controls.Add(Me.txtChildName)
        Me.pnTop.Controls.Add(Me.Label2)
        Me.pnTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTop.Location = New System.Drawing.Point(0, 0)
        Me.pnTop.Name = "pnTop"
        Me.pnTop.Size = New System.Drawing.Size(717, 95)
        Me.pnTop.TabIndex = 0
        '
        'txtWeekEnd
        '
        Me.txtWeekEnd.BackColor = System.Drawing.SystemColors.Info
        Me.txtWeekEnd.Location = New System.Drawing.Point(73, 67)
        Me.txtWeekEnd.Name = "txtWeekEnd"
        Me.txtWeekEnd.Size = New System.Drawing.Size(55, 23)
        Me.txtWeekEnd.TabIndex = 27
        '
        'txtWeekStart
        '
        Me.txtWeekStart.BackColor = System.Drawing.SystemColors.Info
        Me.txtWeekStart.Location = New System.Drawing.Point(12, 66)
        Me.txtWeekStart.Name = "txtWeekStart"
        Me.txtWeekStart.Size = New System.Drawing.Size(55, 23)
        Me.txtWeekStart.TabIndex = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Week Range:"
        '
        'btnResummarise
        '
        Me.btnResummarise.BackColor = System.Drawing.Color.LightCoral
        Me.btnResummarise.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResummarise.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResummarise.Location = New System.Drawing.Point(604, 66)
        Me.btnResummarise.Name = "btnResummarise"
        Me.btnResummarise.Size = New System.Drawing.Size(101, 23)
        Me.btnResummarise.TabIndex = 24
        Me.btnResummarise.Text = "Resummarise"
        Me.btnResummarise.UseVisualStyleBackColor = False
        '
        'btnLocateChild
        '
        Me.btnLocateChild.BackColor = System.Drawing.Color.DodgerBlue
        Me.btnLocateChild.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnLocateChild.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLocateChild.ForeColor = System.Drawing.Color.AliceBlue
        Me.btnLocateChild.Location = New System.Drawing.Point(301, 23)
        Me.btnLocateChild.Name = "btnLocateChild"
        Me.btnLocateChild.Size = New System.Drawing.Size(101, 23)
        Me.btnLocateChild.TabIndex = 23
        Me.btnLocateChild.Text = "Locate Child"
        Me.btnLocateChild.UseVisualStyleBackColor = False
        '
        'txtChildName
        '
        Me.txtChildName.BackColor = System.Drawing.SystemColors.Info
        Me.txtChildName.Location = New System.Drawing.Point(12, 23)
        Me.txtChildName.Name = "txtChildName"
        Me.txtChildName.ReadOnly = True
        Me.txtChildName.Size = New System.Drawing.Size(283, 23)
        Me.txtChildName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Child Name"
        '
        'lsbProgress
        '
        Me.lsbProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbProgress.FormattingEnabled = True
        Me.lsbProgress.ItemHeight = 15
        Me.lsbProgress.Location = New System.Drawing.Point(0, 95)
        Me.lsbProgress.Name = "lsbProgress"
        Me.lsbProgress.Size = New System.Drawing.Size(717, 216)
        Me.lsbProgress.TabIndex = 1
        '
        'frmResummariseChildAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 311)
        Me.Controls.Add(Me.lsbProgress)
        Me.Controls.Add(Me.pnTop)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmResummariseChildAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resummarise Child Account"
        Me.pnTop.ResumeLayout(False)
        Me.pnTop.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnTop As Panel
    Friend WithEvents lsbProgress As ListBox
    Friend WithEvents txtChildName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnLocateChild As Button
    Friend WithEvents btnResummarise As Button
    Friend WithEvents txtWeekEnd As TextBox
    Friend WithEvents txtWeekStart As TextBox
    Friend WithEvents Label1 As Label
End Class
