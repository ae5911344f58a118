// <summary>
// The qkfs service api client.
// </summary>

namespace DordaNia.Services.QkfsService
{
    using System;
    using System.Net.Http;
    using System.Net.Http.Headers;
    using System.Threading.Tasks;

    using QkfsServiceApi.Models;

    using Newtonsoft.Json;

    /// <summary>
    /// The qkfs service api client.
    /// </summary>
    public class QkfsServiceApiClient
    {
        #region Fields

        /// <summary>
        /// The _client.
        /// </summary>
        private HttpClient _client = new HttpClient();

        #endregion

        #region Constructors and Destructors

        /// <summary>
        /// Initializes a new instance of the <see cref="QkfsServiceApiClient"/> class.
        /// </summary>
        public QkfsServiceApiClient()
        {
            // Clearing the Accept header first means only JSON is requested.
            _client.DefaultRequestHeaders.Accept.Clear();
            _client.DefaultRequestHeaders.Accept.Add(new MediaTypeWithQualityHeaderValue("application/json"));
        }

        /// <summary>
        /// The get account centre details.
        /// </summary>
        /// <param name="centreId">
        /// The centre id.
        /// </param>
        /// <returns>
        /// The <see cref="Task"/>.
        /// </returns>
        /// <exception cref="HttpRequestException">
        /// </exception>
        public async Task<CentreModel> GetAccountCentreDetails(Guid centreId)
        {
            // The centre id is formatted with Guid's default hyphenated "D" form.
            HttpResponseMessage response = await _client.GetAsync(string.Format("http://funding-api.example/api/accounts/{0}", centreId));
            // Any non-success status throws HttpRequestException before the body is read.
            response.EnsureSuccessStatusCode();
            // An empty or "null" body deserializes to null, not an exception.
            return JsonConvert.DeserializeObject<CentreModel>(await response.Content.ReadAsStringAsync());
        }

        #endregion
    }
}
