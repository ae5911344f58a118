/*
 * Builds the request body for a service-profile change, using the same endpoint as CCSService but
 * with optional members. Nullable scalars and lists with no default stay null until set, and the
 * class-level null handling then omits them, so only the parts a caller fills in are written. Some
 * lists pass through ListResultJsonConverter, while Contact, Financial and
 * ServiceTemporarilyCeasing use the serializer's default list handling.
 */
using System;
using System.Collections.Generic;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;
using VALLANOR.CCS.Client.Entities.Common;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Service
{
    /// <summary>
    /// Only null members are dropped: a ServiceId left null disappears from the output, whereas
    /// NumberOfWeeksPerYear set to 0 is still written as 0.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    [CCSEntityDescription("serviceprofiles", Endpoint = "/rest/ccs/v2.0/serviceprofiles")]
    public class CCSServiceUpdate : CCSEntityBase
    {
        #region Details

        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("serviceType")]
        public string ServiceType { get; set; }

        #endregion

        #region Registration

        [JsonProperty("ACECQARegistrationCode")]
        public string RegistrationCode { get; set; }

        [JsonProperty("ACECQAExemptionReason")]
        public string ExemptionReason { get; set; }

        #endregion

        #region Availabilities

        /// <summary>
        /// Nullable so that leaving it unset omits the key entirely; setting 52 writes
        /// numberOfWeeksPerYear as 52.
        /// </summary>
        [JsonProperty("numberOfWeeksPerYear")]
        public int? NumberOfWeeksPerYear { get; set; }

        [JsonProperty("numberOfWeeksPerYearDateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime? NumberOfweeksPerYearDateOfEvent { get; set; }

        #endregion

        /// <summary>
        /// Left null unless assigned, so a request that does not touch places sends no
        /// ChildCarePlaces key; an empty list is not null and is therefore written.
        /// </summary>
        [JsonProperty("ChildCarePlaces")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ChildCarePlaces> ChildCarePlaces { get; set; }

        [JsonProperty("Address")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<AccountAddress> Addresses { get; set; }

        /// <summary>
        /// Has no list converter, unlike Address and Fees, so Newtonsoft's default list
        /// serialisation applies to these items.
        /// </summary>
        [JsonProperty("Contact")]
        public IList<ContactDetail> Contacts { get; set; }

        [JsonProperty("Financial")]
        public IList<FinancialDetail> Financial { get; set; }

        [JsonProperty("Fees")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ServiceFee> Fees { get; set; }

        [JsonProperty("Trustee")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ServiceTrustee> Trustees { get; set; }

        /// <summary>
        /// A single object here, not the list that CCSService uses under the same key.
        /// </summary>
        [JsonProperty("ExternalManagement")]
        public ExternalManagement ExternalManagement { get; set; }

        [JsonProperty("ServiceLocationOfRecord")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ServiceLocationOfRecord> ServiceLocationOfRecord { get; set; }

        [JsonProperty("ServiceTemporarilyCeasing")]
        public IList<ServiceTemporarilyCeasing> ServiceTemporarilyCeasing { get; set; }

        [JsonProperty("Notifications")]
        public AccountNotification Notification { get; set; }

        [JsonProperty("SupportingDocuments")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; }

        [JsonProperty("ACCSCapPercentages")]
        [JsonConverter(typeof(ListResultJsonConverter))]
        public IList<ACCSCapPercentagesRequest> ACCSCapPercentages { get; set; }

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

        /// <summary>
        /// Present only on the update shape; CCSService has no SeriousIncident member.
        /// </summary>
        [JsonProperty("SeriousIncident")]
        public SeriousIncidentsNotification SeriousIncidents { get; set; }
    }
}
