''' <summary>
''' The care types of CCMS attendances, as written to the TOC column of Transactions. They keep the
''' numbers of TypeOfCare, which fills that column from the sessions; out of school hours is the
''' occasional care approval (OCC).
''' </summary>
Public Enum CCMSCareType
    LongDayCare = TypeOfCare.LongDayCare
    BeforeSchoolCare = TypeOfCare.BeforeSchoolCare
    AfterSchoolCare = TypeOfCare.AfterSchoolCare
    VacationCare = TypeOfCare.VacationalCare
    OutOfSchoolHours = TypeOfCare.OccasionalCare
    PreSchool = TypeOfCare.PreSchoolCare
End Enum

''' <summary>
''' Session type texts of the sessions that carry no ordinary fee hours (the SessionType column of
''' Transactions), as FeeGenerator writes them.
''' </summary>
Public Class CCMSSessionTypeText
    Public Const MAD As String = "Make Up Day"
    Public Const ISST1Hrs As String = "ISS T1 Hrs"
    Public Const ISST2Hrs As String = "ISS T2 Hrs"
    Public Const ISSRegHrs As String = "ISS Regular Hrs"
    Public Const ISSPFDHrs As String = "ISS Pupil Free Day Hrs"
    Public Const ISSAbsence As String = "ISS Absence"
    Public Const FSFHour As String = "FSF Hrs"
End Class
