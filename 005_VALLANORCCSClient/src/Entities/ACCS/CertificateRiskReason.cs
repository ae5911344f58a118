/*
 * Wraps one risk reason string as an object with a reason field, as used in RiskReasons lists.
 */
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    public sealed class CertificateRiskReason
    {
        [JsonProperty("reason")]
        public string Reason { get; set; }

        /// <summary>
        /// Parameterless constructor for Json.NET to create instances while deserializing.
        /// </summary>
        public CertificateRiskReason()
        {
        }

        public CertificateRiskReason(string reason)
        {
            Reason = reason;
        }
    }
}
