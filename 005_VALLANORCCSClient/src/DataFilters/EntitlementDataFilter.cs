using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters entitlements by service, enrolment and entitlement date.
    /// </summary>
    public class EntitlementDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("enrolmentID")]
        public string EnrolmentId { get; set; }

        [DataFilter("dateOfEntitlement")]
        public DateTime? DateOfEntitlement { get; set; }

        public EntitlementDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public EntitlementDataFilter WithEnrolmentId(string enrolmentId)
        {
            EnrolmentId = enrolmentId;
            return this;
        }

        public EntitlementDataFilter WithDate(DateTime date)
        {
            DateOfEntitlement = date;
            return this;
        }
    }
}
