''' <summary>
''' Checks the credit cards of the families paying by Ezi Debit (CCMS account): lists those whose
''' card, as the EziDebit PaymentExchange holds it, expires by the end of the picked month.
''' </summary>
Public Class frmExpiryList

    Private Sub frmExpiryList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtpExpiringBy.Value = Today.AddMonths(1)
    End Sub

    Private Sub butCheck_Click(sender As Object, e As EventArgs) Handles butCheck.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            dgvExpiring.DataSource = GetExpiringCards(dtpExpiringBy.Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Ezi Debit")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' A card is good to the last day of its expiry month. The expiry is read from the customer's
    ''' CreditCardExpiryYear and CreditCardExpiryMonth (the names EditCustomerCreditCard sends);
    ''' customers without them (bank account payers) are skipped.
    ''' </summary>
    Friend Function GetExpiringCards(expiringBy As Date) As DataTable
        Dim LastDay As Date = New Date(expiringBy.Year, expiringBy.Month, 1).AddMonths(1).AddDays(-1)
        Dim Result As New DataTable("ExpiringCards")
        Result.Columns.Add("GuardiansSurname", GetType(String))
        Result.Columns.Add("GuardiansFirstName", GetType(String))
        Result.Columns.Add("EziReference", GetType(String))
        Result.Columns.Add("CardExpiry", GetType(String))

        Dim Families As DataTable = gblDBConnector.GetDataTable("Select GuardiansSurname, GuardiansFirstName, EziReference From Families " &
                                                                 "Where EziDebit = True And Visible = True And EziReference > '' " &
                                                                 "Order By GuardiansSurname, GuardiansFirstName")
        For Each family As DataRow In Families.Rows
            Dim Customer As DataRow = EziGetCustomerDetails(family("EziReference").ToString)
            If Customer Is Nothing OrElse Not Customer.Table.Columns.Contains("CreditCardExpiryYear") OrElse
               Not Customer.Table.Columns.Contains("CreditCardExpiryMonth") Then Continue For
            Dim ExpYear As Integer = CInt(Val(Customer("CreditCardExpiryYear").ToString))
            Dim ExpMonth As Integer = CInt(Val(Customer("CreditCardExpiryMonth").ToString))
            If ExpMonth < 1 OrElse ExpMonth > 12 OrElse ExpYear < 1 Then Continue For
            If ExpYear < 100 Then ExpYear += 2000
            If New Date(ExpYear, ExpMonth, 1).AddMonths(1).AddDays(-1) <= LastDay Then
                Result.Rows.Add(family("GuardiansSurname"), family("GuardiansFirstName"), family("EziReference"),
                                ExpMonth.ToString("00") & "/" & ExpYear)
            End If
        Next
        Return Result
    End Function
End Class
