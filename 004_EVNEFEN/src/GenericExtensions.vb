Imports System.Runtime.CompilerServices

Module GenericExtensions
    ''' <summary>
    ''' Allows to check string if it is in the the given array.
    ''' Example
    ''' <example>"Active".StringIn("Active", "InActive", "Cancelled")
    ''' will return true
    ''' </example>
    ''' </summary>
    ''' <param name="source">The string that you are checking</param>
    ''' <param name="values">The set (array) of values that  the string is checked against</param>
    <Extension>
    Public Function StringIn(source As String, ParamArray values As String()) As Boolean
        If values Is Nothing Then Return False
        ' Ordinary case-sensitive string equality. A Nothing source matches a Nothing element.
        Return values.Contains(source)
    End Function

    ''' <summary>
    ''' Allows to check string if it is in the the given array.
    ''' Example
    ''' <example>"Active".StringNotIn("Active", "InActive", "Cancelled")
    ''' will return false
    ''' </example>
    ''' </summary>
    ''' <param name="source">The string that you are checking</param>
    ''' <param name="values">The set (array) of values that  the string is checked against</param>
    <Extension>
    Public Function StringNotIn(source As String, ParamArray values As String()) As Boolean
        ' A null values array gives False here as well as in StringIn. So StringNotIn is not
        ' always Not StringIn.
        Return Not If(values?.Contains(source), True)
    End Function

    ''' <summary>
    ''' use this method to escape strings for sql statements. This handles converting "'" to "''" all by itself.
    ''' </summary>
    ''' <param name="source">string to be checked and escaped before going into the database</param>
    <Extension>
    Public Function EscapeToSql(source As String) As String
        ' Only single quotes are doubled, e.g. O'Brien gives O''Brien. Nothing returns Nothing.
        Return source?.Replace("'", "''")
    End Function

End Module
