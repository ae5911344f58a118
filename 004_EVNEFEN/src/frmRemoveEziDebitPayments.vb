''' <summary>
''' Lists EziDebit transactions uploaded on the picked day, each joined to its family's guardian and
''' child names. The user can select rows and set their status from paid back to pending. Refresh
''' loads the grid. Select All and Delete then work on whichever grid rows are selected.
''' </summary>
Public Class frmRemoveEziDebitPayments
    Private SelectedDate As Date


    Private Sub frmRemoveEziDebitPayments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub butRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRefresh.Click
        Dim strSql As String

        ' Only rows uploaded on that exact day are listed. The day goes in as a parameter: MySQL
        ' reads an Access #date# literal as the start of a comment.
        strSql = " SELECT Families.GuardiansSurname, Families.GuardiansFirstName, EziDebitTransactions.UploadedDate, EziDebitTransactions.KMStatus, EziDebitTransactions.EziPaymentAmount, Children.FirstName, EziDebitTransactions.KMReceiptId, EziDebitTransactions.EziKmReference  FROM Children INNER JOIN (Families INNER JOIN EziDebitTransactions ON Families.FamilyGUID = EziDebitTransactions.FamilyGuid) ON Children.ChildrenGUID = EziDebitTransactions.ChildGuid  Where UploadedDate = @UploadedDate ORDER BY GuardiansSurname, Families.GuardiansFirstName, Children.FirstName "
        ' Only the picker's date part is passed, so its time of day plays no part.
        Dim eziDebitTranTable As DataTable = ParamSql.Table(strSql, "@UploadedDate", DateTimePicker1.Value.Date)
        dgvPayments.DataSource = eziDebitTranTable

    End Sub

    Private Sub butSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelectAll.Click
        For Each selRow As Windows.Forms.DataGridViewRow In dgvPayments.Rows
            selRow.Selected = True
        Next
    End Sub

    Private Sub butDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelete.Click
        For Each selRow As Windows.Forms.DataGridViewRow In dgvPayments.Rows
            If selRow.Selected Then

                ' The update matches by EziKmReference, so every row sharing that reference
                ' changes, not just the one shown. Rows that are not 'paid' are left alone. The
                ' grid is not reloaded, so the new status shows only after Refresh.
                gblDBConnector.ExecuteNonQuery(String.Format("Update EziDebitTransactions Set KMStatus =  'pending'  Where KMStatus = 'paid' and EziKmReference = '{0}'", Replace(selRow.Cells("EziKmReference").Value.ToString, "'", "''")))
            End If
        Next

    End Sub


    Private Sub DateTimePicker1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        SelectedDate = DateTimePicker1.Value.ToShortDateString
    End Sub
End Class
