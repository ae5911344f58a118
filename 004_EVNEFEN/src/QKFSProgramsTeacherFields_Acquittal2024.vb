' Holds a teacher's first name, last name and qualification status as settable strings.
Option Explicit On
Option Strict On
Option Infer Off

Public Class QKFSProgramsTeacherFields_Acquittal2024
    Public Property teacherNameFirst As String
    Public Property teacherNameLast As String
    Public Property teacherQualificationStatus As String
End Class
