<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaitingListFamilies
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
        Me.components = New System.ComponentModel.Container()
        Me.dgParents = New System.Windows.Forms.DataGridView()
        Me.ParentName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.grpParent = New System.Windows.Forms.GroupBox()
        Me.lblCRNTick = New System.Windows.Forms.Label()
        Me.txtParentEmail = New System.Windows.Forms.TextBox()
        Me.txtParentMobile = New System.Windows.Forms.TextBox()
        Me.txtParentPhone = New System.Windows.Forms.TextBox()
        Me.txtParentPostCode = New System.Windows.Forms.TextBox()
        Me.txtParentState = New System.Windows.Forms.TextBox()
        Me.txtParentSuburb = New System.Windows.Forms.TextBox()
        Me.txtParentAddress1 = New System.Windows.Forms.TextBox()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.txtParentFirstname = New System.Windows.Forms.TextBox()
        Me.txtParentSurname = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmpFormChanged1 = New EVNEFEN.cmpFormChanged(Me.components)
        CType(Me.dgParents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParent.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgParents
        '
        Me.dgParents.AllowUserToAddRows = False
        Me.dgParents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgParents.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ParentName})
        Me.dgParents.Location = New System.Drawing.Point(2, 3)
        Me.dgParents.Name = "dgParents"
        Me.dgParents.RowHeadersVisible = False
        Me.dgParents.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgParents.Size = New System.Drawing.Size(243, 385)
        Me.dgParents.TabIndex = 0
        '
        'ParentName
        '
        Me.ParentName.DataPropertyName = "ParentName"
        Me.ParentName.HeaderText = "Parent Name"
        Me.ParentName.Name = "ParentName"
        Me.ParentName.ReadOnly = True
        Me.ParentName.Width = 240
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(567, 353)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(476, 353)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 35)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(385, 353)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Location = New System.Drawing.Point(294, 353)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 1
        Me.btnAddNew.Text = "Add New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'grpParent
        '
        Me.grpParent.Controls.Add(Me.lblCRNTick)
        Me.grpParent.Controls.Add(Me.txtParentEmail)
        Me.grpParent.Controls.Add(Me.txtParentMobile)
        Me.grpParent.Controls.Add(Me.txtParentPhone)
        Me.grpParent.Controls.Add(Me.txtParentPostCode)
        Me.grpParent.Controls.Add(Me.txtParentState)
        Me.grpParent.Controls.Add(Me.txtParentSuburb)
        Me.grpParent.Controls.Add(Me.txtParentAddress1)
        Me.grpParent.Controls.Add(Me.txtDOB)
        Me.grpParent.Controls.Add(Me.txtCRN)
        Me.grpParent.Controls.Add(Me.txtParentFirstname)
        Me.grpParent.Controls.Add(Me.txtParentSurname)
        Me.grpParent.Controls.Add(Me.Label9)
        Me.grpParent.Controls.Add(Me.Label8)
        Me.grpParent.Controls.Add(Me.Label7)
        Me.grpParent.Controls.Add(Me.Label6)
        Me.grpParent.Controls.Add(Me.Label5)
        Me.grpParent.Controls.Add(Me.Label4)
        Me.grpParent.Controls.Add(Me.Label3)
        Me.grpParent.Controls.Add(Me.Label2)
        Me.grpParent.Location = New System.Drawing.Point(255, 12)
        Me.grpParent.Name = "grpParent"
        Me.grpParent.Size = New System.Drawing.Size(397, 244)
        Me.grpParent.TabIndex = 53
        Me.grpParent.TabStop = False
        Me.grpParent.Text = "Parent Details"
        '
        'lblCRNTick
        '
        Me.lblCRNTick.AutoSize = True
        Me.lblCRNTick.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCRNTick.Location = New System.Drawing.Point(207, 75)
        Me.lblCRNTick.Name = "lblCRNTick"
        Me.lblCRNTick.Size = New System.Drawing.Size(0, 12)
        Me.lblCRNTick.TabIndex = 62
        Me.ToolTip1.SetToolTip(Me.lblCRNTick, "Valid check digit")
        '
        'txtParentEmail
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentEmail, True)
        Me.txtParentEmail.Location = New System.Drawing.Point(113, 202)
        Me.txtParentEmail.MaxLength = 50
        Me.txtParentEmail.Name = "txtParentEmail"
        Me.txtParentEmail.Size = New System.Drawing.Size(270, 20)
        Me.txtParentEmail.TabIndex = 10
        '
        'txtParentMobile
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentMobile, True)
        Me.txtParentMobile.Location = New System.Drawing.Point(113, 176)
        Me.txtParentMobile.MaxLength = 20
        Me.txtParentMobile.Name = "txtParentMobile"
        Me.txtParentMobile.Size = New System.Drawing.Size(138, 20)
        Me.txtParentMobile.TabIndex = 9
        '
        'txtParentPhone
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentPhone, True)
        Me.txtParentPhone.Location = New System.Drawing.Point(113, 150)
        Me.txtParentPhone.MaxLength = 20
        Me.txtParentPhone.Name = "txtParentPhone"
        Me.txtParentPhone.Size = New System.Drawing.Size(138, 20)
        Me.txtParentPhone.TabIndex = 8
        '
        'txtParentPostCode
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentPostCode, True)
        Me.txtParentPostCode.Location = New System.Drawing.Point(323, 123)
        Me.txtParentPostCode.Name = "txtParentPostCode"
        Me.txtParentPostCode.Size = New System.Drawing.Size(60, 20)
        Me.txtParentPostCode.TabIndex = 7
        '
        'txtParentState
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentState, True)
        Me.txtParentState.Location = New System.Drawing.Point(257, 123)
        Me.txtParentState.Name = "txtParentState"
        Me.txtParentState.Size = New System.Drawing.Size(60, 20)
        Me.txtParentState.TabIndex = 6
        '
        'txtParentSuburb
        '
        Me.txtParentSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtParentSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentSuburb, True)
        Me.txtParentSuburb.Location = New System.Drawing.Point(113, 123)
        Me.txtParentSuburb.Name = "txtParentSuburb"
        Me.txtParentSuburb.Size = New System.Drawing.Size(138, 20)
        Me.txtParentSuburb.TabIndex = 5
        '
        'txtParentAddress1
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentAddress1, True)
        Me.txtParentAddress1.Location = New System.Drawing.Point(113, 97)
        Me.txtParentAddress1.MaxLength = 40
        Me.txtParentAddress1.Name = "txtParentAddress1"
        Me.txtParentAddress1.Size = New System.Drawing.Size(270, 20)
        Me.txtParentAddress1.TabIndex = 4
        '
        'txtDOB
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDOB, True)
        Me.txtDOB.Location = New System.Drawing.Point(274, 71)
        Me.txtDOB.MaxLength = 10
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(109, 20)
        Me.txtDOB.TabIndex = 3
        '
        'txtCRN
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtCRN, True)
        Me.txtCRN.Location = New System.Drawing.Point(113, 71)
        Me.txtCRN.MaxLength = 14
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(95, 20)
        Me.txtCRN.TabIndex = 2
        '
        'txtParentFirstname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentFirstname, True)
        Me.txtParentFirstname.Location = New System.Drawing.Point(113, 45)
        Me.txtParentFirstname.MaxLength = 30
        Me.txtParentFirstname.Name = "txtParentFirstname"
        Me.txtParentFirstname.Size = New System.Drawing.Size(155, 20)
        Me.txtParentFirstname.TabIndex = 1
        '
        'txtParentSurname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtParentSurname, True)
        Me.txtParentSurname.Location = New System.Drawing.Point(113, 19)
        Me.txtParentSurname.MaxLength = 30
        Me.txtParentSurname.Name = "txtParentSurname"
        Me.txtParentSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtParentSurname.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(28, 205)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 13)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Email"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 179)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "Mobile"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Home Ph"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(238, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "DOB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "CRN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Surname"
        '
        'CmpFormChanged1
        '
        Me.CmpFormChanged1.Changed = False
        Me.CmpFormChanged1.Loading = False
        '
        'frmWaitingListFamilies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 393)
        Me.Controls.Add(Me.grpParent)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.dgParents)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmWaitingListFamilies"
        Me.Text = "Pending Families for Waiting List"
        CType(Me.dgParents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParent.ResumeLayout(False)
        Me.grpParent.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgParents As DataGridView
    Friend WithEvents ParentName As DataGridViewTextBoxColumn
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnAddNew As Button
    Friend WithEvents grpParent As GroupBox
    Friend WithEvents txtParentEmail As TextBox
    Friend WithEvents txtParentMobile As TextBox
    Friend WithEvents txtParentPhone As TextBox
    Friend WithEvents txtParentPostCode As TextBox
    Friend WithEvents txtParentState As TextBox
    Friend WithEvents txtParentSuburb As TextBox
    Friend WithEvents txtParentAddress1 As TextBox
    Friend WithEvents txtDOB As TextBox
    Friend WithEvents txtCRN As TextBox
    Friend WithEvents txtParentFirstname As TextBox
    Friend WithEvents txtParentSurname As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents CmpFormChanged1 As cmpFormChanged
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents lblCRNTick As Label
End Class
