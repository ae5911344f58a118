''' <summary>
''' Reads every row for one gateway type from PaymentGatewaySettings and returns them, keyed by
''' SettingKey, wrapped as generic payment settings.
''' </summary>
Public Class PaymentSettingsLoader
    Public Shared Function Load(gatewayType As String) As DordaNia.Services.PaymentGateways.Primitives.IPaymentSettings
        Return New DordaNia.Services.PaymentGateways.Primitives.GenericPaymentSettings(GetSettingsAsDictionary(gatewayType))
    End Function

    Private Shared Function GetSettingsAsDictionary(gatewayType As String) As IDictionary(Of String, String)
        ' Nothing becomes empty, and quotes and backslashes are doubled before going into the SQL
        ' literal, so it's becomes it''s.
        Dim safeType As String = If(gatewayType, "").Replace("\", "\\").Replace("'", "''")
        Dim dt As DataTable = Vars.gblDBConnector.GetDataTable($"Select * From PaymentGatewaySettings Where GatewayType = '{safeType}'")
        Dim dic As New Dictionary(Of String, String)
        For Each r As DataRow In dt.Rows
            Dim key As String = $"{r("SettingKey")}"
            Dim value As String = $"{r("SettingValue")}"
            ' Add throws if two rows share a SettingKey.
            dic.Add(key, value)
        Next

        Return dic
    End Function
End Class
