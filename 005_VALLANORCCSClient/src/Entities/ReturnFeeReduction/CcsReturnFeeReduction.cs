/*
 * Describes a return fee reduction record on its endpoint. It holds the enrolment, the session
 * report week, the total weekly fee reduction and how much of it was passed on or not passed on,
 * with a reason. The service and record ids carry the ReadOnly behaviour tag.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ReturnFeeReduction
{
    [CCSEntityDescription("returnfeereductions", Endpoint = "/rest/ccs/v1.0/returnfeereductions")]
    public class CcsReturnFeeReduction : CCSEntityBase
    {
        /// <summary>
        /// JsonPropertyBehaviours.ReadOnly tags this member and ReturnFeeReductionId; the other
        /// members carry no behaviour tag.
        /// </summary>
        [JsonProperty("serviceID"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string ServiceId { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        [JsonProperty("sessionReportStartDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime SessionReportStartDate { get; set; }

        [JsonProperty("returnFeeReductionID"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string ReturnFeeReductionId { get; set; }

        /// <summary>
        /// All three amounts pass true to NumberJsonConverter's constructor, unlike the
        /// NumberJsonConverter uses in Payment.
        /// </summary>
        [JsonProperty("totalFeeReductionAmountForWeek"), JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal TotalFeeReductionAmount { get; set; }

        [JsonProperty("amountPassedOnToIndividual"), JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal AmountPassedOn { get; set; }

        [JsonProperty("amountNotPassedOnToIndividual"), JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal AmountNotPassedOn { get; set; }

        [JsonProperty("returnFeeReductionReason")]
        public string Reason { get; set; }
    }
}
