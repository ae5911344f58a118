/*
 * Defines the care vacancy record exchanged with the carevacancies endpoint and its contact block.
 * MyChildData ties together the service's Contacts, OperationalDetails, Vacancies and Fees, and
 * each of those types maps its own nested JSON below it.
 */
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.CareVacancy
{
    /// <summary>
    /// Plain contact fields for a service; it has no null handling of its own, so null members are
    /// written as JSON nulls unless the enclosing object drops them.
    /// </summary>
    public sealed class MyChildContact
    {
        [JsonProperty("email")]
        public string Email { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        [JsonProperty("mobile")]
        public string Mobile { get; set; }

        [JsonProperty("serviceURL")]
        public string ServiceUrl { get; set; }
    }

    /// <summary>
    /// The description attribute ties this entity to the carevacancies name and the v2.0 vacancy
    /// path.
    /// </summary>
    [CCSEntityDescription("carevacancies", Endpoint = "/rest/ccs/v2.0/care/vacancy")]
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class MyChildData : CCSEntityBase
    {
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        [JsonProperty("Contacts")]
        public MyChildContact Contacts { get; set; }

        [JsonProperty("OperationalDetails")]
        public OperationalDetails OperationDetails { get; set; }

        [JsonProperty("Vacancies")]
        public Vacancies Vacancies { get; set; }

        [JsonProperty("Fees")]
        public Fees Fees { get; set; }
    }
}
