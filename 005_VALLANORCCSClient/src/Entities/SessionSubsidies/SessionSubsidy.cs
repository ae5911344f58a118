/*
 * Maps one weekly session subsidy record: identifiers, processing status and first submission
 * time, the weekly fee, hours and entitlement totals, and the care dates it covers. Decimal values
 * pass through NumberJsonConverter and the report start date through DateTimeJsonConverter. The
 * submission timestamp uses Newtonsoft's default DateTimeOffset handling.
 */
namespace VALLANOR.CCS.Client.Entities.SessionSubsidies
{
    using System;
    using System.Collections.Generic;

    using VALLANOR.CCS.Client.Converters;

    using Newtonsoft.Json;

    /// <summary>
    /// The attribute gives the entity name and the relative REST path;
    /// EntityUtils.GetEntityDescription reads it back by reflection.
    /// </summary>
    [CCSEntityDescription("sessionsubsidy", Endpoint = "/rest/ccs/v1.0/sessionsubsidy")]
    public sealed class SessionSubsidy : CCSEntityBase
    {
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        /// <summary>
        /// Unlike the decimal fields, no custom converter is set here, so Newtonsoft's default
        /// integer handling applies.
        /// </summary>
        [JsonProperty("totalAbsenceDays")]
        public int TotalAbsenceDays { get; set; }

        [JsonProperty("sessionReportStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime SessionReportStartDate { get; set; }

        [JsonProperty("initialSubmittedDateTime")]
        public DateTimeOffset InitialSubmittedDateTime { get; set; }

        [JsonProperty("sessionReportProcessingStatus")]
        public string SessionReportProcessingStatus { get; set; }

        [JsonProperty("weeklyFeeChargedByService")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal WeeklyFeeChargedByService { get; set; }

        [JsonProperty("weeklyHoursInCare")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal WeeklyHoursInCare { get; set; }

        [JsonProperty("weeklyEntitlementAmount")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal WeeklyEntitlementAmount { get; set; }

        [JsonProperty("weeklySubsidisedHours")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal WeeklySubsidisedHours { get; set; }

        [JsonProperty("weeklyPreschoolSubsidisedHours")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal WeeklyPreschoolSubsidisedHours { get; set; }

        /// <summary>
        /// Capitalised JSON key. The list is initialised empty, so it is not null when the payload
        /// lacks the key.
        /// </summary>
        [JsonProperty("SessionOfCares")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SessionCareDate> SessionOfCares { get; set; } = new List<SessionCareDate>();
    }
}
