''' <summary>
''' Describes a centre employee, with a PIN, department, type, qualification status and flags for
''' being disabled or a kindergarten teacher.
''' </summary>
Public Class CentreEmployeePayload
    Public Property id As String
    Public Property firstName As String
    Public Property lastName As String
    Public Property department As String
    Public Property pinNumber As String
    Public Property employeeType As String
    Public Property disabled As Boolean
    Public Property kindergartenTeacher As Boolean
    Public Property qualificationStatus As String
End Class
