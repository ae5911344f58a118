namespace VALLANOR.CCS.Client.DataFilters
{
    /// <summary>
    /// Filters personnel by provider or service, and by person.
    /// </summary>
    public class PersonnelDataFilter : DataFilter
    {
        [DataFilter("providerID")]
        public string ProviderId { get; set; }

        [DataFilter("serviceID")]
        public string ServiceId { get; set; }

        [DataFilter("personID")]
        public string PersonId { get; set; }

        public PersonnelDataFilter WithProviderId(string providerId)
        {
            ProviderId = providerId;
            return this;
        }

        public PersonnelDataFilter WithServiceId(string serviceId)
        {
            ServiceId = serviceId;
            return this;
        }

        public PersonnelDataFilter WithPersonId(string personId)
        {
            PersonId = personId;
            return this;
        }
    }
}
