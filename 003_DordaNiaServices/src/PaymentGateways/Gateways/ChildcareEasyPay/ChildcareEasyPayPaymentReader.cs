using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading.Tasks;
using DordaNia.Services.PaymentGateways.Primitives;
using Newtonsoft.Json.Linq;

namespace DordaNia.Services.PaymentGateways.Gateways.ChildcareEasyPay
{
    /// <summary>
    /// Lists payments: GET on the payments address with a query string. The answer is a JSON array;
    /// entries with a non-blank retryPaymentReference (retries of another payment) are left out.
    /// </summary>
    public class ChildcareEasyPayPaymentReader
    {
        private readonly HttpClient _httpClient;
        private readonly Uri _paymentsUri;

        public ChildcareEasyPayPaymentReader(HttpClient httpClient, Uri paymentsUri)
        {
            _httpClient = httpClient ?? throw new ArgumentNullException(nameof(httpClient));
            _paymentsUri = paymentsUri ?? throw new ArgumentNullException(nameof(paymentsUri));
        }

        public Func<JObject, Payment> PaymentFactory { get; set; }

        public Func<string, Task<HttpRequestMessage>> RequestBuilder { get; set; }

        /// <summary>
        /// Throws HttpRequestException when the gateway refuses the request.
        /// </summary>
        public async Task<IEnumerable<Payment>> GetPaymentsAsync(string queryString)
        {
            var url = string.IsNullOrEmpty(queryString) ? _paymentsUri.ToString() : $"{_paymentsUri}?{queryString}";
            var response = await _httpClient.SendAsync(await RequestBuilder(url));
            response.EnsureSuccessStatusCode();

            var payments = JArray.Parse(await response.Content.ReadAsStringAsync());

            return payments
                .OfType<JObject>()
                .Where(json => !json.TryGetValue("retryPaymentReference", StringComparison.CurrentCultureIgnoreCase, out var reference)
                               || string.IsNullOrWhiteSpace(reference.ToString()))
                .Select(PaymentFactory)
                .ToList();
        }
    }
}
