namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters ACCS determinations by service.
    /// </summary>
    public class DeterminationDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        public DeterminationDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }
    }
}
