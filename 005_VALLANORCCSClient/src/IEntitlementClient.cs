/*
 * Reads entitlements asynchronously; the filter defaults to null, so callers may omit it.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.Entitlements;

namespace VALLANOR.CCS.Client;

public interface IEntitlementClient
{
    Task<IEnumerable<CcsEntitlement>> GetEntitlementsAsync(EntitlementDataFilter filter = null, CancellationToken cancellationToken = default);
}
