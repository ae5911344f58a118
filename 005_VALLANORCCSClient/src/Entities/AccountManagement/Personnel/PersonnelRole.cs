namespace VALLANOR.CCS.Client.Entities.AccountManagement.Personnel
{
    using System;
    using Newtonsoft.Json;

    /// <summary>
    /// A role a personnel holds at the provider or at a service. An end date of 9999-12-31
    /// (DateTime.MaxValue's date) means the role has no end.
    /// </summary>
    [JsonObject(ItemNullValueHandling = NullValueHandling.Ignore)]
    public class PersonnelRole
    {
        /// <summary>
        /// Gets or sets the role type (see CCSConstants.AccountManagement.PersonnelRoles).
        /// </summary>
        [JsonProperty("type")]
        public string Type { get; set; }

        /// <summary>
        /// Gets or sets the change asked for: 01 add, 02 update, 03 remove.
        /// </summary>
        [JsonProperty("action")]
        public string Action { get; set; }

        [JsonProperty("startDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime StartDate { get; set; }

        [JsonProperty("endDate"), JsonConverter(typeof(Converters.DateTimeJsonConverter))]
        public DateTime EndDate { get; set; }

        [JsonProperty("position")]
        public string Position { get; set; }

        [JsonProperty("positionText")]
        public string PositionText { get; set; }

        [JsonProperty("phone")]
        public string Phone { get; set; }

        [JsonProperty("email")]
        public string Email { get; set; }
    }
}
