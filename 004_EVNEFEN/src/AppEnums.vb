Public NotInheritable Class AppEnums
    ''' <summary>
    ''' DayOfWeekNo of a booking template row: 1 (Monday) to 7 (Sunday), or Blank while no day is
    ''' chosen.
    ''' </summary>
    Public Enum DaysOfWeek
        Blank = 0
    End Enum

    Private Sub New()
    End Sub
End Class
