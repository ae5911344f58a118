/*
 * A cap percentage valid from a start date to an optional end date, with null members left out
 * when serialized.
 */
using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class ACCSCapPercentages
    {
        [JsonProperty("startDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }

        /// <summary>
        /// Held as a decimal; its JSON conversion goes through NumberJsonConverter, which is given
        /// the arguments true and n0.
        /// </summary>
        [JsonProperty("percentage")]
        [JsonConverter(typeof(NumberJsonConverter), true, "n0")]
        public decimal Percentage { get; set; }
    }
}
