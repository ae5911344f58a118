/*
 * Reads, withdraws and submits session reports, one at a time or in batches.
 */
using System;
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Entities.SessionReports;
using VALLANOR.CCS.Client.Entities.SessionReports.Responses;

namespace VALLANOR.CCS.Client;

public interface ISessionReportsClient
{
    /// <summary>
    /// Filters by enrolment id, report date and a history flag. includeHistory is false unless set,
    /// and every parameter has a default.
    /// </summary>
    Task<IEnumerable<SessionReport>> GetSessionReportsAsync(
        string enrolmentId = default,
        DateTime? reportDate = default,
        bool includeHistory = false,
        FluentExpandOptions expandTo = null,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Takes a raw filter string and a nullable top instead of the typed fields of the method
    /// above.
    /// </summary>
    Task<IEnumerable<SessionReport>> GetSessionReportsGenericFilterAsync(
        string filter = default,
        int? top = default,
        FluentExpandOptions expandTo = null,
        CancellationToken cancellationToken = default);

    Task<ServiceResponse> WithdrawAsync(
        WithdrawSessionReport sessionReportDetails,
        CancellationToken cancellationToken = default);

    Task<SessionReportSubmissionResponse> SubmitReportAsync(
        SessionReport sessionReport,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// The batch form returns a sequence of SessionReportSubmissionResponse instead of a single
    /// response.
    /// </summary>
    Task<IEnumerable<SessionReportSubmissionResponse>> SubmitReportsAsync(
        IEnumerable<SessionReport> sessionReports,
        CancellationToken cancellationToken = default);
}
