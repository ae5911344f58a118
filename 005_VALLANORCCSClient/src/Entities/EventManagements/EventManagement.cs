/*
 * Describes one event record read from the versioned events REST endpoint, along with the child
 * lists that come back with it. Three nested element types make up those lists: special
 * conditions, affected services and per-child special absence counts. Every date goes through
 * DateTimeJsonConverter, and every list goes through ListResultJsonConverter.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.EventManagements
{
	[CCSEntityDescription("events", Endpoint = "/rest/ccs/v1.0/events")]
	public class EventManagement : CCSEntityBase
	{
        [JsonProperty("eventID")]
        public string Id { get; set; }

        [JsonProperty("eventType")]
        public string Type { get; set; }

        [JsonProperty("eventDescription")]
        public string Description { get; set; }

        [JsonProperty("eventSubType")]
        public string SubType { get; set; }

        [JsonProperty("eventRecipientType")]
        public string RecipientType { get; set; }

        /// <summary>
        /// DateTime is not nullable, so if eventStartDate is missing from the JSON this stays at
        /// DateTime.MinValue rather than becoming null.
        /// </summary>
        [JsonProperty("eventStartDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("eventEndDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime EndDate { get; set; }

        /// <summary>
        /// Each of the three lists starts out empty. An instance built in code, or read from JSON
        /// that lacks the key, therefore still has a non-null list to enumerate or add to.
        /// </summary>
        [JsonProperty("SpecialConditions"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<EventManagementSpecialCondition> SpecialConditions { get; set; } = new List<EventManagementSpecialCondition>();

        [JsonProperty("Services"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<EventManagementService> Services { get; set; } = new List<EventManagementService>();

        [JsonProperty("SpecialAbsences"), JsonConverter(typeof(ListResultJsonConverter))]
        public IList<EventManagementSpecialAbsence> SpecialAbsences { get; set; } = new List<EventManagementSpecialAbsence>();
	}

    public class EventManagementSpecialCondition
    {
        [JsonProperty("conditionType")]
        public string Type { get; set; }

        [JsonProperty("conditionValue")]
        public string Value { get; set; }

        /// <summary>
        /// The condition has its own date window, which is separate from the event's StartDate and
        /// EndDate.
        /// </summary>
        [JsonProperty("conditionStartDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("conditionEndDate"), JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime EndDate { get; set; }
    }

    public class EventManagementService
    {
        [JsonProperty("serviceID")]
        public string Id { get; set; }

        [JsonProperty("serviceName")]
        public string Name { get; set; }
    }

    /// <summary>
    /// Each special absence row identifies a child by name and by the childCRN string and carries
    /// the enrolment it belongs to.
    /// </summary>
    public class EventManagementSpecialAbsence
    {
        [JsonProperty("childCRN")]
        public string ChildCrn { get; set; }

        [JsonProperty("childFirstName")]
        public string ChildFirstName { get; set; }

        [JsonProperty("childLastName")]
        public string ChildLastName { get; set; }

        [JsonProperty("childMiddleName")]
        public string ChildMiddleName { get; set; }

        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        /// <summary>
        /// These two counts are plain ints with no converter, so a missing key leaves them at 0.
        /// </summary>
        [JsonProperty("specialAbsencesConsumed")]
        public int AbsencesConsumed { get; set; }

        [JsonProperty("specialAbsencesAvailable")]
        public int AbsencesAvailable { get; set; }
    }
}
