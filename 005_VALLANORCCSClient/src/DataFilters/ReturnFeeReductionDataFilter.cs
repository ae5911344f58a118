using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters return fee reductions by service, enrolment and session report week.
    /// </summary>
    public class ReturnFeeReductionDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("enrolmentID")]
        public string EnrolmentId { get; set; }

        [DataFilter("sessionReportStartDate")]
        public DateTime? SessionReportStartDate { get; set; }

        public static ReturnFeeReductionDataFilter Create()
        {
            return new ReturnFeeReductionDataFilter();
        }

        public ReturnFeeReductionDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public ReturnFeeReductionDataFilter WithEnrolmentId(string enrolmentId)
        {
            EnrolmentId = enrolmentId;
            return this;
        }

        public ReturnFeeReductionDataFilter WithSessionReportDate(DateTime sessionReportStartDate)
        {
            SessionReportStartDate = sessionReportStartDate;
            return this;
        }
    }
}
