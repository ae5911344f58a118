using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
	/// <summary>
	/// The request body for cancelling a certificate. It declares no Endpoint, so it relies on
	/// whatever route the caller supplies. Every member is sent, including a false declaration.
	/// </summary>
	[CCSEntityDescription("cancelCertificate")]
	public class CancelCertificateRequest : CCSEntityBase
	{
        /// <summary>
        ///Provider Identification number.
        /// </summary>		
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }
		
        /// <summary>
        ///Unique number assigned to each service approved.
        /// </summary>		
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }
        
        /// <summary>
        ///Provider Agreement Certification.
        /// </summary>		
        [JsonProperty("isDeclarationGiven")]
        public bool DeclarationGiven { get; set; }
        
        /// <summary>
        ///Reason for cancellation of the certificate.
        /// </summary>		
        [JsonProperty("reasonForCancellation")]
        public string ReasonForCancellation { get; set; }
	}
}
