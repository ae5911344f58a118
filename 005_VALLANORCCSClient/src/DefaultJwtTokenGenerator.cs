using System;
using System.Security.Cryptography;
using System.Threading.Tasks;
using JWT.Algorithms;
using JWT.Builder;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Builds the JWT assertion that PRODA exchanges for an access token, signed (RS256) with the
    /// device's RSA private key given in XML form.
    /// </summary>
    public class DefaultJwtTokenGenerator : IJwtTokenGenerator
    {
        private const string ProdaAudience = "https://proda.humanservices.gov.au";
        private const int TokenLifetimeMinutes = 10;

        /// <summary>
        /// The shared instance used when no other generator is registered.
        /// </summary>
        public static readonly DefaultJwtTokenGenerator Instance = new DefaultJwtTokenGenerator();

        public virtual Task<string> GenerateAsync(string deviceName, string prodaOrgId, string privateKey)
        {
            var issuedAt = GetIssuedTime();

            using (var rsa = RSA.Create())
            {
                rsa.FromXmlString(privateKey);

                // The device name is the key id and the subject; the organisation is the issuer.
                var token = JwtBuilder.Create()
                    .WithAlgorithm(new RS256Algorithm(rsa, rsa))
                    .AddHeader(HeaderName.KeyId, deviceName)
                    .AddClaim("sub", deviceName)
                    .AddClaim(ClaimName.Issuer, prodaOrgId)
                    .AddClaim(ClaimName.Audience, ProdaAudience)
                    .AddClaim(ClaimName.IssuedAt, ToUnixTime(issuedAt))
                    .AddClaim(ClaimName.NotBefore, ToUnixTime(issuedAt))
                    .AddClaim(ClaimName.ExpirationTime, ToUnixTime(issuedAt.AddMinutes(TokenLifetimeMinutes)))
                    .Encode();

                return Task.FromResult(token);
            }
        }

        /// <summary>
        /// The time the token is issued at: now.
        /// </summary>
        protected virtual DateTime GetIssuedTime() => DateTime.UtcNow;

        private static long ToUnixTime(DateTime time) => new DateTimeOffset(time).ToUnixTimeSeconds();
    }
}
