Imports System.IO
Imports VALLANOR.CCS.Client
Imports Microsoft.Extensions.DependencyInjection
Imports Microsoft.Extensions.DependencyInjection.Extensions
Imports System.Net.Http
Imports DordaNia.Services.EmailServices
Imports DordaNia.Services
Imports DordaNia.Services.Interfaces
Imports DordaNia.Services.Models.Mail
Imports DordaNia.Services.PaymentGateways
Imports DordaNia.Services.Sms
Imports Serilog

Public Class Bootstrap
    Public Shared CCSConfiguration As CCSServiceConfiguration
    Public Shared ServiceProvider As IServiceProvider
    Private Shared PaymentGatewaysInstances As New Dictionary(Of String, IPaymentGatewayService)
    Private Shared EmailServiceInstances As New Dictionary(Of String, IEmailService)
    Private Sub New()
    End Sub
    Public Shared Sub RegisterDependencyInjection()
        Dim Services = New ServiceCollection
        ' Setup Memory Caching
        Services.AddMemoryCache()

        'Setup CCS Client
        Services.AddScoped(Of ICCSServiceConfigurationAccessor, CcsServiceConfigurationAccessor)
        Services.AddHttpClient(Of ICCSClient, CCSClient)()
        Services.AddHttpClient(Of ICCSAuthClient, CCSAuthClient)()
        Services.AddHttpClient(Of DeviceRegistration.ICCSDeviceManagementService, DeviceRegistration.CCSDeviceManagementService)()

        Services.AddSingleton(Of ISmsService, KmCrmSmsService)()

        ' Client services
        Services.AddScoped(Of CCMSv2Operations)()

        'CCS credentials
        Services.AddSingleton(Of IJwtTokenGenerator, CustomJwtTokenGenerator)()

        'Setup logging
        Services.AddLogging(Sub(lb)
                                ' With no logger argument, AddSerilog writes through the static
                                ' Log.Logger set in ConfigureLogger.
                                lb.AddSerilog()
                            End Sub)

        ServiceProvider = Services.BuildServiceProvider()
    End Sub

    Private Shared Sub ConfigureLogger()
        Dim outputTemplate As String = "[{Timestamp:HH:mm:ss.fff zzz} {MessageId} {SourceContext}:{Level:u3}] {Message:lj}{NewLine}{Exception}"
        Dim logFilePath = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData, Environment.SpecialFolderOption.Create),
            "DordaNia",
            "logs",
            "logs-.log")

        ' shared:=True lets several app instances write to the same file; 1073741824 bytes is a 1
        ' GiB size limit.
        Dim configuration = New LoggerConfiguration() _
            .Enrich.FromLogContext() _
            .WriteTo.File(logFilePath,
                          outputTemplate:=outputTemplate,
                          fileSizeLimitBytes:=1073741824,
                          shared:=True)

        ' Without verbose logging, only Warning and above are written.
        If My.Settings.KM_EnableVerboseLog Then
            configuration = configuration.MinimumLevel.Verbose()
        Else
            configuration = configuration.MinimumLevel.Warning()
        End If

        Log.Logger = configuration _
            .CreateLogger()
    End Sub
    Private Shared Sub WarnForDeviceExpiryDateIfToBeExpired()
        ' A Date compared with Nothing is compared with its default value, so an unset expiry date
        ' shows no warning.
        If clsCentreDetails.CCSDeviceExpiryOn <> Nothing Then
            ' Warns from 12 days before expiry, and on every later login, including after the date
            ' has passed. Example: expiry 20/03 shows the warning from 08/03 onward.
            If Date.Today.AddDays(12) >= clsCentreDetails.CCSDeviceExpiryOn Then
                'Display warning only
                MessageBox.Show(frmParent, $"Hi, your CCS device will expiry soon on {clsCentreDetails.CCSDeviceExpiryOn:dd/MM/yyyy}.{Environment.NewLine}{Environment.NewLine}" &
                                           $"You will need to generate a new Device Activation Code (DAC) on PRODA and type in those details on DordaNia.{Environment.NewLine}{Environment.NewLine}" &
                                           $"Need help? Check the manual on our website or call us, we will be happy to help you.",
                                "CCS Device Registration Expiry Date", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub

    Private Shared Function ShouldRefreshCCSExpiryKey() As Boolean
        If clsCentreDetails.CCSDeviceKeyExpiryOn <> Nothing Then
            ' Refreshes when the key expires within 7 days or already has. Example: today 01/03
            ' and key expiry 08/03 gives True. An unset expiry never triggers a refresh.
            Return Date.Today.AddDays(7) >= clsCentreDetails.CCSDeviceKeyExpiryOn
        Else
            Return False
        End If
    End Function

    Public Shared Sub RegisterPaymentGateways()
        PaymentGatewaysInstances("ezidebit") = New EziDebitPaymentGateway()

        PaymentGatewaysInstances("ezypay") = New EzyPayPaymentGatewayService(HttpClientFactory.Create(), PaymentSettingsLoader.Load("ezypay"))

        PaymentGatewaysInstances("childcare-easypay") = New ChildcareEasyPayPaymentGateway(HttpClientFactory.Create(), PaymentSettingsLoader.Load("childcare-easypay"))

        ' Training mode switches every gateway to sandbox.
        PaymentConstants.Flags.UseSandbox = My.Settings.KM_KioskTrainingModeActivated
        frmMDIParent.RefreshMenuOptions()
    End Sub

    Public Shared Function GetServiceByKeyName(Of T)(keyName As String) As T
        ' Keys must match PaymentGatewayType exactly; an unknown key returns Nothing.
        If PaymentGatewaysInstances.ContainsKey(keyName) Then
            Return PaymentGatewaysInstances(keyName)
        End If
        Return Nothing
    End Function

    Public Shared Function GetCurrentPaymentGateway() As IPaymentGatewayService
        Return GetServiceByKeyName(Of IPaymentGatewayService)(clsCentreDetails.PaymentGatewayType)
    End Function

    Public Shared Sub RegisterEmailServices()
        ' Clearing first means a service whose settings were removed does not survive a
        ' re-registration.
        EmailServiceInstances.Clear()

        Dim emailSettings = New clsUserDefaults("MailService:Smtp")
        Dim sendGridApi = New clsUserDefaults("MailService:SendGridApi")

        ' SMTP is registered only when a host is set, and SendGrid only when option 7 holds an API
        ' key.
        If Not String.IsNullOrEmpty(emailSettings.propUserOption1) Then
            Dim smtpSettings = New SmtpSettings With {
                .Host = emailSettings.propUserOption1,
                .Port = NumCheck(emailSettings.propUserOption2),
                .UseSSL = BoolCheck(emailSettings.propUserOption3),
                .UserName = emailSettings.propUserOption4,
                .Password = emailSettings.propUserOption5
            }
            EmailServiceInstances("MailService:Smtp") = New GenericSmtpMailService(smtpSettings)
        End If

        If Not String.IsNullOrEmpty(sendGridApi.propUserOption7) Then
            Dim config = New Dictionary(Of String, String) From {
                {"SendGrid:Url", "https://api.sendgrid.com"},
                {"SendGrid:ApiKey", sendGridApi.propUserOption7}
            }
            EmailServiceInstances("MailService:SendGridApi") = New SendGridMailService(config, HttpClientFactory.Create())
        End If

        Dim kmConfig = New Dictionary(Of String, String) From {
            {"SendGrid:Url", "https://api.sendgrid.com"},
            {"SendGrid:ApiKey", "<SENDGRID_API_KEY>"}
        }
        ' This key is "MailServices", not "MailService", and it must match EmailDefaultSettings
        ' exactly.
        EmailServiceInstances("MailServices:KmSendGridApi") = New SendGridMailService(kmConfig, HttpClientFactory.Create())

    End Sub
    Public Shared Function GetEmailService() As IEmailService
        ' Throws when the default names a service that was not registered, such as SMTP with no
        ' host.
        If EmailServiceInstances.ContainsKey(clsCentreDetails.EmailDefaultSettings) Then
            Return EmailServiceInstances(clsCentreDetails.EmailDefaultSettings)
        Else
            Throw New NotImplementedException($"Email settings {clsCentreDetails.EmailDefaultSettings} not found.")
        End If
    End Function

    ''' <summary>
    ''' Order matters: logging comes first so later steps can log, settings load before anything
    ''' reads them, and the service provider is built before ExecuteStartupProcesses resolves the
    ''' device management service from it.
    ''' </summary>
    Public Shared Async Function Start() As Task
        ConfigureLogger()
        'Load the settings once, before anything
        CentreSettingsManager.Initialise()
        RegisterPaymentGateways()
        RegisterEmailServices()
        RegisterDependencyInjection()

        Await ExecuteStartupProcesses()
    End Function

    Public Shared Async Function ExecuteStartupProcesses() As Task
        ' Runs only once someone is logged in; otherwise neither the refresh nor the warning
        ' happens.
        If Not String.IsNullOrWhiteSpace(clsCentreDetails.KMLoginFullName) Then
            If ShouldRefreshCCSExpiryKey() Then
                Await RefreshCCSDeviceKey()
            End If

            WarnForDeviceExpiryDateIfToBeExpired()
        End If

        Await Task.CompletedTask
    End Function

    Private Shared Async Function RefreshCCSDeviceKey() As Task
        ' Every failure is caught so startup still finishes; the error is logged and shown in the
        ' status bar for 30 minutes.
        Try
            Dim ccsDeviceManager As New CCSDeviceManager
            Dim deviceManagementService = ServiceProvider.GetService(Of DeviceRegistration.ICCSDeviceManagementService)
            Dim deviceRegistrationResult = Await deviceManagementService.RefreshDeviceAccessAsync()

            ' New details are saved only for an activated device; otherwise the whole result is
            ' logged, since @ destructures it.
            If deviceRegistrationResult.IsDeviceActivated Then
                ' Save new information
                ccsDeviceManager.SaveDeviceRegistration(deviceRegistrationResult)
                ccsDeviceManager.UpdateCentreDetailsProperties(deviceRegistrationResult)
                frmMDIParent.ShowStatusMessage("CCS Device Key refreshed...", TimeSpan.FromMinutes(1))
            Else
                Log.Logger.Warning("CCS Device key could not be refreshed: {@Payload}",
                                     deviceRegistrationResult)
                frmMDIParent.ShowStatusMessage("CCS Device Key could not be refreshed. Please contact support.",
                                               TimeSpan.FromMinutes(10))
            End If
        Catch ex As Exception
            Log.Logger.Error(ex, "Fail to refresh ccs device")
            frmMDIParent.ShowStatusMessage("Fail to refresh ccs device. check the log.",
                                           TimeSpan.FromMinutes(30))
        End Try
    End Function
End Class
