namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    using System;
    using Newtonsoft.Json;

    /// <summary>
    /// A working with children check card of a personnel.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class PersonnelWWCCDetails
    {
        [JsonProperty("cardNumber")]
        public string CardNumber { get; set; }

        /// <summary>
        /// Gets or sets the change asked for: 01 add, 02 update, 03 remove.
        /// </summary>
        [JsonProperty("action")]
        public string Action { get; set; }

        [JsonProperty("expiryDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime ExpiryDate { get; set; }

        [JsonProperty("issuingState")]
        public string IssuingState { get; set; }
    }
}
