/*
 * Maps one debt record from the v1.0 debts path: provider and service identity, issue and due
 * dates, status, reason, legislation reference, and three amounts. The amounts go through
 * NumberJsonConverter, while the dates use Newtonsoft's default DateTime handling.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Debts
{
    [CCSEntityDescription("debt", Endpoint = "/rest/ccs/v1.0/debts")]
    public class CcsDebt : CCSEntityBase
    {
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        [JsonProperty("providerName")]
        public string ProviderName { get; set; }

        /// <summary>
        /// The debt's own identifier, sent under the uppercase key ID.
        /// </summary>
        [JsonProperty("ID")]
        public string Id { get; set; }

        /// <summary>
        /// IssuedDate and DueDate have no DateTimeJsonConverter, unlike the date fields on the
        /// arrangement and enrolment entities, so their JSON must suit the default parser.
        /// </summary>
        [JsonProperty("issuedDate")]
        public DateTime IssuedDate { get; set; }

        [JsonProperty("dueDate")]
        public DateTime DueDate { get; set; }

        [JsonProperty("status")]
        public string Status { get; set; }

        /// <summary>
        /// The amounts use NumberJsonConverter without the extra true argument that FeeAgeGroup and
        /// EnrolmentSession pass.
        /// </summary>
        [JsonProperty("originalAmount")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal OriginalAmount { get; set; }

        [JsonProperty("outstandingBalance")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal OutstandingBalance { get; set; }

        [JsonProperty("reason")]
        public string Reason { get; set; }

        [JsonProperty("legislationReferenceForTheDebt")]
        public string LegislationForTheDebt { get; set; }

        /// <summary>
        /// The property name InterestCharged maps to the JSON key totalInterestCharged.
        /// </summary>
        [JsonProperty("totalInterestCharged")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal InterestCharged { get; set; }

        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("serviceName")]
        public string ServiceName { get; set; }
    }
}
