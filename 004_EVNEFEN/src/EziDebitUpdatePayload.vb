''' <summary>
''' Carries bank account or credit card details, chosen by IsBankAccount.
''' </summary>
Public Class EziDebitUpdatePayload
    Public Property IsBankAccount As Boolean
    Public Property BankAccountNumber As String
    Public Property CreditCardNumber As String

End Class
