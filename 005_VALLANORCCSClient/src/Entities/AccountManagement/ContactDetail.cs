using System;
using VALLANOR.CCS.Client.Converters;
using Newtonsoft.Json;
using Newtonsoft.Json.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement
{
    /// <summary>
    /// Represents the contact details of an ExternalAdministration or a Service
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public sealed class ContactDetail
    {
        /// <summary>
        /// DateOfEvent is non-nullable, so it is always sent, even though null members are ignored.
        /// </summary>
        [JsonProperty("dateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        [JsonProperty("mobile")]
        public string Mobile { get; set; }

        [JsonProperty("email")]
        public string Email { get; set; }

        /// <summary>
        /// Applies only to update. If true, then the Email address will be used for all services of the
        /// associated account (i.e Provider)
        /// </summary>
        [JsonProperty("emailForAllService")]
        public bool? IsEmailForAllServices { get; set; }
    }
}
