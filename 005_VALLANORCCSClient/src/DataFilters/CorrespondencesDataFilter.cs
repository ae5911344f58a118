using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters correspondence by service or provider and date range.
    /// </summary>
    public class CorrespondencesDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("dateTime", DataFilterOperators.GreaterAndEquals, "dateTime")]
        public DateTime? DateFrom { get; set; }

        [DataFilter("dateTime", DataFilterOperators.LessAndEquals, "dateTime")]
        public DateTime? DateTo { get; set; }

        public CorrespondencesDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public CorrespondencesDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public CorrespondencesDataFilter WithDate(DateTime from, DateTime to)
        {
            DateFrom = from;
            DateTo = to;
            return this;
        }
    }
}
