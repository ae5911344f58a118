/*
 * Approval status with a reason, a start date and an optional end date.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    public sealed class CCSApproval
    {
        [JsonProperty("status")]
        public string Status { get; set; }

        [JsonProperty("reason")]
        public string Reason { get; set; }

        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Nullable; unlike AccountAddress, this class sets no null handling of its own, so no
        /// attribute here drops a null end date.
        /// </summary>
        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }
    }
}
