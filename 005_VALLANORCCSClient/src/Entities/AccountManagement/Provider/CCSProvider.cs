namespace VALLANOR.CCS.Client.Entities.AccountManagement.Provider
{
    using Common;
    using Newtonsoft.Json;
    using System;
    using System.Collections.Generic;
    using System.Linq;

    /// <summary>
    /// CCS Provider entity.
    /// </summary>
    [CCSEntityDescription(resourceKey: "providerprofiles", Endpoint = "/rest/ccs/v2.0/providerprofiles")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class CCSProvider : CCSEntityBase
    {
        /// <summary>
        /// Gets or sets the Provider ID.
        /// </summary>
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        /// <summary>
        /// Gets or sets the type of entity the Provider is.
        /// </summary>
        [JsonProperty("providerEntityType")]
        public string ProviderEntityType { get; set; }

        /// <summary>
        /// Gets or sets the ABN of the Provider.
        /// </summary>
        [JsonProperty("providerABN")]
        public string ProviderAbn { get; set; }

        /// <summary>
        /// Gets or sets the Registration Code of the Provider.
        /// </summary>
        [JsonProperty("ACECQARegistrationCode")]
        public string RegistrationCode { get; set; }

        /// <summary>
        /// Gets or sets the date the Provider was commenced.
        /// </summary>
        [JsonProperty("commencementDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public DateTime CommencementDate { get; set; }

        /// <summary>
        /// Gets or sets the profit-for and charitable information for this Provider.
        /// </summary>
        [JsonProperty("IsForProfitIsCharitable"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<IsForProfitIsCharitable> IsForProfitIsCharitable { get; set; }

        /// <summary>
        /// Gets or sets the names to apply to this Provider.
        /// </summary>
        [JsonProperty("ProviderName"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ProviderName> ProviderNames { get; set; }

        /// <summary>
        /// Gets or sets the addresses belonging to this Provider.
        /// </summary>
        [JsonProperty("Address"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<AccountAddress> Addresses { get; set; }

        /// <summary>
        /// Gets or sets the contact details belonging to this Provider.
        /// </summary>
        [JsonProperty("Contact"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ContactDetail> Contacts { get; set; }

        /// <summary>
        /// Gets or sets the financial details belonging to this Provider.
        /// </summary>
        [JsonProperty("Financial"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ProviderFinancialDetail> Financial { get; set; }

        /// <summary>
        /// Gets or sets the external administrators for this Provider.
        /// </summary>
        [JsonProperty("ExternalAdministrator"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ExternalAdministrator> ExternalAdministrators { get; set; }

        /// <summary>
        /// Gets or sets the financial statuses belonging to this Provider.
        /// </summary>
        [JsonProperty("FinancialStatus"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<FinancialStatus> FinancialStatuses { get; set; }

        /// <summary>
        /// Gets or sets the properties to mark this Provider as cancelled.
        /// </summary>
        [JsonProperty("CCSCancellation")]
        public CCSCancellation CCSApprovalCancellation { get; set; }

        /// <summary>
        /// Gets or sets the provider location of record for this Provider.
        /// </summary>
        [JsonProperty("ProviderLocationOfRecord")]
        public ProviderLocationOfRecord ProviderLocationRecord { get; set; }

        /// <summary>
        /// Gets or sets the notifications to create for this Provider.
        /// </summary>
        [JsonProperty("Notifications")]
        public AccountNotification Notification { get; set; }

        /// <summary>
        /// Gets or sets the conflict of interests for this Provider
        /// </summary>
        /// <remarks>
        /// Note that you may only SET values for this property. To add a new Conflict of Interests
        /// record, you must create a new Provider instance to use for the save action, otherwise existing
        /// Conflict of Interests records will be duplicated.
        /// </remarks>
        [JsonProperty("ConflictOfInterests"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ConflictOfInterests> ConflictOfInterests { get; set; }

        /// <summary>
        /// Gets or sets the details of any Ultimate Holding Entity this Provider has.
        /// </summary>
        [JsonProperty("UltimateHoldingEntity"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<UltimateHoldingEntity> UltimateHoldingEntity { get; set; }

        /// <summary>
        /// Gets or sets the services belonging to this Provider.
        /// </summary>
        [JsonProperty("Service"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<ServiceDetail> Services { get; set; } = new List<ServiceDetail>();

        /// <summary>
        /// Gets or sets the approval statuses related to this Provider.
        /// </summary>
        [JsonProperty("CCSApproval"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<CCSApproval> ApprovalStatuses { get; set; } = new List<CCSApproval>();

        /// <summary>
        /// Gets or sets the supporting documents contained in this Provider.
        /// </summary>
        [JsonProperty("SupportingDocuments"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; } = new List<SupportingDocument>();

        /// <summary>
        /// Gets or sets the relevant partners for this Provider.
        /// </summary>
        [JsonProperty("Partner"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        [JsonPropertyBehaviour(JsonPropertyBehaviours.ReadOnly, true, false)]
        public IEnumerable<ProviderPartner> Partners { get; set; } = Enumerable.Empty<ProviderPartner>();
    }

    /// <summary>
    /// Contains information about an explicit actual or possible conflict of interest.
    /// </summary>
    public sealed class ConflictOfInterests
    {
        /// <summary>
        /// Gets or sets the date the notification was received.
        /// </summary>
        [JsonProperty("notificationDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime NotificationDate { get; set; }

        /// <summary>
        /// Gets or sets the ABN of the conflicted organisation.
        /// </summary>
        [JsonProperty("ABN")]
        public string ABN { get; set; }

        /// <summary>
        /// Gets or sets the name of the conflicted organisation.
        /// </summary>
        [JsonProperty("businessName")]
        public string BusinessName { get; set; }

        /// <summary>
        /// Gets or sets the RTO of the conflicted person.
        /// </summary>
        [JsonProperty("RTO")]
        public string RTO { get; set; }

        /// <summary>
        /// Gets or sets the nature of the interest with the conflicted organisation/person.
        /// </summary>
        [JsonProperty("natureOfInterest")]
        public string NatureOfInterest { get; set; }

        /// <summary>
        /// Gets or sets the date the notified organisation was informed of the conflict.
        /// </summary>
        [JsonProperty("dateOfAwareness"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfAwareness { get; set; }
    }

    /// <summary>
    /// Contains financial status information for service providers.
    /// </summary>
    public sealed class FinancialStatus
    {
        /// <summary>
        /// Gets or sets the type of financial status that the Provider has.
        /// </summary>
        [JsonProperty("status")]
        public string Status { get; set; }

        /// <summary>
        /// Gets or sets the date from which the financial status applies.
        /// </summary>
        [JsonProperty("startDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Gets or sets the date from which the financial status no longer applies.
        /// </summary>
        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }
    }

    /// <summary>
    /// Contains properties to designate a provider as for- or not-for-profit, and
    /// if they are charitable.
    /// </summary>
    public sealed class IsForProfitIsCharitable
    {
        /// <summary>
        /// Gets or sets a value indicating whether or not the provider is for-profit.
        /// </summary>
        [JsonProperty("isForProfit")]
        public bool IsForProfit { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether or not the provider is charitable.
        /// </summary>
        [JsonProperty("isCharitable")]
        public bool IsCharitable { get; set; }

        /// <summary>
        /// Gets or sets the date from which the provider is for- or not-for-profit, and if
        /// they are charitable.
        /// </summary>
        [JsonProperty("dateOfEvent"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }
    }

    /// <summary>
    /// Contains information about a partner of a partner/trust service.
    /// </summary>
    public sealed class PartnerMember
    {
        /// <summary>
        /// Gets or sets the partner's last name.
        /// </summary>
        [JsonProperty("lastName")]
        public string LastName { get; set; }

        /// <summary>
        /// Gets or sets the partner's middle name.
        /// </summary>
        [JsonProperty("middleName")]
        public string MiddleName { get; set; }

        /// <summary>
        /// Gets or sets the partner's first name.
        /// </summary>
        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        /// <summary>
        /// Gets or sets the partner's date of birth.
        /// </summary>
        [JsonProperty("dateOfBirth"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfBirth { get; set; }

        /// <summary>
        /// Gets or sets the partner's person ID.
        /// </summary>
        [JsonProperty("personID")]
        public string PersonId { get; set; }
    }

    /// <summary>
    /// Contains information about the conditions for a provider's approval.
    /// </summary>
    public sealed class ProviderApprovalConditions
    {
        /// <summary>
        /// Gets or sets the code of the condition.
        /// </summary>
        [JsonProperty("code")]
        public string Code { get; set; }

        /// <summary>
        /// Gets or sets the date the condition starts applying.
        /// </summary>
        [JsonProperty("startDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Gets or sets the date the condition stops applying.
        /// </summary>
        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }

        /// <summary>
        /// Gets or sets the number of days in which the approval decision must be notified by ACECQA.
        /// </summary>
        [JsonProperty("notificationTimeframe")]
        public int NotificationTimeframe { get; set; }

        /// <summary>
        /// Gets or sets the reason for the imposition of the condition.
        /// </summary>
        [JsonProperty("conditionReason")]
        public string ConditionReason { get; set; }

        /// <summary>
        /// Gets or sets additional text on the reason for the imposition of the condition.
        /// </summary>
        [JsonProperty("conditionReasonText")]
        public string ConditionReasonText { get; set; }

        /// <summary>
        /// Gets or sets the condition imposed on approval.
        /// </summary>
        [JsonProperty("conditionToApply")]
        public string ConditionToApply { get; set; }

        /// <summary>
        /// Gets or sets the personnel associated with this condition, if any.
        /// </summary>
        [JsonProperty("Personnels"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IEnumerable<ApprovalConditionPersonnel> Personnels { get; set; }
    }

    /// <summary>
    /// Contains financial details for a service provider.
    /// </summary>
    public class ProviderFinancialDetail : FinancialDetail
    {
        /// <summary>
        /// Gets or sets a value indicating whether or not this financial detail
        /// applies to all services on this provider.
        /// </summary>
        [JsonProperty("usedForAllServices"), JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public bool UsedForAllServices { get; set; }

        /// <summary>
        /// Gets or sets the services this financial detail applies to.
        /// </summary>
        [JsonProperty("AllPaymentServiceList"), JsonPropertyBehaviour(JsonPropertyBehaviours.WriteOnly, true, false)]
        public IList<PaymentService> PaymentServices { get; set; } = new List<PaymentService>();
    }

    /// <summary>
    /// Represents a service to which a financial detail applies.
    /// </summary>
    public class PaymentService
    {
        /// <summary>
        /// Gets or sets the service ID of the service applying to this financial detail.
        /// </summary>
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }
    }

    /// <summary>
    /// Contains the location of record for a service provider.
    /// </summary>
    public sealed class ProviderLocationOfRecord
    {
        /// <summary>
        /// Gets or sets the date this location was established.
        /// </summary>
        [JsonProperty("dateOfEvent"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; } = DateTime.Today;

        /// <summary>
        /// Gets a list of <see cref="AccountAddress"/>es that specify the location of record for the service provider.
        /// </summary>
        /// <remarks>
        /// The API expects both the Postcode and the OtherAustralian forms of the address to be specified.
        /// </remarks>
        [JsonProperty("Address"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<AccountAddress> Addresses { get; set; } = new List<AccountAddress>();
    }

    /// <summary>
    /// Represents a name to be applied to a service provider.
    /// </summary>
    public sealed class ProviderName
    {
        /// <summary>
        /// Gets or sets the type of name.
        /// </summary>
        [JsonProperty("type")]
        public string Type { get; set; }

        /// <summary>
        /// Gets or sets the name to be applied to the service provider.
        /// </summary>
        [JsonProperty("name")]
        public string Name { get; set; }

        /// <summary>
        /// Gets or sets the date this name is applicable from.
        /// </summary>
        [JsonProperty("dateOfEvent"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }
    }

    /// <summary>
    /// Contains a partner or trust involved with a service provider.
    /// </summary>
    public sealed class ProviderPartner
    {
        /// <summary>
        /// Gets or sets the kind of partner this represents.
        /// </summary>
        [JsonProperty("type")]
        public string Type { get; set; }

        /// <summary>
        /// Gets or sets a value indicating whether or not this partner has a legal entity status.
        /// </summary>
        [JsonProperty("legalEntity")]
        public string LegalEntity { get; set; }

        /// <summary>
        /// Gets or sets the name of the organisation for a legal entity.
        /// </summary>
        /// <remarks>
        /// This field is not used for natural persons.
        /// </remarks>
        [JsonProperty("name")]
        public string Name { get; set; }

        /// <summary>
        /// Gets or sets a persons middle name if the partner is a natural person.
        /// </summary>
        /// <remarks>
        /// This field is not used for organisations.
        /// </remarks>
        [JsonProperty("middleName")]
        public string MiddleName { get; set; }

        /// <summary>
        /// Gets or sets a persons first name if the partner is a natural person.
        /// </summary>
        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        /// <summary>
        /// Gets or sets a person ID associated with this partner, if any.
        /// </summary>
        [JsonProperty("personID")]
        public string PersonId { get; set; }

        /// <summary>
        /// Gets or sets the ABN associated with this partner, if any.
        /// </summary>
        /// <remarks>
        /// This field is not used for natural persons.
        /// </remarks>
        [JsonProperty("ABN")]
        public string ABN { get; set; }

        /// <summary>
        /// Gets or sets the ACN associated with this partner, if any.
        /// </summary>
        /// <remarks>
        /// This field is not used for natural persons.
        /// </remarks>
        [JsonProperty("ACN")]
        public string ACN { get; set; }

        /// <summary>
        /// Gets or sets the members contained in this partner, if any.
        /// </summary>
        [JsonProperty("Member"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IEnumerable<PartnerMember> Members { get; set; }
    }

    /// <summary>
    /// Contains information about a service and its approval status.
    /// </summary>
    public sealed class ServiceDetail
    {
        /// <summary>
        /// Gets or sets the Service ID.
        /// </summary>
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        /// Gets or sets the service name.
        /// </summary>
        [JsonProperty("name")]
        public string Name { get; set; }

        /// <summary>
        /// Gets or sets the approval status of the service.
        /// </summary>
        [JsonProperty("CCSApprovalStatus")]
        public string ApprovalStatus { get; set; }
    }

    /// <summary>
    /// Contains information about an ultimate holding entity.
    /// </summary>
    public sealed class UltimateHoldingEntity
    {
        /// <summary>
        /// Gets or sets the ABN of the entity.
        /// </summary>
        [JsonProperty("ABN")]
        public string ABN { get; set; }

        /// <summary>
        /// Gets or sets the name of the entity.
        /// </summary>
        [JsonProperty("name")]
        public string Name { get; set; }

        /// <summary>
        /// Gets or sets the ACN of the entity.
        /// </summary>
        [JsonProperty("ACN")]
        public string ACN { get; set; }

        /// <summary>
        /// Gets or sets the date the entity was first recognised to have ultimate holding status.
        /// </summary>
        [JsonProperty("startDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        /// <summary>
        /// Gets or sets the date the entity ceased being an ultimate holding entity.
        /// </summary>
        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }
    }
}
