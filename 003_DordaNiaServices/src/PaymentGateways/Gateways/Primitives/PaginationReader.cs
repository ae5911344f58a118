using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading.Tasks;
using Newtonsoft.Json.Linq;

namespace DordaNia.Services.PaymentGateways.Gateways.Primitives
{
    /// <summary>
    /// Reads a paged list answer ({ "data": [...], "paging": { "nextUrl": ... } }) and follows
    /// nextUrl until the last page. Each entry goes through EntityFactory; later pages are
    /// requested through RequestBuilder.
    /// </summary>
    public class PaginationReader<T>
    {
        private readonly HttpClient _httpClient;

        public PaginationReader(HttpClient httpClient)
        {
            _httpClient = httpClient ?? throw new ArgumentNullException(nameof(httpClient));
        }

        public Func<JObject, T> EntityFactory { get; set; }

        public Func<string, Task<HttpRequestMessage>> RequestBuilder { get; set; }

        public async Task<IEnumerable<T>> ReadResponse(HttpResponseMessage response)
        {
            var result = new List<T>();

            while (true)
            {
                response.EnsureSuccessStatusCode();
                var page = JToken.Parse(await response.Content.ReadAsStringAsync());

                var entries = page as JArray ?? page["data"] as JArray ?? new JArray();
                result.AddRange(entries.OfType<JObject>().Select(EntityFactory));

                var nextUrl = page.Type == JTokenType.Object ? page["paging"]?["nextUrl"]?.ToString() : null;
                if (string.IsNullOrEmpty(nextUrl))
                {
                    return result;
                }

                response = await _httpClient.SendAsync(await RequestBuilder(nextUrl));
            }
        }
    }
}
