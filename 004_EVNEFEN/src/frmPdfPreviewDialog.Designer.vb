<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPdfPreviewDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPdfPreviewDialog))
        Me.DocumentPreview1 = New MigraDoc.Rendering.Forms.DocumentPreview()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tspbarLoading = New System.Windows.Forms.ToolStripProgressBar()
        Me.cboxZoom = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPreviousPage = New System.Windows.Forms.ToolStripButton()
        Me.btnNextPage = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPrint = New System.Windows.Forms.ToolStripButton()
        Me.btnSendEmail = New System.Windows.Forms.ToolStripButton()
        Me.saveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsLabelPageCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocumentPreview1
        '
        Me.DocumentPreview1.Ddl = Nothing
        Me.DocumentPreview1.DesktopColor = System.Drawing.SystemColors.ActiveCaption
        Me.DocumentPreview1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentPreview1.Document = Nothing
        Me.DocumentPreview1.Location = New System.Drawing.Point(0, 54)
        Me.DocumentPreview1.Name = "DocumentPreview1"
        Me.DocumentPreview1.Page = 0
        Me.DocumentPreview1.PageColor = System.Drawing.Color.White
        Me.DocumentPreview1.PageSize = New System.Drawing.Size(595, 842)
        Me.DocumentPreview1.Size = New System.Drawing.Size(1002, 685)
        Me.DocumentPreview1.TabIndex = 2
        Me.DocumentPreview1.Zoom = MigraDoc.Rendering.Forms.Zoom.Percent100
        Me.DocumentPreview1.ZoomPercent = 100
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1002, 54)
        Me.Panel1.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tspbarLoading, Me.cboxZoom, Me.ToolStripSeparator2, Me.btnPreviousPage, Me.btnNextPage, Me.ToolStripSeparator1, Me.tsbSave, Me.ToolStripSeparator3, Me.btnPrint, Me.btnSendEmail})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1002, 54)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tspbarLoading
        '
        Me.tspbarLoading.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspbarLoading.MarqueeAnimationSpeed = 1
        Me.tspbarLoading.Name = "tspbarLoading"
        Me.tspbarLoading.Padding = New System.Windows.Forms.Padding(0, 20, 20, 0)
        Me.tspbarLoading.Size = New System.Drawing.Size(170, 51)
        Me.tspbarLoading.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.tspbarLoading.Visible = False
        '
        'cboxZoom
        '
        Me.cboxZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxZoom.Font = New System.Drawing.Font("Segoe UI Semibold", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboxZoom.Margin = New System.Windows.Forms.Padding(10, 0, 1, 0)
        Me.cboxZoom.Name = "cboxZoom"
        Me.cboxZoom.Size = New System.Drawing.Size(150, 54)
        Me.cboxZoom.ToolTipText = "Page Zoom"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 54)
        '
        'btnPreviousPage
        '
        Me.btnPreviousPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPreviousPage.Image = CType(resources.GetObject("btnPreviousPage.Image"), System.Drawing.Image)
        Me.btnPreviousPage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPreviousPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPreviousPage.Margin = New System.Windows.Forms.Padding(5)
        Me.btnPreviousPage.Name = "btnPreviousPage"
        Me.btnPreviousPage.Size = New System.Drawing.Size(52, 44)
        Me.btnPreviousPage.Text = "Previous Page"
        '
        'btnNextPage
        '
        Me.btnNextPage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNextPage.Image = CType(resources.GetObject("btnNextPage.Image"), System.Drawing.Image)
        Me.btnNextPage.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNextPage.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnNextPage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNextPage.Margin = New System.Windows.Forms.Padding(5)
        Me.btnNextPage.Name = "btnNextPage"
        Me.btnNextPage.Size = New System.Drawing.Size(52, 44)
        Me.btnNextPage.Text = "Next Page"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(52, 54)
        Me.tsbSave.Text = "Save File"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 54)
        '
        'btnPrint
        '
        Me.btnPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(52, 54)
        Me.btnPrint.Text = "Print"
        '
        'btnSendEmail
        '
        Me.btnSendEmail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSendEmail.Image = My.Resources.Resources.icons8_send_email_48
        Me.btnSendEmail.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btnSendEmail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSendEmail.Name = "btnSendEmail"
        Me.btnSendEmail.Size = New System.Drawing.Size(52, 51)
        Me.btnSendEmail.Text = "Send Email"
        Me.btnSendEmail.Visible = False
        '
        'saveFileDialog
        '
        Me.saveFileDialog.FileName = "Report.pdf"
        Me.saveFileDialog.Filter = "PDF Files|*.pdf"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsLabelPageCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 739)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1002, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsLabelPageCount
        '
        Me.tsLabelPageCount.AutoSize = False
        Me.tsLabelPageCount.Name = "tsLabelPageCount"
        Me.tsLabelPageCount.Size = New System.Drawing.Size(120, 17)
        '
        'frmPdfPreviewDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1002, 761)
        Me.Controls.Add(Me.DocumentPreview1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(600, 800)
        Me.Name = "frmPdfPreviewDialog"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Document Preview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DocumentPreview1 As MigraDoc.Rendering.Forms.DocumentPreview
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsbSave As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tspbarLoading As ToolStripProgressBar
    Friend WithEvents btnNextPage As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents btnPreviousPage As ToolStripButton
    Friend WithEvents cboxZoom As ToolStripComboBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents saveFileDialog As SaveFileDialog
    Friend WithEvents btnPrint As ToolStripButton
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents tsLabelPageCount As ToolStripStatusLabel
    Friend WithEvents btnSendEmail As ToolStripButton
End Class
