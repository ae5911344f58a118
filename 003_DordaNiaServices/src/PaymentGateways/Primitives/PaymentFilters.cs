using System;
using System.Collections.Generic;
using System.Linq;

namespace DordaNia.Services.PaymentGateways.Primitives
{
    public class ListPaymentsFilter
    {
        public string GatewayCustomerId { get; set; }

        /// <summary>
        /// An internal status (see PaymentStatus).
        /// </summary>
        public string PaymentStatus { get; set; }

        public DateTime? StartDate { get; set; }

        public DateTime? EndDate { get; set; }

        public static ListPaymentsFilter Create()
        {
            return new ListPaymentsFilter();
        }

        public ListPaymentsFilter WithDateRange(DateTime startDate, DateTime endDate)
        {
            StartDate = startDate;
            EndDate = endDate;
            return this;
        }
    }

    /// <summary>
    /// Finds one payment by the gateway's id or by the reference code it was requested with.
    /// </summary>
    public class GetPaymentFilter
    {
        public string PaymentId { get; set; }

        public string PaymentReference { get; set; }

        public static GetPaymentFilter FromPaymentId(string paymentId)
        {
            return new GetPaymentFilter { PaymentId = paymentId };
        }

        public static GetPaymentFilter FromPaymentReference(string paymentReference)
        {
            return new GetPaymentFilter { PaymentReference = paymentReference };
        }
    }

    public class RefundRequest
    {
        public string PaymentId { get; set; }

        public string InvoiceId { get; set; }

        public string GatewayCustomerId { get; set; }

        public DateTime PaymentDate { get; set; }

        public IEnumerable<RefundRequestItem> Items { get; set; } = Enumerable.Empty<RefundRequestItem>();

        public double TotalAmount => Items?.Sum(i => i.Amount) ?? 0D;
    }

    public class RefundRequestItem
    {
        public double Amount { get; set; }

        public string Description { get; set; }

        public string ReferenceCode { get; set; }
    }

    public class CancelPaymentRequest
    {
        public string PaymentId { get; set; }

        public string InvoiceId { get; set; }

        public string PaymentReference { get; set; }

        public string GatewayCustomerId { get; set; }

        public DateTime? PaymentDate { get; set; }

        public double PaymentAmount { get; set; }
    }
}
