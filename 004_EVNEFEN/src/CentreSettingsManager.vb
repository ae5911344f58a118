' Keeps centre-wide key/value settings from the CentreSettings table in one shared dictionary.
' Initialise or GetAll fills it, GetValue reads from it, and SaveValue writes to the table and
' then copies the change into it. GetValue and SaveValue use the dictionary directly, so a load
' must run first.
Imports System.Data.DataTableExtensions
Imports System.Runtime.CompilerServices

Public MustInherit Class CentreSettingsManager

    ''' <summary>
    ''' Keys are the SettingsKey values turned into strings, and values are the raw column objects,
    ''' so a null column arrives as DBNull.
    ''' </summary>
    Private Shared _allSettings As IDictionary(Of String, Object)

    Public Shared Function GetValue(Of T)(key As String, Optional defaultValue As T = Nothing) As T
        Return _allSettings.GetOrDefault(key, defaultValue)
    End Function

    Public Shared Function GetAll(Optional forceRefresh As Boolean = False) As IReadOnlyDictionary(Of String, Object)
        Try
            If _allSettings Is Nothing OrElse forceRefresh Then
                ' ToDictionary throws on a repeated key, and that error also lands in the catch
                ' below.
                _allSettings = gblDBConnector.GetDataTable(
                    "Select SettingsKey, SettingsValue From CentreSettings").AsEnumerable().ToDictionary(Function(row) $"{row.Item("SettingsKey")}", Function(row) row.Item("SettingsValue"))
            End If
        Catch ex As Exception
            ' The catch assumes the columns are missing, adds them and reloads once; if that also
            ' fails, the previous cache is kept, or the error is raised when there is none.
            gblDBConnector.AddField("SettingsKey", "CentreSettings", ColType.VarChar, 250)
            gblDBConnector.AddField("SettingsValue", "CentreSettings", ColType.VarChar, 250)
            Try
                _allSettings = gblDBConnector.GetDataTable(
                    "Select SettingsKey, SettingsValue From CentreSettings").AsEnumerable().ToDictionary(Function(row) $"{row.Item("SettingsKey")}", Function(row) row.Item("SettingsValue"))
            Catch When _allSettings IsNot Nothing
            End Try
        End Try

        Return _allSettings.AsReadOnly()
    End Function

    Public Shared Sub SaveValue(Settingskey As String, Settingsvalue As Object)
        ' The row count for the key decides between insert and update.
        If CInt(gblDBConnector.GetSQLValue($"Select Count(*) From CentreSettings Where `SettingsKey` = '{Settingskey?.EscapeToSql()}'")) = 0 Then
            ' A Nothing value becomes an empty interpolation, so the column stores '' rather than
            ' NULL.
            gblDBConnector.ExecuteNonQuery($"Insert Into CentreSettings (CentreGuid, `SettingsKey`, `SettingsValue`, `CentreSettingsGuid`) Values ('{clsCentreDetails.CentreGUID}', '{Settingskey?.EscapeToSql()}', '{If(Settingsvalue IsNot Nothing, Settingsvalue.ToString().EscapeToSql(), Nothing)}', '{Guid.NewGuid().ToString()}')")
            _allSettings.Add(Settingskey, Settingsvalue)
        Else
            gblDBConnector.ExecuteNonQuery($"Update CentreSettings Set `Settingsvalue` = '{If(Settingsvalue IsNot Nothing, Settingsvalue.ToString().EscapeToSql(), Nothing)}' Where `SettingsKey` = '{Settingskey?.EscapeToSql()}'")
            ' The indexer adds the key if the cache lacks it, unlike Add above.
            _allSettings(Settingskey) = Settingsvalue
        End If
    End Sub

    Public Shared Sub Initialise()
        GetAll(forceRefresh:=True)
    End Sub
End Class
