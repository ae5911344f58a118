/*
 * Reads payments asynchronously; filter and expandOptions both default to null, so either may be
 * omitted.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Payments;

namespace VALLANOR.CCS.Client;

public interface IPaymentsClient
{
    Task<IEnumerable<Payment>> GetPaymentsAsync(
        PaymentsDataFilter filter = null,
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);
}
