/*
 * Provides the entity-agnostic layer. For<T> starts a fluent query, and the two Get methods fetch
 * by query string, one of them by pages. PostAsync and PatchAsync send an entity, and every method
 * requires a CCSEntityBase type.
 */
using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Entities;

namespace VALLANOR.CCS.Client;

public interface IGenericCCSClient
{
    /// <summary>
    /// TResponse must derive from ServiceResponse and have a parameterless constructor, so the
    /// caller chooses the response type.
    /// </summary>
    Task<TResponse> PatchAsync<TEntity, TResponse>(TEntity entity, string endpoint,
        CancellationToken cancellationToken = default) where TEntity : CCSEntityBase where TResponse : ServiceResponse, new();
    IFluentCommand<T> For<T>() where T : CCSEntityBase;
    Task<ServiceResponse> PostAsync<TEntity>(TEntity entity, CancellationToken cancellationToken = default) where TEntity : CCSEntityBase;
    Task<TResponse> PostAsync<TEntity, TResponse>(TEntity entity, CancellationToken cancellationToken = default) where TEntity : CCSEntityBase where TResponse : ServiceResponse, new();
    Task<IEnumerable<T>> GetEntitiesAsync<T>(string queryString = null, CancellationToken cancellationToken = default) where T : CCSEntityBase;
    /// <summary>
    /// Here queryString is declared nullable, and pageSize defaults to 100.
    /// </summary>
    Task<IEnumerable<T>> GetEntitiesPaginatedAsync<T>(string? queryString = null, int pageSize = 100, CancellationToken cancellationToken = default) where T : CCSEntityBase;
}
