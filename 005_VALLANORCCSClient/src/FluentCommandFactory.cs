/*
 * Gives code outside the assembly a command bound to a given client, typed only as the public
 * IFluentCommand interface, because FluentCommand itself is internal.
 */
using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Entities.AccountManagement.Personnel;
using VALLANOR.CCS.Client.Entities.ACCS;
using VALLANOR.CCS.Client.Entities.Debts;
using VALLANOR.CCS.Client.Entities.Enrolments;
using VALLANOR.CCS.Client.Entities.Entitlements;
using VALLANOR.CCS.Client.Entities.EventManagements;
using VALLANOR.CCS.Client.Entities.Payments;

namespace VALLANOR.CCS.Client
{
    public static class FluentCommandFactory
    {
        /// <summary>
        /// Each call returns a new command, so builder state is never shared between queries.
        /// </summary>
        public static IFluentCommand<TEntity> CreateInstance<TEntity>(GenericCCSClient genericCCSClient) where TEntity : CCSEntityBase
        {
            return new FluentCommand<TEntity>(genericCCSClient);
        }
    }
}
