''' <summary>
''' Groups four week bounds, plain and financial, each kept as a string.
''' </summary>
Public Structure AccountDataEntryPage
    Public StartWeek As String
    Public EndWeek As String
    Public FinancialStartWeek As String
    Public FinancialEndWeek As String
End Structure
