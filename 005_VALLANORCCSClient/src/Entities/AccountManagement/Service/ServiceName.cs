/*
 * Holds one entry of a service's name history: a name with a start date and an optional end date.
 * CCSService reads these into ServiceNames.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ServiceName
    {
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
