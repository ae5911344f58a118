' Plain data holder with header values and a list of program entries, no logic of its own.
Imports System.Collections.Generic

Public Class QKFSAcquittalFields
    'Header
    Public Property softwareType As String
    Public Property ownershipTransferred As Boolean
    Public Property type As String
    Public Property period As String
    Public Property year As String
    Public Property agreementNumber As String
    Public Property yourDescription As String
    Public Property beneficiaryAccountNumber As String
    Public Property simulate As Boolean

    ''' <summary>
    ''' Not initialized here, so this stays Nothing until a caller assigns a list.
    ''' </summary>
    Public Property programs As List(Of QKFSAcquittal_ProgramsFields2024)


End Class
