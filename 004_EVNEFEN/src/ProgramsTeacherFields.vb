''' <summary>
''' Holds a teacher's first name, last name and qualification status as settable strings, each
''' Nothing until assigned.
''' </summary>
Public Class ProgramsTeacherFields
    Property teacherNameFirst As String
    Property teacherNameLast As String
    Property teacherQualificationStatus As String

End Class
