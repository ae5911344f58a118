/*
 * Holds the settings a client needs to reach the services: identity and device values, an RSA
 * private key in XML form, product fields with defaults, the base URLs, a token-caching flag and a
 * bag of extra values. Clone produces a copy whose URL catalog and extras can be changed without
 * touching the source.
 */
namespace VALLANOR.CCS.Client
{
    using System;
    using System.Collections.Generic;
    using VALLANOR.CCS.Client.Http;

    public class CCSServiceConfiguration
    {
        public string RSAPrivateKeyXml { get; set; }

        public string ProcessMode { get; set; } = "P";

        public string ProductName { get; set; } = "DordaNia";

        public string ProductVersion { get; set; } = "v6";

        public string DeviceName { get; set; } = "DordaNiaPtyLtd-Device";

        public string ProdaOrgId { get; set; }

        public string ProviderId { get; set; }

        public string PersonnelId { get; set; }

        public string ServiceId { get; set; }

        public ServiceUrlCatalog UrlCatalog { get; private set; } = new ServiceUrlCatalog();

        public string ClientId { get; set; } = "YOUR_CLIENT_ID";

        public bool CacheAccessToken { get; set; } = true;

        public IDictionary<string, object> Extra { get; private set; } = new Dictionary<string, object>();

        public CCSServiceConfiguration Clone()
        {
            // MemberwiseClone copies the strings and flags, but it would leave the catalog and the
            // dictionary shared, so both are replaced below.
            var copy = (CCSServiceConfiguration)this.MemberwiseClone();

            // The catalog is copied, so changing an URL on either
            // leaves the other as it is.
            copy.UrlCatalog = new ServiceUrlCatalog
            {
                SOAPEndpointUrl = UrlCatalog.SOAPEndpointUrl,
                AccessTokenEndpointUrl = UrlCatalog.AccessTokenEndpointUrl,
                DeviceRegistrationEndpointUrl = UrlCatalog.DeviceRegistrationEndpointUrl,
                CCMSRestEndpointUrl = UrlCatalog.CCMSRestEndpointUrl,
                RestEndpointUrl = UrlCatalog.RestEndpointUrl
            };
            // This is a shallow copy of the dictionary: keys can be added or removed
            // independently, but a mutable object stored as a value is still shared.
            copy.Extra = new Dictionary<string, object>(this.Extra);

            return copy;
        }
    }

    /// <summary>
    /// Base URLs for the SOAP, access-token, device-registration, CCMS REST and REST services, each
    /// with a default address.
    /// </summary>
    public class ServiceUrlCatalog
    {
        public Uri SOAPEndpointUrl { get; set; } = new Uri("https://2.wsp.humanservices.gov.au");

        public Uri AccessTokenEndpointUrl { get; set; } = new Uri("https://proda.humanservices.gov.au");

        public Uri DeviceRegistrationEndpointUrl { get; set; } = new Uri("https://5.rsp.humanservices.gov.au");

        public Uri CCMSRestEndpointUrl { get; set; } = new Uri("https://gws.dss.gov.au");

        public Uri RestEndpointUrl { get; set; } = new Uri("https://2.rsp.humanservices.gov.au");
    }
}
