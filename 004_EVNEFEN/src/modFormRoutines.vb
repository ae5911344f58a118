''' <summary>
''' Helpers for console output and for validating a reference string. One dumps a DataTable as
''' tab-separated text, and the other checks a ten-character code whose last character is a letter
''' derived from a weighted sum of its first nine digits. The routines share no state and can be
''' called in any order.
''' </summary>
Module modFormRoutines

    'This prints a table as a text
    Public Sub PrintTable(ByVal tbl As DataTable)
        ' The header line is the column names, each followed by a tab, so every printed line ends
        ' with a trailing tab.
        Dim Line As String = ""
        For Each c As DataColumn In tbl.Columns
            Line = Line & c.ColumnName & vbTab
        Next
        Console.WriteLine(Line)
        ' The row count is incremented before the check, so rows 1 to 100 print and reaching row
        ' 101 ends the sub, silently cutting off longer tables.
        Dim i As Integer = 0
        For Each r As DataRow In tbl.Rows
            i += 1
            If i > 100 Then Exit Sub
            Line = ""
            For Each c2 As DataColumn In tbl.Columns
                ' Values are read by column ordinal in the same order as the header, so each row
                ' lines up under its column name.
                Line &= r(c2.Ordinal) & vbTab
            Next
            Console.WriteLine(Line)
        Next
    End Sub


    'This checks to see if a number passes CRN validation
    Public Function CRNCheck(ByVal inString As String) As Boolean

        Dim Digit As Integer
        Dim I As Integer
        Dim AChar As String
        Dim Total1 As Integer
        Dim Total2 As Integer
        Dim Total3 As Integer
        Dim Total4 As Integer
        Dim Total5 As Integer
        Dim Total6 As Integer
        Dim Total7 As Integer
        Dim Total8 As Integer
        Dim Total9 As Integer
        Dim CharCheck As String = Nothing

        'Check length
        If Len(inString) <> 10 Then
            ' Input of any other length fails at once, including Nothing, whose Len is 0.
            CRNCheck = False
            Exit Function
        End If


        'Check all digits (0-9)
        For I = 1 To 9
            ' Only characters 1 to 9 must be digits; the tenth is the check letter.
            AChar = Mid(inString, I, 1)
            Select Case AChar
                Case 0 To 9
                Case Else
                    CRNCheck = False
                    Exit Function
            End Select
            Select Case I
                Case 1
                    ' Weights halve by position, from 512 for the first character down to 2 for
                    ' the ninth.
                    Total1 = 512 * CInt(AChar)
                Case 2
                    Total2 = 256 * CInt(AChar)
                Case 3
                    Total3 = 128 * CInt(AChar)
                Case 4
                    Total4 = 64 * CInt(AChar)
                Case 5
                    Total5 = 32 * CInt(AChar)
                Case 6
                    Total6 = 16 * CInt(AChar)
                Case 7
                    Total7 = 8 * CInt(AChar)
                Case 8
                    Total8 = 4 * CInt(AChar)
                Case 9
                    Total9 = 2 * CInt(AChar)
            End Select

        Next I

        'Validate check character
        Digit = (Total1 + Total2 + Total3 + Total4 + Total5 + _
            Total6 + Total7 + Total8 + Total9) Mod 11

        ' The sum mod 11 gives 0 to 10, and each value maps to one letter. For example,
        ' "100000000" sums to 512, and 512 mod 11 = 6, giving J, so "100000000J" passes.
        Select Case Digit
            Case 0
                CharCheck = "X"
            Case 1
                CharCheck = "V"
            Case 2
                CharCheck = "T"
            Case 3
                CharCheck = "S"
            Case 4
                CharCheck = "L"
            Case 5
                CharCheck = "K"
            Case 6
                CharCheck = "J"
            Case 7
                CharCheck = "H"
            Case 8
                CharCheck = "C"
            Case 9
                CharCheck = "B"
            Case 10
                CharCheck = "A"
        End Select

        If CharCheck = Mid(inString, 10, 1) Then
            CRNCheck = True
        Else
            CRNCheck = False
        End If

    End Function

    ''' <summary>
    ''' Always returns False.
    ''' </summary>
    Public Function RunOldReports() As Boolean
        Return False
    End Function

End Module
