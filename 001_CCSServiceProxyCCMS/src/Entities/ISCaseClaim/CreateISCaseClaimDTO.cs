/*
 * Carries the create-claim request and its reply. The input wraps a NewISCaseClaim, and the
 * output's ReceivedISCaseClaim echoes those fields along with ISCaseClaimId, HoursPaid,
 * GSTExclusiveAmount, status and CalculationDetails. Both reuse the educator and enrolment
 * wrappers defined with the query types in the same namespace.
 */
using System;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISCaseClaim
{
    public class CreateISCaseClaimInput : BaseEntity
    {
        /// <summary>
        /// As in the cancellation input, Order 10 puts this payload after properties with a lower
        /// or unset Order.
        /// </summary>
        [JsonProperty(Order = 10)] 
        public NewISCaseClaim NewISCaseClaim { get; set; }
    }

    public class NewISCaseClaim
    {
        public string ApprovalId { get; set; }
        public string ISCaseId { get; set; }
        public string ServiceProviderISCaseClaimReference { get; set; }
        /// <summary>
        /// WeekEnding is a string here but a DateTime in ReceivedISCaseClaim, so the caller chooses
        /// the text format that is sent.
        /// </summary>
        public string WeekEnding { get; set; }
        public string ISPaymentType { get; set; }
        public string ServiceProvision { get; set; }
        /// <summary>
        /// HoursClaimed travels as text in both directions.
        /// </summary>
        public string HoursClaimed { get; set; }
        public string AuthorisedPersonFirstName { get; set; }
        public string AuthorisedPersonLastName { get; set; }
        public string AuthorisedPersonId { get; set; }
        public string AdditionalEducatorDeclaration { get; set; }
        public ListOfAdditionalEducators ListOfAdditionalEducators { get; set; }
        public ListOfEnrolments ListOfEnrolments { get; set; }
    }

    public class CreateISCaseClaimOutput : ResponseBaseEntity
    {
        public ReceivedISCaseClaim ReceivedISCaseClaim { get; set; }
    }

    public class ReceivedISCaseClaim
    {
        public string ApprovalId { get; set; }
        public string ISCaseId { get; set; }
        public string ISCaseClaimId { get; set; }
        public string ServiceProviderISCaseClaimReference { get; set; }
        public DateTime WeekEnding { get; set; }
        public string ISPaymentType { get; set; }
        public string ServiceProvision { get; set; }
        public string HoursClaimed { get; set; }
        public string HoursPaid { get; set; }
        /// <summary>
        /// The amount is a decimal, so money values keep their exact digits instead of taking on
        /// binary floating-point rounding.
        /// </summary>
        public decimal GSTExclusiveAmount { get; set; }
        public string ISCaseClaimStatus { get; set; }
        public string AdditionalEducatorDeclaration { get; set; }
        public string CalculationDetails { get; set; }
        public ListOfAdditionalEducators ListOfAdditionalEducators { get; set; }
        public ListOfEnrolments ListOfEnrolments { get; set; }
    }
}
