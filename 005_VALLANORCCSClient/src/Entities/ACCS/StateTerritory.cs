using System;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Entities.Common;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    /// <summary>
    /// Details of the state or territory body tied to an at-risk certificate or determination. It
    /// has no null-ignore setting, so unset strings are written out as null. The two bools are
    /// always written, even when false. DateNoticeGiven is nullable so that it can stay unset when
    /// no notice was sent.
    /// </summary>
    public sealed class StateTerritory
    {
        /// <summary>
        ///Indication that the state territory body has notified CCSA that the child is at risk.
        /// </summary>
        [JsonProperty("isNotifiedByStateTerritory")] public bool IsNotifiedByStateTerritory { get; set; }

        /// <summary>
        ///Indication that the provider is sending a notification to the CCSA that the child is at risk.
        /// </summary>
        [JsonProperty("isNoticeToStateTerritory")] public bool IsNoticeToStateTerritory { get; set; }

        /// <summary>
        ///Indicates the date notice was sent (if applicable).
        /// </summary>
        [JsonProperty("dateNoticeGiven")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? DateNoticeGiven { get; set; }

        /// <summary>
        ///The last name of the person responsible for notifications relating to the child's safety.
        /// </summary>
        [JsonProperty("notifiedByPersonLastName")]
        public string NotifiedByPersonLastName { get; set; }

        /// <summary>
        ///The first name of the person responsible for notifications relating to the child's safety.
        /// </summary>
        [JsonProperty("notifiedByPersonFirstName")]
        public string NotifiedByPersonFirstName { get; set; }

        /// <summary>
        ///Indication of the type of relevant state or territory body.
        ///Has an expected value of "Child safety services, police, or other state/territory authority"
        /// </summary>
        [JsonProperty("bodyType")] public string BodyType { get; set; }

        /// <summary>
        ///The name of the state/territory body information is being requested from.
        /// </summary>
        [JsonProperty("organisationName")] public string OrganisationName { get; set; }

        /// <summary>
        ///Free text details of requirements.
        /// </summary>
        [JsonProperty("text")] public string Text { get; set; }

        /// <summary>
        ///Name or ID of contact of the state territory body.
        /// </summary>
        [JsonProperty("statePersonNameOrID")] public string StatePersonNameOrId { get; set; }

        /// <summary>
        ///Email of contact of the state territory body.
        /// </summary>
        [JsonProperty("statePersonEmail")] public string StatePersonEmail { get; set; }

        /// <summary>
        ///Contact of the state territory body.
        /// </summary>
        [JsonProperty("statePersonContact")] public string StatePersonContact { get; set; }

        /// <summary>
        ///Reference number, e.g. Complaints Reference Number or Crime Intelligence Number.
        /// </summary>
        [JsonProperty("stateReferenceNumber")] public string StateReferenceNumber { get; set; }
    }
}
