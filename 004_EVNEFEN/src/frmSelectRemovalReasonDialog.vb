' Modal dialog that collects a personnel removal reason code, an optional free-text description
' and a last working day, which the caller reads through the read-only properties after the dialog
' closes with OK. Choosing a reason shows the description field only for "OTHR", and Confirm will
' not close while "OTHR" has no description.
Imports VALLANOR.CCS.Client
Imports VALLANOR.CCS.Client.Constants

Public Class frmSelectRemovalReasonDialog

    Public ReadOnly Property RemovalReasonCode() As String
        Get
            ' Returns the Key column of the selected row, not its displayed text.
            Return cmbRemovalReason.SelectedValue
        End Get
    End Property
    Public ReadOnly Property RemovalReasonOtherDescription() As String
        Get
            Return txtOtherReason.Text
        End Get
    End Property

    Public ReadOnly Property LastDayOfPersonnel() As Date
        Get
            Return dtpLastDay.Value
        End Get
    End Property

    Private Sub frmSelectRemovalReasonDialog_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtpLastDay.Value = Date.Today

        ' Set before DataSource so the table's Key and Value columns are used from the first
        ' binding.
        cmbRemovalReason.ValueMember = "Key"
        cmbRemovalReason.DisplayMember = "Value"
        cmbRemovalReason.DataSource = CCSConstants.AccountManagement.PersonnelRemovalReasons.Names.ToDataTable

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnConfirm_Click(sender As Object, e As EventArgs) Handles btnConfirm.Click
        If (cmbRemovalReason.SelectedValue = "OTHR" AndAlso String.IsNullOrEmpty(txtOtherReason.Text)) Then
            MessageBox.Show("For Removal Reason equals Other, the description is required.", "Info", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Only an empty string is rejected here; the dialog stays open with no DialogResult
            ' set.
            Return
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub cmbRemovalReason_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbRemovalReason.SelectedIndexChanged
        If cmbRemovalReason.SelectedValue = "OTHR" Then
            lblOtherReasonLabel.Visible = True
            txtOtherReason.Visible = True
        Else
            lblOtherReasonLabel.Visible = False
            txtOtherReason.Visible = False
        End If
    End Sub
End Class
