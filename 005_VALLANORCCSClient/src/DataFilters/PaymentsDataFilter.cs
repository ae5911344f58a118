namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters payments by service.
    /// </summary>
    public class PaymentsDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        public PaymentsDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }
    }
}
