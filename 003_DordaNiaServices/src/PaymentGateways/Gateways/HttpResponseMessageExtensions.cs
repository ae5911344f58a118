using System;
using System.Net.Http;
using System.Threading.Tasks;
using DordaNia.Services.PaymentGateways.Primitives;
using Newtonsoft.Json.Linq;

namespace DordaNia.Services.PaymentGateways.Gateways
{
    public static class HttpResponseMessageExtensions
    {
        /// <summary>
        /// The body as a JSON object; an empty body gives an empty object.
        /// </summary>
        public static async Task<JObject> ReadAsJObjectAsync(this HttpResponseMessage response)
        {
            var content = response.Content == null ? null : await response.Content.ReadAsStringAsync();
            return string.IsNullOrWhiteSpace(content) ? new JObject() : JObject.Parse(content);
        }

        /// <summary>
        /// A successful answer's JSON object goes through the parser; any other answer through the
        /// error parser.
        /// </summary>
        public static async Task<GatewayResult<T>> HandleJsonResponseAsync<T>(
            this HttpResponseMessage response,
            Func<JObject, T> parser,
            Func<HttpResponseMessage, Task<GatewayResult<T>>> errorParser)
        {
            if (!response.IsSuccessStatusCode)
            {
                return await errorParser(response);
            }

            return GatewayResult.Success(parser(await response.ReadAsJObjectAsync()));
        }
    }
}
