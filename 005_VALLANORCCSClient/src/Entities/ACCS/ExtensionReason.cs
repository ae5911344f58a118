/*
 * One extension reason, held under the JSON key extensionReason.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    public class ExtensionReason
    {
        [JsonProperty("extensionReason")]
        public string Reason { get; set; }
    }
}
