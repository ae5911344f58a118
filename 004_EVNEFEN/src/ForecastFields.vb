' Holds one forecast's fields as plain properties, keeping year and period as strings and its
' programs as a list of ProgramsFields.
Imports ChildDetailsFields
Public Class ForecastFields
    Public Property softwareType As String
    Public Property type As String
    Public Property period As String
    Public Property year As String
    Public Property agreementNumber As String
    Public Property yourDescription As String
    Public Property beneficiaryAccountNumber As String
    Public Property simulate As Boolean

    Public Property programs As List(Of ProgramsFields)
End Class
