''' <summary>
''' Holds one financial year's hourly rate caps for school-age and non-school-age children.
''' </summary>
Public Class AdminCCSHourlyRateCap
    Public Property Id As Integer
    Public Property FinancialYear As String
    Public Property SchoolAgeCap As Decimal
    Public Property NonSchoolAgeCap As Decimal
    Public Property UpdatedOn As Date
End Class
