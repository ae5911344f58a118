namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// Base of the entities that an IEntityValidator checks before they are sent to a gateway.
    /// </summary>
    public abstract class GatewayEntityBase
    {
    }
}
