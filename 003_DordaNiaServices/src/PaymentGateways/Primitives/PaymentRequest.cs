using System;
using System.Collections.Generic;
using System.Linq;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// A request to debit one customer for a set of items (one per child).
    /// </summary>
    public class PaymentRequest
    {
        private readonly List<PaymentRequestItem> _items = new List<PaymentRequestItem>();

        public string CustomerId { get; set; }

        public string GatewayCustomerId { get; set; }

        public string ReferenceCode { get; set; }

        public string TransactionId { get; set; }

        /// <summary>
        /// The customer's payment method token, when the gateway keeps one.
        /// </summary>
        public string PaymentMethod { get; set; }

        /// <summary>
        /// "bank" or "credit-card".
        /// </summary>
        public string PaymentMethodType { get; set; }

        public IEnumerable<PaymentRequestItem> Items => _items;

        public double TotalAmount => _items.Sum(i => i.Amount);

        public void AddItem(PaymentRequestItem item)
        {
            _items.Add(item);
        }

        /// <summary>
        /// A new reference that names the customer it debits, "f=" and the start of CustomerId (the
        /// family) up to a "#", as the program's payment restore reads it; then the date and the
        /// transaction id (a new id when none is set): 49 characters, which the program's 50 keep,
        /// cut to the gateway's maximum length.
        /// </summary>
        public string GenerateReferenceCode(int maxLength)
        {
            var id = (TransactionId ?? Guid.NewGuid().ToString()).Replace("-", string.Empty);
            return $"f={(CustomerId ?? string.Empty).TakeFirst(8)}#{DateTime.Today:yyMMdd}{id}".TakeFirst(maxLength);
        }
    }

    public class PaymentRequestItem
    {
        public double Amount { get; set; }

        public string Description { get; set; }

        /// <summary>
        /// The child the amount is for.
        /// </summary>
        public string ReferenceCode { get; set; }
    }

    public class RequestPaymentResult
    {
        public string Id { get; set; }

        public string InvoiceId { get; set; }

        public string GatewayCustomerId { get; set; }

        public string ReferenceCode { get; set; }

        /// <summary>
        /// A second gateway id, such as the batch that carries the payment.
        /// </summary>
        public string AdditionalReference { get; set; }

        public double TotalAmount { get; set; }

        public string Status { get; set; }

        public string GatewayStatus { get; set; }

        public string PaymentMethod { get; set; }

        public string PaymentMethodType { get; set; }
    }
}
