' Stand-in for Excel's WorksheetFunction (Microsoft.Office.Interop.Excel): COUNTIF and COUNTIFS over the Excel stand-in's cells.
Namespace Global.Microsoft.Office.Interop.Excel

    ''' <summary>
    ''' Excel's counting functions over the cells that hold anything. A criteria is a value (equal
    ''' to it) or a text such as "=Smith", "&lt;&gt;0" or "&gt;=5"; numbers and dates compare as
    ''' numbers, texts compare without regard to case.
    ''' </summary>
    Friend Class WorksheetFunctions
        Implements WorksheetFunction

        Public Function CountIf(Arg1 As Range, Arg2 As Object) As Double Implements WorksheetFunction.CountIf
            Return CountIfs(Arg1, Arg2)
        End Function

        ''' <summary>
        ''' Counts the places of Arg1 where each range of the pairs (Arg1, Arg2), (Arg3, Arg4), ...
        ''' meets its criteria; the ranges have Arg1's shape.
        ''' </summary>
        Public Function CountIfs(Arg1 As Range, Arg2 As Object, Optional Arg3 As Object = Nothing, Optional Arg4 As Object = Nothing, Optional Arg5 As Object = Nothing,
                                 Optional Arg6 As Object = Nothing, Optional Arg7 As Object = Nothing, Optional Arg8 As Object = Nothing, Optional Arg9 As Object = Nothing,
                                 Optional Arg10 As Object = Nothing, Optional Arg11 As Object = Nothing, Optional Arg12 As Object = Nothing, Optional Arg13 As Object = Nothing,
                                 Optional Arg14 As Object = Nothing, Optional Arg15 As Object = Nothing, Optional Arg16 As Object = Nothing, Optional Arg17 As Object = Nothing,
                                 Optional Arg18 As Object = Nothing, Optional Arg19 As Object = Nothing, Optional Arg20 As Object = Nothing, Optional Arg21 As Object = Nothing,
                                 Optional Arg22 As Object = Nothing, Optional Arg23 As Object = Nothing, Optional Arg24 As Object = Nothing, Optional Arg25 As Object = Nothing,
                                 Optional Arg26 As Object = Nothing, Optional Arg27 As Object = Nothing, Optional Arg28 As Object = Nothing, Optional Arg29 As Object = Nothing,
                                 Optional Arg30 As Object = Nothing) As Double Implements WorksheetFunction.CountIfs
            Dim args = {Arg3, Arg4, Arg5, Arg6, Arg7, Arg8, Arg9, Arg10, Arg11, Arg12, Arg13, Arg14, Arg15, Arg16, Arg17, Arg18, Arg19, Arg20,
                        Arg21, Arg22, Arg23, Arg24, Arg25, Arg26, Arg27, Arg28, Arg29, Arg30}
            Dim others As New List(Of Tuple(Of CellRange, Object))
            For i = 0 To args.Length - 2 Step 2
                If args(i) IsNot Nothing Then others.Add(Tuple.Create(DirectCast(args(i), CellRange), args(i + 1)))
            Next
            Dim count As Double = 0
            For Each place In DirectCast(Arg1, CellRange).UsedValues
                If Meets(place.Item3, Arg2) AndAlso others.All(Function(o) Meets(o.Item1.ValueAt(place.Item1, place.Item2), o.Item2)) Then
                    count += 1
                End If
            Next
            Return count
        End Function

        Private Shared Function Meets(value As Object, criteria As Object) As Boolean
            Dim op = "="
            Dim operand = criteria
            If TypeOf criteria Is String Then
                Dim text = CStr(criteria)
                For Each candidate In {"<=", ">=", "<>", "=", "<", ">"}
                    If text.StartsWith(candidate) Then
                        op = candidate
                        text = text.Substring(candidate.Length)
                        Exit For
                    End If
                Next
                operand = text
            End If
            Dim a, b As Double
            Dim compared As Integer
            If AsNumber(value, a) AndAlso AsNumber(operand, b) Then
                compared = a.CompareTo(b)
            ElseIf op = "=" OrElse op = "<>" OrElse (TypeOf value Is String AndAlso Not AsNumber(operand, b)) Then
                compared = String.Compare(If(value, "").ToString, If(operand, "").ToString, StringComparison.OrdinalIgnoreCase)
            Else
                Return False
            End If
            Select Case op
                Case "=" : Return compared = 0
                Case "<>" : Return compared <> 0
                Case "<" : Return compared < 0
                Case ">" : Return compared > 0
                Case "<=" : Return compared <= 0
                Case Else : Return compared >= 0
            End Select
        End Function

        Private Shared Function AsNumber(value As Object, ByRef number As Double) As Boolean
            If TypeOf value Is Date Then
                number = CDate(value).ToOADate
                Return True
            End If
            If TypeOf value Is String Then
                Dim day As Date
                If Double.TryParse(CStr(value), number) Then Return True
                If Date.TryParse(CStr(value), day) Then
                    number = day.ToOADate
                    Return True
                End If
                Return False
            End If
            If value IsNot Nothing AndAlso TypeOf value IsNot Boolean AndAlso IsNumeric(value) Then
                number = CDbl(value)
                Return True
            End If
            Return False
        End Function
    End Class

End Namespace
