' Holds a family's GUID and guardian names. GuardianName prefers the name passed to Create. When
' that name is blank or whitespace, it joins the last name and then the first name and trims the
' result, so a missing last name leaves no leading space.
Imports MySql.Data.MySqlClient

Public Class FamilyDetails
    Public Property FamilyGuid As String
    Public Property GuardianFirstName As String
    Public Property GuardianLastName As String
    Public Property GuardiansFullName As String
    Dim _guardianName As String

    Public ReadOnly Property GuardianName As String
        Get
            If (Not String.IsNullOrWhiteSpace(_guardianName)) Then
                Return _guardianName
            Else
                Return $"{GuardianLastName} {GuardianFirstName}".Trim()
            End If
        End Get
    End Property

    Public Shared Function Create(familyGuid As String, guardianName As String) As FamilyDetails
        Return New FamilyDetails With {.FamilyGuid = familyGuid, ._guardianName = guardianName}
    End Function
End Class
