/*
 * Describes a session report on the sessionreports endpoint: the enrolment and week, fee reduction
 * figures, change and late-change reasons, and flags. Statuses, change reasons and the care
 * sessions come back with it as lists. Behaviour tags split the members: the fee reduction
 * figures, end date, timestamps, lock flag, statuses and change reasons are ReadOnly, and Action
 * is WriteOnly.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    [CCSEntityDescription("sessionreports", Endpoint = "/rest/ccs/v2.0/sessionreports")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class SessionReport : CCSEntityBase
    {
        /// <summary>
        /// A decimal cannot be null, so this figure is written even when it was never set, and it
        /// is then 0.
        /// </summary>
        [JsonProperty("feeReductionAmount"), JsonConverter(typeof(NumberJsonConverter)), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public decimal FeeReductionAmount { get; set; }

        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        [JsonProperty("feeReductionWithdrawalAmount"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly), JsonConverter(typeof(NumberJsonConverter))]
        public decimal FeeReductionWithdrawalAmount { get; set; }

        [JsonProperty("isFeeReductionAmountReduced"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public bool IsFeeReductionAmountReduced { get; set; }

        [JsonProperty("sessionReportStartDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime SessionReportStartDate { get; set; }

        [JsonProperty("sessionReportEndDate"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime SessionReportEndDate { get; set; }

        /// <summary>
        /// Action is the only member of this class tagged WriteOnly.
        /// </summary>
        [JsonProperty("action"), JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public string Action { get; set; }
        
        /// <summary>
        /// Each of these three reason strings is left out of the output while it is null.
        /// </summary>
        [JsonProperty("reasonForChange")]
        public string ReasonForChange { get; set; }

        [JsonProperty("reasonForLateChange")]
        public string ReasonForLateChange { get; set; }
        
        [JsonProperty("reasonForNoChange")]
        public string ReasonForNoChange { get; set; }

        [JsonProperty("isNoCareProvided")]
        public bool IsNoCareProvided { get; set; }

        [JsonProperty("includeHistory")]
        public bool IncludeHistory { get; set; }

        [JsonProperty("updatedDateTime"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset UpdatedDateTime { get; set; }

        [JsonProperty("initialSubmittedDateTime"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset InitialSubmittedDateTime { get; set; }

        /// <summary>
        /// This is the only nullable date on the report. A null value is omitted on output instead
        /// of being written as DateTime.MinValue.
        /// </summary>
        [JsonProperty("responseDueDate204C"), JsonConverter(typeof(DateTimeJsonConverter)), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime? ResponseDueDate204C { get; set; }

        /// <summary>
        /// The lock flag is a string here, not a bool, so its value is passed through without being
        /// interpreted.
        /// </summary>
        [JsonProperty("isSessionReportLocked"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string IsSessionReportLocked { get; set; }
        
        [JsonProperty("Statuses"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SessionReportStatus> Statuses { get; set; } = new List<SessionReportStatus>();

        [JsonProperty("ChangeReasons"), JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SessionReportChangeReason> ChangeReasons { get; set; } = new List<SessionReportChangeReason>();

        /// <summary>
        /// Unlike Statuses and ChangeReasons, this list carries no ReadOnly tag. It starts out
        /// empty, so a report with no care dates still holds a list.
        /// </summary>
        [JsonProperty("SessionOfCares"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SessionReportCareDate> SessionOfCares { get; set; } = new List<SessionReportCareDate>();
    }
}
