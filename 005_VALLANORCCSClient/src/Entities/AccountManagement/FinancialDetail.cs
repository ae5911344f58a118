/*
 * Bank account details for an account, with a non-nullable event date; null string fields are left
 * out of the JSON.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    /// <summary>
    /// represents the FinancialDetails of Account ( such as ExternalAdministrator)
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class FinancialDetail
    {
        /// <summary>
        /// Always written, since a DateTime cannot be null; an unset value goes out as
        /// DateTime.MinValue.
        /// </summary>
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        /// <summary>
        /// BSB and account number are strings, so leading zeros and any separators pass through
        /// unchanged.
        /// </summary>
        [JsonProperty("BSB")]
        public string BSB { get; set; }

        [JsonProperty("accountNumber")]
        public string AccountNumber { get; set; }

        [JsonProperty("accountName")]
        public string AccountName { get; set; }
    }
}
