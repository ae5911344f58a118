<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDebtAltPaymentUploadDocumentDialog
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


    Friend WithEvents ctrlSupportingDocuments As ucCCSSupportingDocuments

    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.ctrlSupportingDocuments = New EVNEFEN.ucCCSSupportingDocuments()
        Me.SuspendLayout()
        '
        'ctrlSupportingDocuments
        '
        Me.ctrlSupportingDocuments.AutoSize = True
        Me.ctrlSupportingDocuments.IsUploadedDocumentsVisible = False
        Me.ctrlSupportingDocuments.Location = New System.Drawing.Point(7, 6)
        Me.ctrlSupportingDocuments.Name = "ctrlSupportingDocuments"
        Me.ctrlSupportingDocuments.Size = New System.Drawing.Size(927, 343)
        Me.ctrlSupportingDocuments.TabIndex = 0
        '
        'frmDebtAltPaymentUploadDocumentDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 414)
        Me.Controls.Add(Me.ctrlSupportingDocuments)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDebtAltPaymentUploadDocumentDialog"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upload Supporting Document"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
