/*
 * Describes an external management arrangement for a service: its date range, an action and type,
 * the identifiers and name of the managing party, contact details and one or more addresses.
 * StartDate is required, while EndDate may be null.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ExternalManagement
    {
        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Nullable, unlike StartDate, so an absent end date stays null instead of becoming
        /// default(DateTime).
        /// </summary>
        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }

        [JsonProperty("action")]
        public string Action { get; set; }

        [JsonProperty("type")]
        public string Type { get; set; }

        [JsonProperty("ABN")]
        public string ABN { get; set; }

        [JsonProperty("name")]
        public string Name { get; set; }

        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        [JsonProperty("lastName")]
        public string LastName { get; set; }

        [JsonProperty("email")]
        public string Email { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        [JsonProperty("arrangement")]
        public string Arrangement { get; set; }

        [JsonProperty("ACN")]
        public string ACN { get; set; }

        [JsonProperty("ABRName")]
        public string ABRName { get; set; }

        /// <summary>
        /// Starts as an empty List, so callers can add addresses straight away without creating the
        /// list first.
        /// </summary>
        [JsonProperty("Address")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<AccountAddress> Address { get; set; } = new List<AccountAddress>();
    }
}
