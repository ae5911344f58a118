using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using Microsoft.Extensions.Caching.Memory;
using Microsoft.Extensions.Logging.Abstractions;
using Newtonsoft.Json.Linq;
using VALLANOR.CCS.Client;
using VALLANOR.CCS.Client.DataFilters;
using Xunit;

namespace Libraries.Tests
{
    public class CcsClientTests
    {
        private const string TokenPath = "/mga/sps/oauth/oauth20/token";

        private readonly RSA _deviceKey = RSA.Create();
        private readonly List<HttpRequestMessage> _requests = new List<HttpRequestMessage>();
        private readonly List<string> _bodies = new List<string>();

        /// <summary>
        /// A CCS client whose PRODA and CCS requests are answered by the given function.
        /// </summary>
        private CCSClient CreateClient(Func<HttpRequestMessage, HttpResponseMessage> answer)
        {
            var configuration = new CCSServiceConfiguration
            {
                RSAPrivateKeyXml = _deviceKey.ToXmlString(true), ProdaOrgId = "ORG-1", DeviceName = "DEVICE-1",
                ProviderId = "190-P", ServiceId = "190-S", PersonnelId = "P-1", ClientId = "client-1"
            };
            configuration.UrlCatalog.AccessTokenEndpointUrl = new Uri("https://proda.test/");
            configuration.UrlCatalog.RestEndpointUrl = new Uri("https://ccs.test/");

            var handler = new CcsHttpHandler(request =>
            {
                _requests.Add(request);
                _bodies.Add(request.Content?.ReadAsStringAsync().Result);
                return answer(request);
            });
            var accessor = new ConfigurationAccessor(configuration);
            var authClient = new CCSAuthClient(accessor, new HttpClient(handler), NullLogger<CCSAuthClient>.Instance,
                new MemoryCache(new MemoryCacheOptions()), new NoServices());
            return new CCSClient(new HttpClient(handler), accessor, authClient, NullLoggerFactory.Instance);
        }

        private static HttpResponseMessage Json(HttpStatusCode status, string json)
        {
            return new HttpResponseMessage(status) { Content = new StringContent(json, Encoding.UTF8, "application/json") };
        }

        private static HttpResponseMessage Token(HttpRequestMessage request)
        {
            return request.RequestUri.AbsolutePath == TokenPath ? Json(HttpStatusCode.OK, @"{""access_token"": ""tok-1"", ""expires_in"": 3600}") : null;
        }

        [Fact]
        public async Task QueryLogsInWithASignedDeviceTokenAndReturnsTheParsedEntities()
        {
            var client = CreateClient(request => Token(request) ?? Json(HttpStatusCode.OK,
                @"{""d"": {""results"": [{""serviceID"": ""190-S"", ""enrolmentID"": ""E-1"", ""dateOfEntitlement"": ""2024-07-01"", ""CCSPercentage"": 85.5, ""preschoolExemption"": ""N""}]}}"));

            var entitlements = await client.Entitlement.GetEntitlementsAsync(
                DataFilter.Create<EntitlementDataFilter>().WithServiceId("190-S").WithDate(new DateTime(2024, 7, 1)));

            var entitlement = entitlements.Single();
            Assert.Equal("E-1", entitlement.EnrolmentId);
            Assert.Equal(85.5m, entitlement.CcsPercentage);
            Assert.Equal(new DateTime(2024, 7, 1), entitlement.DateOfEntitlement);

            // PRODA gets a JWT signed with the device key that names the device and organisation.
            var parts = Uri.UnescapeDataString(_bodies[0].Split('&').Single(p => p.StartsWith("assertion=")).Substring(10)).Split('.');
            var signature = Convert.FromBase64String(parts[2].Replace('-', '+').Replace('_', '/') + new string('=', (4 - parts[2].Length % 4) % 4));
            Assert.True(_deviceKey.VerifyData(Encoding.ASCII.GetBytes(parts[0] + "." + parts[1]), signature, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1));
            var claims = JObject.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(parts[1].Replace('-', '+').Replace('_', '/') + new string('=', (4 - parts[1].Length % 4) % 4))));
            Assert.Equal("ORG-1", (string)claims["iss"]);
            Assert.Equal("DEVICE-1", (string)claims["sub"]);

            var query = _requests[1];
            Assert.Equal("Bearer tok-1", query.Headers.Authorization.ToString());
            Assert.Equal("/rest/ccs/v2.0/entitlements", query.RequestUri.AbsolutePath);
            Assert.Equal("?$filter=serviceID eq '190-S' and dateOfEntitlement eq '2024-07-01'", Uri.UnescapeDataString(query.RequestUri.Query));
        }

        [Fact]
        public async Task ErrorAnswerBecomesAServerErrorWithItsCode()
        {
            var client = CreateClient(request => Token(request) ?? Json(HttpStatusCode.BadRequest,
                @"{""error"": {""code"": ""CCSS-E301"", ""message"": {""value"": ""Service not found""}}}"));

            var error = await Assert.ThrowsAsync<ServerErrorException>(() => client.Payment.GetPaymentsAsync());

            Assert.Equal("Service not found", error.Message);
            Assert.Equal("CCSS-E301", error.Errors.First().Code);
        }

        [Fact]
        public async Task RefusedLoginBecomesAnAuthFailure()
        {
            var client = CreateClient(request => Json(HttpStatusCode.BadRequest, @"{""error"": ""invalid_grant"", ""error_description"": ""Device key expired""}"));

            var error = await Assert.ThrowsAsync<CCSAuthFailException>(() => client.Debt.GetDebtsAsync(DebtDataFilter.Create().WithProviderId("190-P")));

            Assert.Equal("invalid_grant", error.ErrorCode);
            Assert.Equal("Device key expired", error.Message);
            Assert.Single(_requests);
        }

        private sealed class CcsHttpHandler : HttpMessageHandler
        {
            private readonly Func<HttpRequestMessage, HttpResponseMessage> _answer;

            public CcsHttpHandler(Func<HttpRequestMessage, HttpResponseMessage> answer) => _answer = answer;

            protected override Task<HttpResponseMessage> SendAsync(HttpRequestMessage request, CancellationToken cancellationToken) => Task.FromResult(_answer(request));
        }

        private sealed class ConfigurationAccessor : ICCSServiceConfigurationAccessor
        {
            private readonly CCSServiceConfiguration _configuration;

            public ConfigurationAccessor(CCSServiceConfiguration configuration) => _configuration = configuration;

            public Task<CCSServiceConfiguration> GetConfigAsync(CancellationToken cancellationToken = default) => Task.FromResult(_configuration);
        }

        private sealed class NoServices : IServiceProvider
        {
            public object GetService(Type serviceType) => null;
        }
    }
}
