using System;

namespace CCSServiceProxy.CCMS.Entities
{
    /// <summary>
    /// The same type is used for both payment and remittance results, so PaymentLineItemId holds
    /// either a payment id or a remittance id.
    /// </summary>
    public class Payment
    {
        /// <summary>
        /// Gets or sets the remittance line item identifier (the Remittance identifier) / Payment line item identifier (for payments request call).
        /// </summary>
        public string PaymentLineItemId { get; set; }

        /// <summary>
        /// Gets or sets the clearing number.
        /// </summary>
        public string ClearingNumber { get; set; }

        /// <summary>
        /// Gets or sets the payee identifier.
        /// </summary>
        public string PayeeId { get; set; }

        /// <summary>
        /// Gets or sets the date paid.
        /// </summary>
        public DateTime DatePaid { get; set; }

        /// <summary>
        /// Gets or sets the financial year.
        /// </summary>
        public string FinancialYear { get; set; }

        /// <summary>
        /// Gets or sets the invoice number.
        /// </summary>
        public string InvoiceNumber { get; set; }

        /// <summary>
        /// Gets or sets the organisation invoice number.
        /// </summary>
        public string OrganisationInvoiceNumber { get; set; }
        /// <summary>
        /// Gets or sets the type of the payment. (“Parent”, “Provider” or “Refund”)
        /// </summary>
        public string PaymentType { get; set; }

        /// <summary>
        /// Gets or sets the remittance description.
        /// </summary>
        public string RemittanceDescription { get; set; }

        /// <summary>
        /// Gets or sets the processing date.
        /// </summary>
        public DateTime ProcessingDate { get; set; }

        /// <summary>
        /// Gets or sets the gst exclusive amount.
        /// </summary>
        public decimal GSTExclusiveAmount { get; set; }

        /// <summary>
        /// Gets or sets the gst inclusive amount.
        /// </summary>
        public decimal GSTInclusiveAmount { get; set; }

        /// <summary>
        /// Gets or sets the payment or refund.
        /// </summary>
        public string PaymentOrRefund { get; set; }
        /// <summary>
        /// Passed through as text, exactly as the server sends it.
        /// </summary>
        public string OffsetIndicator { get; set; }

        /// <summary>
        /// Gets or sets the enrolment identifier.
        /// </summary>
        public string EnrolmentId { get; set; }

        /// <summary>
        /// Gets or sets the IS case number.
        /// </summary>
        public string CaseId { get; set; }

        /// <summary>
        /// Gets or sets the IS case claim number.
        /// </summary>
        public string CaseClaimId { get; set; }
    }
}
