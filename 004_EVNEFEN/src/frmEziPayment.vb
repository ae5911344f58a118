''' <summary>
''' The families paying by Ezi Debit (CCMS account) and, for the selected one, the customer
''' details that the EziDebit PaymentExchange holds under the family's EziReference.
''' </summary>
Public Class frmEziPayment

    Private Sub frmEziPayment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgvFamilies.DataSource = gblDBConnector.GetDataTable("Select GuardiansSurname, GuardiansFirstName, EziReference, EziStatusDescription " &
                                                             "From Families Where EziDebit = True And Visible = True And EziReference > '' " &
                                                             "Order By GuardiansSurname, GuardiansFirstName")
    End Sub

    Private Sub butDetails_Click(sender As Object, e As EventArgs) Handles butDetails.Click
        If dgvFamilies.CurrentRow Is Nothing Then Exit Sub
        Dim CustRef As String = dgvFamilies.CurrentRow.Cells("EziReference").Value.ToString
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim Customer As DataRow = EziGetCustomerDetails(CustRef)
            If Customer Is Nothing Then
                dgvDetails.DataSource = Nothing
                MsgBox("No Ezi Debit customer found for " & CustRef, MsgBoxStyle.Exclamation, "Ezi Debit")
                Exit Sub
            End If
            ' One line per field the service returns.
            Dim Details As New DataTable
            Details.Columns.Add("Field", GetType(String))
            Details.Columns.Add("Value", GetType(String))
            For Each col As DataColumn In Customer.Table.Columns
                Details.Rows.Add(col.ColumnName, Customer(col).ToString)
            Next
            dgvDetails.DataSource = Details
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Ezi Debit")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
