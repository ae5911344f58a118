/*
 * Describes one approval condition on a service: a code and date range, reason fields, the
 * condition text and several numeric limits (places, educators per coordinator, educator count,
 * home visits), plus nested personnel and required-record lists read through
 * ListResultJsonConverter. CCSService exposes these as its ReadOnly ApprovalConditions collection.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    /// <summary>
    /// Drops only null members; the int and DateTime fields are value types and are always written,
    /// so an unset PlaceLimitToApply goes out as 0.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class ServiceApprovalConditions
    {
        [JsonProperty("code")]
        public string Code { get; set; }

        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime EndDate { get; set; }

        [JsonProperty("notificationTimeframe")]
        public int NotificationTimeframe { get; set; }

        [JsonProperty("conditionReason")]
        public string ConditionReason { get; set; }

        [JsonProperty("conditionReasonText")]
        public string ConditionReasonText { get; set; }

        [JsonProperty("conditionToApply")]
        public string ConditionToApply { get; set; }

        [JsonProperty("placeLimitToApply")]
        public int PlaceLimitToApply { get; set; }

        [JsonProperty("numberOfEducatorsPer1Coordinator")]
        public int NumberOfEducatorsPerCoordinator { get; set; }

        [JsonProperty("educatorLimit")]
        public int EducatorLimit { get; set; }

        [JsonProperty("regions")]
        public string Regions { get; set; }

        [JsonProperty("numberOfHomeVisit")]
        public int NumberOfHomeVisit { get; set; }

        /// <summary>
        /// The property name reads NumberOf while the key reads numberOr; the JsonProperty key is
        /// what appears in the JSON.
        /// </summary>
        [JsonProperty("numberOrPercentageHomeVisitType")]
        public string NumberOfPercentageHomeVisitType { get; set; }

        [JsonProperty("numberOrPercentageHomeVisit")]
        public string NumberOrPercentageHomeVisit { get; set; }

        [JsonProperty("frequencyOfVisit")]
        public string FrequencyOfVisit { get; set; }

        /// <summary>
        /// No default value, so unlike the collections on CCSService these lists are null when
        /// never assigned and are then omitted.
        /// </summary>
        [JsonProperty("Personnels")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ApprovalConditionPersonnel> Personnels { get; set; }

        [JsonProperty("RecordsToBeProvided")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ApprovalConditionRecord> RecordsToBeProvided { get; set; }
        
    }
}
