''' <summary>
''' Holds a start and end week pair as two strings.
''' </summary>
Public Structure TransportPage
    Public StartWeek As String
    Public EndWeek As String
End Structure
