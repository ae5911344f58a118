''' <summary>
''' Report outcomes numbered Success 0, Warn 1, Error 2; Success is the default.
''' </summary>
Public Enum KioskDownloadReportType
    Success
    Warn
    [Error]
End Enum
