/*
 * Describes one day of care as a JSON-mapped data class: its date, start and end times, hours in
 * the session, amounts charged, an absence flag and the subsidy entitlements for that day. Each
 * value is read and written through a named converter from the client's Converters namespace.
 */
namespace VALLANOR.CCS.Client.Entities.SessionSubsidies
{
    using System;
    using System.Collections.Generic;

    using VALLANOR.CCS.Client.Converters;

    using Newtonsoft.Json;


    public sealed class SessionCareDate
    {
        /// <summary>
        /// The calendar date goes through DateTimeJsonConverter and the two times of day go through
        /// TimeSpanJsonConverter, so the day and the clock times are carried separately.
        /// </summary>
        [JsonProperty("date")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime Date { get; set; }

        [JsonProperty("startTime")]
        [JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan StartTime { get; set; }

        [JsonProperty("endTime")]
        [JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan EndTime { get; set; }

        [JsonProperty("totalHoursInSession")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal TotalHoursInSession { get; set; }

        [JsonProperty("sessionAmountCharged")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal SessionAmountCharged { get; set; }

        [JsonProperty("hourlyAmountCharged")]
        [JsonConverter(typeof(NumberJsonConverter))]
        public decimal HourlyAmountCharged { get; set; }

        [JsonProperty("absenceIndicator")]
        [JsonConverter(typeof(BooleanJsonConverter))]
        public bool AbsenceIndicator { get; set; }

        /// <summary>
        /// This JSON key is capitalised, unlike the other keys. The list starts empty, so an object
        /// read from a payload without this key has an empty list, not null.
        /// </summary>
        [JsonProperty("Entitlements")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SubsidyEntitlement> Entitlements { get; set; } = new List<SubsidyEntitlement>();
    }
}
