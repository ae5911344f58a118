/*
 * Identifies a trustee by ABN and name along with the dates the trusteeship applies; EndDate is
 * nullable, so it can be left unset, while StartDate cannot.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ServiceTrustee
    {
        [JsonProperty("ABN")]
        public string ABN { get; set; }

        [JsonProperty("name")]
        public string Name { get; set; }

        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }
    }
}
