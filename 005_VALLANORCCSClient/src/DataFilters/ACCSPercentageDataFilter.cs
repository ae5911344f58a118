using System;

namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// The ACCS percentage query: provider, service and query date, and a child (CRN and date of
    /// birth) when asked for one child. Sent as plain query string parameters.
    /// </summary>
    public class ACCSPercentageDataFilter : DataFilter
    {
        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("queryDate")]
        public DateTime? QueryDate { get; set; }

        [DataFilter("childCRN")]
        public string ChildCRN { get; set; }

        [DataFilter("childDateOfBirth")]
        public DateTime? ChildDateOfBirth { get; set; }

        public ACCSPercentageDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public ACCSPercentageDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public ACCSPercentageDataFilter WithQueryDate(DateTime queryDate)
        {
            QueryDate = queryDate;
            return this;
        }

        public ACCSPercentageDataFilter WithChild(string crn, DateTime dateOfBirth)
        {
            ChildCRN = crn;
            ChildDateOfBirth = dateOfBirth;
            return this;
        }
    }
}
