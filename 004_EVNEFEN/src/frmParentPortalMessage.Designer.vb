<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParentPortalMessage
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
        Me.gbParentPortal = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.butDeleteMessage = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.butUploadMessageToParentPortal = New System.Windows.Forms.Button()
        Me.lblFamilyPortalMessage = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ModifiedOn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FamilyGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParentPortal_NewsFeedGuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbParentPortal.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbParentPortal
        '
        Me.gbParentPortal.Controls.Add(Me.Button1)
        Me.gbParentPortal.Controls.Add(Me.butDeleteMessage)
        Me.gbParentPortal.Controls.Add(Me.RichTextBox1)
        Me.gbParentPortal.Controls.Add(Me.butUploadMessageToParentPortal)
        Me.gbParentPortal.Controls.Add(Me.lblFamilyPortalMessage)
        Me.gbParentPortal.Location = New System.Drawing.Point(12, 181)
        Me.gbParentPortal.Name = "gbParentPortal"
        Me.gbParentPortal.Size = New System.Drawing.Size(739, 196)
        Me.gbParentPortal.TabIndex = 18
        Me.gbParentPortal.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(5, 150)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(166, 37)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "New Message"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'butDeleteMessage
        '
        Me.butDeleteMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butDeleteMessage.Location = New System.Drawing.Point(532, 150)
        Me.butDeleteMessage.Name = "butDeleteMessage"
        Me.butDeleteMessage.Size = New System.Drawing.Size(166, 37)
        Me.butDeleteMessage.TabIndex = 15
        Me.butDeleteMessage.Text = "Delete Message"
        Me.butDeleteMessage.UseVisualStyleBackColor = True
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(5, 48)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(693, 96)
        Me.RichTextBox1.TabIndex = 14
        Me.RichTextBox1.Text = ""
        '
        'butUploadMessageToParentPortal
        '
        Me.butUploadMessageToParentPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.butUploadMessageToParentPortal.Location = New System.Drawing.Point(177, 150)
        Me.butUploadMessageToParentPortal.Name = "butUploadMessageToParentPortal"
        Me.butUploadMessageToParentPortal.Size = New System.Drawing.Size(166, 37)
        Me.butUploadMessageToParentPortal.TabIndex = 13
        Me.butUploadMessageToParentPortal.Text = "Upload Message"
        Me.butUploadMessageToParentPortal.UseVisualStyleBackColor = True
        '
        'lblFamilyPortalMessage
        '
        Me.lblFamilyPortalMessage.AutoSize = True
        Me.lblFamilyPortalMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamilyPortalMessage.Location = New System.Drawing.Point(1, 25)
        Me.lblFamilyPortalMessage.Name = "lblFamilyPortalMessage"
        Me.lblFamilyPortalMessage.Size = New System.Drawing.Size(170, 20)
        Me.lblFamilyPortalMessage.TabIndex = 11
        Me.lblFamilyPortalMessage.Text = "Parent Portal Message"
        Me.lblFamilyPortalMessage.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ModifiedOn, Me.DataGridViewTextBoxColumn1, Me.FamilyGuid, Me.ParentPortal_NewsFeedGuid})
        Me.DataGridView2.Location = New System.Drawing.Point(17, 5)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(693, 170)
        Me.DataGridView2.TabIndex = 19
        '
        'ModifiedOn
        '
        Me.ModifiedOn.DataPropertyName = "ModifiedOn"
        Me.ModifiedOn.HeaderText = "Date"
        Me.ModifiedOn.Name = "ModifiedOn"
        Me.ModifiedOn.Width = 90
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Message"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Message"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 240
        '
        'FamilyGuid
        '
        Me.FamilyGuid.HeaderText = "FamilyGuid"
        Me.FamilyGuid.Name = "FamilyGuid"
        Me.FamilyGuid.Visible = False
        '
        'ParentPortal_NewsFeedGuid
        '
        Me.ParentPortal_NewsFeedGuid.HeaderText = "ParentPortal_NewsFeedGuid"
        Me.ParentPortal_NewsFeedGuid.Name = "ParentPortal_NewsFeedGuid"
        Me.ParentPortal_NewsFeedGuid.Visible = False
        '
        'frmParentPortalMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 389)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.gbParentPortal)
        Me.Name = "frmParentPortalMessage"
        Me.Text = "Parent Portal Message"
        Me.gbParentPortal.ResumeLayout(False)
        Me.gbParentPortal.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbParentPortal As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents butDeleteMessage As Button
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents butUploadMessageToParentPortal As Button
    Friend WithEvents lblFamilyPortalMessage As Label
    Friend WithEvents DataGridView2 As DataGridView
    Friend WithEvents ModifiedOn As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents FamilyGuid As DataGridViewTextBoxColumn
    Friend WithEvents ParentPortal_NewsFeedGuid As DataGridViewTextBoxColumn
End Class
