/*
 * Lists enrolment notices and submits new ones. Listing awaits the service configuration first, so
 * that with no filter it can default to the notices of the configured service. A caller-supplied
 * filter is used as given.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Enrolments;
using VALLANOR.CCS.Client.Entities.Enrolments.Responses;
using Microsoft.Extensions.Logging;
using System.Collections.Generic;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public sealed class EnrolmentsClient : GenericCCSClient, IEnrolmentsClient
    {
        public EnrolmentsClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<CcsEnrolmentNotice>> GetEnrolmentsAsync(EnrolmentDataFilter filter = null, FluentExpandOptions expandTo = default,
            int? top = default, CancellationToken cancellationToken = default)
        {
            // Fetched on every call, including when a filter is supplied and the configuration is
            // not used.
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            // ??= assigns only when filter is null, so an explicit filter is never narrowed by
            // service ID.
            filter ??= DataFilter.Create<EnrolmentDataFilter>().WithServiceId(serviceConfiguration.ServiceId);

            // top caps the result count when set. A null top or null expandTo leaves that part out
            // of the query.
            return await For<CcsEnrolmentNotice>()
                .Top(top)
                .FilterBy(filter)
                .Expand(expandTo)
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }

        /// <summary>
        /// The notice is posted unchanged, and the result is read as an
        /// EnrolmentSubmissionResponse.
        /// </summary>
        public Task<EnrolmentSubmissionResponse> SubmitEnrolmentAsync(CcsEnrolmentNotice ccsEnrolmentNotice, CancellationToken cancellationToken = default)
            => PostAsync<CcsEnrolmentNotice, EnrolmentSubmissionResponse>(ccsEnrolmentNotice, cancellationToken);
    }
}
