''' <summary>
''' Groups a child ID, family ID, decimal upload amount and a DataRow.
''' </summary>
Public Class ChildPaymentRecord
    Public ChildID As Long
    Public FamilyID As Long
    Public UploadAmount As Decimal
    Public Row As DataRow
End Class
