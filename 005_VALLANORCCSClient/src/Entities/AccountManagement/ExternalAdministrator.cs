/*
 * External administrator details with an optional end date and a list of addresses. Null members
 * are left out when serialized, but StartDate is a non-nullable value and is always written.
 */
using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    /// <summary>
    /// provide the details of the external administrator details.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class ExternalAdministrator
    {
        [JsonProperty("action")]
        public string Action { get; set; }

        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Nullable, so a null end date is left out of the JSON.
        /// </summary>
        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }

        [JsonProperty("ABN")]
        public string ABN { get; set; }

        [JsonProperty("name")]
        public string Name { get; set; }

        [JsonProperty("email")]
        public string Email { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        /// <summary>
        /// The JSON key is the singular Address but holds a list read through
        /// ListResultJsonConverter; it starts empty, so callers can add to it without a null check.
        /// </summary>
        [JsonProperty("Address")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<AccountAddress> Addresses { get; set; } = new List<AccountAddress>();
    }
}
