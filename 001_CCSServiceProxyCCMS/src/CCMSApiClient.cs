/*
 * Sends requests to the CCMS REST endpoints through one HttpClient that is created on first use
 * and authenticated with Basic credentials. Each query method first stamps its input with defaults
 * from the service configuration through UpdateSettings. It then puts the input into the query
 * string of a GET request and hands the response to ParseResponseAsync, which either deserializes
 * the body into the output type or throws CCMSResponseFailException. The create and cancel claim
 * methods POST the input as a JSON body instead. PingAsync posts its own JSON object and reports
 * an HTTP failure through a ServerResponsePayload rather than throwing.
 */
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Text;
using System.Threading.Tasks;
using CCSServiceProxy.CCMS.Entities.ISCase;
using CCSServiceProxy.CCMS.Entities.ISCaseClaim;
using CCSServiceProxy.CCMS.Entities.ISInnovativeSolutions;
using CCSServiceProxy.CCMS.Entities.Messages;
using CCSServiceProxy.CCMS.Entities.Payments;
using CCSServiceProxy.CCMS.Entities.Remittance;
using CCSServiceProxy.Utils;
using VALLANOR.CCS.Client;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;

namespace CCSServiceProxy.CCMS
{
    /// <summary>
    /// Client for the CCMS REST services.
    /// </summary>
    public class CCMSApiClient
    {
        /// <summary>
        /// Each path starts with a slash, so it replaces any path already on the BaseAddress set in
        /// GetClient rather than being appended to it.
        /// </summary>
        private const string QUERY_IS_CASES = "/childcare/ccms/iscase/json/queryiscases";
        private const string QUERY_IS_CASE_CLAIM = "/childcare/ccms/iscaseclaim/json/queryiscaseclaim";
        private const string QUERY_IS_INNOVATIVE_SOLUTIONS_CASE = "/childcare/ccms/iscaseclaim/json/queryisinnovativesolutionscaseclaim";
        private const string QUERY_PAYMENTS = "/childcare/ccms/remittance/json/querypayments";
        private const string RETRIEVE_MESSAGES = "/childcare/ccms/messages/json/retrievemessages";
        private const string QUERY_REMITTANCE = "/childcare/ccms/remittance/json/queryremittance";
        private const string DIAGNOSTIC_PING = "/childcare/ccms/diagnostic/json/ping";
        private const string CANCEL_IS_CASE_CLAIM = "/childcare/ccms/iscaseclaim/json/canceliscaseclaim";
        private const string CREATE_IS_CASE_CLAIM = "/childcare/ccms/iscaseclaim/json/createiscaseclaim";

        /// <summary>
        /// Stays null until GetClient succeeds, then is reused for every later call on this
        /// instance, so credentials and base address are read only once.
        /// </summary>
        private HttpClient httpClient;
        private CCSServiceConfiguration serviceSettings;

        /// <summary>
        /// Only stores the settings; credentials are not checked until the first request calls
        /// GetClient.
        /// </summary>
        public CCMSApiClient(CCSServiceConfiguration settings)
        {
            serviceSettings = settings;
        }

        /// <summary>
        /// Pings the CCMS diagnostic service.
        /// </summary>
        /// <param name="pingRequest">The ping request text; a new identifier is used when not given.</param>
        public async Task<ServerResponsePayload<JObject>> PingAsync(string pingRequest = null)
        {
            // Getting the client first means missing credentials throw InvalidOperationException
            // before any request body is built.
            var client = GetClient();
            var request = new JObject
            {
                { "PingRequest", pingRequest ?? Guid.NewGuid().ToString() },
                { "ApprovalId", serviceSettings.ServiceId }
            };

            // Unlike the query methods, the ping body is sent as UTF-8 application/json built by
            // GetJsonContent.
            var response = await client.PostAsync(DIAGNOSTIC_PING, GetJsonContent(request));

            if (response.IsSuccessStatusCode)
                return ServerResponsePayload.Success(JObject.Parse(await response.Content.ReadAsStringAsync()));

            // A non-success status does not throw here; the message is the status code, " - ",
            // then the reason phrase, and Content is null.
            return ServerResponsePayload.Error<JObject>($"{response.StatusCode} - {response.ReasonPhrase}", null);
        }

        /// <summary>
        /// Queries the IS case claims.
        /// </summary>
        public async Task<QueryISCaseClaimOutput> QueryISCaseClaim(QueryISCaseClaimInput input)
        {
            // UpdateSettings fills ApprovalId, SourceSystemCode and TransactionId only when they
            // are empty, and it changes the caller's object, so a reused input keeps the
            // TransactionId from its first call.
            input.UpdateSettings(serviceSettings);
            // The whole input, including the base paging and date fields, is given to
            // HttpUtils.AddQueryStringToUrl to build the GET URL.
            var request = CreateRequest(HttpMethod.Get, QUERY_IS_CASE_CLAIM, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<QueryISCaseClaimOutput>(response);
        }

        /// <summary>
        /// Queries all IS cases.
        /// </summary>
        public Task<QueryISCaseOutput> QueryISCases()
        {
            // Sends an empty input, so the only values set are the defaults that UpdateSettings
            // fills in.
            return QueryISCases(new QueryISCaseInput());
        }

        /// <summary>
        /// Queries the IS cases.
        /// </summary>
        public async Task<QueryISCaseOutput> QueryISCases(QueryISCaseInput input)
        {
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Get, QUERY_IS_CASES, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<QueryISCaseOutput>(response);
        }

        /// <summary>
        /// Queries the innovative solutions case claims.
        /// </summary>
        public async Task<QueryISInnovativeSolutionsOutput> QueryISInnovativeSolutions(QueryISInnovativeSolutionsInput input)
        {
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Get, QUERY_IS_INNOVATIVE_SOLUTIONS_CASE, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<QueryISInnovativeSolutionsOutput>(response);
        }

        /// <summary>
        /// Queries the payments.
        /// </summary>
        public async Task<PaymentsOutput> QueryPayments(PaymentsInput input)
        {
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Get, QUERY_PAYMENTS, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<PaymentsOutput>(response);
        }

        /// <summary>
        /// Retrieves the messages.
        /// </summary>
        public async Task<MessagesOutput> RetrieveMessages(MessagesInput input)
        {
            // MessagesInput defaults OnlyNewMessages to "Y", so unless the caller changes it the
            // request asks for new messages only.
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Get, RETRIEVE_MESSAGES, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<MessagesOutput>(response);
        }

        /// <summary>
        /// Queries the remittances.
        /// </summary>
        public async Task<RemittanceOutput> QueryRemittances(RemittanceInput input)
        {
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Get, QUERY_REMITTANCE, input);
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<RemittanceOutput>(response);
        }

        /// <summary>
        /// Cancels an IS case claim.
        /// </summary>
        public async Task<CancelISClaimOutput> CancelISCaseClaim(CancelISCaseClaimInput input)
        {
            input.UpdateSettings(serviceSettings);
            // Uses the overload without a query string because the input travels in the request
            // body.
            var request = CreateRequest(HttpMethod.Post, CANCEL_IS_CASE_CLAIM);
            request.Content = new StringContent(JsonConvert.SerializeObject(input));
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<CancelISClaimOutput>(response);
        }

        /// <summary>
        /// Creates an IS case claim.
        /// </summary>
        public async Task<CreateISCaseClaimOutput> CreateISCaseClaim(CreateISCaseClaimInput input)
        {
            input.UpdateSettings(serviceSettings);
            var request = CreateRequest(HttpMethod.Post, CREATE_IS_CASE_CLAIM);
            // The date format makes every DateTime in the input serialize as year-month-day with
            // no time part, which differs from the default format used by CancelISCaseClaim.
            request.Content = new StringContent(JsonConvert.SerializeObject(input, new JsonSerializerSettings { DateFormatString = "yyyy-MM-dd" }));
            var response = await GetClient().SendAsync(request);
            return await ParseResponseAsync<CreateISCaseClaimOutput>(response);
        }

        /// <summary>
        /// If a credential is missing, the method throws before the HttpClient field is assigned,
        /// so a later call reads the settings again.
        /// </summary>
        private HttpClient GetClient()
        {
            if (httpClient == null)
            {
                // Extra is cast to a string-keyed dictionary, and TryGetValue leaves a value null
                // when its key is absent, which the check below treats as missing.
                var extra = (IDictionary<string, object>)serviceSettings.Extra;
                extra.TryGetValue("CCMS_UserName", out var userName);
                extra.TryGetValue("CCMS_Password", out var password);

                // A value that is null, empty or only whitespace counts as missing for either the
                // user name or the password.
                if (string.IsNullOrWhiteSpace(userName?.ToString()) || string.IsNullOrWhiteSpace(password?.ToString()))
                    throw new InvalidOperationException("The CCMS Authentication details (User Name / Password) are NOT specified.");

                httpClient = new HttpClient { BaseAddress = serviceSettings.UrlCatalog.CCMSRestEndpointUrl };

                // Basic authentication: "user:password" is encoded as ASCII and then Base64, and
                // set as a default header so every request on this client carries it.
                var credentials = Encoding.ASCII.GetBytes($"{userName}:{password}");
                httpClient.DefaultRequestHeaders.Authorization = new AuthenticationHeaderValue("Basic", Convert.ToBase64String(credentials));
            }

            return httpClient;
        }

        private HttpContent GetJsonContent(JObject json)
        {
            return new StringContent(json?.ToString(), Encoding.UTF8, "application/json");
        }

        private async Task<T> ParseResponseAsync<T>(HttpResponseMessage response)
        {
            // The body is read before the status is checked because it is needed both for the
            // result and for the error object.
            var content = await response.Content.ReadAsStringAsync();

            // A success status with an empty body throws instead of returning a default value.
            if (string.IsNullOrEmpty(content) && response.IsSuccessStatusCode)
                throw new InvalidOperationException("The response content could not be processed.");

            if (response.IsSuccessStatusCode)
                return JsonConvert.DeserializeObject<T>(content);

            // Any non-success status is parsed as a CCMS error, and the exception's message
            // becomes its FaultText.
            throw new CCMSResponseFailException(JsonConvert.DeserializeObject<CCMSResponseError>(content));
        }

        private HttpRequestMessage CreateRequest(HttpMethod httpMethod, string requestUrl)
        {
            return new HttpRequestMessage(httpMethod, requestUrl);
        }

        private HttpRequestMessage CreateRequest(HttpMethod httpMethod, string requestUrl, object queryString)
        {
            var url = HttpUtils.AddQueryStringToUrl(requestUrl, queryString);
            return new HttpRequestMessage(httpMethod, url);
        }
    }
}
