<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaitingListChildren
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
        Me.grpChild = New System.Windows.Forms.GroupBox()
        Me.lblComments = New System.Windows.Forms.Label()
        Me.txtWaitingListComments = New System.Windows.Forms.TextBox()
        Me.lnkAddFamily = New System.Windows.Forms.LinkLabel()
        Me.lblCRNTick = New System.Windows.Forms.Label()
        Me.lblChildsAge = New System.Windows.Forms.Label()
        Me.cmbFamily = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDOB = New System.Windows.Forms.TextBox()
        Me.txtCRN = New System.Windows.Forms.TextBox()
        Me.txtChildFirstname = New System.Windows.Forms.TextBox()
        Me.txtChildSurname = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAddNew = New System.Windows.Forms.Button()
        Me.dgChildren = New System.Windows.Forms.DataGridView()
        Me.ChildName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmpFormChanged1 = New cmpFormChanged(Me.components)
        Me.butCheck = New System.Windows.Forms.Button()
        Me.grpMaleFemale = New System.Windows.Forms.GroupBox()
        Me.rdoNotStated = New System.Windows.Forms.RadioButton()
        Me.rdoNonBinary = New System.Windows.Forms.RadioButton()
        Me.rdoFemale = New System.Windows.Forms.RadioButton()
        Me.rdoMale = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.grpChild.SuspendLayout()
        CType(Me.dgChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMaleFemale.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpChild
        '
        Me.grpChild.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpChild.Controls.Add(Me.Label6)
        Me.grpChild.Controls.Add(Me.grpMaleFemale)
        Me.grpChild.Controls.Add(Me.lblComments)
        Me.grpChild.Controls.Add(Me.txtWaitingListComments)
        Me.grpChild.Controls.Add(Me.lnkAddFamily)
        Me.grpChild.Controls.Add(Me.lblCRNTick)
        Me.grpChild.Controls.Add(Me.lblChildsAge)
        Me.grpChild.Controls.Add(Me.cmbFamily)
        Me.grpChild.Controls.Add(Me.Label1)
        Me.grpChild.Controls.Add(Me.txtDOB)
        Me.grpChild.Controls.Add(Me.txtCRN)
        Me.grpChild.Controls.Add(Me.txtChildFirstname)
        Me.grpChild.Controls.Add(Me.txtChildSurname)
        Me.grpChild.Controls.Add(Me.Label5)
        Me.grpChild.Controls.Add(Me.Label4)
        Me.grpChild.Controls.Add(Me.Label3)
        Me.grpChild.Controls.Add(Me.Label2)
        Me.grpChild.Location = New System.Drawing.Point(267, 3)
        Me.grpChild.Name = "grpChild"
        Me.grpChild.Size = New System.Drawing.Size(411, 342)
        Me.grpChild.TabIndex = 59
        Me.grpChild.TabStop = False
        Me.grpChild.Text = "Child Details"
        '
        'lblComments
        '
        Me.lblComments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblComments.AutoSize = True
        Me.lblComments.Location = New System.Drawing.Point(28, 238)
        Me.lblComments.Name = "lblComments"
        Me.lblComments.Size = New System.Drawing.Size(114, 13)
        Me.lblComments.TabIndex = 81
        Me.lblComments.Text = "Waiting List Comments"
        '
        'txtWaitingListComments
        '
        Me.txtWaitingListComments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtWaitingListComments.Location = New System.Drawing.Point(31, 254)
        Me.txtWaitingListComments.Multiline = True
        Me.txtWaitingListComments.Name = "txtWaitingListComments"
        Me.txtWaitingListComments.Size = New System.Drawing.Size(365, 82)
        Me.txtWaitingListComments.TabIndex = 80
        '
        'lnkAddFamily
        '
        Me.lnkAddFamily.AutoSize = True
        Me.lnkAddFamily.Location = New System.Drawing.Point(361, 24)
        Me.lnkAddFamily.Name = "lnkAddFamily"
        Me.lnkAddFamily.Size = New System.Drawing.Size(35, 13)
        Me.lnkAddFamily.TabIndex = 79
        Me.lnkAddFamily.TabStop = True
        Me.lnkAddFamily.Text = "Add..."
        '
        'lblCRNTick
        '
        Me.lblCRNTick.AutoSize = True
        Me.lblCRNTick.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblCRNTick.Location = New System.Drawing.Point(211, 101)
        Me.lblCRNTick.Name = "lblCRNTick"
        Me.lblCRNTick.Size = New System.Drawing.Size(0, 12)
        Me.lblCRNTick.TabIndex = 78
        Me.ToolTip1.SetToolTip(Me.lblCRNTick, "Valid check digit")
        '
        'lblChildsAge
        '
        Me.lblChildsAge.AutoSize = True
        Me.lblChildsAge.Location = New System.Drawing.Point(248, 120)
        Me.lblChildsAge.Name = "lblChildsAge"
        Me.lblChildsAge.Size = New System.Drawing.Size(57, 13)
        Me.lblChildsAge.TabIndex = 6
        Me.lblChildsAge.Text = "Childs Age"
        Me.lblChildsAge.Visible = False
        '
        'cmbFamily
        '
        Me.cmbFamily.FormattingEnabled = True
        Me.CmpFormChanged1.SetHandleFormChanged(Me.cmbFamily, True)
        Me.cmbFamily.Location = New System.Drawing.Point(113, 19)
        Me.cmbFamily.Name = "cmbFamily"
        Me.cmbFamily.Size = New System.Drawing.Size(247, 21)
        Me.cmbFamily.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Family"
        '
        'txtDOB
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtDOB, True)
        Me.txtDOB.Location = New System.Drawing.Point(251, 97)
        Me.txtDOB.MaxLength = 10
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.Size = New System.Drawing.Size(109, 20)
        Me.txtDOB.TabIndex = 4
        '
        'txtCRN
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtCRN, True)
        Me.txtCRN.Location = New System.Drawing.Point(113, 97)
        Me.txtCRN.MaxLength = 14
        Me.txtCRN.Name = "txtCRN"
        Me.txtCRN.Size = New System.Drawing.Size(95, 20)
        Me.txtCRN.TabIndex = 3
        '
        'txtChildFirstname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtChildFirstname, True)
        Me.txtChildFirstname.Location = New System.Drawing.Point(113, 71)
        Me.txtChildFirstname.MaxLength = 30
        Me.txtChildFirstname.Name = "txtChildFirstname"
        Me.txtChildFirstname.Size = New System.Drawing.Size(155, 20)
        Me.txtChildFirstname.TabIndex = 2
        '
        'txtChildSurname
        '
        Me.CmpFormChanged1.SetHandleFormChanged(Me.txtChildSurname, True)
        Me.txtChildSurname.Location = New System.Drawing.Point(113, 45)
        Me.txtChildSurname.MaxLength = 30
        Me.txtChildSurname.Name = "txtChildSurname"
        Me.txtChildSurname.Size = New System.Drawing.Size(155, 20)
        Me.txtChildSurname.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(221, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "DOB"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "CRN"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(28, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Surname"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.Location = New System.Drawing.Point(594, 374)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(85, 35)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(503, 374)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(85, 35)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(412, 374)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(85, 35)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnAddNew
        '
        Me.btnAddNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAddNew.Location = New System.Drawing.Point(321, 374)
        Me.btnAddNew.Name = "btnAddNew"
        Me.btnAddNew.Size = New System.Drawing.Size(85, 35)
        Me.btnAddNew.TabIndex = 1
        Me.btnAddNew.Text = "New"
        Me.btnAddNew.UseVisualStyleBackColor = True
        '
        'dgChildren
        '
        Me.dgChildren.AllowUserToAddRows = False
        Me.dgChildren.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgChildren.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ChildName})
        Me.dgChildren.Location = New System.Drawing.Point(2, 3)
        Me.dgChildren.Name = "dgChildren"
        Me.dgChildren.RowHeadersVisible = False
        Me.dgChildren.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgChildren.Size = New System.Drawing.Size(244, 395)
        Me.dgChildren.TabIndex = 0
        '
        'ChildName
        '
        Me.ChildName.DataPropertyName = "ChildName"
        Me.ChildName.HeaderText = "Child Name"
        Me.ChildName.Name = "ChildName"
        Me.ChildName.ReadOnly = True
        Me.ChildName.Width = 240
        '
        'CmpFormChanged1
        '
        Me.CmpFormChanged1.Changed = False
        Me.CmpFormChanged1.Loading = False
        '
        'butCheck
        '
        Me.butCheck.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.butCheck.Location = New System.Drawing.Point(259, 374)
        Me.butCheck.Name = "butCheck"
        Me.butCheck.Size = New System.Drawing.Size(56, 35)
        Me.butCheck.TabIndex = 60
        Me.butCheck.Text = "Check"
        Me.butCheck.UseVisualStyleBackColor = True
        Me.butCheck.Visible = False
        '
        'grpMaleFemale
        '
        Me.grpMaleFemale.Controls.Add(Me.rdoNotStated)
        Me.grpMaleFemale.Controls.Add(Me.rdoNonBinary)
        Me.grpMaleFemale.Controls.Add(Me.rdoFemale)
        Me.grpMaleFemale.Controls.Add(Me.rdoMale)
        Me.grpMaleFemale.Location = New System.Drawing.Point(100, 136)
        Me.grpMaleFemale.Name = "grpMaleFemale"
        Me.grpMaleFemale.Size = New System.Drawing.Size(111, 87)
        Me.grpMaleFemale.TabIndex = 82
        Me.grpMaleFemale.TabStop = False
        '
        'rdoNotStated
        '
        Me.rdoNotStated.AutoSize = True
        Me.rdoNotStated.Location = New System.Drawing.Point(14, 61)
        Me.rdoNotStated.Name = "rdoNotStated"
        Me.rdoNotStated.Size = New System.Drawing.Size(76, 17)
        Me.rdoNotStated.TabIndex = 3
        Me.rdoNotStated.TabStop = True
        Me.rdoNotStated.Text = "Not Stated"
        Me.rdoNotStated.UseVisualStyleBackColor = True
        '
        'rdoNonBinary
        '
        Me.rdoNonBinary.AutoSize = True
        Me.rdoNonBinary.Location = New System.Drawing.Point(15, 44)
        Me.rdoNonBinary.Name = "rdoNonBinary"
        Me.rdoNonBinary.Size = New System.Drawing.Size(77, 17)
        Me.rdoNonBinary.TabIndex = 2
        Me.rdoNonBinary.TabStop = True
        Me.rdoNonBinary.Text = "Non Binary"
        Me.rdoNonBinary.UseVisualStyleBackColor = True
        '
        'rdoFemale
        '
        Me.rdoFemale.AutoSize = True
        Me.rdoFemale.Location = New System.Drawing.Point(15, 28)
        Me.rdoFemale.Name = "rdoFemale"
        Me.rdoFemale.Size = New System.Drawing.Size(59, 17)
        Me.rdoFemale.TabIndex = 1
        Me.rdoFemale.TabStop = True
        Me.rdoFemale.Text = "Female"
        Me.rdoFemale.UseVisualStyleBackColor = True
        '
        'rdoMale
        '
        Me.rdoMale.AutoSize = True
        Me.rdoMale.Location = New System.Drawing.Point(15, 11)
        Me.rdoMale.Name = "rdoMale"
        Me.rdoMale.Size = New System.Drawing.Size(48, 17)
        Me.rdoMale.TabIndex = 0
        Me.rdoMale.TabStop = True
        Me.rdoMale.Text = "Male"
        Me.rdoMale.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(28, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 15)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Gender"
        '
        'frmWaitingListChildren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 415)
        Me.Controls.Add(Me.butCheck)
        Me.Controls.Add(Me.grpChild)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAddNew)
        Me.Controls.Add(Me.dgChildren)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmWaitingListChildren"
        Me.Text = "Pending Children for Waiting List"
        Me.grpChild.ResumeLayout(False)
        Me.grpChild.PerformLayout()
        CType(Me.dgChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMaleFemale.ResumeLayout(False)
        Me.grpMaleFemale.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpChild As System.Windows.Forms.GroupBox
    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents txtCRN As System.Windows.Forms.TextBox
    Friend WithEvents txtChildFirstname As System.Windows.Forms.TextBox
    Friend WithEvents txtChildSurname As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnAddNew As System.Windows.Forms.Button
    Friend WithEvents dgChildren As System.Windows.Forms.DataGridView
    Friend WithEvents ChildName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmbFamily As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblChildsAge As System.Windows.Forms.Label
    Friend WithEvents CmpFormChanged1 As cmpFormChanged
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblCRNTick As System.Windows.Forms.Label
    Friend WithEvents lnkAddFamily As System.Windows.Forms.LinkLabel
    Friend WithEvents lblComments As System.Windows.Forms.Label
    Friend WithEvents txtWaitingListComments As System.Windows.Forms.TextBox
    Friend WithEvents butCheck As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpMaleFemale As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNotStated As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNonBinary As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFemale As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMale As System.Windows.Forms.RadioButton
End Class
