' Caches the visible children, each joined to its family's guardian name and BPay reference, in a
' shared dictionary keyed by the text of ChildrenGuid. GetAll or Initialise loads the cache, while
' GetValue only reads it, so one of them must run first.
Option Strict On
Option Explicit On
Option Infer Off

Public Class clsChildrensDetails
    Private Shared _allChildren As IDictionary(Of String, DataRow)

    Public Shared Function GetValue(ByVal key As String) As DataRow
        Return _allChildren.GetOrDefault(key, Nothing)
    End Function

    Public Shared Function GetAll(Optional forceRefresh As Boolean = False) As IReadOnlyDictionary(Of String, DataRow)
        If _allChildren Is Nothing OrElse forceRefresh Then
            Dim allChildren As EnumerableRowCollection(Of DataRow) = gblDBConnector.GetDataTable("Select concat_ws(' ',Surname, FirstName) as ChildName, Children.*,   concat_ws(' ', GuardiansSurname, GuardiansFirstname) AS Guardian, Families.BPayReferenceNumber as BPayCode FROM Children INNER JOIN Families ON Children.FamilyGuid = Families.FamilyGuid Where Children.Visible = True Order by Surname, FirstName").AsEnumerable()
            ' ToDictionary throws if two rows share a ChildrenGuid, so the old cache is kept when
            ' a reload fails.
            _allChildren = allChildren.ToDictionary(Function(row As DataRow) $"{row("ChildrenGuid")}")
        End If

        Return _allChildren.AsReadOnly()
    End Function

    Public Shared Sub Initialise()
        GetAll(True)
    End Sub

End Class
