Imports System.Runtime.CompilerServices
Imports VALLANOR.CCS.Client.Entities.Payments

Public Module CCSExtensions
    ''' <summary>
    ''' Get full reference number, for batch uploads with 'VPI00-25' being the example
    ''' </summary>
    <Extension>
    Public Function GetFullReferenceNumber(item As PaymentItem, clearingDocumentNumber As String) As String
        ' Same "clearing-document-line" shape as the Payment overload, for when only the clearing
        ' document number is at hand.
        Return String.Format("{0}-{1}", clearingDocumentNumber, item.GetReferenceNumber())
    End Function

    <Extension>
    Public Function GetFullReferenceNumber(item As PaymentItem, payment As Payment) As String
        Return String.Format("{0}-{1}", payment.ClearingDocumentNumber, item.GetReferenceNumber())
    End Function

    ''' <summary>
    ''' Gets the partial reference number, e.g. 00-25, for verification purposes
    ''' </summary>
    <Extension>
    Public Function GetReferenceNumber(item As PaymentItem) As String
        Return $"{item.DocumentNumber}-{item.GetLineItemNumber()}"
    End Function

    <Extension>
    Public Function GetLineItemNumber(item As PaymentItem) As String
        Dim subLineItemNumber = 0
        Integer.TryParse(item.SubLineItemNumber, subLineItemNumber)

        ' A sub line item number that is zero or doesn't parse is left off. LineItemNumber 25 with
        ' "0" or "" gives "25"; with "3" it gives "253".
        Return $"{item.LineItemNumber}{If(subLineItemNumber = 0, "", item.SubLineItemNumber)}"
    End Function
End Module
