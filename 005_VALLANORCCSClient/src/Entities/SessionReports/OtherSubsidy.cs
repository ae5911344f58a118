/*
 * Holds a named other subsidy and its charged amount within a care date.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.SessionReports
{
    public sealed class OtherSubsidy
    {
        [JsonProperty("name")]
        public string Name { get; set; }
        
        /// <summary>
        /// Passes true to NumberJsonConverter's constructor, the same as the other amounts charged
        /// on session reports.
        /// </summary>
        [JsonProperty("amountCharged"), JsonConverter(typeof(NumberJsonConverter), true)]
        public decimal AmountCharged { get; set; }
    }
}
