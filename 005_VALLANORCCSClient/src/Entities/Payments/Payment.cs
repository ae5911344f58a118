/*
 * Describes one payment from the payments endpoint: clearing document details, bank account fields
 * and a decimal total. Its Items list holds one PaymentItem per line item. Payments sort by
 * clearing document number through the CompareTo override.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.Payments
{
	[CCSEntityDescription("payments", Endpoint = "/rest/ccs/v2.0/payments")]
	public class Payment : CCSEntityBase
	{
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("serviceName")]
        public string ServiceName { get; set; }

        [JsonProperty("clearingDocumentNumber")]
        public string ClearingDocumentNumber { get; set; }

        [JsonProperty("clearingDocumentDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime ClearingDocumentDate { get; set; }

        [JsonProperty("paymentFiscalYear")]
        public string PaymentFiscalYear { get; set; }

        /// <summary>
        /// NumberJsonConverter reads the total into a decimal, which avoids the rounding that a
        /// double would bring.
        /// </summary>
        [JsonProperty("totalAmount"), JsonConverter(typeof(NumberJsonConverter))]
        public decimal TotalAmount { get; set; }

        [JsonProperty("paymentBSB")]
        public string PaymentBSB { get; set; }

        [JsonProperty("paymentAccountNumber")]
        public string PaymentAccountNumber { get; set; }

        [JsonProperty("paymentAccountName")]
        public string PaymentAccountName { get; set; }

        [JsonProperty("clearingReason")]
        public string ClearingReason { get; set; }

        /// <summary>
        /// The list starts out empty, so a payment with no Items key still has a list to enumerate.
        /// </summary>
        [JsonProperty("Items"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<PaymentItem> Items { get; set; } = new List<PaymentItem>();

        /// <summary>
        /// Compares the two clearing document numbers ordinally, one character code at a time. For
        /// example, "A-10" sorts before "A-9" because '1' (0x31) is less than '9' (0x39). If obj is
        /// null or not a Payment, the other number is null. String.Compare then returns 1 when this
        /// number is set, or 0 when both numbers are null.
        /// </summary>
        public override int CompareTo(object obj)
		{
			var cast = obj as Payment;
			return String.Compare(ClearingDocumentNumber, cast?.ClearingDocumentNumber, StringComparison.Ordinal);
		}
	}

    /// <summary>
    /// Each line item ties an amount to an enrolment and a session report start date. It also
    /// carries posting and document references and transaction codes.
    /// </summary>
    public sealed class PaymentItem
    {
        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        [JsonProperty("sessionReportStartDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime SessionReportStartDate { get; set; }

        [JsonProperty("documentNumber")]
        public string DocumentNumber { get; set; }

        [JsonProperty("lineItemNumber")]
        public string LineItemNumber { get; set; }

        [JsonProperty("postingDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime PostingDate { get; set; }

        [JsonProperty("fiscalYearPaymentRequested")]
        public string FiscalYearPaymentRequested { get; set; }

        [JsonProperty("mainTransactionCode")]
        public string MainTransactionCode { get; set; }

        [JsonProperty("subTransactionCode")]
        public string SubTransactionCode { get; set; }

        [JsonProperty("GSTcode")]
        public string GSTcode { get; set; }

        [JsonProperty("amount"), JsonConverter(typeof(NumberJsonConverter))]
        public decimal Amount { get; set; }

        [JsonProperty("subLineItemNumber")]
        public string SubLineItemNumber { get; set; }

        [JsonProperty("status")]
        public string Status { get; set; }
    }
}
