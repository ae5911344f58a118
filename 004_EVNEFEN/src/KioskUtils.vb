' Produces MD5 fingerprints, as uppercase hexadecimal text, for a DataTable, a string or raw
' bytes. The DataTable overload serializes the table to JSON and hashes that text through the
' string overload, which hashes its UTF-8 bytes.
Imports System.Security.Cryptography
Imports System.Text

Public MustInherit Class KioskUtils
    ''' <summary>
    ''' The serializer settings are fixed here so that the same table content always yields the same
    ''' JSON. Dates are written only to the minute, so tables that differ only in seconds hash
    ''' alike.
    ''' </summary>
    Public Shared Function GenerateHash(dtBookings As DataTable) As String
        Dim md5 As MD5 = System.Security.Cryptography.MD5.Create()
        Return GenerateHash(Newtonsoft.Json.JsonConvert.SerializeObject(dtBookings, New Newtonsoft.Json.JsonSerializerSettings With {
                                                                                        .ContractResolver = New Newtonsoft.Json.Serialization.CamelCasePropertyNamesContractResolver,
                                                                                        .NullValueHandling = Newtonsoft.Json.NullValueHandling.Ignore,
                                                                                        .Formatting = Newtonsoft.Json.Formatting.None,
                                                                                        .DateFormatString = "yyyy-MM-dd HH:mm"
                                                                                        }))

    End Function
    Public Shared Function GenerateHash(content As String) As String
        Dim md5 As MD5 = System.Security.Cryptography.MD5.Create()
        Dim inputBytes As Byte() = System.Text.Encoding.UTF8.GetBytes(content)
        Dim hashBytes As Byte() = md5.ComputeHash(inputBytes)

        Dim sb As New StringBuilder()
        ' Each of the 16 hash bytes becomes two hex digits, giving 32 characters; for example, a
        ' byte of 10 becomes 0A.
        For i As Integer = 0 To hashBytes.Length - 1
            sb.Append(hashBytes(i).ToString("X2"))
        Next

        Return sb.ToString()
    End Function

    Public Shared Function GenerateHash(contentBytes As Byte()) As String
        Dim md5 As MD5 = System.Security.Cryptography.MD5.Create()
        Dim hashBytes As Byte() = md5.ComputeHash(contentBytes)

        Dim sb As New StringBuilder()
        ' Uses the same hex encoding as the string overload, so a string and its UTF-8 bytes give
        ' equal hashes.
        For i As Integer = 0 To hashBytes.Length - 1
            sb.Append(hashBytes(i).ToString("X2"))
        Next

        Return sb.ToString()
    End Function
End Class
