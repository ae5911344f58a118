using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities.Common;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;
using System;
using System.Collections.Generic;

namespace VALLANOR.CCS.Client.Entities.ACCS
{
    /// <summary>
    /// This is an at-risk child certificate bound to the certificates endpoint. Members marked
    /// WriteOnly are sent but not expected back, and members marked ReadOnly are filled only from
    /// responses.
    /// </summary>
    [CCSEntityDescription("certificate", Endpoint = "/rest/ccs/v3.0/accs/certificates")]
    public class ACCSCertificate : CCSEntityBase
    {
        /// <summary>
        ///Provider Identification number.
        /// </summary>        
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        /// <summary>
        ///Provider Agreement Certification.
        /// </summary>        
        [JsonProperty("isDeclarationGiven")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public bool IsDeclarationGiven { get; set; }

        /// <summary>
        ///Unique number assigned to each service approved.
        /// </summary>        
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        ///Enrolment Identification number, unique to a child's enrolment with a service.
        /// </summary>        
        [JsonProperty("enrolmentID", NullValueHandling = NullValueHandling.Ignore)]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly)]
        public string EnrolmentId { get; set; }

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
        ///ID assigned by the Department, unique to a Child Certificate.
        /// </summary>        
        [JsonProperty("certificateID")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string CertificateId { get; set; }

        /// <summary>
        ///The status for a record within the system.
        /// </summary>        
        [JsonProperty("status")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string Status { get; set; }

        /// <summary>
        ///Date at which the at risk status starts.
        /// </summary>        
        [JsonProperty("certificateStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime CertificateStartDate { get; set; }

        /// <summary>
        ///The number of weeks the child is at risk.
        /// </summary>        
        [JsonProperty("weeksAtRisk")]
        public int WeeksAtRisk { get; set; }

        /// <summary>
        ///The indication that there is Evidence which supports the child being at risk.
        /// </summary>        
        [JsonProperty("isEvidenceHeld")]
        public bool IsEvidenceHeld { get; set; }

        /// <summary>
        ///Date/Time when record was submitted.
        /// </summary>        
        [JsonProperty("submissionDateTime")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTimeOffset? SubmissionDateTime { get; set; }

        /// <summary>
        ///Record last updated on.
        /// </summary>        
        [JsonProperty("lastUpdatedDateTime")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public DateTimeOffset LastUpdatedDateTime { get; set; }

        /// <summary>
        ///Last updated reason.
        /// </summary>        
        [JsonProperty("lastUpdatedReason")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string LastUpdatedReason { get; set; }

        /// <summary>
        /// This is a nested object under a capitalised key. It is null unless it is assigned, so
        /// callers must create it before setting notification details.
        /// </summary>
        [JsonProperty("StateTerritory")]
        public StateTerritory StateTerritory { get; set; }

        /// <summary>
        ///The status for a record within the system.
        /// </summary>        
        [JsonProperty("recordStatus")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly)]
        public string RecordStatus { get; set; }

        /// <summary>
        ///Determines who is responsible for processing the child safety at risk process.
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
        ///Text entered for exceptional circumstances.
        /// </summary>        
        [JsonProperty("exceptionalCircumstanceText")]
        public string ExceptionalCircumstanceText { get; set; }


        /// <summary>
        ///List of Risk Reasons for the Certificate.
        /// </summary>        
        [JsonProperty("RiskReasons")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<CertificateRiskReason> RiskReasons { get; set; } = new List<CertificateRiskReason>();

        /// <summary>
        /// The ListResultJsonConverter reads the service's list wrapper into this collection. The
        /// collection starts empty rather than null, so code can add documents without a null
        /// check.
        /// </summary>
        [JsonProperty("SupportingDocuments")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; } = new List<SupportingDocument>();
    }
}
