<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCCSFamilyStatements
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
        Me.grdFamilies = New Janus.Windows.GridEX.GridEX()
        Me.pnOptions = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFromWeek = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtToWeek = New System.Windows.Forms.TextBox()
        Me.chkSummary = New System.Windows.Forms.CheckBox()
        Me.chkEnvelop = New System.Windows.Forms.CheckBox()
        Me.chkBond = New System.Windows.Forms.CheckBox()
        Me.chkClass = New System.Windows.Forms.CheckBox()
        Me.chkBpay = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnButtons = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnPDF = New System.Windows.Forms.Button()
        Me.btnEmail = New System.Windows.Forms.Button()
        CType(Me.grdFamilies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOptions.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdFamilies
        '
        Me.grdFamilies.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.grdFamilies.ColumnAutoResize = True
        Me.grdFamilies.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdFamilies.GroupByBoxVisible = False
        Me.grdFamilies.Location = New System.Drawing.Point(0, 0)
        Me.grdFamilies.Name = "grdFamilies"
        Me.grdFamilies.Size = New System.Drawing.Size(400, 300)
        Me.grdFamilies.TabIndex = 0
        '
        'pnOptions
        '
        Me.pnOptions.Controls.Add(Me.Label1)
        Me.pnOptions.Controls.Add(Me.txtFromWeek)
        Me.pnOptions.Controls.Add(Me.Label2)
        Me.pnOptions.Controls.Add(Me.txtToWeek)
        Me.pnOptions.Controls.Add(Me.chkSummary)
        Me.pnOptions.Controls.Add(Me.chkEnvelop)
        Me.pnOptions.Controls.Add(Me.chkBond)
        Me.pnOptions.Controls.Add(Me.chkClass)
        Me.pnOptions.Controls.Add(Me.chkBpay)
        Me.pnOptions.Controls.Add(Me.Label3)
        Me.pnOptions.Controls.Add(Me.txtSubject)
        Me.pnOptions.Controls.Add(Me.Label4)
        Me.pnOptions.Controls.Add(Me.txtMessage)
        Me.pnOptions.Controls.Add(Me.lblStatus)
        Me.pnOptions.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnOptions.Location = New System.Drawing.Point(490, 0)
        Me.pnOptions.Name = "pnOptions"
        Me.pnOptions.Size = New System.Drawing.Size(330, 564)
        Me.pnOptions.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "From week:"
        '
        'txtFromWeek
        '
        Me.txtFromWeek.Location = New System.Drawing.Point(90, 9)
        Me.txtFromWeek.MaxLength = 4
        Me.txtFromWeek.Name = "txtFromWeek"
        Me.txtFromWeek.Size = New System.Drawing.Size(60, 23)
        Me.txtFromWeek.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(165, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "To week:"
        '
        'txtToWeek
        '
        Me.txtToWeek.Location = New System.Drawing.Point(230, 9)
        Me.txtToWeek.MaxLength = 4
        Me.txtToWeek.Name = "txtToWeek"
        Me.txtToWeek.Size = New System.Drawing.Size(60, 23)
        Me.txtToWeek.TabIndex = 5
        '
        'chkSummary
        '
        Me.chkSummary.Location = New System.Drawing.Point(10, 45)
        Me.chkSummary.Name = "chkSummary"
        Me.chkSummary.Size = New System.Drawing.Size(140, 19)
        Me.chkSummary.TabIndex = 6
        Me.chkSummary.Text = "Summary"
        '
        'chkEnvelop
        '
        Me.chkEnvelop.Location = New System.Drawing.Point(160, 45)
        Me.chkEnvelop.Name = "chkEnvelop"
        Me.chkEnvelop.Size = New System.Drawing.Size(160, 19)
        Me.chkEnvelop.TabIndex = 7
        Me.chkEnvelop.Text = "Envelope layout"
        '
        'chkBond
        '
        Me.chkBond.Location = New System.Drawing.Point(10, 70)
        Me.chkBond.Name = "chkBond"
        Me.chkBond.Size = New System.Drawing.Size(140, 19)
        Me.chkBond.TabIndex = 8
        Me.chkBond.Text = "Show bond"
        '
        'chkClass
        '
        Me.chkClass.Location = New System.Drawing.Point(160, 70)
        Me.chkClass.Name = "chkClass"
        Me.chkClass.Size = New System.Drawing.Size(160, 19)
        Me.chkClass.TabIndex = 9
        Me.chkClass.Text = "Show class"
        '
        'chkBpay
        '
        Me.chkBpay.Location = New System.Drawing.Point(10, 95)
        Me.chkBpay.Name = "chkBpay"
        Me.chkBpay.Size = New System.Drawing.Size(140, 19)
        Me.chkBpay.TabIndex = 10
        Me.chkBpay.Text = "Show BPAY"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "E-mail subject:"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(10, 148)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(310, 23)
        Me.txtSubject.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "E-mail message:"
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(10, 198)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(310, 200)
        Me.txtMessage.TabIndex = 14
        '
        'lblStatus
        '
        Me.lblStatus.Location = New System.Drawing.Point(10, 410)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(310, 60)
        Me.lblStatus.TabIndex = 15
        Me.lblStatus.Text = ""
        '
        'pnButtons
        '
        Me.pnButtons.Controls.Add(Me.btnSelectAll)
        Me.pnButtons.Controls.Add(Me.btnPrint)
        Me.pnButtons.Controls.Add(Me.btnPDF)
        Me.pnButtons.Controls.Add(Me.btnEmail)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 564)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(820, 36)
        Me.pnButtons.TabIndex = 16
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Location = New System.Drawing.Point(3, 3)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(110, 27)
        Me.btnSelectAll.TabIndex = 17
        Me.btnSelectAll.Text = "Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(119, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(110, 27)
        Me.btnPrint.TabIndex = 18
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnPDF
        '
        Me.btnPDF.Location = New System.Drawing.Point(235, 3)
        Me.btnPDF.Name = "btnPDF"
        Me.btnPDF.Size = New System.Drawing.Size(110, 27)
        Me.btnPDF.TabIndex = 19
        Me.btnPDF.Text = "PDF"
        Me.btnPDF.UseVisualStyleBackColor = True
        '
        'btnEmail
        '
        Me.btnEmail.Location = New System.Drawing.Point(351, 3)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(110, 27)
        Me.btnEmail.TabIndex = 20
        Me.btnEmail.Text = "E-mail"
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'frmCCSFamilyStatements
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 600)
        Me.Controls.Add(Me.grdFamilies)
        Me.Controls.Add(Me.pnOptions)
        Me.Controls.Add(Me.pnButtons)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmCCSFamilyStatements"
        Me.Text = "Family Statements"
        CType(Me.grdFamilies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.pnButtons.PerformLayout()
        Me.pnOptions.ResumeLayout(False)
        Me.pnOptions.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents grdFamilies As Janus.Windows.GridEX.GridEX
    Friend WithEvents pnOptions As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFromWeek As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtToWeek As System.Windows.Forms.TextBox
    Friend WithEvents chkSummary As System.Windows.Forms.CheckBox
    Friend WithEvents chkEnvelop As System.Windows.Forms.CheckBox
    Friend WithEvents chkBond As System.Windows.Forms.CheckBox
    Friend WithEvents chkClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkBpay As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents pnButtons As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnPDF As System.Windows.Forms.Button
    Friend WithEvents btnEmail As System.Windows.Forms.Button
End Class
