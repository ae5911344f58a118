''' <summary>
''' Describes one downloaded message, including its expiry and latest receipt; all dates are
''' nullable, while Timestamp is a plain Long.
''' </summary>
Public Class AdminMessagePayloadDownload
    Public Property Id As String
    Public Property Title As String
    Public Property Content As String
    Public Property CreatedOn As Nullable(Of Date)
    Public Property ExpireOn As Nullable(Of Date)
    Public Property LatestReceivedBy As String
    Public Property LatestReceivedOn As Nullable(Of Date)
    Public Property Timestamp As Long
End Class
