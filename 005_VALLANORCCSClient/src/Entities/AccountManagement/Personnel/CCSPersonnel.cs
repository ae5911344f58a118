namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    using Common;
    using Newtonsoft.Json;
    using System;
    using System.Collections.Generic;

    /// <summary>
    /// CCS Personnel entity.
    /// </summary>
    [CCSEntityDescription(resourceKey: "personnel", Endpoint = "/rest/ccs/v2.0/personnelprofiles")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class CCSPersonnel : CCSEntityBase
    {
        /// <summary>
        /// Gets or sets the provider ID of the provider this personnel is added to.
        /// </summary>
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        /// <summary>
        /// Gets or sets the Provider Name of the Provider this personnel is added to.
        /// </summary>
        [JsonProperty("providerName")]
        public string ProviderName { get; set; }

        /// <summary>
        /// Gets or sets the service ID of the service.
        /// </summary>
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        /// Gets or sets the person ID.
        /// </summary>
        [JsonProperty("personID")]
        public string PersonId { get; set; }

        /// <summary>
        /// Gets or sets last date of personnel.
        /// </summary>
        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime? EndDate { get; set; }

        /// <summary>
        /// Gets or sets remove reason.
        /// </summary>
        [JsonProperty("removalReason")]
        public string RemovalReason { get; set; }

        /// <summary>
        /// Gets or sets remove reason text.
        /// </summary>
        [JsonProperty("removalReasonText")]
        public string RemovalReasonText { get; set; }

        /// <summary>
        /// Gets or sets first name.
        /// </summary>
        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        /// <summary>
        /// Gets or sets middle name.
        /// </summary>
        [JsonProperty("middleName")]
        public string MiddleName { get; set; }

        /// <summary>
        /// Gets or sets last name.
        /// </summary>
        [JsonProperty("lastName")]
        public string LastName { get; set; }

        /// <summary>
        /// Gets or sets the date of birth of this personnel.
        /// </summary>
        [JsonProperty("dateOfBirth"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfBirth { get; set; }

        /// <summary>
        /// Gets or sets the contact number.
        /// </summary>
        [JsonProperty("phone")]
        public string Phone { get; set; }

        /// <summary>
        /// Gets or sets the email address of this personnel.
        /// </summary>
        [JsonProperty("email")]
        public string Email { get; set; }

        /// <summary>
        /// Gets or sets the personnel previous histories.
        /// </summary>
        [JsonProperty("PreviousHistory"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelPreviousHistory> PersonnelPreviousHistories { get; set; } = new List<PersonnelPreviousHistory>();

        /// <summary>
        /// Gets or sets the personnel roles.
        /// </summary>
        [JsonProperty("Roles"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelRole> Roles { get; set; } = new List<PersonnelRole>();

        /// <summary>
        /// Gets or sets the personnel work with children check details.
        /// </summary>
        [JsonProperty("WWCC"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelWWCCDetails> WWCCDetails { get; set; } = new List<PersonnelWWCCDetails>();

        /// <summary>
        /// Gets or sets the personnel's operations of service.
        /// </summary>
        [JsonProperty("OperationOfService"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelOperationOfService> PersonnelOperationOfServices { get; set; } = new List<PersonnelOperationOfService>();

        /// <summary>
        /// Gets or sets the personnel's employement in a CCS approved service.
        /// </summary>
        [JsonProperty("EmployedInAService"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<EmployedInAService> EmployedInAServices { get; set; } = new List<EmployedInAService>();

        /// <summary>
        /// Gets or sets the personnel's other enterprises.
        /// </summary>
        [JsonProperty("OtherEnterprise"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<OtherEnterprise> OtherEnterprises { get; set; } = new List<OtherEnterprise>();

        /// <summary>
        /// Gets or sets supporting documents.
        /// </summary>
        [JsonProperty("SupportingDocuments"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; } = new List<SupportingDocument>();

        /// <summary>
        /// Gets or sets list of personnel conflict of interests.
        /// </summary>
        [JsonProperty("ConflictOfInterest"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ConflictOfInterest> ConflictOfInterests { get; set; } = new List<ConflictOfInterest>();
    }

    /// <summary>
    /// An container-type class to hold CCSPersonnel information for PUT/POST Update scenarios.
    /// </summary>
    [CCSEntityDescription(resourceKey: "personnel", Endpoint = "/rest/ccs/v2.0/personnelprofiles")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class CCSPersonnelUpdate : CCSEntityBase
    {
        /// <summary>
        /// Gets or sets the provider ID of the provider this personnel is added to.
        /// </summary>
        [JsonProperty("providerID")]
        public string ProviderId { get; set; }

        /// <summary>
        /// Gets or sets the PRODA RA Number of the personnel.
        /// </summary>
        [JsonProperty("PRODARANumber")]
        public string PRODARANumber { get; set; }

        /// <summary>
        /// Gets or sets the person ID.
        /// </summary>
        [JsonProperty("personID")]
        public string PersonId { get; set; }

        /// <summary>
        /// Gets or sets first name.
        /// </summary>
        [JsonProperty("firstName")]
        public string FirstName { get; set; }

        /// <summary>
        /// Gets or sets middle name.
        /// </summary>
        [JsonProperty("middleName")]
        public string MiddleName { get; set; }

        /// <summary>
        /// Gets or sets last name.
        /// </summary>
        [JsonProperty("lastName")]
        public string LastName { get; set; }

        /// <summary>
        /// Gets or sets the date of birth of this personnel.
        /// </summary>
        [JsonProperty("dateOfBirth"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfBirth { get; set; }

        /// <summary>
        /// Gets or sets the contact number.
        /// </summary>
        [JsonProperty("phone")]
        public string Phone { get; set; }

        /// <summary>
        /// Gets or sets the email address of this personnel.
        /// </summary>
        [JsonProperty("email")]
        public string Email { get; set; }

        /// <summary>
        /// Gets or sets last date of personnel.
        /// </summary>
        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime? LastDayOfPerson { get; set; }

        /// <summary>
        /// Gets or sets remove reason.
        /// </summary>
        [JsonProperty("removalReason")]
        public string RemovalReason { get; set; }

        /// <summary>
        /// Gets or sets remove reason text.
        /// </summary>
        [JsonProperty("removalReasonText")]
        public string RemovalReasonText { get; set; }

        /// <summary>
        /// Gets or sets the personnel's previous history.
        /// </summary>
        [JsonProperty("PreviousHistory")]
        public PersonnelPreviousHistory PreviousHistory { get; set; }

        /// <summary>
        /// Gets or sets the personnel provider roles.
        /// </summary>
        [JsonProperty("ProviderRoles"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelRole> ProviderRoles { get; set; }

        /// <summary>
        /// Gets or sets the list of personnel service roles.
        /// </summary>
        [JsonProperty("Services"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelServiceRoles> ServiceRoles { get; set; }

        /// <summary>
        /// Gets or sets the personnel work with children check details.
        /// </summary>
        [JsonProperty("WWCC"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelWWCCDetails> WWCCs { get; set; }

        /// <summary>
        /// Gets or sets the personnel's operations of service.
        /// </summary>
        [JsonProperty("OperationOfService"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelOperationOfService> PersonnelOperationOfServices { get; set; }

        /// <summary>
        /// Gets or sets the personnel's employement in a CCS approved service.
        /// </summary>
        [JsonProperty("EmployedInAService"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<EmployedInAService> EmployedInAServices { get; set; }

        /// <summary>
        /// Gets or sets the personnel's other enterprises.
        /// </summary>
        [JsonProperty("OtherEnterprise"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<OtherEnterprise> OtherEnterprises { get; set; }

        /// <summary>
        /// Gets or sets the supporting documents.
        /// </summary>
        [JsonProperty("SupportingDocuments"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<SupportingDocument> SupportingDocuments { get; set; }

        /// <summary>
        /// Gets or sets the declaration.
        /// </summary>
        [JsonProperty("Declaration")]
        public PersonnelDeclarations Declarations { get; set; }

        /// <summary>
        /// Gets or sets the conflit of interests.
        /// </summary>
        [JsonProperty("ConflictOfInterest"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<ConflictOfInterest> ConflictOfInterests { get; set; }

        /// <summary>
        /// Gets or sets notification of suitability.
        /// </summary>
        [JsonProperty("NotificationOfSuitability")]
        public NotificationOfSuitability NotificationOfSuitability { get; set; }
    }

    /// <summary>
    /// Represents a conflict of interest.
    /// </summary>
    public class ConflictOfInterest
    {
        /// <summary>
        /// Gets or sets the qualification.
        /// </summary>
        [JsonProperty("qualification")]
        public string Qualification { get; set; }

        /// <summary>
        /// Gets or sets the registered training organisation code of this personnel conflict of interest.
        /// </summary>
        [JsonProperty("RTORegistrationCode")]
        public string RTORegistrationCode { get; set; }

        /// <summary>
        /// Gets or sets the training organisation name of this personnel conflict of interest.
        /// </summary>
        [JsonProperty("trainingOrganisationName")]
        public string TrainingOrganisationName { get; set; }

        /// <summary>
        /// Gets or sets the date of awareness of this personnel conflict of interest.
        /// </summary>
        [JsonProperty("dateOfAwareness"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfAwareness { get; set; }
    }

    /// <summary>
    /// Represents a Personnel entity's employment in an approved service.
    /// </summary>
    public class EmployedInAService
    {
        /// <summary>
        /// Gets or sets the service name.
        /// </summary>
        [JsonProperty("serviceName")]
        public string ServiceName { get; set; }

        /// <summary>
        /// Gets or sets the role position.
        /// </summary>
        [JsonProperty("position")]
        public string Position { get; set; }

        /// <summary>
        /// Gets or sets the other text description of role.
        /// </summary>
        [JsonProperty("positionText")]
        public string PositionText { get; set; }

        /// <summary>
        /// Gets or sets the street line 1 of service address.
        /// </summary>
        [JsonProperty("streetLine1")]
        public string StreetLine1 { get; set; }

        /// <summary>
        /// Gets or sets the street line 2 of service address.
        /// </summary>
        [JsonProperty("streetLine2")]
        public string StreetLine2 { get; set; }

        /// <summary>
        /// Gets or sets the suburb of service address.
        /// </summary>
        [JsonProperty("suburb")]
        public string Suburb { get; set; }

        /// <summary>
        /// Gets or sets the postcode of service address.
        /// </summary>
        [JsonProperty("postcode")]
        public string Postcode { get; set; }

        /// <summary>
        /// Gets or sets the start date of service.
        /// </summary>
        [JsonProperty("periodFrom"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime PeriodFrom { get; set; }

        /// <summary>
        /// Gets or sets the end date of service.
        /// </summary>
        [JsonProperty("periodTo"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime PeriodTo { get; set; }

        /// <summary>
        /// Gets or sets the state of service.
        /// </summary>
        [JsonProperty("state")]
        public string State { get; set; }
    }

    /// <summary>
    /// Represents a personnel's notification of suitability.
    /// </summary>
    public class NotificationOfSuitability
    {
        /// <summary>
        /// Gets or sets the personnel's suitability reason.
        /// </summary>
        [JsonProperty("reason")]
        public string Reason { get; set; }

        /// <summary>
        /// Gets or sets the personnel's suitability date of awareness.
        /// </summary>
        [JsonProperty("dateOfAwareness"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime DateOfAwareness { get; set; }

        /// <summary>
        /// Gets or sets the personnel's suitability relevant information.
        /// </summary>
        [JsonProperty("relevantInfo")]
        public string RelevantInfo { get; set; }

        /// <summary>
        /// Gets or sets the personnel suitability.
        /// </summary>
        [JsonProperty("personSuitability")]
        public string PersonSuitability { get; set; }

        /// <summary>
        /// Gets or sets the personnel's suitability action taken.
        /// </summary>
        [JsonProperty("actionTaken")]
        public string ActionTaken { get; set; }
    }

    /// <summary>
    /// Represents other enterprises.
    /// </summary>
    public class OtherEnterprise
    {
        /// <summary>
        /// Gets or sets the type of business.
        /// </summary>
        [JsonProperty("businessType")]
        public string BusinessType { get; set; }

        /// <summary>
        /// Gets or sets the business type text.
        /// </summary>
        [JsonProperty("businessTypeText")]
        public string BusinessTypeText { get; set; }

        /// <summary>
        /// Gets or sets the name of business.
        /// </summary>
        [JsonProperty("businessName")]
        public string BusinessName { get; set; }

        /// <summary>
        /// Gets or sets the ABN of business.
        /// </summary>
        [JsonProperty("ABN")]
        public string ABN { get; set; }

        /// <summary>
        /// Gets or sets the registration training organisation code.
        /// </summary>
        [JsonProperty("RTORegistrationCode")]
        public string RTORegistrationCode { get; set; }

        /// <summary>
        /// Gets or sets type of involvement.
        /// </summary>
        [JsonProperty("typeOfInvolvement")]
        public string TypeOfInvolvement { get; set; }
    }
}
