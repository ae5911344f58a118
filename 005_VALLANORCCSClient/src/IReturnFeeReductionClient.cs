/*
 * Reads fee reductions by filter, creates one from a CcsReturnFeeReduction, and cancels one by id
 * with a reason.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.ReturnFeeReduction;

namespace VALLANOR.CCS.Client;

public interface IReturnFeeReductionClient
{
    Task<IEnumerable<CcsReturnFeeReduction>> GetFeeReductionsAsync(ReturnFeeReductionDataFilter dataFilter,
        CancellationToken cancellationToken = default);

    Task<ReturnFeeReductionResponse> CreateAsync(CcsReturnFeeReduction returnFeeReduction,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Cancelling sends only the id and a reason string, not the entity, and returns a plain
    /// ServiceResponse.
    /// </summary>
    Task<ServiceResponse> CancelAsync(string returnFeeReductionId,
        string returnFeeReductionCancelReason,
        CancellationToken cancellationToken = default);
}
