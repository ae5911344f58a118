/*
 * Models a claim search. QueryISCaseClaimInput lists the search fields, and QueryISCaseClaimOutput
 * returns a ListOfISCaseClaims wrapper around ISCaseClaim records. Each ISCaseClaim record carries
 * audit fields for creation and cancellation, plus three nested list wrappers. The two wrappers
 * defined here, ListOfAdditionalEducators and ListOfEnrolments, also expose Add, so request code
 * can fill them with collection-initializer syntax before sending a new claim.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISCaseClaim
{
    public sealed class QueryISCaseClaimInput : BaseEntity
    {
        public string ISCaseId { get; set; }
        public string ISCaseClaimId { get; set; }
        public string ServiceProviderISCaseClaimReference { get; set; }
        /// <summary>
        /// Unlike the dates in the reply, WeekEnding is nullable and stays null when it is not
        /// given.
        /// </summary>
        public DateTime? WeekEnding { get; set; }
        public string ISCaseType { get; set; }
        public string ISCaseClaimStatus { get; set; }
    }

    public class QueryISCaseClaimOutput : ResponseBaseEntity
    {
        public ListOfISCaseClaims ListOfISCaseClaims { get; set; }
    }

    /// <summary>
    /// [JsonObject] stops Json.NET from reading this IEnumerable as a bare array; inside the
    /// object, the array sits under the key "ISCaseClaim".
    /// </summary>
    [JsonObject]
    public class ListOfISCaseClaims : IEnumerable<ISCaseClaim>
    {
        public List<ISCaseClaim> ISCaseClaim { get; set; }

        /// <summary>
        /// Returns null when ISCaseClaim is unset, so check the list before a foreach.
        /// </summary>
        public IEnumerator<ISCaseClaim> GetEnumerator()
        {
            return ISCaseClaim?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return ISCaseClaim?.GetEnumerator();
        }
    }

    public class ISCaseClaim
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
        public decimal GSTExclusiveAmount { get; set; }
        public string ISCaseClaimStatus { get; set; }
        public string CreateAuthorisedPersonFirstName { get; set; }
        public string CreateAuthorisedPersonLastName { get; set; }
        public string CreateAuthorisedPersonId { get; set; }
        public DateTime CreateDate { get; set; }
        public string CancelAuthorisedPersonFirstName { get; set; }
        public string CancelAuthorisedPersonLastName { get; set; }
        public string CancelAuthorisedPersonId { get; set; }
        /// <summary>
        /// CancelDate is non-nullable: when the JSON has no cancel date, it stays DateTime.MinValue
        /// rather than null.
        /// </summary>
        public DateTime CancelDate { get; set; }
        public string AdditionalEducatorDeclaration { get; set; }
        public string ISCaseType { get; set; }
        public string CalculationDetails { get; set; }
        public ListOfAdditionalEducators ListOfAdditionalEducators { get; set; }
        public ListOfEnrolments ListOfEnrolments { get; set; }
        public ListOfPayments ListOfPayments { get; set; }
    }

    [JsonObject]
    public class ListOfAdditionalEducators : IEnumerable<AdditionalEducator>
    {
        /// <summary>
        /// Starts as an empty list so that Add works on a new instance; the JSON key is the plural
        /// "AdditionalEducators", unlike the singular keys of the other wrappers.
        /// </summary>
        public List<AdditionalEducator> AdditionalEducators { get; set; } = new List<AdditionalEducator>();

        /// <summary>
        /// Together with IEnumerable, this Add lets code write new ListOfAdditionalEducators { a, b
        /// }, which the compiler turns into two Add calls.
        /// </summary>
        public void Add(AdditionalEducator additionalEducator)
        {
            AdditionalEducators.Add(additionalEducator);
        }
        public IEnumerator<AdditionalEducator> GetEnumerator()
        {
            return AdditionalEducators?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return AdditionalEducators?.GetEnumerator();
        }
    }

    [JsonObject]
    public class ListOfEnrolments : IEnumerable<Enrolment>
    {
        /// <summary>
        /// Also starts empty, under the JSON key "Enrolment".
        /// </summary>
        public List<Enrolment> Enrolment { get; set; } = new List<Enrolment>();

        public void Add(Enrolment enrolment)
        {
            Enrolment.Add(enrolment);
        }
        /// <summary>
        /// Because the list starts non-null, this returns null only if the property is later set to
        /// null, for example by JSON containing "Enrolment": null.
        /// </summary>
        public IEnumerator<Enrolment> GetEnumerator()
        {
            return Enrolment?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return Enrolment?.GetEnumerator();
        }
    }
}
