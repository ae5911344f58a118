/*
 * Translates status strings, within a named scope, to and from a gateway's own values.
 */
namespace DordaNia.Services.PaymentGateways.Primitives
{
    public interface IStatusCodeMapper
    {
        string ToGatewayStatus(string scope, string status);

        string FromGatewayStatus(string scope, string status);
    }
}
