using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Http;

namespace VALLANOR.CCS.Client.Extensions
{
    public static class HttpExtensions
    {
        /// <summary>
        /// Loads a service response of the given type from the HTTP response; additionalParameters
        /// is handed to the response type (e.g. the entity that was sent).
        /// </summary>
        public static async Task<TResponse> ToServiceResponseAsync<TResponse>(this HttpResponseMessage response, object additionalParameters = null)
            where TResponse : ServiceResponse, new()
        {
            var serviceResponse = new TResponse();
            await serviceResponse.LoadFromResponseAsync(response, additionalParameters);
            return serviceResponse;
        }

        public static void AddRange(this JsonBatchMultipartContent content, IEnumerable<HttpContent> contents)
        {
            foreach (var item in contents)
            {
                content.Add(item);
            }
        }

        /// <summary>
        /// Reads one part of a batch response as the HTTP response it holds; a part that is itself
        /// a changeset gives the response of its first part.
        /// </summary>
        public static async Task<HttpResponseMessage> ReadAsResponseMessageAsync(this HttpContent content)
        {
            if (content.IsMimeMultipartContent())
            {
                var changeset = await content.ReadAsMultipartAsync();
                content = changeset.Contents.First();
            }

            return await content.ReadAsHttpResponseMessageAsync();
        }
    }
}
