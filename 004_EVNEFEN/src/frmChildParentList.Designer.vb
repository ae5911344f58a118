<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
 Partial Class frmChildParentList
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
        Me.lvEnrolments = New System.Windows.Forms.ListView()
        Me.chChildID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chChildCRN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chChildDOB = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chParentID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chParentName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chParentCRN = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chParentDOB = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ChildID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ParentID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lblMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lvEnrolments
        '
        Me.lvEnrolments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chChildID, Me.chName, Me.chChildCRN, Me.chChildDOB, Me.ChildID, Me.chParentID, Me.chParentName, Me.chParentCRN, Me.chParentDOB, Me.ParentID})
        Me.lvEnrolments.FullRowSelect = True
        Me.lvEnrolments.GridLines = True
        Me.lvEnrolments.Location = New System.Drawing.Point(12, 35)
        Me.lvEnrolments.Name = "lvEnrolments"
        Me.lvEnrolments.Size = New System.Drawing.Size(716, 523)
        Me.lvEnrolments.TabIndex = 6
        Me.lvEnrolments.UseCompatibleStateImageBehavior = False
        Me.lvEnrolments.View = System.Windows.Forms.View.Details
        '
        'chChildID
        '
        Me.chChildID.Text = "ChildID"
        Me.chChildID.Width = 0
        '
        'chName
        '
        Me.chName.Text = "Children"
        Me.chName.Width = 115
        '
        'chChildCRN
        '
        Me.chChildCRN.Text = "Child CRN"
        Me.chChildCRN.Width = 75
        '
        'chChildDOB
        '
        Me.chChildDOB.Text = "DOB"
        Me.chChildDOB.Width = 75
        '
        'chParentID
        '
        Me.chParentID.Text = "Parent ID"
        Me.chParentID.Width = 0
        '
        'chParentName
        '
        Me.chParentName.Text = "Parent"
        Me.chParentName.Width = 115
        '
        'chParentCRN
        '
        Me.chParentCRN.Text = "Parent CRN"
        Me.chParentCRN.Width = 75
        '
        'chParentDOB
        '
        Me.chParentDOB.Text = "DOB"
        Me.chParentDOB.Width = 75
        '
        'ChildID
        '
        Me.ChildID.Text = "Child ID"
        Me.ChildID.Width = 100
        '
        'ParentID
        '
        Me.ParentID.Text = "Parent ID"
        Me.ParentID.Width = 100
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Location = New System.Drawing.Point(12, 9)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(0, 13)
        Me.lblMsg.TabIndex = 7
        '
        'frmChildParentList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 570)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.lvEnrolments)
        Me.Name = "frmChildParentList"
        Me.Text = "frmChildParentList"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lvEnrolments As ListView
    Friend WithEvents chChildID As ColumnHeader
    Friend WithEvents chName As ColumnHeader
    Friend WithEvents chChildCRN As ColumnHeader
    Friend WithEvents chParentID As ColumnHeader
    Friend WithEvents chParentName As ColumnHeader
    Friend WithEvents chParentCRN As ColumnHeader
    Friend WithEvents chChildDOB As ColumnHeader
    Friend WithEvents chParentDOB As ColumnHeader
    Friend WithEvents ChildID As ColumnHeader
    Friend WithEvents ParentID As ColumnHeader
    Friend WithEvents lblMsg As Label
End Class
