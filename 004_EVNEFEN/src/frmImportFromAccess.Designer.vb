<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmImportFromAccess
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtDisplayFileLocation = New System.Windows.Forms.TextBox()
        Me.butBrowse = New System.Windows.Forms.Button()
        Me.lblSelectDB = New System.Windows.Forms.Label()
        Me.butImport = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.lblTableCounter = New System.Windows.Forms.Label()
        Me.chkTableNames = New System.Windows.Forms.CheckedListBox()
        Me.butSelectAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'txtDisplayFileLocation
        '
        Me.txtDisplayFileLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisplayFileLocation.Location = New System.Drawing.Point(156, 19)
        Me.txtDisplayFileLocation.Name = "txtDisplayFileLocation"
        Me.txtDisplayFileLocation.Size = New System.Drawing.Size(434, 26)
        Me.txtDisplayFileLocation.TabIndex = 0
        '
        'butBrowse
        '
        Me.butBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBrowse.Location = New System.Drawing.Point(617, 19)
        Me.butBrowse.Name = "butBrowse"
        Me.butBrowse.Size = New System.Drawing.Size(94, 26)
        Me.butBrowse.TabIndex = 1
        Me.butBrowse.Text = "Browse"
        Me.butBrowse.UseVisualStyleBackColor = True
        '
        'lblSelectDB
        '
        Me.lblSelectDB.AutoSize = True
        Me.lblSelectDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectDB.Location = New System.Drawing.Point(12, 19)
        Me.lblSelectDB.Name = "lblSelectDB"
        Me.lblSelectDB.Size = New System.Drawing.Size(128, 20)
        Me.lblSelectDB.TabIndex = 2
        Me.lblSelectDB.Text = "Select Database"
        '
        'butImport
        '
        Me.butImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butImport.Location = New System.Drawing.Point(16, 64)
        Me.butImport.Name = "butImport"
        Me.butImport.Size = New System.Drawing.Size(124, 32)
        Me.butImport.TabIndex = 3
        Me.butImport.Text = "Import"
        Me.butImport.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(16, 116)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(695, 23)
        Me.ProgressBar1.TabIndex = 4
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 145)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(171, 290)
        Me.ListBox1.TabIndex = 5
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.HorizontalScrollbar = True
        Me.ListBox2.Location = New System.Drawing.Point(233, 148)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(478, 290)
        Me.ListBox2.TabIndex = 6
        '
        'lblTableCounter
        '
        Me.lblTableCounter.AutoSize = True
        Me.lblTableCounter.Location = New System.Drawing.Point(727, 126)
        Me.lblTableCounter.Name = "lblTableCounter"
        Me.lblTableCounter.Size = New System.Drawing.Size(13, 13)
        Me.lblTableCounter.TabIndex = 7
        Me.lblTableCounter.Text = "0"
        '
        'chkTableNames
        '
        Me.chkTableNames.FormattingEnabled = True
        Me.chkTableNames.Location = New System.Drawing.Point(796, 40)
        Me.chkTableNames.Name = "chkTableNames"
        Me.chkTableNames.Size = New System.Drawing.Size(233, 394)
        Me.chkTableNames.TabIndex = 8
        '
        'butSelectAll
        '
        Me.butSelectAll.Location = New System.Drawing.Point(796, 19)
        Me.butSelectAll.Name = "butSelectAll"
        Me.butSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.butSelectAll.TabIndex = 9
        Me.butSelectAll.Text = "Select All"
        Me.butSelectAll.UseVisualStyleBackColor = True
        '
        'frmImportFromAccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 450)
        Me.Controls.Add(Me.butSelectAll)
        Me.Controls.Add(Me.chkTableNames)
        Me.Controls.Add(Me.lblTableCounter)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.butImport)
        Me.Controls.Add(Me.lblSelectDB)
        Me.Controls.Add(Me.butBrowse)
        Me.Controls.Add(Me.txtDisplayFileLocation)
        Me.Name = "frmImportFromAccess"
        Me.Text = "Import From Access"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents txtDisplayFileLocation As TextBox
    Friend WithEvents butBrowse As Button
    Friend WithEvents lblSelectDB As Label
    Friend WithEvents butImport As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents ListBox2 As ListBox
    Friend WithEvents lblTableCounter As Label
    Friend WithEvents chkTableNames As CheckedListBox
    Friend WithEvents butSelectAll As Button
End Class
