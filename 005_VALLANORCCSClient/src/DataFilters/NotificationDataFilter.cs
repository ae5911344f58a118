using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters notifications by service or provider, source, type and date range.
    /// </summary>
    public class NotificationDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("source")]
        public string Source { get; set; }

        [DataFilter("type")]
        public string Type { get; set; }

        [DataFilter("dateTime", DataFilterOperators.GreaterAndEquals, "dateTime")]
        public DateTime? DateFrom { get; set; }

        [DataFilter("dateTime", DataFilterOperators.LessAndEquals, "dateTime")]
        public DateTime? DateTo { get; set; }

        public NotificationDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public NotificationDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public NotificationDataFilter WithSource(string source)
        {
            Source = source;
            return this;
        }

        public NotificationDataFilter WithType(string type)
        {
            Type = type;
            return this;
        }

        public NotificationDataFilter WithDate(DateTime from, DateTime to)
        {
            DateFrom = from;
            DateTo = to;
            return this;
        }
    }
}
