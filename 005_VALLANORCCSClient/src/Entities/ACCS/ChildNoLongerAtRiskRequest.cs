using System;
using System.Collections.Generic;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities.Common;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    /// <summary>
    /// The description name and the endpoint path are spelled differently, so keep each exactly as
    /// it is. Because null members are ignored, leaving CertificateId or DeterminationId null omits
    /// that key from the body.
    /// </summary>
    [CCSEntityDescription("accs/childNotLongerAtRisk", Endpoint = "/rest/ccs/v3.0/accs/childnolongeratrisk")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class ChildNoLongerAtRiskRequest : CCSEntityBase
    {
        /// <summary>	/// Provider identification number.	/// </summary>
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }


        /// <summary>	/// Provider agreement certification.	/// </summary>
        [JsonProperty("isDeclarationGiven")]
        public bool DeclarationGiven { get; set; }


        /// <summary>	/// Unique ID assigned by the Department to a child certificate.	/// </summary>
        [JsonProperty("certificateID")]
        public string CertificateId { get; set; }


        /// <summary>	/// Unique ID assigned by the department to a determination.	/// </summary>
        [JsonProperty("determinationID")]
        public string DeterminationId { get; set; }


        /// <summary>	/// Customer Reference Number (CRN) for the child.	/// </summary>
        [JsonProperty("childCRN")]
        public string ChildCRN { get; set; }


        /// <summary>	/// The child's date of birth (DOB).	/// </summary>
        [JsonProperty("childDateOfBirth")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? ChildDateOfBirth { get; set; }


        /// <summary>	/// Date at which the at risk period ends.	/// </summary>
        [JsonProperty("dateNoLongerAtRisk")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateNoLongerAtRisk { get; set; }


        /// <summary>	/// Indication that there is sufficient information available to support the child no longer being at risk.	/// </summary>
        [JsonProperty("recordToSupportNoLongerAtRisk")]
        public bool RecordToSupportNoLongerAtRisk { get; set; }


        /// <summary>	/// Reason given for no longer being at risk. For exceptional circumstances only.	/// </summary>
        [JsonProperty("noLongerAtRiskReason")]
        public string NoLongerAtRiskReason { get; set; }


        /// <summary>
        /// Supporting documents on the child no longer being at risk.
        /// </summary>
        [JsonProperty("SupportingDocuments")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; } = new List<SupportingDocument>();
    }
}
