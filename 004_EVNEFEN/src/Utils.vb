' Shared helpers for restarting the application, truncating decimals, stripping characters and
' turning values into a string or Nothing.
Imports System.Text.RegularExpressions

Public MustInherit Class Utils
    Public Shared Sub Restart()
        Application.Restart()
    End Sub

    Public Shared Function Truncate(value As Decimal, Optional decimalDigits As Integer = 2) As Decimal
        Dim power As Decimal = CDec(Math.Pow(10, decimalDigits))
        ' Works in Decimal and cuts toward zero. 1.239 gives 123.9, then 123, then 1.23.
        Return Math.Truncate(value * power) / power
    End Function

    Public Shared Function RemoveSpecialCharacters(input As String) As String
        ' Keeps only ASCII letters, digits, underscore, dot and hyphen, so "a-b c!" becomes
        ' "a-bc".
        Return Regex.Replace(input, "[^a-zA-Z0-9_.-]+", "", RegexOptions.Compiled)
    End Function

    Public Shared Function GetStringOrNull(input As Object) As String
        ' Interpolation turns Nothing into an empty string, so both Nothing and "" end up
        ' returning Nothing.
        Dim sValue As String = $"{input}"

        If Not String.IsNullOrEmpty(sValue) Then
            Return sValue
        End If
        Return Nothing
    End Function
End Class
