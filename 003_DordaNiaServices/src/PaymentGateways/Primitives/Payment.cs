using System;
using System.Collections.Generic;
using System.Linq;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    /// <summary>
    /// A payment as the gateway reports it. Status is the internal status (see PaymentStatus),
    /// GatewayStatus the gateway's own code.
    /// </summary>
    public class Payment
    {
        public string Id { get; set; }

        public string InvoiceId { get; set; }

        public string DocumentNumber { get; set; }

        public string ReferenceCode { get; set; }

        public string GatewayCustomerId { get; set; }

        public string PaymentMethod { get; set; }

        public DateTime? Date { get; set; }

        public DateTime? SettlementDate { get; set; }

        public string Status { get; set; }

        public string GatewayStatus { get; set; }

        public string FailedPaymentCode { get; set; }

        public string FailedPaymentReason { get; set; }

        public List<PaymentItem> Items { get; set; } = new List<PaymentItem>();

        public List<PaymentTransactionFee> Fees { get; set; } = new List<PaymentTransactionFee>();

        /// <summary>
        /// The gateway's whole answer, for fields not mapped above.
        /// </summary>
        public IDictionary<string, object> AdditionalData { get; set; } = new Dictionary<string, object>();

        public decimal TotalAmount => Items?.Sum(i => i.Amount) ?? 0M;

        public decimal TotalFee => Fees?.Sum(f => f.Amount) ?? 0M;
    }

    public class PaymentItem
    {
        public decimal Amount { get; set; }

        public string Description { get; set; }

        public string ReferenceCode { get; set; }
    }

    public class PaymentTransactionFee
    {
        public decimal Amount { get; set; }

        public string Description { get; set; }

        public string GatewayType { get; set; }
    }
}
