namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Selects the attachment of one correspondence (its link), for a service or a provider.
    /// </summary>
    public class CorrespondenceAttachmentDataFilter : DataFilter
    {
        [DataFilter("link")]
        public string Link { get; set; }

        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        public static CorrespondenceAttachmentDataFilter Create(string link)
        {
            return new CorrespondenceAttachmentDataFilter() { Link = link };
        }

        public CorrespondenceAttachmentDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public CorrespondenceAttachmentDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }
    }
}
