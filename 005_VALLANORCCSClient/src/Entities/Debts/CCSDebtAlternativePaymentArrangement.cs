/*
 * Maps an alternative payment arrangement for a debt, tied by its description attribute to the
 * v1.0 debt arrangements path. The provider, type, start date and offsetting fields are plain
 * members, while the arrangement id, status, submission date and total carry the ReadOnly
 * behaviour tag.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Debts
{
    /// <summary>
    /// The entity name is AlternativePaymentArrangement and the path is
    /// /rest/ccs/v1.0/debts/arrangements.
    /// </summary>
    [CCSEntityDescription("AlternativePaymentArrangement", Endpoint = "/rest/ccs/v1.0/debts/arrangements")]
    public class CcsDebtAlternativePaymentArrangement : CCSEntityBase
    {
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        [JsonProperty("paymentArrangementType")]
        public string PaymentArrangementType { get; set; }

        /// <summary>
        /// Only the start date goes through DateTimeJsonConverter; DateSubmitted below uses default
        /// DateTime handling.
        /// </summary>
        [JsonProperty("paymentArrangementStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime ArrangementStartDate { get; set; }

        [JsonProperty("evenAmountsPaymentPeriod")]
        public string EvenAmountsPaymentPeriod { get; set; }

        [JsonProperty("offsettingArrangementServiceID")]
        public string OffsettingArrangementServiceId { get; set; }

        /// <summary>
        /// The percentage is a plain int with no converter, so fractional JSON values do not fit
        /// this type.
        /// </summary>
        [JsonProperty("offsettingArrangementPercentage")]
        public int OffsettingArrangementPercentage { get; set; }

        /// <summary>
        /// From here down each property is tagged ReadOnly; these are the values that come back on
        /// the arrangement.
        /// </summary>
        [JsonProperty("alternativePaymentArrangementID")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string AlternativePaymentArrangementId { get; set; }


        [JsonProperty("status")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string Status { get; set; }

        [JsonProperty("dateSubmitted")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime DateSubmitted { get; set; }

        [JsonProperty("totalAmount")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public decimal TotalAmount { get; set; }
    }

}
