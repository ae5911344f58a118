''' <summary>
''' Holds kiosk settings: the settings PIN, a skip-signature flag, a report email and weekly flags.
''' </summary>
Public Class KioskSettings
    Public Property SettingsPinNumber As String
    Public Property AllowSkipPendingSignature As Boolean
    Public Property Email As String
    Public Property WeeklyReport As Boolean
    Public Property WeekCompleted As Boolean
End Class
