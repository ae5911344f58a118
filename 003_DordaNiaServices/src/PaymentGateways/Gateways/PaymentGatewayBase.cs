using System.Net.Http;
using System.Text;
using System.Threading.Tasks;
using DordaNia.Services.PaymentGateways.Primitives;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace DordaNia.Services.PaymentGateways.Gateways
{
    /// <summary>
    /// Builds the HTTP requests of a REST gateway. Every request goes through PrepareRequestAsync,
    /// where a gateway adds its authentication.
    /// </summary>
    public abstract class PaymentGatewayBase
    {
        protected async Task<HttpRequestMessage> BuildGetRequestAsync(string url)
        {
            var request = new HttpRequestMessage(HttpMethod.Get, url);
            await PrepareRequestAsync(request);
            return request;
        }

        protected Task<HttpRequestMessage> BuildPostJsonRequestAsync(string url, JObject json)
        {
            return BuildPostJsonRequestAsync(url, json.ToString(Formatting.None));
        }

        protected Task<HttpRequestMessage> BuildPostJsonRequestAsync(string url, string json)
        {
            return BuildJsonRequestAsync(HttpMethod.Post, url, json);
        }

        protected Task<HttpRequestMessage> BuildPutJsonRequestAsync(string url, JObject json)
        {
            return BuildJsonRequestAsync(HttpMethod.Put, url, json.ToString(Formatting.None));
        }

        private async Task<HttpRequestMessage> BuildJsonRequestAsync(HttpMethod method, string url, string json)
        {
            var request = new HttpRequestMessage(method, url)
            {
                Content = new StringContent(json, Encoding.UTF8, "application/json")
            };
            await PrepareRequestAsync(request);
            return request;
        }

        protected virtual Task PrepareRequestAsync(HttpRequestMessage request)
        {
            return Task.CompletedTask;
        }

        /// <summary>
        /// Turns an unsuccessful answer into an error result with the gateway's reason and code.
        /// </summary>
        protected abstract Task<GatewayResult<T>> ParseResponseErrorAsync<T>(HttpResponseMessage response);

        protected abstract Task<GatewayResult> ParseResponseErrorAsync(HttpResponseMessage response);
    }
}
