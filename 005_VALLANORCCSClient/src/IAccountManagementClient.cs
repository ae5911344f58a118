/*
 * Reads and submits account data for a service, a provider and personnel. Service and provider
 * lookups take an optional id and FluentExpandOptions. Personnel can be read by filter, by id, or
 * with no filter. Writes send a CCSServiceUpdate, a CCSPersonnelUpdate or a whole CCSProvider.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.AccountManagement.Personnel;
using VALLANOR.CCS.Client.Entities.AccountManagement.Provider;
using VALLANOR.CCS.Client.Entities.AccountManagement.Service;

namespace VALLANOR.CCS.Client;

public interface IAccountManagementClient
{
    Task<CCSService> GetServiceAsync(string serviceId = null,
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);

    Task<CCSProvider> GetProviderAsync(string providerId = null,
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);

    Task<IEnumerable<CCSPersonnel>> GetPersonnelAsync(PersonnelDataFilter dataFilter,
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);

    Task<CCSPersonnel> GetPersonnelByIdAsync(string personnelId,
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);

    /// <summary>
    /// Filterless overload. Its parameters all have defaults and the other overload's filter has
    /// none, so a call with no arguments binds here, while passing a PersonnelDataFilter selects
    /// the other.
    /// </summary>
    Task<IEnumerable<CCSPersonnel>> GetPersonnelAsync(
        FluentExpandOptions expandOptions = null,
        CancellationToken cancellationToken = default);

    Task<SubmitPersonnelServiceResponse> SubmitPersonnelAsync(CCSPersonnelUpdate personnel,
        CancellationToken cancellationToken = default);

    Task<ServiceResponse> SubmitProviderAsync(CCSProvider provider,
        CancellationToken cancellationToken = default);

    Task<ServiceResponse> SubmitServiceAsync(CCSServiceUpdate service,
        CancellationToken cancellationToken = default);
}
