namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters ACCS certificates by service.
    /// </summary>
    public class CertificateDataFilter : DataFilter
    {
        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        public CertificateDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }
    }
}
