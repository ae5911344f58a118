<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackup))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.DirectorySearcher1 = New System.DirectoryServices.DirectorySearcher()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.butSelectDistination = New System.Windows.Forms.Button()
        Me.txtDistinationFolder = New System.Windows.Forms.TextBox()
        Me.butBackup = New System.Windows.Forms.Button()
        Me.chkSaveToZipFile = New System.Windows.Forms.CheckBox()
        Me.lblPleaseWait = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'DirectorySearcher1
        '
        Me.DirectorySearcher1.ClientTimeout = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerPageTimeLimit = System.TimeSpan.Parse("-00:00:01")
        Me.DirectorySearcher1.ServerTimeLimit = System.TimeSpan.Parse("-00:00:01")
        '
        'butSelectDistination
        '
        Me.butSelectDistination.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butSelectDistination.Location = New System.Drawing.Point(12, 12)
        Me.butSelectDistination.Name = "butSelectDistination"
        Me.butSelectDistination.Size = New System.Drawing.Size(121, 53)
        Me.butSelectDistination.TabIndex = 0
        Me.butSelectDistination.Text = "Select New Destination"
        Me.butSelectDistination.UseVisualStyleBackColor = True
        '
        'txtDistinationFolder
        '
        Me.txtDistinationFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistinationFolder.Location = New System.Drawing.Point(151, 12)
        Me.txtDistinationFolder.Multiline = True
        Me.txtDistinationFolder.Name = "txtDistinationFolder"
        Me.txtDistinationFolder.ReadOnly = True
        Me.txtDistinationFolder.Size = New System.Drawing.Size(603, 53)
        Me.txtDistinationFolder.TabIndex = 1
        '
        'butBackup
        '
        Me.butBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butBackup.Location = New System.Drawing.Point(12, 110)
        Me.butBackup.Name = "butBackup"
        Me.butBackup.Size = New System.Drawing.Size(121, 53)
        Me.butBackup.TabIndex = 2
        Me.butBackup.Text = "Start Backup"
        Me.butBackup.UseVisualStyleBackColor = True
        '
        'chkSaveToZipFile
        '
        Me.chkSaveToZipFile.AutoSize = True
        Me.chkSaveToZipFile.Checked = True
        Me.chkSaveToZipFile.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSaveToZipFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaveToZipFile.Location = New System.Drawing.Point(151, 71)
        Me.chkSaveToZipFile.Name = "chkSaveToZipFile"
        Me.chkSaveToZipFile.Size = New System.Drawing.Size(137, 24)
        Me.chkSaveToZipFile.TabIndex = 3
        Me.chkSaveToZipFile.Text = "Save to Zip File"
        Me.chkSaveToZipFile.UseVisualStyleBackColor = True
        '
        'lblPleaseWait
        '
        Me.lblPleaseWait.AutoSize = True
        Me.lblPleaseWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPleaseWait.ForeColor = System.Drawing.Color.Blue
        Me.lblPleaseWait.Location = New System.Drawing.Point(165, 138)
        Me.lblPleaseWait.Name = "lblPleaseWait"
        Me.lblPleaseWait.Size = New System.Drawing.Size(282, 25)
        Me.lblPleaseWait.TabIndex = 4
        Me.lblPleaseWait.Text = "Please Wait . . . Backing up."
        Me.lblPleaseWait.Visible = False
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(761, 203)
        Me.Controls.Add(Me.lblPleaseWait)
        Me.Controls.Add(Me.chkSaveToZipFile)
        Me.Controls.Add(Me.butBackup)
        Me.Controls.Add(Me.txtDistinationFolder)
        Me.Controls.Add(Me.butSelectDistination)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBackup"
        Me.Text = "Backup"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DirectoryEntry1 As System.DirectoryServices.DirectoryEntry
    Friend WithEvents DirectorySearcher1 As System.DirectoryServices.DirectorySearcher
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents butSelectDistination As Button
    Friend WithEvents txtDistinationFolder As TextBox
    Friend WithEvents butBackup As Button
    Friend WithEvents chkSaveToZipFile As CheckBox
    Friend WithEvents lblPleaseWait As System.Windows.Forms.Label
End Class
