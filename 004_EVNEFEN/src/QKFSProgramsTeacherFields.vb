''' <summary>
''' Carries one teacher's first name, last name and qualification status as plain strings.
''' </summary>
Public Class QKFSProgramsTeacherFields
    Public Property teacherNameFirst As String
    Public Property teacherNameLast As String
    Public Property teacherQualificationStatus As String
End Class
