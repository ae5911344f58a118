/*
 * Builds a query for one CCSEntityBase type. Each Expand, Top, FilterBy and UsePagination call
 * returns an IFluentCommand<TEntity>, so calls chain. QueryAsync runs the assembled query and
 * FormatQueryString renders it as text.
 */
using System;
using System.Collections.Generic;
using System.Linq.Expressions;
using System.Threading;
using System.Threading.Tasks;
using VALLANOR.CCS.Client.Entities;

namespace VALLANOR.CCS.Client;

public interface IFluentCommand<TEntity> where TEntity : CCSEntityBase
{
    IFluentCommand<TEntity> Expand<TProperty>(Expression<Func<TEntity, TProperty>> expression);
    IFluentCommand<TEntity> Expand(string name);
    IFluentCommand<TEntity> Expand(FluentExpandOptions expandOptions);
    IFluentCommand<TEntity> Expand(string[] names);
    IFluentCommand<TEntity> Top(int? top);
    IFluentCommand<TEntity> FilterBy(string filter);
    IFluentCommand<TEntity> FilterBy(DataFilter filter);
    IFluentCommand<TEntity> UsePagination(bool usePagination = true);
    Task<IEnumerable<TEntity>> QueryAsync(CancellationToken cancellationToken = default);
    string FormatQueryString();
}
