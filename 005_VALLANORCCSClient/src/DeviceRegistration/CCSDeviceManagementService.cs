using System;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using Newtonsoft.Json.Linq;
using VALLANOR.CCS.Client.Extensions;

namespace VALLANOR.CCS.Client.DeviceRegistration;

/// <summary>
/// Activates a PRODA device with its activation code, and replaces the key of an active device,
/// through PRODA's B2B device endpoints. Each call makes a new RSA key pair and registers its
/// public half; the private half comes back in the result.
/// </summary>
public class CCSDeviceManagementService : ICCSDeviceManagementService
{
    private const int KeySize = 2048;

    private readonly HttpClient _httpClient;
    private readonly ICCSServiceConfigurationAccessor _serviceConfigurationAccessor;
    private readonly ICCSAuthClient _authClient;

    public CCSDeviceManagementService(HttpClient httpClient,
        ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
        ICCSAuthClient authClient)
    {
        _httpClient = httpClient;
        _serviceConfigurationAccessor = serviceConfigurationAccessor;
        _authClient = authClient;
    }

    public async Task<RegistrationDeviceResult> RegisterDeviceAsync(RegistrationDevicePayload payload, CancellationToken cancellationToken = default)
    {
        var configuration = await _serviceConfigurationAccessor.GetConfigAsync(cancellationToken);

        using (var rsa = new RSACryptoServiceProvider(KeySize))
        {
            var body = new JObject
            {
                { "orgId", payload.PRODAOrgId },
                { "otac", payload.DeviceActivationCode },
                { "key", CreatePublicJwk(rsa, payload.DeviceName) }
            };

            var request = CreateRequest(HttpMethod.Post, configuration, $"piaweb/api/b2b/v1/devices/{Uri.EscapeDataString(payload.DeviceName)}/jwk",
                payload.PRODAOrgId, payload.DeviceName, body);

            var response = await _httpClient.SendAsync(request, cancellationToken);
            return await response.ToServiceResponseAsync<RegistrationDeviceResult>(rsa.ToXmlString(true));
        }
    }

    public async Task<RegistrationDeviceResult> RefreshDeviceAccessAsync(CancellationToken cancellationToken = default)
    {
        var configuration = await _serviceConfigurationAccessor.GetConfigAsync(cancellationToken);

        // The token is asked for with the key in use now, before the new key replaces it.
        var accessToken = await _authClient.GetAccessTokenAsync(false, cancellationToken);

        using (var rsa = new RSACryptoServiceProvider(KeySize))
        {
            var request = CreateRequest(HttpMethod.Put, configuration,
                $"piaweb/api/b2b/v1/orgs/{Uri.EscapeDataString(configuration.ProdaOrgId)}/devices/{Uri.EscapeDataString(configuration.DeviceName)}/jwk",
                configuration.ProdaOrgId, configuration.DeviceName, CreatePublicJwk(rsa, configuration.DeviceName));
            request.Headers.Authorization = new AuthenticationHeaderValue("Bearer", accessToken);

            var response = await _httpClient.SendAsync(request, cancellationToken);
            return await response.ToServiceResponseAsync<RegistrationDeviceResult>(rsa.ToXmlString(true));
        }
    }

    private static HttpRequestMessage CreateRequest(HttpMethod method, CCSServiceConfiguration configuration, string path, string orgId, string deviceName, JObject body)
    {
        var request = new HttpRequestMessage(method, new Uri(configuration.UrlCatalog.DeviceRegistrationEndpointUrl, path))
        {
            Content = new StringContent(body.ToString(), Encoding.UTF8, "application/json")
        };

        request.Headers.Add("dhs-auditId", orgId);
        request.Headers.Add("dhs-auditIdType", "http://ns.humanservices.gov.au/audit/type/proda/organisation");
        request.Headers.Add("dhs-subjectId", deviceName);
        request.Headers.Add("dhs-subjectIdType", "http://ns.humanservices.gov.au/audit/type/proda/device");
        request.Headers.Add("dhs-productId", $"{configuration.ProductName} {configuration.ProductVersion}");
        request.Headers.Add("dhs-messageId", $"urn:uuid:{Guid.NewGuid()}");
        request.Headers.Add("dhs-correlationId", $"uuid:{Guid.NewGuid()}");
        request.Headers.Accept.Add(new MediaTypeWithQualityHeaderValue("application/json"));

        return request;
    }

    /// <summary>
    /// The public half of the key as the JSON Web Key PRODA registers for the device.
    /// </summary>
    private static JObject CreatePublicJwk(RSA rsa, string deviceName)
    {
        var parameters = rsa.ExportParameters(false);

        return new JObject
        {
            { "kty", "RSA" },
            { "alg", "RS256" },
            { "use", "sig" },
            { "kid", deviceName },
            { "n", Base64Url(parameters.Modulus) },
            { "e", Base64Url(parameters.Exponent) }
        };
    }

    private static string Base64Url(byte[] value) => Convert.ToBase64String(value).TrimEnd('=').Replace('+', '-').Replace('/', '_');
}
