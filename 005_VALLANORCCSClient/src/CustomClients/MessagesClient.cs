using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Messages;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client.CustomClients
{
    public sealed class MessagesClient : GenericCCSClient, IMessagesClient
    {
        public MessagesClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<CcsNotification>> GetNotificationsAsync(NotificationDataFilter dataFilter = null, CancellationToken cancellationToken = default)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            // Without a filter, the notifications of the configured service are returned.
            dataFilter ??= DataFilter.Create<NotificationDataFilter>().WithServiceId(serviceConfiguration.ServiceId);

            return await For<CcsNotification>()
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }

        public async Task<IEnumerable<CcsCorrespondence>> GetCorrespondencesAsync(CorrespondencesDataFilter dataFilter = null, CancellationToken cancellationToken = default)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            // Without a filter, the correspondence of the configured service is returned.
            dataFilter ??= DataFilter.Create<CorrespondencesDataFilter>().WithServiceId(serviceConfiguration.ServiceId);

            return await For<CcsCorrespondence>()
                .FilterBy(dataFilter)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }

        public Task<IEnumerable<CcsCorrespondenceAttachment>> GetCorrespondenceAttachments(CorrespondenceAttachmentDataFilter dataAttachmentDataFilter, CancellationToken cancellationToken = default)
        {
            if (dataAttachmentDataFilter == null)
            {
                throw new ArgumentNullException(nameof(dataAttachmentDataFilter));
            }

            return For<CcsCorrespondenceAttachment>()
                .FilterBy(dataAttachmentDataFilter)
                .QueryAsync(cancellationToken);
        }
    }
}
