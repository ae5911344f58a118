using VALLANOR.CCS.Client.Entities.SessionReports;
using VALLANOR.CCS.Client.Entities.SessionReports.Responses;
using VALLANOR.CCS.Client.Extensions;
using VALLANOR.CCS.Client.Json;
using VALLANOR.CCS.Client.Utils;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Constants;

namespace VALLANOR.CCS.Client
{
    public sealed class SessionReportsClient : GenericCCSClient, ISessionReportsClient
    {
        public SessionReportsClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        /// <summary>
        /// Reports of the configured service, narrowed to one enrolment and one report week when
        /// they are given.
        /// </summary>
        public async Task<IEnumerable<SessionReport>> GetSessionReportsAsync(string enrolmentId = default, DateTime? reportDate = default,
            bool includeHistory = false, FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken).ConfigureAwait(false);

            var filter = new List<string> { $"serviceID eq '{serviceConfiguration.ServiceId}'" };
            if (!string.IsNullOrWhiteSpace(enrolmentId))
            {
                filter.Add($"enrolmentID eq '{enrolmentId}'");
            }

            if (reportDate.HasValue)
            {
                filter.Add($"sessionReportStartDate eq '{reportDate.Value.ToString(CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture)}'");
            }

            if (includeHistory)
            {
                filter.Add("includeHistory eq true");
            }

            return await GetSessionReportsGenericFilterAsync(string.Join(" and ", filter), null, expandTo, cancellationToken).ConfigureAwait(false);
        }

        public Task<IEnumerable<SessionReport>> GetSessionReportsGenericFilterAsync(string filter = default, int? top = default,
            FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default)
        {
            return For<SessionReport>()
                .FilterBy(filter)
                .Top(top)
                .Expand(expandTo)
                .QueryAsync(cancellationToken);
        }

        /// <summary>
        /// Withdraws the report of one enrolment and week, addressed by that key.
        /// </summary>
        public Task<ServiceResponse> WithdrawAsync(WithdrawSessionReport sessionReportDetails, CancellationToken cancellationToken = default)
        {
            if (sessionReportDetails == null)
            {
                throw new ArgumentNullException(nameof(sessionReportDetails));
            }

            var endpoint = $"{EntityUtils.GetEntityDescription<SessionReport>().Endpoint}(enrolmentID='{sessionReportDetails.EnrolmentId}'," +
                           $"sessionReportStartDate='{sessionReportDetails.ReportStartDate.ToString(CCSConstants.ServiceDateFormat, CultureInfo.InvariantCulture)}')";

            return PatchAsync<WithdrawSessionReport, ServiceResponse>(sessionReportDetails, endpoint, cancellationToken);
        }

        /// <summary>
        /// Submits one report; a failed answer still names the report in its result.
        /// </summary>
        public async Task<SessionReportSubmissionResponse> SubmitReportAsync(SessionReport sessionReport, CancellationToken cancellationToken = default)
        {
            if (sessionReport == null)
            {
                throw new ArgumentNullException(nameof(sessionReport));
            }

            var endpoint = EntityUtils.GetEntityDescription<SessionReport>().Endpoint;
            var response = await SendRequestAsync(HttpMethod.Post, endpoint, EntityJsonConvert.Serialize(sessionReport), cancellationToken).ConfigureAwait(false);

            return await response.ToServiceResponseAsync<SessionReportSubmissionResponse>(sessionReport).ConfigureAwait(false);
        }

        /// <summary>
        /// Submits the reports in one batch request; the answers come back in the same order.
        /// </summary>
        public Task<IEnumerable<SessionReportSubmissionResponse>> SubmitReportsAsync(IEnumerable<SessionReport> sessionReports, CancellationToken cancellationToken = default)
        {
            return PostBatchAsync<SessionReport, SessionReportSubmissionResponse>(sessionReports, cancellationToken);
        }
    }
}
