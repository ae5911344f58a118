using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.ReturnFeeReduction;
using VALLANOR.CCS.Client.Utils;
using Microsoft.Extensions.Logging;
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public sealed class ReturnFeeReductionClient : GenericCCSClient, IReturnFeeReductionClient
    {
        public ReturnFeeReductionClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public Task<IEnumerable<CcsReturnFeeReduction>> GetFeeReductionsAsync(ReturnFeeReductionDataFilter dataFilter, CancellationToken cancellationToken = default)
        {
            if (dataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataFilter));
            }

            return For<CcsReturnFeeReduction>()
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken);
        }

        public Task<ReturnFeeReductionResponse> CreateAsync(CcsReturnFeeReduction returnFeeReduction, CancellationToken cancellationToken = default)
        {
            if (returnFeeReduction == null)
            {
                throw new ArgumentNullException(nameof(returnFeeReduction));
            }

            return PostAsync<CcsReturnFeeReduction, ReturnFeeReductionResponse>(returnFeeReduction, cancellationToken);
        }

        /// <summary>
        /// Cancels one return of fee reduction, addressed by its id, giving the reason.
        /// </summary>
        public Task<ServiceResponse> CancelAsync(string returnFeeReductionId, string returnFeeReductionCancelReason, CancellationToken cancellationToken = default)
        {
            if (string.IsNullOrWhiteSpace(returnFeeReductionId))
            {
                throw new ArgumentNullException(nameof(returnFeeReductionId));
            }

            var endpoint = $"{EntityUtils.GetEntityDescription<CcsReturnFeeReduction>().Endpoint}('{returnFeeReductionId}')";
            var content = new JObject { { "returnFeeReductionCancelReason", returnFeeReductionCancelReason } };

            return PatchAsync<ServiceResponse>(endpoint, content.ToString(), cancellationToken);
        }
    }
}
