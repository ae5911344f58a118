/*
 * Lists payments, defaulting to the configured service when no filter is given, and always fetches
 * them in pages.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Payments;
using VALLANOR.CCS.Client.Extensions;
using Microsoft.Extensions.Logging;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public sealed class PaymentsClient : GenericCCSClient, IPaymentsClient
    {
        /// <summary>
        /// Passed to Top, but because pagination is on it becomes the page size for the paginated
        /// helper rather than a $top limit.
        /// </summary>
        private const int PageSize = 100;

        public PaymentsClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<Payment>> GetPaymentsAsync(PaymentsDataFilter filter = null, FluentExpandOptions expandOptions = default, CancellationToken cancellationToken = default)
        {
            // Awaited on every call, even when a filter is supplied and the configuration goes
            // unused.
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            filter ??= DataFilter.Create<PaymentsDataFilter>().WithServiceId(serviceConfiguration.ServiceId);

            // UsePagination sends the query through GetEntitiesPaginatedAsync, so PageSize sets
            // the size of each page rather than capping the total number of results.
            return await For<Payment>()
                .Expand(expandOptions)
                .FilterBy(filter)
                .UsePagination()
                .Top(PageSize)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }
    }
}
