/*
 * Gathers the parts of an OData-style query (expansion names, filter text, a row limit and a
 * paging flag) and turns them into a query string, which it hands to GenericCCSClient to run. Each
 * builder method changes the instance and returns it so calls can chain, and nothing is sent until
 * QueryAsync. FormatQueryString writes $top, $expand and $filter in that fixed order, joined by
 * '&'. With pagination on, $top is left out and the limit becomes the page size instead.
 */
using VALLANOR.CCS.Client.DataFilters;
using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Utils;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;
using System.Threading.Tasks;
using System.Threading;
using VALLANOR.CCS.Client.Extensions;

namespace VALLANOR.CCS.Client
{
    internal class FluentCommand<TEntity> : IFluentCommand<TEntity> where TEntity : CCSEntityBase
    {
        private readonly GenericCCSClient _genericCCSClient;
        private bool _usePagination;
        /// <summary>
        /// Expansion names in the order they were added. Duplicates and blanks may build up here
        /// until FormatQueryString removes them.
        /// </summary>
        private List<string> _expandAssociations = new List<string>();
        /// <summary>
        /// Only one filter is kept; each accepted FilterBy call replaces the earlier one instead of
        /// combining with it.
        /// </summary>
        private string _filterBy;
        private int? _top;

        /// <summary>
        /// Leaves the client unset; the builder methods and FormatQueryString do not use it.
        /// </summary>
        internal FluentCommand()
        {
        }

        public FluentCommand(GenericCCSClient genericCCSClient)
        {
            _genericCCSClient = genericCCSClient;
        }

        public IFluentCommand<TEntity> Expand<TProperty>(Expression<Func<TEntity, TProperty>> expression)
        {
            Expand(ReflectionUtils.GetJsonPropertyNameFromExpression(expression));

            return this;
        }

        public IFluentCommand<TEntity> Expand(string name)
        {
            if (!string.IsNullOrEmpty(name))
            {
                // Names are split on commas and trimmed; for example, ' a, b ' adds 'a' and 'b'.
                _expandAssociations.AddRange(name.Split(',').Select(n => n.Trim()));
            }

            return this;
        }

        public IFluentCommand<TEntity> FilterBy(string filter)
        {
            // A null filter is ignored, so an earlier filter survives. An empty string does
            // replace it, and then no $filter part is written.
            if (filter != null)
            {
                _filterBy = filter;
            }

            return this;
        }

        public IFluentCommand<TEntity> Top(int? top)
        {
            // Passing null clears any earlier limit.
            _top = top;
            return this;
        }

        public IFluentCommand<TEntity> UsePagination(bool usePagination = true)
        {
            _usePagination = usePagination;
            return this;
        }

        private void CheckExpandAssociations()
        {
            // Remove empty and duplicated expand options
            _expandAssociations = _expandAssociations.Distinct().Where(e => !string.IsNullOrWhiteSpace(e)).ToList();
        }

        public string FormatQueryString()
        {
            var comps = new List<string>();

            // $top is written only when pagination is off. With pagination on, _top is used in
            // QueryAsync as the page size.
            if (_top.HasValue && !_usePagination)
            {
                comps.Add($"$top={_top}");
            }

            // Cleans the stored list itself, so later calls see the already de-duplicated list and
            // give the same output.
            CheckExpandAssociations();
            if (_expandAssociations.Any())
            {
                // Example: Top(5), Expand("A, B"), Expand("A") and FilterBy("x eq 1") give
                // $top=5&$expand=A,B&$filter=x eq 1.
                comps.Add($"$expand=" + string.Join(",", _expandAssociations));
            }

            if (!string.IsNullOrEmpty(_filterBy))
            {
                comps.Add($"$filter={_filterBy}");
            }
            
            // Returns an empty string when no part is set.
            return string.Join("&", comps);
        }

        /// <param name="cancellationToken">A token to monitor for cancellation requests.</param>
        /// <returns>A task that completes when the entities are queried.</returns>
        public Task<IEnumerable<TEntity>> QueryAsync(CancellationToken cancellationToken = default)
        {
            var queryString = FormatQueryString();

            if (_usePagination)
            {
                // Uses a page size of 100 when Top was never set or was set to null.
                return _genericCCSClient.GetEntitiesPaginatedAsync<TEntity>(queryString, _top ?? 100, cancellationToken);
            }

            return _genericCCSClient.GetEntitiesAsync<TEntity>(queryString, cancellationToken);
        }

        public IFluentCommand<TEntity> Expand(string[] names)
        {
            // A null or empty array is ignored. Otherwise the names are joined and passed to the
            // string overload, where they are split again and trimmed.
            if (names == null || !names.Any())
            {
                return this;
            }

            return Expand(string.Join(",", names));
        }

        public IFluentCommand<TEntity> FilterBy(DataFilter filter)
        {
            // A null DataFilter becomes a null string, which the string overload ignores.
            return FilterBy(filter?.ToODataFilterString());
        }

        public IFluentCommand<TEntity> Expand(FluentExpandOptions expandOptions)
        {
            // A null expandOptions adds nothing. Entries are split on commas but not trimmed here,
            // and blank ones are dropped later by CheckExpandAssociations.
            _expandAssociations.AddRange(expandOptions?.ToString().Split(',') ?? Array.Empty<string>());

            return this;
        }
    }
}
