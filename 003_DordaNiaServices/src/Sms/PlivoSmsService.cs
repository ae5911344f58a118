// <summary>
// The plivo sms service.
// </summary>

namespace DordaNia.Services.Sms
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Net;
    using System.Net.Http;
    using System.Net.Http.Headers;
    using System.Text;
    using System.Threading;
    using System.Threading.Tasks;

    using Newtonsoft.Json;
    using Newtonsoft.Json.Linq;

    /// <summary>
    /// The plivo sms service.
    /// </summary>
    public class PlivoSmsService : ISmsService
    {
        // HTTPS ONLY
        #region Fields

        /// <summary>
        /// The base url.
        /// </summary>
        private const string BaseUrl = "https://api.plivo.com";

        /// <summary>
        /// The sms source.
        /// </summary>
        private const string SmsSource = "CENTREAPP";

        /// <summary>
        /// The aus country code.
        /// </summary>
        private const string AusCountryCode = "61";

        /// <summary>
        /// The _http client.
        /// </summary>
        private readonly HttpClient _httpClient;

        /// <summary>
        /// The auth id.
        /// </summary>
        private string AuthId = "YOUR_PLIVO_AUTH_ID";

        /// <summary>
        /// The auth token.
        /// </summary>
        private string AuthToken = "YOUR_PLIVO_AUTH_TOKEN";
        #endregion

        #region Constructors and Destructors

        /// <summary>
        /// Initializes a new instance of the <see cref="PlivoSmsService"/> class.
        /// </summary>
        /// <param name="httpClient">
        /// The http client.
        /// </param>
        public PlivoSmsService(HttpClient httpClient)
        {
            // This call mutates the HttpClient it is given. BaseAddress can only be set before
            // that client sends its first request, so a client that has already been used makes
            // this throw.
            this._httpClient = httpClient;
            this._httpClient.BaseAddress = new Uri(BaseUrl);

            // Add a Basic authentication header.
            this._httpClient.DefaultRequestHeaders.Authorization = new AuthenticationHeaderValue(
                "Basic",
                Convert.ToBase64String(Encoding.UTF8.GetBytes(this.AuthId + ":" + this.AuthToken)));
        }

        #endregion

        #region Implemented Interfaces

        #region ISmsService

        /// <summary>
        /// The send text async.
        /// </summary>
        /// <param name="text">
        /// The text.
        /// </param>
        /// <param name="destination">
        /// The destination.
        /// </param>
        /// <param name="cancellationToken">
        /// The cancellation token.
        /// </param>
        /// <returns>
        /// The <see cref="Task"/>.
        /// </returns>
        public Task SendTextAsync(string text, string destination, CancellationToken cancellationToken = default(CancellationToken))
        {
            return this.SendTextAsync(text, new[] { destination }, cancellationToken);
        }

        /// <summary>
        /// The send text async.
        /// </summary>
        /// <param name="text">
        /// The text.
        /// </param>
        /// <param name="destination">
        /// The destination.
        /// </param>
        /// <param name="cancellationToken">
        /// The cancellation token.
        /// </param>
        /// <returns>
        /// The <see cref="Task"/>.
        /// </returns>
        public async Task SendTextAsync(
            string text,
            IEnumerable<string> destination,
            CancellationToken cancellationToken = default(CancellationToken))
        {
            // The account id is part of the path, so it must match the id used in the Basic
            // header.
            string endpoint = $"/v1/Account/{this.AuthId}/Message/";

            // Several destinations go as one request, joined with "<". A null destination sequence
            // or a null number throws here, before anything is sent.
            StringContent content = new StringContent(
                JsonConvert.SerializeObject(new
                {
                    src = SmsSource,
                    dst = string.Join("<", destination.Select(NormalizeNumber)),
                    text
                }),
                Encoding.UTF8,
                "application/json");

            HttpResponseMessage result =
                await this._httpClient.PostAsync(endpoint, content, cancellationToken);
            // A successful response body is ignored. A failure always ends in an exception from
            // UnwrapResponseError.
            if (result.IsSuccessStatusCode == false)
            {
                await this.UnwrapResponseError(result);
            }
        }
        #endregion
        #endregion

        #region Methods

        /// <summary>
        /// The normalize number.
        /// </summary>
        /// <param name="input">
        /// The input.
        /// </param>
        /// <returns>
        /// The <see cref="string"/>.
        /// </returns>
        private static string NormalizeNumber(string input)
        {
            // Numbers that already start with "61" are left as they are apart from spaces. A local
            // "0412 345 678" becomes "61412345678", because the leading zero is dropped. The prefix
            // check happens before spaces are removed, so " 61..." gets a second prefix.
            if (input.StartsWith(AusCountryCode))
            {
                return input.Replace(" ", "").Trim();
            }

            string number = input.Replace(" ", "").Trim();
            if (number.StartsWith("0"))
            {
                number = number.Substring(1);
            }

            return AusCountryCode + number;
        }

        /// <summary>
        /// The unwrap response error.
        /// </summary>
        /// <param name="response">
        /// The response.
        /// </param>
        /// <returns>
        /// The <see cref="Task"/>.
        /// </returns>
        /// <exception cref="InvalidOperationException">
        /// </exception>
        private async Task UnwrapResponseError(HttpResponseMessage response)
        {
            // A 401 response is reported without reading the body, because a bad credential
            // message is more useful than the gateway text.
            if (response.StatusCode == HttpStatusCode.Unauthorized)
            {
                throw new InvalidOperationException(
                    "Unauthorized access. Authentication Id and/or Token might be invalid");
            }
            else
            {
                string error;
                try
                {
                    string jsonString = await response.Content.ReadAsStringAsync();

                    // A body that is not JSON, or that has no "error" property, lands in the catch
                    // block. The original failure is kept as the inner exception.
                    error = JObject.Parse(jsonString)["error"].ToString();
                }
                catch (Exception ex)
                {
                    throw new InvalidOperationException(
                        "Something went wrong and the error could not be read. Please try again.",
                        ex);
                }

                // Thrown outside the try block, so the gateway's own error text reaches the caller
                // and is not replaced by the generic message.
                throw new InvalidOperationException(error);
            }
        }

        #endregion
    }
}
