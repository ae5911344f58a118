/*
 * Validates any entity derived from GatewayEntityBase and reports the outcome as an
 * EntityValidatorResult.
 */
using System.ComponentModel.DataAnnotations;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    public interface IEntityValidator
    {
        EntityValidatorResult Validate<TEntity>(TEntity entity) where TEntity : GatewayEntityBase;
    }


}
