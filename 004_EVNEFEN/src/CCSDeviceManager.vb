' Records the outcome of a CCS device registration in two places: SaveDeviceRegistration writes it
' to the CentreDetails table, and UpdateCentreDetailsProperties copies it into the shared
' clsCentreDetails properties that the running program reads. Both map IsDeviceActivated to the
' text "active" or "unregistered" the same way. Passing the same result to both keeps the stored
' state and the in-memory state in agreement.
Imports MySql.Data.MySqlClient
Imports VALLANOR.CCS.Client

Public Class CCSDeviceManager

    Public Sub SaveDeviceRegistration(ByVal registrationResult As VALLANOR.CCS.Client.DeviceRegistration.RegistrationDeviceResult)
        ' The statement has no Where clause, so it sets these columns on every CentreDetails row.
        Dim updateSql As String = "Update CentreDetails Set 
                                        CCSDeviceRegistrationStatus = @RegistrationStatus, 
                                        CCSDeviceName = @DeviceName, 
                                        CCSDeviceExpiryOn = @DeviceExpiryOn, 
                                        CCSDeviceKeyExpiryOn = @KeyExpiryOn, 
                                        CCSPRODAOrgId = @OrgId, 
                                        CCSRSAPrivateKeyXml = @PrivateKeyXml,
                                        CCSPRODADeviceUpdatedOn = @DeviceUpdatedOn"

        Using conn = New MySqlConnection(gblConnectionString)
            Using cmd = conn.CreateCommand()
                cmd.CommandText = updateSql
                With cmd.Parameters
                    .AddWithValue("@RegistrationStatus", If(registrationResult.IsDeviceActivated, "active", "unregistered"))
                    ' Null strings are stored as empty text and missing dates as DBNull, so a
                    ' partial result clears the old values rather than keeping them.
                    .AddWithValue("@DeviceName", If(registrationResult.DeviceName, ""))
                    .AddWithValue("@DeviceExpiryOn", If(registrationResult.DeviceExpiryOn.HasValue, registrationResult.DeviceExpiryOn.Value, DBNull.Value))
                    .AddWithValue("@KeyExpiryOn", If(registrationResult.KeyExpiryOn.HasValue, registrationResult.KeyExpiryOn.Value, DBNull.Value))
                    .AddWithValue("@OrgId", If(registrationResult.PRODAOrgId, ""))
                    .AddWithValue("@PrivateKeyXml", If(registrationResult.PrivateRSAKeysXml, ""))
                    ' The update time is sent as text in yyyy-MM-dd HH:mm:ss form, while the two
                    ' expiry dates are sent as date values.
                    .AddWithValue("@DeviceUpdatedOn", If(registrationResult.DeviceUpdatedOn.HasValue, $"{registrationResult.DeviceUpdatedOn:yyyy-MM-dd HH:mm:ss}", DBNull.Value))
                End With

                conn.Open()
                cmd.ExecuteNonQuery()
            End Using
        End Using

    End Sub

    Public Sub UpdateCentreDetailsProperties(ByVal registrationResult As VALLANOR.CCS.Client.DeviceRegistration.RegistrationDeviceResult)
        ' Unlike the save, both expiry dates are read with .Value, which throws
        ' InvalidOperationException when the result has no value for either one.
        clsCentreDetails.CCSDeviceExpiryOn = registrationResult.DeviceExpiryOn.Value
        clsCentreDetails.CCSDeviceKeyExpiryOn = registrationResult.KeyExpiryOn.Value
        clsCentreDetails.CCSDeviceName = registrationResult.DeviceName
        clsCentreDetails.CCSDeviceRegistrationStatus = If(registrationResult.IsDeviceActivated, "active", "unregistered")
        clsCentreDetails.CCSPRODAOrgId = registrationResult.PRODAOrgId
        clsCentreDetails.CCSRSAPrivateKeyXML = registrationResult.PrivateRSAKeysXml
        clsCentreDetails.CCSPRODADeviceUpdatedOn = registrationResult.DeviceUpdatedOn
    End Sub
End Class
