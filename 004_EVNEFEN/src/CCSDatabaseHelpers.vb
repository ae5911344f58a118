Public Class CCSDatabaseHelpers

    ''' <summary>
    ''' Returns the first CCSPersonnelId assigned as Management & Control
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetFirstCCSPersonnelIdAsManagementAndControl() As String
        ' Matches MANCON anywhere in CCSRoles; String.Format turns a null or DBNull result into an
        ' empty string.
        Return String.Format("{0}", gblDBConnector.GetSQLValue("Select CCSPersonnelId From UserDetails Where CCSRoles like '%MANCON%' LIMIT 1"))
    End Function

End Class
