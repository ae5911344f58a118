/*
 * Reads entitlement records. With no filter, the query defaults to the configured service ID and
 * today's date, so the same call can return different data on different days.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Entitlements;
using VALLANOR.CCS.Client.Extensions;
using Microsoft.Extensions.Logging;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public sealed class EntitlementClient : GenericCCSClient, IEntitlementClient
    {
        public EntitlementClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<CcsEntitlement>> GetEntitlementsAsync(EntitlementDataFilter filter = null, CancellationToken cancellationToken = default)
        {
            // Awaited on every call, even when a filter is supplied and the configuration goes
            // unused.
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            // DateTime.Today is the local date with the time set to midnight, so the default date
            // depends on the machine's time zone.
            filter ??= DataFilter.Create<EntitlementDataFilter>().WithServiceId(serviceConfiguration.ServiceId).WithDate(System.DateTime.Today);

            // No expansion is requested; only the filter shapes the query.
            return await For<CcsEntitlement>()
                .FilterBy(filter)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }
    }
}
