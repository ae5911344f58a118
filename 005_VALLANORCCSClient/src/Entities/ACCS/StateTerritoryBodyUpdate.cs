/*
 * Request for updating the state or territory body details of a certificate. It uses the same
 * certificates endpoint path as ACCSCertificate but its own entity name. It carries the provider
 * and service IDs, the declaration flag, one supporting document and a StateTerritory block.
 */
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities;
using VALLANOR.CCS.Client.Entities.Common;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    [CCSEntityDescription("UpdateStateTerritoryBody", Endpoint = "/rest/ccs/v3.0/accs/certificates")]
    public class StateTerritoryBodyUpdate : CCSEntityBase
    {
        /// <summary>
        ///Unique number assigned to each service approved.
        /// </summary>		
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        ///Provider Identification number.
        /// </summary>		
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }
        
        /// <summary>
        ///Provider Agreement Certification.
        /// </summary>		
        [JsonProperty("isDeclarationGiven")]
        public bool DeclarationGiven { get; set; }

        /// <summary>
        /// A single document rather than a list, and null unless a caller sets it.
        /// </summary>
        [JsonProperty("SupportingDocument204K")]
        public SupportingDocument SupportingDocument { get; set; }
        
        /// <summary>
        /// Starts as a new StateTerritory so callers can set its fields directly; its flags default
        /// to false.
        /// </summary>
        [JsonProperty("StateTerritory")]
        public StateTerritory StateTerritory { get; set; } = new StateTerritory();
    }
}
