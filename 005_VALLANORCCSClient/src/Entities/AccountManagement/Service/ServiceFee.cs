/*
 * Represents one fee line with an action, id, description, amount and unit; the amount passes
 * through NumberJsonConverter with true as its argument.
 */
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class ServiceFee
    {
        [JsonProperty("action")]
        public string Action { get; set; }

        /// <summary>
        /// Non-nullable, so a new fee with no Id still serialises ID as 0 despite the null
        /// handling.
        /// </summary>
        [JsonProperty("ID")]
        public int Id { get; set; }

        [JsonProperty("description")]
        public string Description { get; set; }

        [JsonProperty("amount")]
        [JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal Amount { get; set; }

        [JsonProperty("unitOfMeasure")]
        public string UnitOfMeasure { get; set; }
    }
}
