/*
 * Describes one care date inside a session report: the time window, the fee, pre-school and
 * transport flags, educator and address fields, absence details, and lists of other subsidies and
 * attendance times. Null members are left out when writing, so unset strings and a null
 * IsPreSchoolProgram never show up in the JSON.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class SessionReportCareDate
    {
        [JsonProperty("date"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime Date { get; set; }

        /// <summary>
        /// TimeSpanJsonConverter maps the start and end times to TimeSpans.
        /// </summary>
        [JsonProperty("startTime"), JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan StartTime { get; set; }

        [JsonProperty("endTime"), JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan EndTime { get; set; }

        [JsonProperty("sessionFeeDescription")]
        public string SessionFeeDescription { get; set; }

        /// <summary>
        /// Passes true to NumberJsonConverter's constructor, the same as
        /// OtherSubsidy.AmountCharged.
        /// </summary>
        [JsonProperty("amountCharged"), JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal AmountCharged { get; set; }

        [JsonProperty("sessionUnitOfMeasure")]
        public string SessionUnitOfMeasure { get; set; }

        [JsonProperty("isOtherSubsidyApplied")]
        public bool IsOtherSubsidyApplied { get; set; }

        /// <summary>
        /// This is the only nullable bool here, and BooleanJsonConverter reads it. When it is null,
        /// ItemNullValueHandling.Ignore drops it from the output, while the non-nullable bools are
        /// always written.
        /// </summary>
        [JsonProperty("isPreSchoolProgram"), JsonConverter(typeof(BooleanJsonConverter))]
        public bool? IsPreSchoolProgram { get; set; }

        [JsonProperty("educatorPersonID")]
        public string EducatorPersonId { get; set; }

        /// <summary>
        /// The address lines, suburb, state and postcode are separate strings, and each one is
        /// omitted when null.
        /// </summary>
        [JsonProperty("addressStreetLine1")]
        public string AddressStreetLine1 { get; set; }

        [JsonProperty("addressStreetLine2")]
        public string AddressStreetLine2 { get; set; }

        [JsonProperty("addressSuburb")]
        public string AddressSuburb { get; set; }

        [JsonProperty("addressState")]
        public string AddressState { get; set; }

        [JsonProperty("addressPostcode")]
        public string AddressPostcode { get; set; }

        [JsonProperty("transportOnlySession")]
        public bool TransportOnlySession { get; set; }

        /// <summary>
        /// IsChildAbsent, AbsenceReason and AbsenceDocumentHeld are independent members; nothing
        /// here makes one require another.
        /// </summary>
        [JsonProperty("isChildAbsent")]
        public bool IsChildAbsent { get; set; }

        [JsonProperty("absenceReason")]
        public string AbsenceReason { get; set; }

        [JsonProperty("absenceDocumentHeld")]
        public bool AbsenceDocumentHeld { get; set; }

        /// <summary>
        /// Both lists start out empty and are read through ListResultJsonConverter.
        /// </summary>
        [JsonProperty("OtherSubsidies"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<OtherSubsidy> OtherSubsidies { get; set; } = new List<OtherSubsidy>();

        [JsonProperty("Attendances"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<AttendanceTime> Attendances { get; set; } = new List<AttendanceTime>();
    }
}
