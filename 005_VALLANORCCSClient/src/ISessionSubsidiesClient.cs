/*
 * Reads session subsidies for an enrolment from a report start date, with optional expand options.
 */
using System;
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Entities.SessionSubsidies;

namespace VALLANOR.CCS.Client;

public interface ISessionSubsidiesClient
{
    Task<IEnumerable<SessionSubsidy>> GetSessionSubsidiesAsync(string enrolmentId, DateTime reportStartDate,
        FluentExpandOptions expandTo = null,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Adds a required reportEndDate to the start date; otherwise it matches the overload above.
    /// </summary>
    Task<IEnumerable<SessionSubsidy>> GetSessionSubsidiesAsync(string enrolmentId, DateTime reportStartDate,
        DateTime reportEndDate, FluentExpandOptions expandTo = null,
        CancellationToken cancellationToken = default);
}
