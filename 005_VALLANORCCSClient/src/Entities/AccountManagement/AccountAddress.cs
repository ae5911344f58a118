/*
 * An account address whose null fields are left out of the JSON, while StartDate, not being
 * nullable, is always written.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    /// <summary>
    /// Represents the address of an ExternalAdministrator
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class AccountAddress
    {
        /// <summary>
        /// Free string; no allowed values are checked in this class.
        /// </summary>
        [JsonProperty("type")]
        public string Type { get; set; }

        [JsonProperty("streetLine1")]
        public string StreetLine1 { get; set; }

        [JsonProperty("streetLine2")]
        public string StreetLine2 { get; set; }

        [JsonProperty("suburb")]
        public string Suburb { get; set; }

        [JsonProperty("state")]
        public string State { get; set; }

        [JsonProperty("postcode")]
        public string Postcode { get; set; }

        /// <summary>
        /// Non-nullable, so an unset value serializes as DateTime.MinValue rather than being
        /// omitted.
        /// </summary>
        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Nullable, so when it is null the class-level null handling drops the endDate key from
        /// the output.
        /// </summary>
        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }
    }
}
