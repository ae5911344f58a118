/*
 * Holds a service's fee details as of DateOfEvent: an optional fee link and per-session fee
 * breakdowns, each SessionFees listing FeeAgeGroup entries.
 */
using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    public sealed class Fees
    {
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        /// <summary>
        /// With NullValueHandling.Ignore, a null FeeUrl or SessionFees is left out when
        /// serialising, and a JSON null is skipped when reading, so the property keeps its current
        /// value.
        /// </summary>
        [JsonProperty("feeURL", NullValueHandling = NullValueHandling.Ignore)]
        public string FeeUrl { get; set; }

        [JsonProperty("SessionFees", NullValueHandling = NullValueHandling.Ignore)]
        public IList<SessionFees> SessionFees { get; set; }
    }
}
