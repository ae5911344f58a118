Imports System.Text.RegularExpressions

Public MustInherit Class CCSHelpers
    Public Shared Function GetMineTypeFromFileExtension(fileExtension As String) As String
        ' Apart from ".jpeg", the only change is removing dots, with case kept (".PNG" gives
        ' "PNG"). Nothing returns Nothing.
        Select Case fileExtension
            Case ".jpeg"
                Return "jpg"
            Case Else
                Return fileExtension?.Replace(".", "")
        End Select
    End Function

    Public Shared Function RemoveSpecialCharactersForAddresses(input As String) As String
        Return Regex.Replace(input, "[^a-zA-Z0-9\(\)\s-\'\&\/]+", "", RegexOptions.Compiled)
    End Function

    Public Shared Function FormatSessionTime(inputTime As String) As String
        ' Interpolation turns Nothing into "". "08:30:00" gives "08:30".
        Dim parts = $"{inputTime}".Split(":"c)
        Return String.Join(":", parts.Take(2))
    End Function

    ''' <summary>
    ''' Safe method of calculating duration between two times in String format. Method uses two TimeSpans instead of one DateTime.
    ''' </summary>
    ''' <param name="startTime">start time as string from DB</param>
    ''' <param name="endTime">end time as string from DB</param>
    Public Shared Function CalculateHours(startTime As String, endTime As String) As TimeSpan
        Dim sts As TimeSpan
        Dim ets As TimeSpan

        ' A string that doesn't parse becomes TimeSpan.Zero, which the overload treats as missing.
        TimeSpan.TryParse(startTime, sts)
        TimeSpan.TryParse(endTime, ets)

        Return CalculateHours(sts, ets)

    End Function

    Public Shared Function CalculateHours(startTime As TimeSpan, endTime As TimeSpan) As TimeSpan
        ' A zero time counts as missing, so midnight gives Zero. 09:00 to 17:30 gives 8:30. An end
        ' before the start gives a negative span, e.g. 17:00 to 09:00 gives -8:00.
        If startTime = TimeSpan.Zero OrElse endTime = TimeSpan.Zero Then
            Return TimeSpan.Zero
        End If

        Return endTime - startTime
    End Function


    Public Shared Function ParseHours(time As String) As TimeSpan
        Dim t As TimeSpan

        ' Input that doesn't parse returns TimeSpan.Zero.
        TimeSpan.TryParse(time, t)

        Return t

    End Function
End Class
