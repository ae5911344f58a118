using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Entities.Common;
using VALLANOR.CCS.Client.Entities.Common.Responses;
using VALLANOR.CCS.Client.Extensions;
using VALLANOR.CCS.Client.Helpers;
using VALLANOR.CCS.Client.Http;
using VALLANOR.CCS.Client.Json;
using VALLANOR.CCS.Client.Utils;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Text;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    /// <summary>
    /// Generic class providing the basic client operations
    /// The applications may use this 
    /// </summary>
    public class GenericCCSClient
    {
        #region Constants
        /// <summary>
        /// PATCH is built by hand because HttpMethod in .NET Standard 2.0 has no static Patch; one
        /// shared instance serves all requests.
        /// </summary>
        private static readonly HttpMethod PatchMethod = new HttpMethod("PATCH");
        #endregion

        #region Private Members
        private readonly ICCSServiceConfigurationAccessor _serviceConfigurationAccessor;
        /// <summary>
        /// Not synchronised: two requests started together before the first finishes can both run
        /// InitClient.
        /// </summary>
        private bool _initialized;
        #endregion

        #region Properties
        /// <summary>
        /// The http client
        /// </summary>
        protected HttpClient BaseHttpClient { get; }
        
        private CCSServiceConfiguration ServiceConfiguration { get; set; }

        /// <summary>
        /// The auth client
        /// </summary>
        protected ICCSAuthClient AuthClient { get; }
        #endregion

        #region Protected Properties
        /// <summary>
        /// The logger
        /// </summary>
        protected ILogger Log { get; }
        #endregion

        #region Life Cycle
        /// <summary>
        /// Creates an instance of the <see cref="GenericCCSClient"/>
        /// </summary>
        public GenericCCSClient(HttpClient httpClient, ICCSServiceConfigurationAccessor serviceConfigurationAccessor, ICCSAuthClient authClient, ILoggerFactory logFactory)
        {
            BaseHttpClient = httpClient;
            AuthClient = authClient;
            _serviceConfigurationAccessor = serviceConfigurationAccessor;
            // Without a logger factory, logging falls back to a no-op logger so Log is never null.
            Log = logFactory?.CreateLogger("CCSRestClient") ?? NullLogger<GenericCCSClient>.Empty();
        }
        #endregion

        #region Protected Methods
        /// <summary>
        /// Retrieves the service configuration
        /// </summary>
        /// <param name="cancellationToken"></param>
        /// <returns> the service configuration</returns>
        protected async Task<CCSServiceConfiguration> GetServiceConfigurationAsync(CancellationToken cancellationToken = default)
        {
            // The configuration is fetched once per client and then reused; a later change from
            // the accessor is not picked up.
            return ServiceConfiguration ?? (ServiceConfiguration = await _serviceConfigurationAccessor.GetConfigAsync(cancellationToken));
        }
        #endregion

        #region Protected Virtual Methods

        /// <summary>
        /// Initialize the http client
        /// </summary>
        /// <returns></returns>
        protected virtual async Task InitClient(CancellationToken cancellationToken = default)
        {
            await GetServiceConfigurationAsync(cancellationToken);

            Log.LogInformation("Initialising HTTP Client");
            // A non-null BaseAddress means this HttpClient was already set up, so the headers are
            // left as they are rather than added twice.
            if (BaseHttpClient.BaseAddress != null)
            {
                return;
            }

            // BaseAddress must be set before any relative endpoint is sent; HttpClient rejects
            // changes to it after its first request.
            BaseHttpClient.BaseAddress = ServiceConfiguration.UrlCatalog.RestEndpointUrl;
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-processMode", ServiceConfiguration.ProcessMode);
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-subjectId", ServiceConfiguration.ProviderId);
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-productId", $"{ServiceConfiguration.ProductName} {ServiceConfiguration.ProductVersion}");
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-audit-authPersonId", ServiceConfiguration.PersonnelId);
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-auditId", ServiceConfiguration.ServiceId);
            // This default message id is overwritten per request in SendRequestAsync; the
            // correlation id stays the same for the whole life of the HttpClient.
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-messageId", $"urn:uuid:{Guid.NewGuid()}");
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-correlationId", $"uuid:{Guid.NewGuid()}");

            // Overriding the following values are currently required
            // since the CCS API accepts only this values.
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-subjectIdType", "http://ns.humanservices.gov.au/audit/type/proda");
            BaseHttpClient.DefaultRequestHeaders.Add("dhs-auditIdType", "http://ns.humanservices.gov.au/audit/type/provider");

            BaseHttpClient.DefaultRequestHeaders.Accept.Add(new MediaTypeWithQualityHeaderValue("application/json"));
            
            LogUtils.LogHeaders(Log, BaseHttpClient.DefaultRequestHeaders);

            // Kept so the method stays async even when it returns early.
            await Task.CompletedTask;
        }

        /// <summary>
        /// Prepare the client setting the required http headers and obtaining an access token.
        /// </summary>
        /// <returns></returns>
        protected virtual async Task PrepareClientAsync(CancellationToken cancellationToken = default)
        {
            // Runs before every request; the auth client normally answers from its cache, so a new
            // token is only requested once the cached one expires.
            var token = await AuthClient.GetAccessTokenAsync(cancellationToken: cancellationToken);
            // Sets the shared default header only when the token has changed, so concurrent
            // requests on the same HttpClient do not rewrite it with the same value.
            var authorization = new AuthenticationHeaderValue("Bearer", token);
            if (!Equals(BaseHttpClient.DefaultRequestHeaders.Authorization, authorization))
            {
                BaseHttpClient.DefaultRequestHeaders.Authorization = authorization;
            }
        }

        private async Task BeforeSendRequest(CancellationToken cancellationToken)
        {
            // The flag is set only after InitClient succeeds, so a failure there is retried on the
            // next request.
            if (!_initialized)
            {
                await InitClient(cancellationToken);
                _initialized = true;
            }

            await PrepareClientAsync(cancellationToken);
        }

        /// <summary>
        /// Send a request to the endpoint using the base client.
        /// </summary>
        /// <param name="method">The Http method</param>
        /// <param name="endpoint">The endpoint</param>
        /// <param name="jsonContent">The whole request</param>
        /// <param name="cancellationToken"></param>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        protected virtual Task<HttpResponseMessage> SendRequestAsync(HttpMethod method, string endpoint, string jsonContent, CancellationToken cancellationToken = default)
        {
            return SendRequestAsync(method, endpoint, CreateJsonContent(jsonContent), cancellationToken);
        }
        
        /// <summary>
        /// Send a request to the endpoint using the base client.
        /// </summary>
        /// <param name="method">The Http method</param>
        /// <param name="endpoint">The endpoint</param>
        /// <param name="content">The whole request</param>
        /// <param name="cancellationToken"></param>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        protected virtual async Task<HttpResponseMessage> SendRequestAsync(HttpMethod method, string endpoint, HttpContent content = null, CancellationToken cancellationToken = default)
        {
            // The same id goes into the logging scope and the dhs-messageId header, so log lines
            // can be matched to a particular request.
            var messageId = Guid.NewGuid();
            using (Log.BeginScope(new Dictionary<string, object> { { "MessageId", messageId }, { "Endpoint", endpoint } }))
            {
                Log.LogInformation("Sending HTTP Request {Method} {Endpoint}", method, endpoint);
                await BeforeSendRequest(cancellationToken);

                var request = new HttpRequestMessage(method, endpoint) { Content = content };

                // Setting a unique message id
                request.Headers.TryAddWithoutValidation("dhs-messageId", $"urn:uuid:{messageId}");
                
                await LogUtils.LogRequestAsync(Log, request);

                // The response is returned whatever its status; each caller decides how to treat a
                // failure.
                var response = await BaseHttpClient.SendAsync(request, cancellationToken);

                await LogUtils.LogResponseAsync(Log, response);
                
                return response;
            }
        }

        /// <summary>
        /// Create an http content
        /// </summary>
        /// <param name="jsonContent">The content</param>
        /// <returns></returns>
        protected virtual HttpContent CreateJsonContent(string jsonContent)
        {
            // Null or empty JSON gives no body at all rather than an empty JSON body.
            return string.IsNullOrEmpty(jsonContent) ? null : new StringContent(jsonContent, Encoding.UTF8, "application/json");
        }

        /// <summary>
        /// Filter by entities and search by ODATA
        /// </summary>
        public virtual IFluentCommand<T> For<T>()
            where T : CCSEntityBase
        {
            return FluentCommandFactory.CreateInstance<T>(this);
        }

        /// <summary>
        /// Impl to get a single entity by Id
        /// </summary>
        /// <param name="endpoint"></param>
        /// <returns></returns>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        protected virtual async Task<TResponse> GetEntityAsync<TResponse>(string endpoint, CancellationToken cancellationToken = default) where TResponse : ServiceResponse, new()
        {
            var response = await SendRequestAsync(HttpMethod.Get, endpoint, cancellationToken: cancellationToken);

            return await response.ToServiceResponseAsync<TResponse>();
        }

        /// <summary>
        /// Sends a Http Get TE's
        /// </summary>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="InvalidResponseContentException"></exception>
        public virtual async Task<IEnumerable<T>> GetEntitiesAsync<T>(string queryString = null, CancellationToken cancellationToken = default)
            where T : CCSEntityBase
        {
            var description = EntityUtils.GetEntityDescription<T>();
            // With a null query string the URL ends in a bare "?".
            var endpoint = description.Endpoint + "?" + queryString;

            var response = await SendRequestAsync(HttpMethod.Get, endpoint, cancellationToken: cancellationToken);

            // Unlike the single-entity calls, a failed status here throws instead of being turned
            // into a response object.
            if (!response.IsSuccessStatusCode)
            {
                throw new ServerErrorException(await ServiceResponseHelpers.ParseErrorAsync(response));
            }

            return EntityJsonConvert.ParseCollection<T>(await response.Content.ReadAsStreamAsync());
        }

        /// <summary>
        /// Sends a Http Get TE's using pagination.
        /// </summary>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="InvalidResponseContentException"></exception>
        public virtual async Task<IEnumerable<T>> GetEntitiesPaginatedAsync<T>(string queryString = null, int pageSize = 100, CancellationToken cancellationToken = default)
            where T : CCSEntityBase
        {
            var baseQueryString = queryString ?? "";
            
            var results = new List<T>();
            var pageIndex = 0;

            var previousFirstRecord = default(T);

            while (true)
            {
                Func<int, Task<IEnumerable<T>>> retrieve = async index =>
                {
                    // Examples with pageSize 100: index 0 gives skip 0 and top 100; index 1 gives
                    // skip 100 and top 100; index 2 gives skip 200 and top 100.
                    var skip = index * pageSize;
                    var top = pageSize;
                    var pageQueryString = $"{baseQueryString}&$top={top}&$skip={skip}";

                    return await GetEntitiesAsync<T>(pageQueryString, cancellationToken);
                };

                var currentPage = (await retrieve(pageIndex)).ToList();
                var firstRecord = currentPage.FirstOrDefault();

                // Paging stops on an empty page, or when a page starts with the same record as the
                // previous page, which stops a server that ignores skip from looping forever.
                if (firstRecord == null || IsSameRecord(previousFirstRecord, firstRecord))
                {
                    break;
                }

                pageIndex++;
                previousFirstRecord = firstRecord;
                
                // The page is added only after the stop checks, so a repeated page is never
                // appended.
                results.AddRange(currentPage);
            }


            return results;
        }
        
        /// <summary>
        /// Sends a Http Patch request with the entity as json content
        /// </summary>
        /// <param name="entity"></param>
        /// <param name="endpoint"></param>
        /// <returns>
        /// 
        /// </returns>
        /// <exception cref="ServerUnreachableException"></exception>
        public async Task<TResponse> PatchAsync<TEntity, TResponse>(TEntity entity, string endpoint, CancellationToken cancellationToken = default) 
            where TEntity : CCSEntityBase
            where TResponse : ServiceResponse, new()
        {
            var content = EntityJsonConvert.Serialize(entity);
            
            var response = await SendRequestAsync(PatchMethod, endpoint, content, cancellationToken);

            return await response.ToServiceResponseAsync<TResponse>();
        }

        /// <summary>
        /// Sends a Http Patch request with json content
        /// </summary>
        /// <param name="jsonContent"></param>
        /// <param name="endpoint"></param>
        /// <returns>
        /// 
        /// </returns>
        /// <exception cref="ServerUnreachableException"></exception>
        protected async Task<TResponse> PatchAsync<TResponse>(string endpoint, string jsonContent, CancellationToken cancellationToken = default) 
            where TResponse : ServiceResponse, new()
        {
            var response = await SendRequestAsync(PatchMethod, endpoint, jsonContent, cancellationToken);

            return await response.ToServiceResponseAsync<TResponse>();
        }

        /// <summary>
        /// Sends a Http Post request with the entity as json content
        /// </summary>
        /// <param name="entity">The entity to be used as json content</param>
        /// <param name="cancellationToken"></param>
        /// <returns>
        /// 
        /// </returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        public Task<ServiceResponse> PostAsync<TEntity>(TEntity entity, CancellationToken cancellationToken = default)
            where TEntity : CCSEntityBase
        {
            return PostAsync<TEntity, ServiceResponse>(entity, cancellationToken);
        }

        /// <summary>
        /// Sends a Http Post request with the entity as json content
        /// </summary>
        /// <param name="entity">The entity to be used as json content</param>
        /// <param name="cancellationToken"></param>
        /// <returns>
        /// 
        /// </returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        public Task<TResponse> PostAsync<TEntity, TResponse>(TEntity entity, CancellationToken cancellationToken = default)
            where TEntity : CCSEntityBase
            where TResponse : ServiceResponse, new()
        {
            var description = EntityUtils.GetEntityDescription<TEntity>();
            var content = EntityJsonConvert.Serialize(entity);
            
            return PostAsync<TResponse>(content, description.Endpoint, cancellationToken);
        }

        /// <summary>
        /// Sends a Http Post request with the entity as json content
        /// </summary>
        /// <param name="endpoint">The endpoint</param>
        /// <param name="jsonContent"></param>
        /// <param name="cancellationToken"></param>
        /// <returns></returns>
        /// <exception cref="ServerUnreachableException"></exception>
        /// <exception cref="ServiceResponseException"></exception>
        protected async Task<TResponse> PostAsync<TResponse>(string jsonContent, string endpoint, CancellationToken cancellationToken = default)
            where TResponse : ServiceResponse, new()
        {
            var response = await SendRequestAsync(HttpMethod.Post, endpoint, jsonContent, cancellationToken);
            
            return await response.ToServiceResponseAsync<TResponse>();
        }

        /// <summary>
        /// Sends a batch of TE's
        /// </summary>
        /// <param name="entities">The enumerable of TE</param>
        /// <param name="cancellationToken"></param>
        /// <returns></returns>
        /// <exception cref="InvalidResponseContentException"></exception>
        protected async Task<IEnumerable<TResponse>> PostBatchAsync<TEntity, TResponse>(IEnumerable<TEntity> entities, CancellationToken cancellationToken = default)
            where TEntity : CCSEntityBase
            where TResponse : ServiceResponse, new()
        {
            var description = EntityUtils.GetEntityDescription<TEntity>();

            var multipartBoundary = "batch_boundary";
            var multipartContent = new JsonBatchMultipartContent("mixed", multipartBoundary);

            var entitiesList = entities.ToList();

            // Every entity becomes its own JSON part within the one multipart batch request.
            multipartContent.AddRange(entitiesList.Select(CreateHttpJsonContent<TEntity, TResponse>));

            var response = await SendRequestAsync(HttpMethod.Post, $"{description.Endpoint}/$batch", multipartContent, cancellationToken);

            MultipartMemoryStreamProvider provider;
            try
            {
                provider = await response.Content.ReadAsMultipartAsync(cancellationToken);

                // Each response part is matched to its entity by position, so the server's parts
                // must come back in the same order as the entities were sent.
                return (await Task.WhenAll(entitiesList.Select(async (e, index) =>
                {
                    var httpResponseMsg = await provider.Contents[index].ReadAsResponseMessageAsync();
                    return await httpResponseMsg.ToServiceResponseAsync<TResponse>(e);
                }))).AsEnumerable();
            }
            catch (Exception ex)
            {
                throw new InvalidResponseContentException("Invalid http response, it could not be read. It might be bad formatted.", ex);
            }
        }

        /// <summary>
        /// Uploads a set of supporting documents, sending each one packed as Json in its own http post
        /// </summary>
        /// <param name="endpoint">The endpoint</param>
        /// <param name="documents">The supporting document list</param>
        /// <param name="cancellationToken"></param>
        /// <returns></returns>
        public async Task<DocumentsUploadServiceResponse> UploadSupportingDocumentsAsync(string endpoint, IEnumerable<SupportingDocument> documents, CancellationToken cancellationToken = default)
        {
            // Initialisation and the token are done once here, before the parallel uploads start,
            // so the concurrent sends do not each run InitClient first.
            await BeforeSendRequest(cancellationToken);

            // All documents are posted at the same time; results keep the order of the input
            // documents because Task.WhenAll does.
            return DocumentsUploadServiceResponse.CreateResponse((await Task.WhenAll(documents.Select(async document =>
            {
                var content = EntityJsonConvert.Serialize(document);
                var response = await SendRequestAsync(HttpMethod.Post, endpoint, content, cancellationToken);

                var svcResponse = new DocumentUploadServiceResult();
                await svcResponse.LoadFromResponseAsync(response, document);

                return svcResponse;
            }))).AsEnumerable());
        }

        /// <summary>
        /// Checks whether two records are the same record
        /// </summary>
        internal static bool IsSameRecord<T>(T left, T right)
            where T : CCSEntityBase
        {
            // A null left record is never the same, so the first page (previous record null)
            // always continues.
            return left?.CompareTo(right) == 0;
        }

        private HttpContent CreateHttpJsonContent<TEntity, TResponse>(TEntity entity)
            where TEntity : CCSEntityBase
            where TResponse : ServiceResponse, new()
        {
            return CreateJsonContent(entity.ToJson());
        }
    }
    #endregion
}
