''' <summary>
''' Public fields with no behaviour, carrying a connection string, an update user and date, two URLs
''' and a source system code type.
''' </summary>
Public Class XMLDB
    Public MainConnectionString As String
    Public UpdatedBy As String
    Public UpdateDate As Date
    Public FaCSIA_URL As String
    Public EziPayments_URL As String
    Public SourceSystemCodeType As String

End Class
