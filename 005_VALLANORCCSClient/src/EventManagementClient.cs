/*
 * Lists event-management records. When no filter is given, it defaults to the configured provider
 * rather than the service.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.EventManagements;
using VALLANOR.CCS.Client.Extensions;
using Microsoft.Extensions.Logging;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public class EventManagementClient : GenericCCSClient, IEventManagementClient
    {
        public EventManagementClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) 
            : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<EventManagement>> GetEventManagementsAsync(EventManagementDataFilter dataFilter = null, FluentExpandOptions expandTo = default, CancellationToken cancellationToken = default)
        {
            // Awaited without ConfigureAwait(false), unlike the query awaited below.
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken);
            // The provider scope is used here, where the enrolment, entitlement and payment
            // clients default to the service ID.
            var dataFilterToAssign = dataFilter ?? DataFilter.Create<EventManagementDataFilter>().WithProviderId(serviceConfiguration.ProviderId);
            
            // A null expandTo adds no expansion to the query.
            return await For<EventManagement>()
                .FilterBy(dataFilterToAssign)
                .Expand(expandTo)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }
    }
}
