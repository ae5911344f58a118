Imports System.Threading
Imports VALLANOR.CCS.Client

''' <summary>
''' Gives the CCS clients the centre's PRODA device and CCS identifiers from clsCentreDetails, read
''' afresh on each call so that a newly registered device is used at once. The CCS test
''' environment (My.Settings.KM_CCS_IsTestEnvironment) sends process mode T instead of P.
''' </summary>
Public Class CcsServiceConfigurationAccessor
    Implements ICCSServiceConfigurationAccessor

    Public Shared ReadOnly Property ServiceSettings As CCSServiceConfiguration
        Get
            Dim config As New CCSServiceConfiguration With {
                .RSAPrivateKeyXml = clsCentreDetails.CCSRSAPrivateKeyXML,
                .ProdaOrgId = clsCentreDetails.CCSPRODAOrgId,
                .ProviderId = clsCentreDetails.CCSProviderId,
                .PersonnelId = clsCentreDetails.CCSLoginPersonnelId,
                .ServiceId = clsCentreDetails.CCSServiceID,
                .ProcessMode = If(My.Settings.KM_CCS_IsTestEnvironment, "T", "P")
            }
            If Not String.IsNullOrWhiteSpace(clsCentreDetails.CCSDeviceName) Then config.DeviceName = clsCentreDetails.CCSDeviceName
            config.Extra(KMConstants.CCMSSettingsKeys.SourceSystemCode) = gblSourceSystemCode
            config.Extra(KMConstants.CCMSSettingsKeys.UserName) = clsCentreDetails.CCMSLoginID
            config.Extra(KMConstants.CCMSSettingsKeys.Password) = clsCentreDetails.CCMSPassword
            Return config
        End Get
    End Property

    Public Function GetConfigAsync(Optional cancellationToken As CancellationToken = Nothing) As Task(Of CCSServiceConfiguration) Implements ICCSServiceConfigurationAccessor.GetConfigAsync
        Return Task.FromResult(ServiceSettings)
    End Function
End Class
