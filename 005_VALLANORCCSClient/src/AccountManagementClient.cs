/*
 * Reads and submits account-management records (providers, services and personnel) through the
 * GenericCCSClient query and post helpers. When no provider or service ID is given, the lookups
 * fall back to the ID in the service configuration and filter on it with an OData-style string. A
 * person can be listed under the provider or under the service. The parameterless personnel list
 * and the by-ID lookup therefore query both scopes in parallel and combine what comes back.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities.AccountManagement.Personnel;
using VALLANOR.CCS.Client.Entities.AccountManagement.Service;
using VALLANOR.CCS.Client.Extensions;
using Microsoft.Extensions.Logging;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using EntityProvider = VALLANOR.CCS.Client.Entities.AccountManagement.Provider.CCSProvider;

namespace VALLANOR.CCS.Client
{
    public class AccountManagementClient : GenericCCSClient, IAccountManagementClient
    {
        public AccountManagementClient(
            HttpClient httpClient,
            ICCSServiceConfigurationAccessor serviceConfigurationAccessor,
            ICCSAuthClient authClient,
            ILoggerFactory loggerFactory) 
            : base(httpClient, serviceConfigurationAccessor, authClient, loggerFactory)
        {
        }

        public async Task<EntityProvider> GetProviderAsync(string providerId = null, FluentExpandOptions expandOptions = null,
            CancellationToken cancellationToken = default)
        {
            // A whitespace-only ID counts as missing. The configuration is fetched only on that
            // path, so passing an explicit ID skips the extra await.
            var id = string.IsNullOrWhiteSpace(providerId) ? (await GetServiceConfigurationAsync(cancellationToken)).ProviderId : providerId;

            // The ID is embedded in single quotes; for example, providerId P1 gives the filter
            // providerID eq 'P1'.
            var resultEntities = await For<EntityProvider>()
                .FilterBy($"providerID eq '{id}'")
                .Expand(expandOptions ?? FluentExpandOptions.Create())
                .QueryAsync(cancellationToken);

            // Only the first match is returned, and the default value comes back when the query
            // finds nothing.
            return resultEntities.FirstOrDefault();
        }

        /// <summary>
        /// No null check is made here; the service goes straight to PostAsync with its type
        /// arguments inferred.
        /// </summary>
        public Task<ServiceResponse> SubmitServiceAsync(CCSServiceUpdate service, CancellationToken cancellationToken = default)
            => PostAsync(service, cancellationToken);

        public async Task<CCSService> GetServiceAsync(string serviceId = null, FluentExpandOptions expandOptions = null, CancellationToken cancellationToken = default)
        {
            var id = string.IsNullOrWhiteSpace(serviceId) ? (await GetServiceConfigurationAsync(cancellationToken)).ServiceId : serviceId;
            
            var resultEntities = await For<CCSService>()
                .FilterBy($"serviceID eq '{id}'")
                .Expand(expandOptions ?? FluentExpandOptions.Create())
                .QueryAsync(cancellationToken);

            return resultEntities.FirstOrDefault();
        }

        public Task<ServiceResponse> SubmitProviderAsync(EntityProvider provider, CancellationToken cancellationToken = default)
            => PostAsync(provider, cancellationToken);

        /// <summary>
        /// Overload that takes an explicit filter. The other two personnel lookups build their
        /// filters and call this one.
        /// </summary>
        public Task<IEnumerable<CCSPersonnel>> GetPersonnelAsync(PersonnelDataFilter dataFilter, FluentExpandOptions expandOptions = default, CancellationToken cancellationToken = default)
            => For<CCSPersonnel>()
                .FilterBy(dataFilter)
                .Expand(expandOptions ?? FluentExpandOptions.Create())
                .QueryAsync(cancellationToken);

        public async Task<IEnumerable<CCSPersonnel>> GetPersonnelAsync(FluentExpandOptions expandOptions = null, CancellationToken cancellationToken = default)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken);

            // The provider-scoped and service-scoped queries run at the same time, and their
            // results are concatenated with the provider list first. No merge step runs here, and
            // a failure in either query faults the whole call.
            var results = await Task.WhenAll(
                GetPersonnelAsync(DataFilter.Create<PersonnelDataFilter>().WithProviderId(serviceConfiguration.ProviderId), expandOptions, cancellationToken),
                GetPersonnelAsync(DataFilter.Create<PersonnelDataFilter>().WithServiceId(serviceConfiguration.ServiceId), expandOptions, cancellationToken));

            return results.SelectMany(t => t);
        }

        public async Task<CCSPersonnel> GetPersonnelByIdAsync(string personnelId, FluentExpandOptions expandOptions = null, CancellationToken cancellationToken = default)
        {
            var serviceConfiguration = await GetServiceConfigurationAsync(cancellationToken);
            // Both filters carry the same person ID; one limits it to the configured service, the
            // other to the configured provider.
            var asServiceProvider = DataFilter.Create<PersonnelDataFilter>().WithServiceId(serviceConfiguration.ServiceId).WithPersonId(personnelId);
            var asLegalEntity = DataFilter.Create<PersonnelDataFilter>().WithProviderId(serviceConfiguration.ProviderId).WithPersonId(personnelId);

            // Each query is wrapped so that a faulted task yields an empty list, and a lookup that
            // fails in one scope can still return the other scope's result. Only faults are
            // absorbed this way; cancellation still ends the call.
            var results = await Task.WhenAll(
                GetPersonnelAsync(asServiceProvider, expandOptions, cancellationToken).ContinueWith(task => task.IsFaulted ? Enumerable.Empty<CCSPersonnel>() : task.Result, cancellationToken),
                GetPersonnelAsync(asLegalEntity, expandOptions, cancellationToken).ContinueWith(task => task.IsFaulted ? Enumerable.Empty<CCSPersonnel>() : task.Result, cancellationToken));

            // Both lists are flattened and passed through MergePersonnel. The first resulting
            // entry is returned, or null when neither query found the person.
            return results.SelectMany(p => p).MergePersonnel().FirstOrDefault();
        }

        /// <summary>
        /// The personnel update is posted unchanged, and the result is read as the
        /// personnel-specific submit response.
        /// </summary>
        public Task<SubmitPersonnelServiceResponse> SubmitPersonnelAsync(CCSPersonnelUpdate personnel, CancellationToken cancellationToken = default) 
            => PostAsync<CCSPersonnelUpdate, SubmitPersonnelServiceResponse>(personnel, cancellationToken);
    }
}
