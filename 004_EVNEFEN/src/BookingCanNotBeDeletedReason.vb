''' <summary>
''' Reasons with explicit values; None is 0, so it is the enum's default value.
''' </summary>
Public Enum BookingCanNotBeDeletedReason
    None = 0
    FeeGenerated = 1
    UploadedToKiosk = 2
End Enum
