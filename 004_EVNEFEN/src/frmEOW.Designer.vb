<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmEOW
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEOW))
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonLabel2 = New System.Windows.Forms.Label()
        Me.cboList = New MTGCCombobox.KryptonComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.cboWeek = New MTGCCombobox.KryptonComboBox()
        Me.cboYear = New MTGCCombobox.KryptonComboBox()
        Me.KryptonLabel3 = New System.Windows.Forms.Label()
        Me.KryptonLabel1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPreview
        '
        Me.btnPreview.Location = New System.Drawing.Point(26, 250)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(111, 36)
        Me.btnPreview.TabIndex = 3
        Me.btnPreview.Image = CType(resources.GetObject("btnPreview.Values.Image"), System.Drawing.Image)
        Me.btnPreview.Text = "Preview"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(26, 42)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(35, 20)
        Me.KryptonLabel2.TabIndex = 1
        Me.KryptonLabel2.Text = "List"
        '
        'cboList
        '
        Me.cboList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboList.DropDownWidth = 360
        Me.cboList.Location = New System.Drawing.Point(77, 39)
        Me.cboList.Name = "cboList"
        Me.cboList.OrderByField = Nothing
        Me.cboList.OrderByMember = Nothing
        Me.cboList.OrderByOrder = Nothing
        Me.cboList.Size = New System.Drawing.Size(273, 22)
        Me.cboList.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(0, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(709, 26)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = Global.EVNEFEN.My.Resources.Resources.Close_Button
        Me.btnClose.Location = New System.Drawing.Point(698, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(18, 20)
        Me.btnClose.TabIndex = 148
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'cboWeek
        '
        Me.cboWeek.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWeek.DropDownWidth = 360
        Me.cboWeek.Location = New System.Drawing.Point(303, 208)
        Me.cboWeek.Name = "cboWeek"
        Me.cboWeek.OrderByField = Nothing
        Me.cboWeek.OrderByMember = Nothing
        Me.cboWeek.OrderByOrder = Nothing
        Me.cboWeek.Size = New System.Drawing.Size(95, 22)
        Me.cboWeek.TabIndex = 151
        '
        'cboYear
        '
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.DropDownWidth = 360
        Me.cboYear.Location = New System.Drawing.Point(77, 208)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.OrderByField = Nothing
        Me.cboYear.OrderByMember = Nothing
        Me.cboYear.OrderByOrder = Nothing
        Me.cboYear.Size = New System.Drawing.Size(73, 22)
        Me.cboYear.TabIndex = 150
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(26, 210)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(35, 20)
        Me.KryptonLabel3.TabIndex = 153
        Me.KryptonLabel3.Text = "Year"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(164, 210)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(35, 20)
        Me.KryptonLabel1.TabIndex = 152
        Me.KryptonLabel1.Text = "Week"
        '
        'frmEOW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(716, 319)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboWeek)
        Me.Controls.Add(Me.cboYear)
        Me.Controls.Add(Me.KryptonLabel3)
        Me.Controls.Add(Me.KryptonLabel1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.KryptonLabel2)
        Me.Controls.Add(Me.cboList)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmEOW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmEOW"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents Timer1 As Global.System.Windows.Forms.Timer
    Private WithEvents KryptonLabel2 As System.Windows.Forms.Label
    Private WithEvents cboList As MTGCCombobox.KryptonComboBox
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents btnClose As System.Windows.Forms.Button
    Private WithEvents cboWeek As MTGCCombobox.KryptonComboBox
    Private WithEvents cboYear As MTGCCombobox.KryptonComboBox
    Private WithEvents KryptonLabel3 As System.Windows.Forms.Label
    Private WithEvents KryptonLabel1 As System.Windows.Forms.Label
End Class
