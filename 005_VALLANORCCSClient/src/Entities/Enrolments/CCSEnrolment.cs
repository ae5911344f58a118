/*
 * Maps enrolment notices to and from JSON for the v3.0 enrolments path named on
 * CcsEnrolmentNotice. A notice carries identifiers, dates, the signing party, the individual and
 * the child, the usual educator's address, and nested sequences of EnrolmentSession and
 * EnrolmentStatus, both read and written through ListResultJsonConverter. JsonPropertyBehaviour
 * tags split the fields into ReadOnly, WriteOnly and FilterOnly groups, and untagged fields carry
 * no such tag. Optional numbers and dates are nullable, so an absent value stays null instead of
 * zero or DateTime.MinValue.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Linq;

namespace VALLANOR.CCS.Client.Entities.Enrolments
{
    /// <summary>
    /// The entity name is enrolments; this type is also the payload that
    /// EnrolmentSubmissionResponse wraps.
    /// </summary>
    [CCSEntityDescription("enrolments", Endpoint = "/rest/ccs/v3.0/enrolments")]
    public class CcsEnrolmentNotice : CCSEntityBase
    {
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        /// <summary>
        /// The occurrence number is nullable and goes through NumberJsonConverter with the extra
        /// true argument. A missing value stays null rather than 0.
        /// </summary>
        [JsonProperty("occurrenceNumber")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public int? OccurrenceNumber { get; set; }

        /// <summary>
        /// IncludeHistory is the only FilterOnly member here. As a plain bool it is false unless
        /// set.
        /// </summary>
        [JsonProperty("includeHistory")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.FilterOnly)]
        public bool IncludeHistory { get; set; }

        /// <summary>
        /// StartDate is a non-nullable WriteOnly date, so an unset value is DateTime.MinValue,
        /// while EndDate below can be left null.
        /// </summary>
        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public DateTime? EndDate { get; set; }

        /// <summary>
        /// Status through EnrolmentEndDate are tagged ReadOnly.
        /// </summary>
        [JsonProperty("status")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string Status { get; set; }

        [JsonProperty("reasonCode")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string ReasonCode { get; set; }

        /// <summary>
        /// The created and updated stamps are DateTimeOffset? with no DateTimeJsonConverter, so
        /// they keep any offset the JSON gives and use default parsing.
        /// </summary>
        [JsonProperty("createdDateTime")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset? CreatedDateTime { get; set; }

        [JsonProperty("lastUpdatedDateTime")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset? LastUpdatedDateTime { get; set; }

        /// <summary>
        /// RecordEffectiveStartDate is non-nullable, so it is DateTime.MinValue if the JSON omits
        /// it; the end date beside it is nullable and stays null.
        /// </summary>
        [JsonProperty("recordEffectiveStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime RecordEffectiveStartDate { get; set; }

        [JsonProperty("recordEffectiveEndDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime? RecordEffectiveEndDate { get; set; }

        [JsonProperty("enrolmentEndDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime? EnrolmentEndDate { get; set; }

        [JsonProperty("noticeType")]
        public string NoticeType { get; set; }

        [JsonProperty("lateSubmissionReason")]
        public string LateSubmissionReason { get; set; }

        [JsonProperty("arrangementType")]
        public string ArrangementType { get; set; }

        /// <summary>
        /// Both arrangement dates are ReadOnly; only the start date is non-nullable.
        /// </summary>
        [JsonProperty("arrangementStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime ArrangementStartDate { get; set; }

        [JsonProperty("arrangementEndDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime? ArrangementEndDate { get; set; }

        [JsonProperty("signingPartyIndividualLastName")]
        public string SigningPartyIndividualLastName { get; set; }

        [JsonProperty("signingPartyIndividualFirstName")]
        public string SigningPartyIndividualFirstName { get; set; }

        [JsonProperty("signingPartyOrganisationName")]
        public string SigningPartyOrganisationName { get; set; }

        [JsonProperty("individualLastName")]
        public string IndividualLastName { get; set; }

        [JsonProperty("individualFirstName")]
        public string IndividualFirstName { get; set; }

        /// <summary>
        /// IndividualDateOfBirth and ChildDateOfBirth are nullable and go through
        /// DateTimeJsonConverter, so either can be left unset.
        /// </summary>
        [JsonProperty("individualDateOfBirth")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? IndividualDateOfBirth { get; set; }

        [JsonProperty("individualCRN")]
        public string IndividualCrn { get; set; }

        [JsonProperty("childLastName")]
        public string ChildLastName { get; set; }

        [JsonProperty("childFirstName")]
        public string ChildFirstName { get; set; }

        [JsonProperty("childDateOfBirth")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? ChildDateOfBirth { get; set; }

        [JsonProperty("childCRN")]
        public string ChildCrn { get; set; }

        /// <summary>
        /// DateOfEvent shares the WriteOnly tag with StartDate and EndDate but, unlike StartDate,
        /// can be null.
        /// </summary>
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public DateTime? DateOfEvent { get; set; }

        /// <summary>
        /// A plain bool, so it is false when not given.
        /// </summary>
        [JsonProperty("isChildInStateCare")]
        public bool IsChildInStateCare { get; set; }

        [JsonProperty("usualEducatorPersonID")]
        public string UsualEducatorPersonId { get; set; }

        [JsonProperty("usualEducatorAddressLine1")]
        public string UsualEducatorAddressLine1 { get; set; }

        [JsonProperty("usualEducatorAddressLine2")]
        public string UsualEducatorAddressLine2 { get; set; }

        [JsonProperty("usualEducatorAddressSuburb")]
        public string UsualEducatorAddressSuburb { get; set; }

        [JsonProperty("usualEducatorAddressState")]
        public string UsualEducatorAddressState { get; set; }

        [JsonProperty("usualEducatorAddressPostCode")]
        public string UsualEducatorAddressPostCode { get; set; }

        [JsonProperty("sessionIndicator")]
        public string SessionIndicator { get; set; }

        [JsonProperty("reasonForPEA")]
        public string ReasonForPEA { get; set; }

        /// <summary>
        /// The weeks-in-cycle count is nullable, and it uses the same NumberJsonConverter form as
        /// OccurrenceNumber.
        /// </summary>
        [JsonProperty("numberOfWeeksCycle")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public int? NumberOfWeeksCycle { get; set; }

        [JsonProperty("isRecordOverwritten")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public bool IsRecordOverwritten { get; set; }

        /// <summary>
        /// Sessions starts as an empty sequence, so a notice read without a Sessions key gives an
        /// empty sequence rather than null. ListResultJsonConverter handles the list when the key
        /// is present.
        /// </summary>
        [JsonProperty("Sessions")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<EnrolmentSession> Sessions { get; set; } = Enumerable.Empty<EnrolmentSession>();

        /// <summary>
        /// Statuses is ReadOnly, starts empty like Sessions, and uses the same list converter.
        /// </summary>
        [JsonProperty("Statuses")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public IEnumerable<EnrolmentStatus> Statuses { get; set; } = Enumerable.Empty<EnrolmentStatus>();
    }

    /// <summary>
    /// One recurring or casual session in an enrolment: its cycle week, type, day, start and end
    /// times, standard amount, casual description and hours, and unit of measure.
    /// </summary>
    public class EnrolmentSession
    {
        /// <summary>
        /// CycleWeekNumber is nullable, so a session without a cycle week keeps null.
        /// </summary>
        [JsonProperty("cycleWeekNumber")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public int? CycleWeekNumber { get; set; }

        [JsonProperty("sessionType")]
        public string SessionType { get; set; }

        [JsonProperty("sessionDay")]
        public string SessionDay { get; set; }

        /// <summary>
        /// StartTime and EndTime go through TimeSpanJsonConverter, unlike the opening times in
        /// OpenCloses.
        /// </summary>
        [JsonProperty("startTime")]
        [JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan StartTime { get; set; }

        [JsonProperty("endTime")]
        [JsonConverter(typeof(TimeSpanJsonConverter))]
        public TimeSpan EndTime { get; set; }

        /// <summary>
        /// StandardAmount and HoursInCasualSession are non-nullable decimals, so an absent value
        /// reads as 0.
        /// </summary>
        [JsonProperty("standardAmount")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal StandardAmount { get; set; }

        [JsonProperty("casualSessionDescription")]
        public string CasualSessionDescription { get; set; }

        [JsonProperty("hoursInCasualSession")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal HoursInCasualSession { get; set; }

        [JsonProperty("sessionUnitOfMeasure")]
        public string SessionUnitOfMeasure { get; set; }
    }

    /// <summary>
    /// One entry in a notice's status history: when it happened, the status code, its text and the
    /// reason.
    /// </summary>
    public class EnrolmentStatus
    {
        /// <summary>
        /// TimeStamp is a non-nullable DateTimeOffset with no converter, so default parsing applies
        /// and a missing value is DateTimeOffset.MinValue.
        /// </summary>
        [JsonProperty("timeStamp")]
        public DateTimeOffset TimeStamp { get; set; }

        [JsonProperty("statusText")]
        public string StatusText { get; set; }

        [JsonProperty("reason")]
        public string Reason { get; set; }

        [JsonProperty("status")]
        public string Status { get; set; }
    }
}
