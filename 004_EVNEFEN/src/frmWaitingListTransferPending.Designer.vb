<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWaitingListTransferPending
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdFinish = New System.Windows.Forms.Button()
        Me.lblChildName = New System.Windows.Forms.Label()
        Me.pnlFamily = New System.Windows.Forms.Panel()
        Me.cmbFamily = New System.Windows.Forms.ComboBox()
        Me.optFamilyUseExisting = New System.Windows.Forms.RadioButton()
        Me.optFamilyUsePending = New System.Windows.Forms.RadioButton()
        Me.pnlWaitListQuestion = New System.Windows.Forms.Panel()
        Me.optWaitingListTransfer = New System.Windows.Forms.RadioButton()
        Me.optWaitingListRemove = New System.Windows.Forms.RadioButton()
        Me.lblFamilyName = New System.Windows.Forms.Label()
        Me.pnlFamily.SuspendLayout()
        Me.pnlWaitListQuestion.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(495, 222)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(85, 29)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdFinish
        '
        Me.cmdFinish.Location = New System.Drawing.Point(296, 222)
        Me.cmdFinish.Name = "cmdFinish"
        Me.cmdFinish.Size = New System.Drawing.Size(193, 29)
        Me.cmdFinish.TabIndex = 3
        Me.cmdFinish.Text = "Finish"
        Me.cmdFinish.UseVisualStyleBackColor = True
        '
        'lblChildName
        '
        Me.lblChildName.AutoSize = True
        Me.lblChildName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChildName.Location = New System.Drawing.Point(54, 18)
        Me.lblChildName.Name = "lblChildName"
        Me.lblChildName.Size = New System.Drawing.Size(39, 13)
        Me.lblChildName.TabIndex = 4
        Me.lblChildName.Text = "Name"
        '
        'pnlFamily
        '
        Me.pnlFamily.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlFamily.Controls.Add(Me.lblFamilyName)
        Me.pnlFamily.Controls.Add(Me.cmbFamily)
        Me.pnlFamily.Controls.Add(Me.optFamilyUseExisting)
        Me.pnlFamily.Controls.Add(Me.optFamilyUsePending)
        Me.pnlFamily.Location = New System.Drawing.Point(51, 48)
        Me.pnlFamily.Name = "pnlFamily"
        Me.pnlFamily.Size = New System.Drawing.Size(489, 51)
        Me.pnlFamily.TabIndex = 5
        '
        'cmbFamily
        '
        Me.cmbFamily.FormattingEnabled = True
        Me.cmbFamily.Location = New System.Drawing.Point(226, 25)
        Me.cmbFamily.Name = "cmbFamily"
        Me.cmbFamily.Size = New System.Drawing.Size(247, 21)
        Me.cmbFamily.TabIndex = 2
        '
        'optFamilyUseExisting
        '
        Me.optFamilyUseExisting.AutoSize = True
        Me.optFamilyUseExisting.Location = New System.Drawing.Point(4, 27)
        Me.optFamilyUseExisting.Name = "optFamilyUseExisting"
        Me.optFamilyUseExisting.Size = New System.Drawing.Size(225, 17)
        Me.optFamilyUseExisting.TabIndex = 1
        Me.optFamilyUseExisting.TabStop = True
        Me.optFamilyUseExisting.Text = "Select an existing family from the database"
        Me.optFamilyUseExisting.UseVisualStyleBackColor = True
        '
        'optFamilyUsePending
        '
        Me.optFamilyUsePending.AutoSize = True
        Me.optFamilyUsePending.Location = New System.Drawing.Point(4, 4)
        Me.optFamilyUsePending.Name = "optFamilyUsePending"
        Me.optFamilyUsePending.Size = New System.Drawing.Size(335, 17)
        Me.optFamilyUsePending.TabIndex = 0
        Me.optFamilyUsePending.TabStop = True
        Me.optFamilyUsePending.Text = "Use the family that has been set up in the pending families section"
        Me.optFamilyUsePending.UseVisualStyleBackColor = True
        '
        'pnlWaitListQuestion
        '
        Me.pnlWaitListQuestion.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnlWaitListQuestion.Controls.Add(Me.optWaitingListTransfer)
        Me.pnlWaitListQuestion.Controls.Add(Me.optWaitingListRemove)
        Me.pnlWaitListQuestion.Location = New System.Drawing.Point(51, 118)
        Me.pnlWaitListQuestion.Name = "pnlWaitListQuestion"
        Me.pnlWaitListQuestion.Size = New System.Drawing.Size(489, 54)
        Me.pnlWaitListQuestion.TabIndex = 6
        '
        'optWaitingListTransfer
        '
        Me.optWaitingListTransfer.AutoSize = True
        Me.optWaitingListTransfer.Location = New System.Drawing.Point(6, 29)
        Me.optWaitingListTransfer.Name = "optWaitingListTransfer"
        Me.optWaitingListTransfer.Size = New System.Drawing.Size(314, 17)
        Me.optWaitingListTransfer.TabIndex = 3
        Me.optWaitingListTransfer.TabStop = True
        Me.optWaitingListTransfer.Text = "Transfer waiting list entries to the 'Existing Children' waiting list"
        Me.optWaitingListTransfer.UseVisualStyleBackColor = True
        '
        'optWaitingListRemove
        '
        Me.optWaitingListRemove.AutoSize = True
        Me.optWaitingListRemove.Location = New System.Drawing.Point(6, 6)
        Me.optWaitingListRemove.Name = "optWaitingListRemove"
        Me.optWaitingListRemove.Size = New System.Drawing.Size(208, 17)
        Me.optWaitingListRemove.TabIndex = 2
        Me.optWaitingListRemove.TabStop = True
        Me.optWaitingListRemove.Text = "Remove all records from the waiting list"
        Me.optWaitingListRemove.UseVisualStyleBackColor = True
        '
        'lblFamilyName
        '
        Me.lblFamilyName.AutoSize = True
        Me.lblFamilyName.Location = New System.Drawing.Point(336, 6)
        Me.lblFamilyName.Name = "lblFamilyName"
        Me.lblFamilyName.Size = New System.Drawing.Size(64, 13)
        Me.lblFamilyName.TabIndex = 3
        Me.lblFamilyName.Text = "FamilyName"
        '
        'frmWaitingListTransferPending
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(592, 263)
        Me.Controls.Add(Me.pnlWaitListQuestion)
        Me.Controls.Add(Me.pnlFamily)
        Me.Controls.Add(Me.lblChildName)
        Me.Controls.Add(Me.cmdFinish)
        Me.Controls.Add(Me.cmdCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWaitingListTransferPending"
        Me.Text = "Add to DordaNia database"
        Me.pnlFamily.ResumeLayout(False)
        Me.pnlFamily.PerformLayout()
        Me.pnlWaitListQuestion.ResumeLayout(False)
        Me.pnlWaitListQuestion.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As Windows.Forms.Button
    Friend WithEvents cmdFinish As Windows.Forms.Button
    Friend WithEvents lblChildName As Windows.Forms.Label
    Friend WithEvents pnlFamily As Windows.Forms.Panel
    Friend WithEvents optFamilyUsePending As Windows.Forms.RadioButton
    Friend WithEvents pnlWaitListQuestion As Windows.Forms.Panel
    Friend WithEvents optFamilyUseExisting As Windows.Forms.RadioButton
    Friend WithEvents cmbFamily As Windows.Forms.ComboBox
    Friend WithEvents optWaitingListTransfer As Windows.Forms.RadioButton
    Friend WithEvents optWaitingListRemove As Windows.Forms.RadioButton
    Friend WithEvents lblFamilyName As Windows.Forms.Label
End Class
