using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters alternative payment arrangements by provider and submission date range.
    /// </summary>
    public class AlternativePaymentArrangementDataFilter : DataFilter
    {
        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("dateSubmitted", DataFilterOperators.GreaterAndEquals, "dateSubmitted")]
        public DateTime? DateSubmittedFrom { get; set; }

        [DataFilter("dateSubmitted", DataFilterOperators.LessAndEquals, "dateSubmitted")]
        public DateTime? DateSubmittedTo { get; set; }

        public AlternativePaymentArrangementDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public AlternativePaymentArrangementDataFilter WithSubmissionDate(DateTime from, DateTime to)
        {
            DateSubmittedFrom = from;
            DateSubmittedTo = to;
            return this;
        }
    }
}
