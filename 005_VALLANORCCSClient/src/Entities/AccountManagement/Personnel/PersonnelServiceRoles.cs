namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    using System.Collections.Generic;
    using Newtonsoft.Json;

    /// <summary>
    /// The roles a personnel holds at one service, as sent when the personnel is submitted.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class PersonnelServiceRoles
    {
        [JsonProperty("serviceID")]
        public string ServiceId { get; set; }

        /// <summary>
        /// Gets or sets the change asked for: 01 add, 02 update, 03 remove.
        /// </summary>
        [JsonProperty("action")]
        public string Action { get; set; }

        [JsonProperty("email")]
        public string Email { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        [JsonProperty("Roles"), JsonConverter(typeof(Converters.ListResultJsonConverter))]
        public IList<PersonnelRole> Roles { get; set; }

        public static PersonnelServiceRoles Create(string serviceId, IList<PersonnelRole> roles)
        {
            return new PersonnelServiceRoles { ServiceId = serviceId, Roles = roles };
        }
    }
}
