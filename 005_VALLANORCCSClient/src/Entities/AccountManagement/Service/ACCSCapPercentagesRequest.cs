/*
 * Extends the shared cap-percentage shape with request-side fields: supporting information and a
 * reason, both marked WriteOnly by JsonPropertyBehaviour, plus a list of agencies read through
 * ListResultJsonConverter. Members left null are omitted from the JSON because of the class-level
 * null handling.
 */
using System.Collections.Generic;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class ACCSCapPercentagesRequest : ACCSCapPercentages
    {
        [JsonProperty("supportingInformation")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public string SupportingInformation { get; set; }

        [JsonProperty("reason")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public string Reason { get; set; }

        [JsonProperty("Agencies")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ACCSCapPercentagesAgency> Agencies { get; set; }
    }
}
