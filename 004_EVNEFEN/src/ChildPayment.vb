''' <summary>
''' Pairs a child ID and family ID with an uploaded amount and a DataRow.
''' </summary>
Public Class ChildPayment

    Public ChildID As Long
    Public FamilyID As Long

    Public UploadAmount As Decimal
    Public Row As DataRow

End Class
