''' <summary>
''' The receipt entry types of AccountTransactions and Transactions (their EntryType column), under
''' the names the receipt reports use; the numbers are those of EntryTypes.
''' </summary>
Public Enum enmTransType
    EntryType_Payment = EntryTypes.Payment
    EntryType_Refund = EntryTypes.PaymentRefund
End Enum
