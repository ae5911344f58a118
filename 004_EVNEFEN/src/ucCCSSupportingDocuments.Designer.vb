<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucCCSSupportingDocuments
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim gdNewSupportingDocuments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCCSSupportingDocuments))
        Dim gdSupportingDocuments_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnRemoveAllDocumentsToUpload = New System.Windows.Forms.Button()
        Me.btnUploadDocuments = New System.Windows.Forms.Button()
        Me.gdNewSupportingDocuments = New Janus.Windows.GridEX.GridEX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCancelAddDocument = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnAddNewDocument = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnSelectDocument = New System.Windows.Forms.Button()
        Me.cbDocumentTypes = New System.Windows.Forms.ComboBox()
        Me.txtDocumentName = New System.Windows.Forms.TextBox()
        Me.gdSupportingDocuments = New Janus.Windows.GridEX.GridEX()
        Me.dialogSupportingDocument = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox4.SuspendLayout()
        CType(Me.gdNewSupportingDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.gdSupportingDocuments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox4
        '
        Me.GroupBox4.AutoSize = True
        Me.GroupBox4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox4.Controls.Add(Me.btnRemoveAllDocumentsToUpload)
        Me.GroupBox4.Controls.Add(Me.btnUploadDocuments)
        Me.GroupBox4.Controls.Add(Me.gdNewSupportingDocuments)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(0, 261)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(941, 262)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "New Documents List"
        '
        'btnRemoveAllDocumentsToUpload
        '
        Me.btnRemoveAllDocumentsToUpload.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveAllDocumentsToUpload.Location = New System.Drawing.Point(4, 215)
        Me.btnRemoveAllDocumentsToUpload.Name = "btnRemoveAllDocumentsToUpload"
        Me.btnRemoveAllDocumentsToUpload.Size = New System.Drawing.Size(176, 26)
        Me.btnRemoveAllDocumentsToUpload.TabIndex = 6
        Me.btnRemoveAllDocumentsToUpload.Text = "Remove All Documents"
        Me.btnRemoveAllDocumentsToUpload.UseVisualStyleBackColor = True
        Me.btnRemoveAllDocumentsToUpload.Visible = False
        '
        'btnUploadDocuments
        '
        Me.btnUploadDocuments.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUploadDocuments.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUploadDocuments.Location = New System.Drawing.Point(763, 215)
        Me.btnUploadDocuments.Name = "btnUploadDocuments"
        Me.btnUploadDocuments.Size = New System.Drawing.Size(176, 26)
        Me.btnUploadDocuments.TabIndex = 5
        Me.btnUploadDocuments.Text = "Upload Documents"
        Me.btnUploadDocuments.UseVisualStyleBackColor = True
        Me.btnUploadDocuments.Visible = False
        '
        'gdNewSupportingDocuments
        '
        gdNewSupportingDocuments_DesignTimeLayout.LayoutString = resources.GetString("gdNewSupportingDocuments_DesignTimeLayout.LayoutString")
        Me.gdNewSupportingDocuments.DesignTimeLayout = gdNewSupportingDocuments_DesignTimeLayout
        Me.gdNewSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Top
        Me.gdNewSupportingDocuments.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdNewSupportingDocuments.GroupByBoxVisible = False
        Me.gdNewSupportingDocuments.Location = New System.Drawing.Point(3, 18)
        Me.gdNewSupportingDocuments.Name = "gdNewSupportingDocuments"
        Me.gdNewSupportingDocuments.Size = New System.Drawing.Size(935, 194)
        Me.gdNewSupportingDocuments.TabIndex = 0
        Me.gdNewSupportingDocuments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'GroupBox3
        '
        Me.GroupBox3.AutoSize = True
        Me.GroupBox3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox3.Controls.Add(Me.btnCancelAddDocument)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.btnAddNewDocument)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.btnSelectDocument)
        Me.GroupBox3.Controls.Add(Me.cbDocumentTypes)
        Me.GroupBox3.Controls.Add(Me.txtDocumentName)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 180)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(941, 81)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "New Supporting Document"
        '
        'btnCancelAddDocument
        '
        Me.btnCancelAddDocument.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCancelAddDocument.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelAddDocument.Location = New System.Drawing.Point(745, 34)
        Me.btnCancelAddDocument.Name = "btnCancelAddDocument"
        Me.btnCancelAddDocument.Size = New System.Drawing.Size(79, 26)
        Me.btnCancelAddDocument.TabIndex = 6
        Me.btnCancelAddDocument.Text = "Cancel"
        Me.btnCancelAddDocument.UseVisualStyleBackColor = True
        Me.btnCancelAddDocument.Visible = False
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(256, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Type"
        '
        'btnAddNewDocument
        '
        Me.btnAddNewDocument.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddNewDocument.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddNewDocument.Location = New System.Drawing.Point(660, 34)
        Me.btnAddNewDocument.Name = "btnAddNewDocument"
        Me.btnAddNewDocument.Size = New System.Drawing.Size(79, 26)
        Me.btnAddNewDocument.TabIndex = 5
        Me.btnAddNewDocument.Text = "Add"
        Me.btnAddNewDocument.UseVisualStyleBackColor = True
        Me.btnAddNewDocument.Visible = False
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(457, 17)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Name"
        '
        'btnSelectDocument
        '
        Me.btnSelectDocument.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectDocument.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectDocument.Location = New System.Drawing.Point(135, 34)
        Me.btnSelectDocument.Name = "btnSelectDocument"
        Me.btnSelectDocument.Size = New System.Drawing.Size(118, 26)
        Me.btnSelectDocument.TabIndex = 4
        Me.btnSelectDocument.Text = "Select Document"
        Me.btnSelectDocument.UseVisualStyleBackColor = True
        '
        'cbDocumentTypes
        '
        Me.cbDocumentTypes.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.cbDocumentTypes.DropDownWidth = 500
        Me.cbDocumentTypes.Enabled = False
        Me.cbDocumentTypes.FormattingEnabled = True
        Me.cbDocumentTypes.ItemHeight = 13
        Me.cbDocumentTypes.Location = New System.Drawing.Point(259, 37)
        Me.cbDocumentTypes.Name = "cbDocumentTypes"
        Me.cbDocumentTypes.Size = New System.Drawing.Size(195, 21)
        Me.cbDocumentTypes.TabIndex = 2
        '
        'txtDocumentName
        '
        Me.txtDocumentName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtDocumentName.Enabled = False
        Me.txtDocumentName.Location = New System.Drawing.Point(460, 36)
        Me.txtDocumentName.Name = "txtDocumentName"
        Me.txtDocumentName.Size = New System.Drawing.Size(196, 22)
        Me.txtDocumentName.TabIndex = 3
        '
        'gdSupportingDocuments
        '
        gdSupportingDocuments_DesignTimeLayout.LayoutString = resources.GetString("gdSupportingDocuments_DesignTimeLayout.LayoutString")
        Me.gdSupportingDocuments.DesignTimeLayout = gdSupportingDocuments_DesignTimeLayout
        Me.gdSupportingDocuments.Dock = System.Windows.Forms.DockStyle.Top
        Me.gdSupportingDocuments.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gdSupportingDocuments.GroupByBoxVisible = False
        Me.gdSupportingDocuments.HeaderFormatStyle.FontBold = Janus.Windows.GridEX.TriState.[True]
        Me.gdSupportingDocuments.Location = New System.Drawing.Point(0, 0)
        Me.gdSupportingDocuments.Name = "gdSupportingDocuments"
        Me.gdSupportingDocuments.Size = New System.Drawing.Size(941, 180)
        Me.gdSupportingDocuments.TabIndex = 4
        Me.gdSupportingDocuments.TableHeaderFormatStyle.FontSize = 12!
        Me.gdSupportingDocuments.TableHeaderFormatStyle.TextAlignment = Janus.Windows.GridEX.TextAlignment.Center
        Me.gdSupportingDocuments.TableHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.gdSupportingDocuments.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'dialogSupportingDocument
        '
        Me.dialogSupportingDocument.Filter = "PDF files (*.pdf)|*.pdf|Images Files (png, tiff, jpg)|*.png;*.jpg;*jpeg;*tiff"
        Me.dialogSupportingDocument.Title = "Select the supporting document"
        '
        'ucCCSSupportingDocuments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gdSupportingDocuments)
        Me.Name = "ucCCSSupportingDocuments"
        Me.Size = New System.Drawing.Size(941, 524)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.gdNewSupportingDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.gdSupportingDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents btnRemoveAllDocumentsToUpload As Button
    Friend WithEvents btnUploadDocuments As Button
    Friend WithEvents gdNewSupportingDocuments As Janus.Windows.GridEX.GridEX
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents btnCancelAddDocument As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents btnAddNewDocument As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents btnSelectDocument As Button
    Friend WithEvents cbDocumentTypes As ComboBox
    Friend WithEvents txtDocumentName As TextBox
    Friend WithEvents gdSupportingDocuments As Janus.Windows.GridEX.GridEX
    Friend WithEvents dialogSupportingDocument As OpenFileDialog
End Class
