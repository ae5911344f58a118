/*
 * Holds the request and reply shapes for cancelling a claim. The input wraps one
 * ISCaseClaimCancellation that names the approval, case, claim and authorising person, and the
 * output returns the claim's identifiers and status.
 */
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISCaseClaim
{
    public class CancelISCaseClaimInput : BaseEntity
    {
        /// <summary>
        /// Order 10 makes Json.NET write this property after any property with a lower or unset
        /// Order, such as base-class properties that set none.
        /// </summary>
        [JsonProperty(Order = 10)] 
        public ISCaseClaimCancellation ISCaseClaimCancellation { get; set; }
    }

    public class ISCaseClaimCancellation
    {
        public string ApprovalId { get; set; }
        public string ISCaseId { get; set; }
        public string ISCaseClaimId { get; set; }
        public string AuthorisedPersonFirstName { get; set; }
        public string AuthorisedPersonLastName { get; set; }
        public string AuthorisedPersonId { get; set; }
    }

    public class CancelISClaimOutput : ResponseBaseEntity
    {
        public CancelledISCaseClaim CancelledISCaseClaim { get; set; }
    }

    public class CancelledISCaseClaim
    {
        public string ApprovalId { get; set; }
        public string ISCaseId { get; set; }
        public string ISCaseClaimId { get; set; }
        public string ISCaseClaimStatus { get; set; }
    }
}
