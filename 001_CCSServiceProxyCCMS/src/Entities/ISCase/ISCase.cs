/*
 * Describes a case record read from JSON with Newtonsoft.Json: an ISCase holds scalar fields plus
 * five wrapper objects, and each wrapper carries one list of child records. The wrappers are
 * marked [JsonObject] because Json.NET would otherwise treat any IEnumerable type as a JSON array.
 * With the attribute, each wrapper is read and written as an object whose single property holds
 * the array, for example "ListOfDays": {"Day": [...]}. The wrappers also let code foreach over the
 * children directly, but only once the inner list has been set.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISCase
{
    public class ISCase
    {
        public string ISCaseId { get; set; }
        public string ApprovalId { get; set; }
        /// <summary>
        /// StartDate and EndDate are non-nullable, so if the JSON omits them they stay at
        /// DateTime.MinValue; the DateLast fields below are nullable and stay null instead.
        /// </summary>
        public DateTime StartDate { get; set; }
        public DateTime EndDate { get; set; }
        public string Type { get; set; }
        public string CaseServiceType { get; set; }
        public DateTime? DateLastWithdrawn { get; set; }
        public DateTime? DateLastInactivated { get; set; }
        public DateTime? DateLastReactivated { get; set; }
        public string Status { get; set; }
        /// <summary>
        /// Hour allowances and balances are kept as strings, so the caller must parse them before
        /// doing any arithmetic.
        /// </summary>
        public string TotalISNonFaceToFaceHrsAllowed { get; set; }
        public string ISNonFaceToFaceHrsBalance { get; set; }
        public string CareProvision { get; set; }
        public string CareEnvironmentName { get; set; }
        public string IARegion { get; set; }
        public string IPFirstName { get; set; }
        public string IPLastName { get; set; }
        public string IAOrgName { get; set; }
        public ListOfDays ListOfDays { get; set; }
        public ListOfCareHours ListOfCareHours { get; set; }
        public ListOfCarers ListOfCarers { get; set; }
        public ListOfSupportHours ListOfSupportHours { get; set; }
        public ListOfISEnrolments ListOfISEnrolments { get; set; }
    }

    [JsonObject]
    public class ListOfDays : IEnumerable<Day>
    {
        public List<Day> Day { get; set; }

        /// <summary>
        /// Returns the inner list's enumerator, or null when Day was never set; a foreach or LINQ
        /// call on the wrapper then throws, so check Day for null first.
        /// </summary>
        public IEnumerator<Day> GetEnumerator()
        {
            return Day?.GetEnumerator();
        }

        /// <summary>
        /// Non-generic form; it returns the same enumerator as the generic one, with the same null
        /// case.
        /// </summary>
        IEnumerator IEnumerable.GetEnumerator()
        {
            return Day?.GetEnumerator();
        }
    }

    /// <summary>
    /// Same wrapper pattern as ListOfDays, with the JSON key "CareHours".
    /// </summary>
    [JsonObject]
    public class ListOfCareHours : IEnumerable<CareHours>
    {
        public List<CareHours> CareHours { get; set; }

        public IEnumerator<CareHours> GetEnumerator()
        {
            return CareHours?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return CareHours?.GetEnumerator();
        }
    }

    /// <summary>
    /// Same wrapper pattern, with the JSON key "Carer".
    /// </summary>
    [JsonObject]
    public class ListOfCarers : IEnumerable<Carer>
    {
        public List<Carer> Carer { get; set; }

        public IEnumerator<Carer> GetEnumerator()
        {
            return Carer?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return Carer?.GetEnumerator();
        }
    }

    [JsonObject]
    public class ListOfSupportHours : IEnumerable<SupportHours>
    {
        public List<SupportHours> SupportHours { get; set; }

        public IEnumerator<SupportHours> GetEnumerator()
        {
            return SupportHours?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return SupportHours?.GetEnumerator();
        }
    }

    [JsonObject]
    public class ListOfISEnrolments : IEnumerable<ISEnrolment>
    {
        public List<ISEnrolment> ISEnrolment { get; set; }

        public IEnumerator<ISEnrolment> GetEnumerator()
        {
            return ISEnrolment?.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return ISEnrolment?.GetEnumerator();
        }
    }

    public class Carer
    {
        /// <summary>
        /// PrimaryCarer is a string rather than a bool, so it holds whatever text the JSON
        /// supplies.
        /// </summary>
        public string PrimaryCarer { get; set; }
        public string CarerId { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string Postcode { get; set; }
    }

    public class CareHours
    {
        public string DayOfCare { get; set; }
        public string PaymentType { get; set; }
        public string DayHours { get; set; }
    }

    public class Day
    {
        public string ChildId { get; set; }
        public string DayOfCare { get; set; }
        public string PaymentType { get; set; }
        public string VariableWeek { get; set; }
    }

    public class SupportHours
    {
        public string PaymentType { get; set; }
        public string Period { get; set; }
        public string Hours { get; set; }
        public string Tolerance { get; set; }
        public string Balance { get; set; }
    }

    public class ISEnrolment
    {
        public string EnrolmentId { get; set; }
        public string ChildId { get; set; }
        public string ChildCRN { get; set; }
        /// <summary>
        /// ChildDateOfBirth is non-nullable and falls back to DateTime.MinValue when the JSON lacks
        /// it.
        /// </summary>
        public DateTime ChildDateOfBirth { get; set; }
    }
}
