/*
 * Reads event management records, optionally filtered and expanded; every parameter has a default,
 * so a bare call compiles.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.EventManagements;

namespace VALLANOR.CCS.Client;

public interface IEventManagementClient
{
    Task<IEnumerable<EventManagement>> GetEventManagementsAsync(
        EventManagementDataFilter dataFilter = null,
        FluentExpandOptions expandTo = null, CancellationToken cancellationToken = default);
}
