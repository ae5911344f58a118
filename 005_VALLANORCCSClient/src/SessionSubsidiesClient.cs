using VALLANOR.CCS.Client.Constants;
using VALLANOR.CCS.Client.Entities.SessionSubsidies;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;

namespace VALLANOR.CCS.Client
{
    public sealed class SessionSubsidiesClient : GenericCCSClient, ISessionSubsidiesClient
    {
        public SessionSubsidiesClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<IEnumerable<SessionSubsidy>> GetSessionSubsidiesAsync(string enrolmentId, DateTime reportStartDate,
            FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            return await QueryAsync(enrolmentId, $"sessionReportStartDate eq '{FormatDate(reportStartDate)}'", expandTo, cancellationToken).ConfigureAwait(false);
        }

        public async Task<IEnumerable<SessionSubsidy>> GetSessionSubsidiesAsync(string enrolmentId, DateTime reportStartDate,
            DateTime reportEndDate, FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            var dateRange = $"(sessionReportStartDate ge '{FormatDate(reportStartDate)}' and sessionReportStartDate le '{FormatDate(reportEndDate)}')";
            return await QueryAsync(enrolmentId, dateRange, expandTo, cancellationToken).ConfigureAwait(false);
        }

        /// <summary>
        /// Subsidies of the configured service (and one enrolment when given) for the report dates;
        /// sessions and their entitlements are expanded unless the caller says otherwise.
        /// </summary>
        private async Task<IEnumerable<SessionSubsidy>> QueryAsync(string enrolmentId, string dateFilter, FluentExpandOptions expandTo, CancellationToken cancellationToken)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            var filter = $"serviceID eq '{serviceConfiguration.ServiceId}'";
            if (!string.IsNullOrWhiteSpace(enrolmentId))
            {
                filter += $" and enrolmentID eq '{enrolmentId}'";
            }

            return await For<SessionSubsidy>()
                .FilterBy($"{filter} and {dateFilter}")
                .Expand(expandTo ?? FluentExpandOptions.Create(EntityExpandOptions.SessionSubsidy.SessionOfCares, EntityExpandOptions.SessionSubsidy.Entitlements))
                .QueryAsync(cancellationToken)
                .ConfigureAwait(false);
        }

        private static string FormatDate(DateTime date) => date.ToString(CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture);
    }
}
