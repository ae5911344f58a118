/*
 * Holds a cancellation request's event date and reason as JSON fields, with the date passed
 * through the project's DateTimeJsonConverter.
 */
using System;
using Newtonsoft.Json;
using VALLANOR.CCS.Client.Converters;

namespace VALLANOR.CCS.Client.Entities.AccountManagement.Provider
{
    public sealed class CCSCancellation
    {
        [JsonProperty("cancellationRequestDateOfEvent")]
        [JsonConverter(typeof(DateTimeJsonConverter))]
        public DateTime DateOfEvent { get; set; }

        [JsonProperty("reasonForRequest")]
        public string ReasonForRequest { get; set; }
    }
}
