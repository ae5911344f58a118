''' <summary>
''' Describes one downloaded employee timesheet day, with nullable sign-in and sign-out times, their
''' UTC system stamps and device names. SignedHours subtracts timeIn from timeOut only when both are
''' set, so 08:30 to 17:00 gives 8:30. If either time is missing, it returns Nothing, which for a
''' TimeSpan is zero.
''' </summary>
Public Class EmployeesTimesheetPayloadDownload
    Public Property id As String
    Public Property employeeId As String
    Public Property centreId As String
    Public Property [date] As Date
    Public Property timeIn As Nullable(Of TimeSpan)
    Public Property systemDateTimeInUtc As Nullable(Of DateTimeOffset)
    Public Property timeInDeviceName As String
    Public Property timeOut As Nullable(Of TimeSpan)
    Public Property systemDateTimeOutUtc As Nullable(Of DateTimeOffset)
    Public Property timeOutDeviceName As String
    'Computed
    Public ReadOnly Property SignedHours As TimeSpan
        Get
            If Me.timeIn IsNot Nothing AndAlso Me.timeOut IsNot Nothing Then
                Return timeOut.Value - timeIn.Value
            End If
            Return Nothing
        End Get
    End Property

End Class
