using System;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// The account a customer pays from. CurrentPaymentMethodToken is the method it replaces, if
    /// any.
    /// </summary>
    public abstract class PaymentMethod
    {
        public string GatewayCustomerId { get; set; }

        public string CurrentPaymentMethodToken { get; set; }

        public string AccountName { get; set; }

        public string AccountNumber { get; set; }

        public bool IsTermAndConditionAgreed { get; set; }

        public abstract bool IsCreditCard { get; }
    }

    public class CreditCardPaymentMethod : PaymentMethod
    {
        public DateTime ExpiryDate { get; set; }

        public override bool IsCreditCard => true;
    }

    public class BankPaymentMethod : PaymentMethod
    {
        /// <summary>
        /// The BSB.
        /// </summary>
        public string BankNumber { get; set; }

        public override bool IsCreditCard => false;
    }

    public class CreatePaymentMethodResult
    {
        /// <summary>
        /// Stands for "no new payment method"; compared by reference. Not to be changed.
        /// </summary>
        public static readonly CreatePaymentMethodResult Empty = new CreatePaymentMethodResult();

        public string GatewayCustomerId { get; set; }

        public string PaymentToken { get; set; }

        /// <summary>
        /// "bank" or "credit-card".
        /// </summary>
        public string PaymentType { get; set; }
    }
}
