/*
 * Typed response to a determination application; the base response carries an
 * ApplyForDeterminationResult holding the returned determination ID and child CRN.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    public class ApplyForDeterminationResponse : GenericServiceResponse<ApplyForDeterminationResult>
    {
    }

    public class ApplyForDeterminationResult
    {
        [JsonProperty("determinationID")]
        public string DeterminationId { get; set; }

        [JsonProperty("childCRN")]
        public string ChildCRN { get; set; }
    }
}
