''' <summary>
''' Keeps a list of time ranges so that each newly added range counts only the time not already
''' covered. AddExclusiveDate runs the incoming range against every stored range through Subtract,
''' then appends the surviving pieces to List. GetTotalHrs then sums the stored ranges, so overlaps
''' are counted once.
''' </summary>
Public Class DateRanges
    Public List As New System.Collections.ArrayList

    ''' <summary>
    ''' Each range adds its span in hours, so a 9:00 to 17:30 range adds 8.5.
    ''' </summary>
    Public Function GetTotalHrs() As Decimal
        Dim dtr As DateRange
        GetTotalHrs = 0
        For Each dtr In List
            GetTotalHrs = GetTotalHrs + dtr.EndDate.Subtract(dtr.StartDate).TotalHours
        Next
    End Function
    Public Sub AddExclusiveDate(ByVal curr As DateRange)
        ' A zero-length range adds no hours, so it is dropped before any work.
        If curr.StartDate = curr.EndDate Then Exit Sub
        Dim csrList As New System.Collections.ArrayList
        csrList.Add(curr)
        Dim rslt As System.Collections.ArrayList
        rslt = csrList
        Dim dtr As DateRange
        For Each dtr In List

            Dim i As Integer = 0
            ' Each piece is replaced in place by what Subtract leaves of it, and i skips past the
            ' inserted results. For example, stored 9:00–17:00 and incoming 8:00–18:00 leave the
            ' pieces 8:00–9:00 and 17:00–18:00.
            While i < csrList.Count
                Dim c As DateRange = csrList.Item(i)
                csrList.RemoveAt(i)
                rslt = Subtract(dtr, c)
                Dim d As DateRange
                For Each d In rslt
                    csrList.Insert(i, d)
                    i = i + 1
                Next
            End While

        Next
        For Each dtr In csrList
            List.Add(dtr)
        Next
    End Sub
    ''' <summary>
    ''' Returns the parts of curr that lie outside main. Ranges that do not overlap fall through,
    ''' and curr is returned unchanged.
    ''' </summary>
    Private Function Subtract(ByVal main As DateRange, ByVal curr As DateRange) As System.Collections.ArrayList
        Dim rslt As New System.Collections.ArrayList
        If main.StartDate <= curr.StartDate AndAlso _
           main.EndDate > curr.StartDate AndAlso _
           main.EndDate >= curr.EndDate Then
            ' Main covers curr: a zero-length range at curr's start remains, adding no
            ' hours.
            Dim dtr As New DateRange(curr.StartDate, curr.StartDate, curr.StartDate)
            rslt.Add(dtr)
            Return rslt
        ElseIf main.StartDate <= curr.StartDate AndAlso _
           main.EndDate > curr.StartDate AndAlso _
           main.EndDate < curr.EndDate Then
            ' Main covers curr's start, so only the tail after main remains.
            Dim dtr As DateRange = curr.Clone
            dtr.StartDate = main.EndDate
            rslt.Add(dtr)
            Return rslt
        ElseIf main.StartDate > curr.StartDate AndAlso _
                main.EndDate < curr.EndDate Then
            ' Main lies strictly inside curr, which splits it into a left part and a right part.
            Dim dtr As DateRange = curr.Clone
            dtr.EndDate = main.StartDate
            rslt.Add(dtr)
            dtr = curr.Clone
            dtr.StartDate = main.EndDate
            rslt.Add(dtr)
            Return rslt
        ElseIf main.StartDate > curr.StartDate AndAlso _
               main.StartDate < curr.EndDate AndAlso _
               main.EndDate > curr.StartDate Then
            ' Main covers curr's end, so only the head before main remains.
            Dim dtr As DateRange = curr.Clone
            dtr.EndDate = main.StartDate
            rslt.Add(dtr)
            Return rslt
        End If
        rslt.Add(curr)
        Return rslt
    End Function
End Class
Public Class DateRange
    Public StartDate As Date
    Public EndDate As Date
    Public Function Clone() As DateRange
        Dim d As New DateRange
        d.StartDate = Me.StartDate
        d.EndDate = Me.EndDate
        Return d
    End Function
    Private Sub New()

    End Sub
    ''' <summary>
    ''' The calendar day comes from dt and the times of day from start and endDt. Milliseconds are
    ''' dropped.
    ''' </summary>
    Public Sub New(ByVal dt As Date, ByVal start As Date, ByVal endDt As Date)
        StartDate = New Date(dt.Year, dt.Month, dt.Day, start.Hour, start.Minute, start.Second)
        EndDate = New Date(dt.Year, dt.Month, dt.Day, endDt.Hour, endDt.Minute, endDt.Second)
    End Sub
End Class
