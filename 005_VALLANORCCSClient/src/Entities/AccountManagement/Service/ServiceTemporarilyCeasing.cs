/*
 * Describes a period in which a service temporarily ceases: a reason code and text, start and end
 * dates, and an action. Both dates are non-nullable, so an unset EndDate is default(DateTime)
 * rather than absent.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    public class ServiceTemporarilyCeasing
    {
        [JsonProperty("reason")]
        public string Reason { get; set; }

        [JsonProperty("reasonText")]
        public string ReasonText { get; set; }

        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime EndDate { get; set; }

        [JsonProperty("action")]
        public string Action { get; set; }
    }
}
