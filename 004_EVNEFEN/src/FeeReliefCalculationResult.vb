' Carries a fee relief amount per child, family and year-week, defaulting to zero.
Imports MySql.Data.MySqlClient

Public Class FeeReliefCalculationResult
    Public Property YearWeek As String
    Public Property Amount As Decimal = 0D
    Public Property ChildGuid As String
    Public Property FamilyGuid As String
End Class
