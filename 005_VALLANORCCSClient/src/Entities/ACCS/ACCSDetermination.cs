using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities.Common;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    /// <summary>
    /// The determination counterpart of the certificate. ItemNullValueHandling.Ignore drops null
    /// members when writing, so unset optional strings are left out of the request. Non-nullable
    /// dates and bools are always written, even at their default values.
    /// </summary>
    [CCSEntityDescription("determination", Endpoint = "/rest/ccs/v3.0/accs/determinations")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class ACCSDetermination : CCSEntityBase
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
        ///Enrolment Identification number, unique to a child's enrolment with a service.
        /// </summary>        
        [JsonProperty("enrolmentID")]
        public string EnrolmentId { get; set; }

        /// <summary>
        ///Date/Time when record was modified.
        /// </summary>        
        [JsonProperty("lastUpdatedDateTime")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset? LastUpdatedOn { get; set; }

        /// <summary>
        ///Last updated reason.
        /// </summary>        
        [JsonProperty("lastUpdatedReason")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string LastUpdatedReason { get; set; }

        /// <summary>
        ///The first (given) name of the child.
        /// </summary>        
        [JsonProperty("childFirstName")]
        public string ChildFirstName { get; set; }

        /// <summary>
        ///The last (family) name of the child.
        /// </summary>        
        [JsonProperty("childLastName")]
        public string ChildLastName { get; set; }

        /// <summary>
        ///Customer Reference Number (CRN) for the child.
        /// </summary>        
        [JsonProperty("childCRN")]
        public string ChildCRN { get; set; }

        /// <summary>
        ///Child's date of birth (DOB).
        /// </summary>        
        [JsonProperty("childDateOfBirth")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime ChildDateOfBirth { get; set; }

        /// <summary>
        ///ID assigned by the Department, unique to a determination.
        /// </summary>        
        [JsonProperty("determinationID")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string DeterminationId { get; set; }

        /// <summary>
        ///The date the determination was submitted to the Department.
        /// </summary>        
        [JsonProperty("dateDeterminationSubmitted")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTime DeterminationSubmittedOn { get; set; }

        /// <summary>
        ///The status for a record within the system.
        /// </summary>        
        [JsonProperty("status")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string Status { get; set; }

        /// <summary>
        ///Date at which the at risk period starts.
        /// </summary>        
        [JsonProperty("determinationStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DeterminationStartDate { get; set; }

        /// <summary>
        ///Number of weeks the child has been absent and is at risk of losing their usual care arrangement.
        /// </summary>        
        [JsonProperty("weeksAtRisk")]
        public int WeeksAtRisk { get; set; }

        /// <summary>
        ///Indicative date up to which the child is at risk.
        /// </summary>        
        [JsonProperty("indicativeRiskToDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime IndicativeRiskToDate { get; set; }

        /// <summary>
        ///Text supporting notification to the third party (child's parent or legal guardian) as to why the 
        ///notification is required to be for no longer than two weeks.  For any other text, see the ExceptionalCircumstanceText field.
        /// </summary>        
        [JsonProperty("additionalInfoReasonNo3rdParty")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string AdditionalInfoReasonNo3rdParty { get; set; }

        /// <summary>
        ///Additional information that may be useful in the consideration of which kind of determination should be made.
        /// </summary>        
        [JsonProperty("additionalInfo")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadWrite)]
        public string AdditionalInfo { get; set; }

        /// <summary>
        /// This key is capitalised like the other nested objects. It stays null unless assigned,
        /// and because null members are ignored, an unassigned value is left out of the request.
        /// </summary>
        [JsonProperty("StateTerritory")]
        public StateTerritory StateTerritory { get; set; }

        /// <summary>
        ///Provider Agreement Certification.
        /// </summary>        
        [JsonProperty("isDeclarationGiven")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public bool DeclarationGiven { get; set; }

        /// <summary>
        ///Indicates to the Department which certificate the determination relates to.
        /// </summary>        
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        [JsonProperty("certificateID")]
        public string CertificateId { get; set; }

        /// <summary>
        ///The status for a record within the system.
        /// </summary>        
        [JsonProperty("recordStatus")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string RecordStatus { get; set; }

        /// <summary>
        ///Determines who is responsible for processing the child safety 
        ///At risk process.
        /// </summary>        
        [JsonProperty("decisionMakingAgency")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string DecisionMakingAgency { get; set; }

        /// <summary>
        ///Reason for exceptional circumstances.
        /// </summary>        
        [JsonProperty("exceptionalCircumstanceReason")]
        public string ExceptionalCircumstanceReason { get; set; }

        /// <summary>
        ///Text entered from exceptional circumstances
        /// </summary>        
        [JsonProperty("exceptionalCircumstanceText")]
        public string ExceptionalCircumstanceText { get; set; }

        /// <summary>
        /// The extension reasons.
        /// </summary>
        [JsonProperty("ExtensionReasons")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadWrite, isFilter: true, ignoreIfNullOfEmpty: true)]
        public IList<ExtensionReason> ExtensionReasons { get; set; }

        /// <summary>
        /// Declared as IEnumerable, unlike the IList used elsewhere. Callers cannot add to it in
        /// place and must replace the whole sequence instead.
        /// </summary>
        [JsonProperty("SupportingDocuments")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<SupportingDocument> SupportingDocuments { get; set; } = new List<SupportingDocument>();

        /// <summary>
        ///List of Risk Reasons for the determination.
        /// </summary>        
        [JsonProperty("RiskReasons")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<CertificateRiskReason> RiskReasons { get; set; } = new List<CertificateRiskReason>();
    }
}
