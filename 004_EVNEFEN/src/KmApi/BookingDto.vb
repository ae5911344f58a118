' Holds one booking as a flat, serializable record that carries both the Guid key and a display
' name for each family, student, class and centre it refers to.
Namespace KmApi
    <Serializable>
    Public Class BookingDto
        Public Property Id As Guid
        Public Property BookingDate As DateTime
        Public Property YearWeek As Integer
        Public Property FamilyId As Guid
        Public Property FamilyName As String
        Public Property StudentId As Guid
        Public Property StudentName As String
        Public Property ClassId As Guid
        Public Property ClassName As String
        Public Property CentreId As Guid
        Public Property CentreName As String
        Public Property Recurring As Boolean
        Public Property Status As String
        Public Property Notes As String
        Public Property SessionName As String
    End Class

End Namespace
