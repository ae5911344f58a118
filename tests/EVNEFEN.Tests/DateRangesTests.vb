Imports EVNEFEN

Public Class DateRangesTests
    Private Shared Function At(h As Integer, m As Integer) As Date
        Return New Date(2024, 3, 4, h, m, 0)
    End Function

    <Fact>
    Public Sub OverlappingRangeAddsOnlyTheHoursNotYetCounted()
        Dim ranges As New DateRanges()
        ranges.AddExclusiveDate(New DateRange(At(0, 0), At(8, 0), At(12, 0)))
        ranges.AddExclusiveDate(New DateRange(At(0, 0), At(10, 0), At(14, 30)))
        Assert.Equal(6.5D, ranges.GetTotalHrs())
    End Sub
End Class
