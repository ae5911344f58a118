namespace DordaNia.Services.PaymentGateways
{
    public static class PaymentConstants
    {
        /// <summary>
        /// Optional operations a gateway offers (IPaymentGatewayService.Features); All stands for
        /// every one.
        /// </summary>
        public enum FeatureFlags
        {
            All,
            ListPayments,
            GetPayment,
            CreditCardPayments,
            CancelPayment,
            PaymentRefunds
        }

        public static class Flags
        {
            /// <summary>
            /// Sends the gateways' calls to their sandbox hosts (training mode).
            /// </summary>
            public static bool UseSandbox { get; set; }
        }
    }
}
