/*
 * Contract for a payment gateway covering several operations. These are customer lookup by id or
 * reference, customer upsert, payment requests, payment-method creation, and listing, fetching,
 * refunding and cancelling payments. Each returns a GatewayResult. The gateway also exposes an
 * entity validator, a status-code mapper, supported feature flags, a maximum reference length and
 * a gateway code.
 */
using System.Collections.Generic;
using System.Threading.Tasks;

namespace DordaNia.Services.PaymentGateways
{
    using DordaNia.Services.PaymentGateways.Primitives;

    public interface IPaymentGatewayService
    {
        Task<GatewayResult<CustomerGateway>> GetCustomerByIdAsync(string customerGatewayId);

        Task<GatewayResult<CustomerGateway>> GetCustomerByReferenceAsync(string reference);

        Task<GatewayResult<CustomerGateway>> UpdateOrCreateCustomerAsync(CustomerGateway entity);

        Task<GatewayResult<RequestPaymentResult>> RequestPaymentAsync(PaymentRequest request);

        Task<GatewayResult<CreatePaymentMethodResult>> CreatePaymentMethodAsync(PaymentMethod paymentMethod);

        Task<GatewayResult<IEnumerable<Payment>>> GetPaymentsAsync(ListPaymentsFilter filter);

        /// <summary>
        /// Refund and cancel return the non-generic GatewayResult, which carries no payload.
        /// </summary>
        Task<GatewayResult> RequestRefundAsync(RefundRequest request);

        Task<GatewayResult<Payment>> GetPaymentAsync(GetPaymentFilter filter);

        Task<GatewayResult> CancelPaymentAsync(CancelPaymentRequest request);



        IEntityValidator GetValidator();


        IStatusCodeMapper StatusCodeMapper { get; }



        PaymentConstants.FeatureFlags[] Features { get; }

        int ReferenceCodeMaxLength { get; }

        string GatewayCode { get; }
    }
}
