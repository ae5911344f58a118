using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters debts by provider and issue date range.
    /// </summary>
    public class DebtDataFilter : DataFilter
    {
        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("issuedDate", DataFilterOperators.GreaterAndEquals, "issuedDate")]
        public DateTime? IssuedDateFrom { get; set; }

        [DataFilter("issuedDate", DataFilterOperators.LessAndEquals, "issuedDate")]
        public DateTime? IssuedDateTo { get; set; }

        public static DebtDataFilter Create()
        {
            return new DebtDataFilter();
        }

        public DebtDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public DebtDataFilter WithIssuedDateRange(DateTime from, DateTime to)
        {
            IssuedDateFrom = from;
            IssuedDateTo = to;
            return this;
        }
    }
}
