''' <summary>
''' Groups the shared kiosk string values into nested classes, so callers write names such as
''' KioskConstants.BookingStatus.BOOKED rather than literals. The groups cover attendance status,
''' booking status, change type and booking origin. MAX_PREVIOUS_WEEK_TO_UPLOAD fixes the
''' previous-week limit at four. Private constructors stop the outer class and the two status
''' classes from being instantiated.
''' </summary>
Public Class KioskConstants
    Public Const MAX_PREVIOUS_WEEK_TO_UPLOAD As Integer = 4

    Private Sub New()
    End Sub

    Public Class AttendanceStatus
        Public Const ABSENT As String = "absent"
        Public Const PRESENT As String = "present"

        Private Sub New()
        End Sub
    End Class
    Public Class BookingStatus
        Public Const BOOKED As String = "booked"
        Public Const COMPLETE As String = "complete"
        Public Const INCOMPLETE As String = "incomplete"

        Private Sub New()
        End Sub
    End Class
    Public Class ChangeTypes
        Public Const INSERT As String = "Insert"
        Public Const DELETE As String = "Delete"
        Public Const UPDATE As String = "Update"
    End Class

    Public Class BookingOrigins
        Public Const Desktop As String = "km-desktop"
        Public Const Kiosk As String = "km-kiosk"
    End Class
End Class
