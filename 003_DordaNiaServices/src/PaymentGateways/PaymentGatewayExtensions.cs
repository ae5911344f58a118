// <summary>
// The payment gateway extensions.
// </summary>
namespace DordaNia.Services.PaymentGateways
{
    using System;
    using System.Linq;

    /// <summary>
    /// The payment gateway extensions.
    /// </summary>
    public static class PaymentGatewayExtensions
    {
        #region Methods

        /// <summary>
        /// The has feature.
        /// </summary>
        /// <param name="flag">
        /// The flag.
        /// </param>
        /// <returns>
        /// The <see cref="bool"/>.
        /// </returns>
        public static bool HasFeature(this IPaymentGatewayService gateway, PaymentConstants.FeatureFlags flag)
        {
            // A null gateway, or null Features, counts as supporting nothing.
            PaymentConstants.FeatureFlags[] flags = gateway?.Features ?? Array.Empty<PaymentConstants.FeatureFlags>();
            // The All entry grants every flag. Use HasFeatureSpecific to ignore it.
            return flags.Contains(flag) || flags.Contains(PaymentConstants.FeatureFlags.All);
        }

        /// <summary>
        /// The has feature specific.
        /// </summary>
        /// <param name="flag">
        /// The flag.
        /// </param>
        /// <returns>
        /// The <see cref="bool"/>.
        /// </returns>
        public static bool HasFeatureSpecific(this IPaymentGatewayService gateway, PaymentConstants.FeatureFlags flag)
        {
            // Unlike HasFeature, a gateway listing only All does not match here unless flag is All
            // itself.
            PaymentConstants.FeatureFlags[] flags = gateway?.Features ?? Array.Empty<PaymentConstants.FeatureFlags>();
            return flags.Contains(flag);
        }

        /// <summary>
        /// The is eziDebit.
        /// </summary>
        /// <returns>
        /// The <see cref="bool"/>.
        /// </returns>
        public static bool IsEziDebit(this IPaymentGatewayService gateway)
        {
            // The comparison is exact and case sensitive. A null gateway gives false.
            return gateway?.GatewayCode == "ezidebit";
        }

        /// <summary>
        /// The is EzyPay.
        /// </summary>
        /// <returns>
        /// The <see cref="bool"/>.
        /// </returns>
        public static bool IsEzyPay(this IPaymentGatewayService gateway)
        {
            return gateway?.GatewayCode == "ezypay";
        }

        /// <summary>
        /// The is Childcare EasyPay.
        /// </summary>
        /// <returns>
        /// The <see cref="bool"/>.
        /// </returns>
        public static bool IsChildcareEasyPay(this IPaymentGatewayService gateway)
        {
            return gateway?.GatewayCode == "childcare-easypay";
        }

        #endregion
    }
}
