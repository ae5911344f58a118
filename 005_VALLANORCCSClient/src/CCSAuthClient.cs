/*
 * Obtains OAuth access tokens by exchanging a signed JWT assertion at the configured token
 * endpoint, and keeps them in an in-memory cache keyed by provider. GetAccessTokenAsync loads the
 * service configuration once, then tries the cache. On a miss, the JWT generator signs an
 * assertion from the device name, org id and private key in that configuration. The token response
 * is parsed, cached for 80% of its stated lifetime and returned; a non-success response becomes a
 * CCSAuthFailException.
 */
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Security.Cryptography;
using System.Threading;
using System.Threading.Tasks;
using Microsoft.Extensions.Caching.Memory;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Logging;
using Newtonsoft.Json.Linq;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Responsible by all the auth operations
    /// </summary>
    public class CCSAuthClient : ICCSAuthClient
    {
        /// <summary>
        /// Used both as the cache key prefix and as the JSON property name the token is read from.
        /// </summary>
        private const string AccessTokenCacheKey = "access_token";

        private readonly ICCSServiceConfigurationAccessor _serviceConfigurationAccessor;
        private readonly HttpClient _httpClient;
        private readonly ILogger<CCSAuthClient> _logger;
        private readonly IMemoryCache _memoryCache;
        
        private readonly IJwtTokenGenerator _jwtTokenGenerator;

        /// <summary>
        /// Filled on the first call to LoadConfigurationIfNullAsync and reused by every later call
        /// on this instance.
        /// </summary>
        private CCSServiceConfiguration ServiceConfiguration { get; set; }

        #region Life Cycle
        public CCSAuthClient(ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            HttpClient httpClient,
            ILogger<CCSAuthClient> logger,
            IMemoryCache memoryCache,
            IServiceProvider serviceProvider)
        {
            _serviceConfigurationAccessor = serviceConfigurationAccessor;
            _httpClient = httpClient;
            _logger = logger;
            _memoryCache = memoryCache;
            // GetService returns null when no IJwtTokenGenerator is registered, and the built-in
            // default generator is used in that case.
            _jwtTokenGenerator = serviceProvider.GetService<IJwtTokenGenerator>() ?? DefaultJwtTokenGenerator.Instance;
        }
        #endregion

        private async Task LoadConfigurationIfNullAsync(CancellationToken cancellationToken = default)
        {
            if (ServiceConfiguration == null)
            {
                ServiceConfiguration = await _serviceConfigurationAccessor.GetConfigAsync(cancellationToken);
            }
        }

        private string GetCacheKey()
        {
            // Scoping the key by provider keeps tokens for different providers apart in a shared
            // cache; for ProviderId "P1" the key is "access_token_P1".
            return AccessTokenCacheKey + "_" + ServiceConfiguration.ProviderId;
        }

        /// <summary>
        /// Gets a new access token
        /// </summary>
        /// <param name="cacheEnabled">Defines if the cache must be used to obtain the access token</param>
        /// <param name="cancellationToken"></param>
        /// <returns>The access token</returns>
        /// <exception cref="CCSAuthFailException"></exception>
        public async Task<string> GetAccessTokenAsync(bool cacheEnabled = true, CancellationToken cancellationToken = default)
        {
            await LoadConfigurationIfNullAsync(cancellationToken);

            string AccessToken()
            {
                // The cache is read only when both the caller's flag and the configuration's
                // CacheAccessToken are true.
                if (cacheEnabled && ServiceConfiguration.CacheAccessToken)
                {
                    return _memoryCache.Get<string>(GetCacheKey());
                }

                return null;
            }
            
            var cachedValue = AccessToken();
            // A null, empty or whitespace cached value counts as a miss and leads to a fresh token
            // request.
            if (!string.IsNullOrWhiteSpace(cachedValue))
            {
                _logger.LogDebug("Retrieving token from cache");
                return cachedValue;
            }

            var jwtToken = await CreateJwt();

            // The path is appended straight to AccessTokenEndpointUrl with no separator added.
            string TokenEndpoint() => $"{ServiceConfiguration.UrlCatalog.AccessTokenEndpointUrl}mga/sps/oauth/oauth20/token";
            
            var request = new HttpRequestMessage(HttpMethod.Post, TokenEndpoint())
            {
                Content = new FormUrlEncodedContent(new Dictionary<string, string>
                {
                    {"client_id", ServiceConfiguration.ClientId},
                    {"grant_type", "urn:ietf:params:oauth:grant-type:jwt-bearer"},
                    {"assertion", jwtToken}
                })
            };

            var response = await _httpClient.SendAsync(request, cancellationToken);
            if (!response.IsSuccessStatusCode)
            {
                // HandleError always throws, so the parsing below runs only for success status
                // codes.
                await HandleError(response);
            }

            // All good here.
            _logger.LogDebug("Token Created");
            var content = JObject.Parse(await response.Content.ReadAsStringAsync());

            var token = content[AccessTokenCacheKey].ToString();
            int.TryParse(content["expires_in"].ToString(), out var expiresIn);
            // A non-positive or unparseable expires_in falls back to 3600 seconds, and the entry
            // expires at 80% of the lifetime: expires_in 1800 gives 1440 seconds, and the fallback
            // gives 2880 seconds.
            var cacheTime = TimeSpan.FromSeconds((expiresIn > 0 ? expiresIn : 3600) * 0.8);
            // The token is stored even when the cache read was skipped, so a later call with
            // caching on can reuse it.
            _memoryCache.Set(GetCacheKey(), token, DateTimeOffset.UtcNow.Add(cacheTime));

            return token;
        }

        private async Task HandleError(HttpResponseMessage response)
        {
            // Expects a JSON error body with error and error_description fields; the description
            // becomes the exception message and the error code is passed alongside it.
            var content = JObject.Parse(await response.Content.ReadAsStringAsync());
            var errorCode = content["error"].ToString();
            var errorDescription = content["error_description"].ToString();

            _logger.LogDebug("Token could not be requested for {ProviderId} and device {DeviceName}", ServiceConfiguration.ProviderId, ServiceConfiguration.DeviceName);
            _logger.LogDebug("Error Details: {ErrorCode} - {ErrorDescription}", errorCode, errorDescription);

            throw new CCSAuthFailException(errorDescription, errorCode);
        }

        private async Task<string> CreateJwt()
        {
            var jwtToken = await _jwtTokenGenerator.GenerateAsync(ServiceConfiguration.DeviceName, ServiceConfiguration.ProdaOrgId, ServiceConfiguration.RSAPrivateKeyXml);

            _logger.LogDebug("Token Content created");

            return jwtToken;
        }
    }
}
