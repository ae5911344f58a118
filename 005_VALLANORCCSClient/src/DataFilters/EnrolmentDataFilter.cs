using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters enrolments by service and enrolment, by start date or a start date range, and asks for
    /// past versions too when history is included.
    /// </summary>
    public class EnrolmentDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("enrolmentID")]
        public string EnrolmentId { get; set; }

        [DataFilter("includeHistory")]
        public bool? IncludeHistory { get; set; }

        [DataFilter("startDate")]
        public DateTime? StartDate { get; set; }

        [DataFilter("startDate", DataFilterOperators.GreaterAndEquals, "startDate")]
        public DateTime? StartDateFrom { get; set; }

        [DataFilter("startDate", DataFilterOperators.LessAndEquals, "startDate")]
        public DateTime? StartDateTo { get; set; }

        public EnrolmentDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public EnrolmentDataFilter WithEnrolmentId(string enrolmentId)
        {
            EnrolmentId = enrolmentId;
            return this;
        }

        public EnrolmentDataFilter WithIncludeHistory(bool includeHistory)
        {
            IncludeHistory = includeHistory;
            return this;
        }

        public EnrolmentDataFilter WithStartDate(DateTime startDate)
        {
            StartDate = startDate;
            return this;
        }

        public EnrolmentDataFilter WithStartDateRange(DateTime from, DateTime to)
        {
            StartDateFrom = from;
            StartDateTo = to;
            return this;
        }
    }
}
