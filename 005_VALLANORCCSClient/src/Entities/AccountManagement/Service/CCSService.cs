/*
 * Models a service profile as read from the serviceprofiles endpoint: scalar details, registration
 * and weekly availability, followed by sub-record collections that each pass through
 * ListResultJsonConverter. Every collection starts as an empty sequence, so code that enumerates a
 * newly constructed instance needs no null check. Collections marked ReadOnly by
 * JsonPropertyBehaviour (cap percentages, name history, approval conditions, approvals) sit beside
 * WriteOnly name fields. CCSServiceUpdate is the companion shape with optional members that
 * targets the same endpoint.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities.Common;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    /// <summary>
    /// Shares this entity name and endpoint with CCSServiceUpdate, so a change here needs the
    /// matching change there.
    /// </summary>
    [CCSEntityDescription("serviceprofiles", Endpoint = "/rest/ccs/v2.0/serviceprofiles")]
    public class CCSService : CCSEntityBase
    {
        #region Details

        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("serviceType")]
        public string ServiceType { get; set; }

        /// <summary>
        /// Non-nullable, so a profile whose JSON lacks this date keeps default(DateTime) rather
        /// than null; CCSServiceUpdate has no such field.
        /// </summary>
        [JsonProperty("commencementDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime CommencementDate { get; set; }

        #endregion

        #region Registration

        [JsonProperty("ACECQARegistrationCode")]
        public string RegistrationCode { get; set; }

        [JsonProperty("ACECQAExemptionReason")]
        public string ExcemptionReason { get; set; }

        #endregion

        #region Availabilities

        /// <summary>
        /// A plain int here, unlike the int? in CCSServiceUpdate, so an absent value reads as 0 and
        /// cannot be told apart from an explicit zero.
        /// </summary>
        [JsonProperty("numberOfWeeksPerYear")]
        public int NumberOfWeeksPerYear { get; set; }

        [JsonProperty("numberOfWeeksPerYearDateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? NumberOfWeeksPerYearDateOfEvent { get; set; }

        #endregion

        #region Service Notification

        [JsonProperty("Notifications")]
        public AccountNotification Notification { get; set; }

        /// <summary>
        /// Maps the lower-case key serviceName, a single string, while ServiceNames below maps
        /// ServiceName, a list; the two keys differ only in case, so the exact casing of both must
        /// be kept.
        /// </summary>
        [JsonProperty("serviceName")]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public string ServiceName { get; set; }
        
        [JsonProperty("serviceNameStartDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public DateTime? ServiceNameStartDate { get; set; }

        [JsonProperty("serviceNameEndDate")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public DateTime? ServiceNameEndDate { get; set; }

        #endregion

        /// <summary>
        /// Like each collection below, the default is Enumerable.Empty, so Count() on a new
        /// instance gives 0 instead of throwing; the same pattern repeats down to CCSApprovals.
        /// </summary>
        [JsonProperty("ChildCarePlaces")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ChildCarePlaces> ChildCarePlaces { get; set; } = Enumerable.Empty<ChildCarePlaces>();

        [JsonProperty("Address")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<AccountAddress> Addresses { get; set; } = Enumerable.Empty<AccountAddress>();

        [JsonProperty("Contact")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ContactDetail> Contacts { get; set; } = Enumerable.Empty<ContactDetail>();

        [JsonProperty("Financial")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<FinancialDetail> Financials { get; set; } = Enumerable.Empty<FinancialDetail>();

        [JsonProperty("Fees")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ServiceFee> Fees { get; set; } = Enumerable.Empty<ServiceFee>();

        [JsonProperty("Trustee")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ServiceTrustee> Trustees { get; set; } = Enumerable.Empty<ServiceTrustee>();

        /// <summary>
        /// A list here, whereas CCSServiceUpdate sends a single ExternalManagement object under the
        /// same key.
        /// </summary>
        [JsonProperty("ExternalManagement")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ExternalManagement> ExternalManagements { get; set; } = Enumerable.Empty<ExternalManagement>();

        [JsonProperty("ServiceLocationOfRecord")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ServiceLocationOfRecord> ServiceLocationOfRecord { get; set; } = Enumerable.Empty<ServiceLocationOfRecord>();

        [JsonProperty("ServiceTemporarilyCeasing")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<ServiceTemporarilyCeasing> ServiceTemporarilyCeasings { get; set; } = Enumerable.Empty<ServiceTemporarilyCeasing>();

        [JsonProperty("SupportingDocuments")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IEnumerable<SupportingDocument> SupportingDocuments { get; set; } = Enumerable.Empty<SupportingDocument>();

        /// <summary>
        /// Typed to the base ACCSCapPercentages; the update model uses ACCSCapPercentagesRequest,
        /// which adds the WriteOnly reason fields and the agency list.
        /// </summary>
        [JsonProperty("ACCSCapPercentages")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<ACCSCapPercentages> ACCSCapPercentagesList { get; set; } = Enumerable.Empty<ACCSCapPercentages>();

        [JsonProperty("ServiceName")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<ServiceName> ServiceNames { get; set; } = Enumerable.Empty<ServiceName>();

        [JsonProperty("ApprovalConditions")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<ServiceApprovalConditions> ApprovalConditions { get; set; } = Enumerable.Empty<ServiceApprovalConditions>();

        [JsonProperty("CCSApproval")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<CCSApproval> CCSApprovals { get; set; } = Enumerable.Empty<CCSApproval>();
    }
}
