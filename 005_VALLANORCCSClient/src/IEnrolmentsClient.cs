/*
 * Reads enrolment notices and submits a single notice, returning an EnrolmentSubmissionResponse.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Common.Responses;
using VALLANOR.CCS.Client.Entities.Enrolments;
using VALLANOR.CCS.Client.Entities.Enrolments.Responses;

namespace VALLANOR.CCS.Client;

public interface IEnrolmentsClient
{
     /// <summary>
     /// All four parameters are optional, so a bare call is valid; top is a nullable int, the same
     /// type IFluentCommand.Top accepts.
     /// </summary>
     Task<IEnumerable<CcsEnrolmentNotice>> GetEnrolmentsAsync(EnrolmentDataFilter filter = null, FluentExpandOptions expandTo = null, int? top = null, CancellationToken cancellationToken = default);
     Task<EnrolmentSubmissionResponse> SubmitEnrolmentAsync(CcsEnrolmentNotice ccsEnrolmentNotice, CancellationToken cancellationToken = default);
}
