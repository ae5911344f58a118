/*
 * Maps one entitlement record from the v2.0 entitlements path: service and enrolment ids, CCS and
 * withholding percentages, hours per fortnight, absence counts, the entitlement date and two
 * flags. Only the date and the preschool exemption flag use custom converters; every other member
 * uses Newtonsoft's default handling.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.Entitlements
{
    /// <summary>
    /// The entity name is entitlements and the path is /rest/ccs/v2.0/entitlements.
    /// </summary>
    [CCSEntityDescription("entitlements", Endpoint = "/rest/ccs/v2.0/entitlements")]
    public class CcsEntitlement : CCSEntityBase
    {
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        /// <summary>
        /// The percentages are plain decimals with no NumberJsonConverter, so the JSON must hold
        /// values that default decimal parsing accepts.
        /// </summary>
        [JsonProperty("CCSPercentage")]
        public decimal CcsPercentage { get; set; }

        /// <summary>
        /// The hours fields are ints, so fractional hours in the JSON do not fit these types.
        /// </summary>
        [JsonProperty("CCSTotalHoursPerFortnight")]
        public int CcsTotalHoursPerFortnight { get; set; }

        [JsonProperty("apportionedHoursPerFortnight")]
        public int ApportionedHoursPerFortnight { get; set; }

        [JsonProperty("ACCSHourlyRateCapIncreasePercentage")]
        public decimal AccsHourlyRateCapIncreasePercentage { get; set; }

        /// <summary>
        /// AnnualCapReached uses default boolean parsing, unlike PreschoolExemption, which goes
        /// through BooleanJsonConverter.
        /// </summary>
        [JsonProperty("annualCapReached")]
        public bool AnnualCapReached { get; set; }

        [JsonProperty("absenceCount")]
        public int AbsenceCount { get; set; }

        [JsonProperty("CCSWithholdingPercentage")]
        public decimal CcsWithholdingPercentage { get; set; }

        /// <summary>
        /// DateOfEntitlement is non-nullable, so it is DateTime.MinValue if the JSON omits it.
        /// </summary>
        [JsonProperty("dateOfEntitlement")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEntitlement { get; set; }

        [JsonProperty("preschoolExemption")]
        [JsonConverter(typeof(BooleanJsonConverter))]
        public bool PreschoolExemption { get; set; }

        /// <summary>
        /// PaidAbsences, UnpaidAbsences and AbsencesAvailableNoEvidence are separate int counts
        /// beside AbsenceCount above; nothing here computes one from another.
        /// </summary>
        [JsonProperty("paidAbsences")]
        public int PaidAbsences { get; set; }

        [JsonProperty("unpaidAbsences")]
        public int UnpaidAbsences { get; set; }

        [JsonProperty("absencesAvailableNoEvidence")]
        public int AbsencesAvailableNoEvidence { get; set; }
    }
}
