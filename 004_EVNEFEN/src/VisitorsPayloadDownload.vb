''' <summary>
''' Describes one downloaded visitor entry. timeIn is always a Date, while timeOut stays nullable
''' until the visitor leaves, and both keep UTC copies as strings.
''' </summary>
Public Class VisitorsPayloadDownload
    Public Property id As String
    Public Property centreId As String
    Public Property [date] As Date
    Public Property name As String
    Public Property reason As String
    Public Property timeIn As Date
    Public Property timeInDateUtc As String
    Public Property timeOut As Nullable(Of Date)
    Public Property timeOutDateUtc As String
    Public Property contactNumber As String
    Public Property status As String
End Class
