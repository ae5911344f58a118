namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters events by provider.
    /// </summary>
    public class EventManagementDataFilter : DataFilter
    {
        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        public EventManagementDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }
    }
}
